''' <summary>
''' Keeps a list of software entries, each joined to its type and vendor names, and lets the user
''' add, edit, delete, search, export to a spreadsheet and open license details. The constructor
''' runs init_comp, which picks OleDb or SqlClient from TypeOfVersion, fills the two combo boxes
''' with their key arrays, and loads the list. Selecting an item re-reads that one row into ds table
''' "tblSprProgramms" through da1 or daSQL1, and the add, save and delete buttons work on that same
''' table. Handlers share ds and clear it before reuse. When PEnableSprSele is set, the form works
''' as a picker that puts the chosen key in PSprKod and closes.
''' </summary>
Public Class frmSprPrograms
    Inherits parent
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Must follow InitializeComponent, because init_comp reads and configures the designer
        ' controls (lsv1, combos, text boxes, p1/pProgram images).
        init_comp()

        'Add any initialization after the InitializeComponent() call

    End Sub
    Dim iml1 As ImageList
    Dim ds As New DataSet
    ''' <summary>
    ''' Parallel key arrays for cmbCorp and cmbType: fill_cmb stores the key of row i at arr(i)
    ''' beside combo item i, so arr(cmb.SelectedIndex) is the key of the shown name. Their sizes cap
    ''' how many rows each lookup can hold.
    ''' </summary>
    Dim arrCorp(200000) As String, arrType(20000) As String
    ''' <summary>
    ''' Only the SqlClient set is built when TypeOfVersion is "1". daSQL serves the joined list
    ''' query, while daSQL1 with its command builder reads and writes single rows of
    ''' tblSprProgramms.
    ''' </summary>
    Dim cSQL As SqlClient.SqlConnection, daSQL As SqlClient.SqlDataAdapter, daSQL1 As SqlClient.SqlDataAdapter, cbSQL1 As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' OleDb counterparts of the SqlClient fields, built only when TypeOfVersion is "0", with the
    ''' same split between the list adapter and the single-row adapter.
    ''' </summary>
    Dim c As OleDb.OleDbConnection, da As OleDb.OleDbDataAdapter, da1 As OleDb.OleDbDataAdapter, cb1 As OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' ArrGlF receives GlobAccess("tblSprProgramms"). Index 0 gates loading the list, 1 the delete
    ''' button, 2 the add button and 3 the save button.
    ''' </summary>
    Dim ArrGlF(3), ArrGlF1(3), ArrGlF2(3) As Boolean
    Dim mySel As TreeNode = Nothing
    Dim s1 As String = "Наименование", s2 As String = "Примечание", s3 As String = "Внимание ..."
    Dim s4 As String = "Данные не удалены, т.к. в таблице не может быть меньше одной записи." 'Одна строка не удал
    Dim s5 As String = "Запись будет удалена. Вы уверены?" 'Удаление
    Dim s6 As String = "Вы хотите сохранить изменения данных?" 'Изменение 
    Dim s7 As String = "Запись не найдена, возможно, она была удалена другим сотрудником по сети." 'Удаление другим 
    Dim s10 As String = "По Вашему запросу данные не найдены." 'Пустой поиск в файле
    Dim s11 As String = "Введите текст для поиска." 'Не задан текст поиска
    Dim sz As String = "Запись не может быть удалена, т.к. данная программа используется в организации."
    Dim szz As String = ""
    ''' <summary>
    ''' Index of the item preselected in picker mode. It is set in init_comp and read in the Load
    ''' handler to scroll that item into view, and -1 means none.
    ''' </summary>
    Dim kItemShow As Integer = -1


#End Region

    Private Sub init_comp()

        ' Picker-mode hint in the title bar: a double-click on a row picks it.
        If PEnableSprSele Then Me.Text = Me.Text & " / Выбор строки - двойным щелчком левой кнопкой мыши /"

        iml1 = New ImageList

        Dim str As String = ""

        ' Outside the admin group and without PEnableShow, the list holds only the current user's
        ' rows. Quotes in the name are doubled so the name stays one SQL literal, e.g. O'Hara
        ' becomes O''Hara.
        If Not NameGr = Str_Name_Adm And Not PEnableShow Then str = " and tblSprProgramms.fldUser='" & Replace(UsName, "'", "''") & "' "

        If TypeOfVersion = "0" Then

            c = New OleDb.OleDbConnection(S_Con)
            ' The implicit join keeps only programs whose type and vendor keys both match a row.
            ' It adds the names as fldNameType and fldNameCorp, sorted by program name.
            da = New OleDb.OleDbDataAdapter("select tblSprProgramms.*, tblSprCorp.fldName as fldNameCorp, tblTypeProgram.fldName as fldNameType from tblSprProgramms, tblTypeProgram, tblSprCorp WHERE tblSprProgramms.fldKodTypeProgram=tblTypeProgram.fldKodTypeProgram AND tblSprProgramms.fldKodCorp=tblSprCorp.fldKodCorp " & str & " order by fldNameProg ", c)
            da.Fill(ds, "tblSprProgramms1")


            ' The "top 1" query ties da1 and its command builder to tblSprProgramms alone.
            ' FillSchema gives the ds table its columns and key, so Button3 can call NewRow after
            ' the rows are cleared.
            da1 = New OleDb.OleDbDataAdapter("select top 1 * from tblSprProgramms ", c)
            cb1 = New OleDb.OleDbCommandBuilder(da1)
            da1.FillSchema(ds, SchemaType.Source, "tblSprProgramms")
            da1.Fill(ds, "tblSprProgramms")
        End If

        If TypeOfVersion = "1" Then

            cSQL = New SqlClient.SqlConnection(S_Con1)
            daSQL = New SqlClient.SqlDataAdapter("select tblSprProgramms.*, tblSprCorp.fldName as fldNameCorp, tblTypeProgram.fldName as fldNameType from tblSprProgramms, tblTypeProgram, tblSprCorp WHERE tblSprProgramms.fldKodTypeProgram=tblTypeProgram.fldKodTypeProgram AND tblSprProgramms.fldKodCorp=tblSprCorp.fldKodCorp " & str & " order by fldNameProg ", cSQL)
            daSQL.Fill(ds, "tblSprProgramms1")


            ' Same single-table adapter, command builder and schema load as the OleDb branch, on
            ' the SqlClient connection.
            daSQL1 = New SqlClient.SqlDataAdapter("select top 1 * from tblSprProgramms ", cSQL)
            cbSQL1 = New SqlClient.SqlCommandBuilder(daSQL1)
            daSQL1.FillSchema(ds, SchemaType.Source, "tblSprProgramms")
            daSQL1.Fill(ds, "tblSprProgramms")
        End If

        ' Image index 0 is p1 (used to mark a row found missing) and index 1 is pProgram (used for
        ' every normal item).
        iml1.Images.Add(p1.Image)
        iml1.Images.Add(pProgram.Image)

        txtName.MaxLength = 150

        ' Each call fills a combo with trimmed names and the matching key array, sorted by name,
        ' and selects item 0.
        fill_cmb("select * from tblTypeProgram order by fldName ", "fldName", "fldKodTypeProgram", cmbType, arrType, TypeOfVersion)
        fill_cmb("select * from tblSprCorp order by fldName ", "fldName", "fldKodCorp", cmbCorp, arrCorp, TypeOfVersion)


        lsv1.SmallImageList = iml1
        lsv1.View = View.Details
        lsv1.Columns.Add("Наименование, версия", 300, HorizontalAlignment.Left)
        lsv1.Columns.Add("Тип программного обеспечения", 300, HorizontalAlignment.Left)
        lsv1.Columns.Add("Данные о разработчике", 250, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дата модификации", 150, HorizontalAlignment.Left)
        lsv1.Columns.Add("Пользователь", 150, HorizontalAlignment.Left)
        lsv1.Columns.Add("Оператор", 150, HorizontalAlignment.Left)

        ArrGlF = GlobAccess("tblSprProgramms")
        ' Button3 is add, Button2 is delete and Button1 is save, each shown only with the matching
        ' right.
        Button1.Visible = ArrGlF(3) : Button2.Visible = ArrGlF(1) : Button3.Visible = ArrGlF(2)

        ' Placeholder text until SelectedIndexChanged loads a real row.
        txtName.Text = "?" : txtNote.Text = "?" : txtKey.Text = "?" : txtNameL.Text = "?"

        AddHandler txtName.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt
        AddHandler txtKey.Leave, AddressOf RefrTxt
        AddHandler txtNameL.Leave, AddressOf RefrTxt


        Dim m_i As Integer = 0 'Если пробел то первая
        Dim ar(5) As String
        Dim m1 As ListViewItem


        ' Without the read right the list stays empty and focus goes to the add button further
        ' down.
        If ArrGlF(0) Then

            Dim r As DataRow

            For Each r In ds.Tables("tblSprProgramms1").Rows
                ar(0) = loadText(r, "fldNameProg")
                ar(1) = loadText(r, "fldNameType")
                ar(2) = loadText(r, "fldNameCorp")
                ar(3) = r("fldChange")
                ar(4) = loadText(r, "fldUser")
                ar(5) = loadText(r, "fldOperator")

                m1 = New ListViewItem(ar, 1)
                ' The Tag holds fldKodProgramm, the key every later query, save, delete and pick
                ' uses to find the row.
                m1.Tag = r("fldKodProgramm")

                lsv1.Items.Add(m1)
                If PEnableSprSele Then
                    ' When several names equal PSprName, the last one wins. With no match m_i
                    ' stays 0.
                    If m1.SubItems(0).Text = PSprName Then m_i = m1.Index
                End If

            Next

            setMagazineRead("tblSprProgramms")
        End If

        If lsv1.Items.Count > 0 Then

            If PEnableSprSele Then
                ' m_i is always within range here, because it is either 0 or an index just added.
                ' The bounds check guards the selection anyway.
                If m_i <= (lsv1.Items.Count - 1) And m_i >= 0 Then
                    kItemShow = m_i
                    lsv1.Items(m_i).Selected = True
                    lsv1.Select()
                Else
                    lsv1.Items(0).Selected = True
                    lsv1.Select()
                End If
            Else
                lsv1.Items(0).Selected = True
                lsv1.Select()
            End If

        Else
            Button3.Select()
        End If

        ' Clear empties rows but keeps the table schemas, so "tblSprProgramms" keeps its
        ' FillSchema columns for later NewRow calls.
        ds.Clear()


    End Sub
    ''' <summary>
    ''' Runs sel on a fresh connection of the kind tv names, adds the trimmed fld values to cmb, and
    ''' writes the kod values into arr at the same indexes. Example: rows (K1,"Tools"),(K2,"Games")
    ''' give items "Tools","Games" with arr(0)=K1 and arr(1)=K2. An empty result disables the combo
    ''' and leaves arr unchanged. Slots past the row count keep whatever they held before.
    ''' </summary>
    Private Sub fill_cmb(ByVal sel As String, ByVal fld As String, ByVal kod As String, ByRef cmb As ComboBox, ByRef arr() As String, ByVal tv As String)

        Dim i As Integer
        cmb.Items.Clear()
        cmb.Enabled = True
        If tv = "0" Then
            Dim result As Integer, c As OleDb.OleDbConnection, cb As OleDb.OleDbCommandBuilder, da As OleDb.OleDbDataAdapter
            Dim ds As New DataSet

            c = New OleDb.OleDbConnection(S_Con)

            da = New OleDb.OleDbDataAdapter(sel, c)

            cb = New OleDb.OleDbCommandBuilder(da)

            result = da.Fill(ds)

            If ds.Tables(0).Rows.Count > 0 Then

                For i = 0 To ds.Tables(0).Rows.Count - 1
                    arr(i) = ds.Tables(0).Rows(i).Item(kod)
                    cmb.Items.Add(Trim(ds.Tables(0).Rows(i).Item(fld)))

                Next
                ' Selecting item 0 keeps arr(cmb.SelectedIndex) valid right after filling.
                cmb.SelectedIndex = 0
            Else

                cmb.Enabled = False

            End If

        End If
        If tv = "1" Then

            Dim resultSQL As Integer, cSQL As SqlClient.SqlConnection, cbSQL As SqlClient.SqlCommandBuilder, daSQL As SqlClient.SqlDataAdapter

            Dim dsSQL As New DataSet

            cSQL = New SqlClient.SqlConnection(S_Con1)

            daSQL = New SqlClient.SqlDataAdapter(sel, cSQL)

            cbSQL = New SqlClient.SqlCommandBuilder(daSQL)

            resultSQL = daSQL.Fill(dsSQL)

            If dsSQL.Tables(0).Rows.Count > 0 Then
                For i = 0 To dsSQL.Tables(0).Rows.Count - 1

                    cmb.Items.Add(Trim(dsSQL.Tables(0).Rows(i).Item(fld)))
                    arr(i) = dsSQL.Tables(0).Rows(i).Item(kod)
                Next
                cmb.SelectedIndex = 0
            Else
                cmb.Enabled = False

            End If
        End If
    End Sub

    Private Sub frmSprPrograms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs after the constructor has selected the item. Index 0 is already visible, so only
        ' later indexes need scrolling.
        If kItemShow > 0 Then lsv1.EnsureVisible(kItemShow)
    End Sub


    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Hands cmbType and arrType over together so they can be handled as one aligned pair.
        ShowSprX("tblTypeProgram", "fldKodTypeProgram", "fldName", Me, cmbType, arrType)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ShowSprX("tblSprCorp", "fldKodCorp", "fldName", Me, cmbCorp, arrCorp)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' seekName resets SprIt to Nothing before searching, so a value here can only come from
        ' the search just run.
        seekName("tblSprProgramms", "fldNameProg", "fldKodProgramm", Me.TextBoxName, CheckBox1.Checked, Me.lsv1)
        If SprIt IsNot Nothing Then
            SprIt.Selected = True
            Me.lsv1.Select()
            ' In picker mode a successful search ends the dialog at once with the found key.
            If PEnableSprSele Then
                If lsv1.SelectedItems.Count > 0 Then
                    PSprKod = lsv1.SelectedItems(0).Tag
                    Me.Close()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Stores the search criteria in the shared Spr* variables and opens frmSeekSpr only when the
    ''' query finds rows. When cc is True the pattern is a prefix match, otherwise a contains match.
    ''' Example: "Off" with cc False gives "%Off%", and with cc True gives "Off%". Blank or
    ''' whitespace-only text shows a prompt and puts focus back on the text box.
    ''' </summary>
    Private Sub seekName(ByVal t As String, ByVal n As String, ByVal k As String, ByVal txtN As TextBox, ByVal cc As Boolean, ByRef lsv As ListView)

        Dim dsSpr As New DataSet, daS As OleDb.OleDbDataAdapter, coS As OleDb.OleDbConnection, cbS As OleDb.OleDbCommandBuilder
        Dim csSQL As SqlClient.SqlConnection, daSQL As SqlClient.SqlDataAdapter, cbSQL As SqlClient.SqlCommandBuilder
        SprT = t : SprN = n : SprTxtN = txtN.Text : SprC = cc : SprLsv = lsv : SprK = k : SprIt = Nothing
        If txtN.Text.Trim <> "" Then

            If TypeOfVersion = "0" Then
                coS = New OleDb.OleDbConnection(S_Con)
                ' OleDb takes positional "?" placeholders and SqlClient takes named @txt. Either
                ' way the search text is sent as a parameter, while table and column names are
                ' joined into the SQL text.
                daS = New OleDb.OleDbDataAdapter("select * from " & SprT & " where " & SprN & " LIKE ? order by " & SprN, coS)
                daS.SelectCommand.Parameters.AddWithValue("@txt", IIf(SprC, "", "%") & SprTxtN.Trim & "%")
                cbS = New OleDb.OleDbCommandBuilder(daS)
                daS.Fill(dsSpr, "tblSpr")
            End If

            If TypeOfVersion = "1" Then
                csSQL = New SqlClient.SqlConnection(S_Con1)
                daSQL = New SqlClient.SqlDataAdapter("select * from " & SprT & " where " & SprN & " LIKE @txt order by " & SprN, csSQL)
                daSQL.SelectCommand.Parameters.AddWithValue("@txt", IIf(SprC, "", "%") & SprTxtN.Trim & "%")
                cbSQL = New SqlClient.SqlCommandBuilder(daSQL)
                daSQL.Fill(dsSpr, "tblSpr")
            End If


            ' dsSpr is used only to count matches. The dialog gets its criteria from the Spr*
            ' variables set above.
            If dsSpr.Tables("tblSpr").Rows.Count > 0 Then
                Dim Vf As New frmSeekSpr
                Vf.ShowDialog(Me)
            Else
                MsgBox("По Вашему запросу ничего не найдено.", MsgBoxStyle.Exclamation, "Внимание ...")
            End If
        Else
            MsgBox("Введите текст для поиска.", MsgBoxStyle.Information, "Внимание ...")
            txtN.Select()
        End If
    End Sub
    ''' <summary>
    ''' Each selection re-reads the row from the database by its Tag, so the edit fields show
    ''' current data rather than what the list showed at load time.
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged

        If lsv1.SelectedItems.Count > 0 Then

            ' Clear may throw and is ignored. Emptying the table first keeps Rows(0) below as the
            ' row just fetched.
            Try : ds.Clear() : Catch ex As Exception : End Try

            If TypeOfVersion = "0" Then

                da1.SelectCommand.CommandText = "select * from tblSprProgramms where fldKodProgramm='" & lsv1.SelectedItems(0).Tag & "' "
                da1.Fill(ds, "tblSprProgramms")
            End If

            If TypeOfVersion = "1" Then

                daSQL1.SelectCommand.CommandText = "select * from tblSprProgramms where fldKodProgramm='" & lsv1.SelectedItems(0).Tag & "' "
                daSQL1.Fill(ds, "tblSprProgramms")

            End If
            ' A missing row means someone else deleted it. The item stays in the list but gets
            ' image 0, the ssdel text and blank columns.
            If ds.Tables("tblSprProgramms").Rows.Count > 0 Then


                Dim r As DataRow = ds.Tables("tblSprProgramms").Rows(0)

                txtName.Text = loadText(r, "fldNameProg")
                txtNameL.Text = loadText(r, "fldNameL")
                txtKey.Text = loadText(r, "fldKey")
                txtNote.Text = loadText(r, "fldNote")

                ' set_index turns each stored key back into a combo position using the key arrays
                ' from fill_cmb.
                set_index(arrCorp, r("fldKodCorp"), cmbCorp)
                set_index(arrType, r("fldKodTypeProgram"), cmbType)

                tUser.Text = loadText(r, "fldUser") : tOperator.Text = loadText(r, "fldOperator") : tChange.Text = r("fldChange")

                ' For a row owned by another user outside the admin group, save and delete also
                ' need PEnableMod and PEnableDele. The owner test ignores case and outer spaces,
                ' so " user1 " matches "USER1".
                If Not NameGr = Str_Name_Adm And Not loadText(r, "fldUser").ToString.ToUpper.Trim = UsName.ToUpper.Trim Then
                    If Not PEnableMod Then Button1.Enabled = False Else Button1.Enabled = ArrGlF(3)
                    If Not PEnableDele Then Button2.Enabled = False Else Button2.Enabled = ArrGlF(1)
                Else
                    Button1.Enabled = ArrGlF(3) : Button2.Enabled = ArrGlF(1)
                End If

            Else

                Button1.Enabled = ArrGlF(3) : Button2.Enabled = ArrGlF(1)
                lsv1.SelectedItems(0).ImageIndex = 0

                With lsv1.SelectedItems(0)
                    .SubItems(0).Text = ssdel : .SubItems(1).Text = "" : .SubItems(2).Text = "" : .SubItems(3).Text = "" : .SubItems(4).Text = "" : .SubItems(5).Text = ""
                End With
            End If
        Else
            ' With nothing selected, the buttons fall back to the plain rights.
            Button1.Enabled = ArrGlF(3) : Button2.Enabled = ArrGlF(1)
        End If
    End Sub

    ''' <summary>
    ''' Scans keys from index 1 until a Nothing slot. Index 0 is never compared, so a key at slot 0
    ''' and a key not found both end at SelectedIndex 0. Example: {K1,K2,Nothing} with K2 gives
    ''' index 1, and with K9 gives index 0.
    ''' </summary>
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim i As Integer = 0
        Do Until m_s(i) Is Nothing Or i > m_s.Length - 1
            i = i + 1
            If m_s(i) = kod Then
                cmb.SelectedIndex = i
                Exit Sub
            End If
        Loop
        cmb.SelectedIndex = 0
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Try : ds.Clear() : Catch ex As Exception : End Try

        Dim r As DataRow, str As String = ""

        ' NewRow depends on the schema loaded into "tblSprProgramms" by FillSchema, which ds.Clear
        ' leaves in place.
        r = ds.Tables("tblSprProgramms").NewRow

        add_tmp(r, "fldKodProgramm")


        r("fldNameProg") = txtName.Text
        r("fldNameL") = txtNameL.Text
        r("fldKey") = txtKey.Text
        r("fldNote") = txtNote.Text
        ' Combo positions are turned into keys through the aligned arrays, so the combos and
        ' arrays must not drift apart.
        r("fldKodCorp") = arrCorp(cmbCorp.SelectedIndex)
        r("fldKodTypeProgram") = arrType(cmbType.SelectedIndex)
        r("fldCorp") = EmptyString
        ' "xxx" is the no-license marker that MenuItem1_Click checks before opening license
        ' details.
        r("fldKodLicense") = "xxx"


        ' add_Row and update_table write the row. The OleDb call takes an extra True argument that
        ' the SqlClient call does not.
        add_Row(ds, r, "tblSprProgramms", "fldKodProgramm")

        If TypeOfVersion = "0" Then
            update_table(ds, da1, "tblSprProgramms", "fldKodProgramm", r, True, 1)
        End If

        If TypeOfVersion = "1" Then
            update_table(ds, daSQL1, "tblSprProgramms", "fldKodProgramm", r, 1)
        End If

        ' fldUser, fldOperator and fldChange are not set in this handler, yet they are read back
        ' from r after the two calls above.
        tUser.Text = r("fldUser") : tOperator.Text = r("fldOperator") : tChange.Text = r("fldChange")
        Dim ar(5) As String
        str = r("fldKodProgramm")
        Dim m1 As ListViewItem

        ' The insert only wrote tblSprProgramms, so the row is fetched again through the join to
        ' get the type and vendor names for the list.
        ds.Clear()

        If TypeOfVersion = "0" Then
            da.SelectCommand.CommandText = "select tblSprProgramms.*, tblSprCorp.fldName as fldNameCorp,  tblTypeProgram.fldName as fldNameType from tblSprProgramms, tblTypeProgram, tblSprCorp WHERE tblSprProgramms.fldKodTypeProgram=tblTypeProgram.fldKodTypeProgram AND tblSprProgramms.fldKodCorp=tblSprCorp.fldKodCorp AND fldKodProgramm='" & str & "' "
            da.Fill(ds, "tblSprProgramms1")
        End If

        If TypeOfVersion = "1" Then
            daSQL.SelectCommand.CommandText = "select tblSprProgramms.*, tblSprCorp.fldName as fldNameCorp,  tblTypeProgram.fldName as fldNameType from tblSprProgramms, tblTypeProgram, tblSprCorp WHERE tblSprProgramms.fldKodTypeProgram=tblTypeProgram.fldKodTypeProgram AND tblSprProgramms.fldKodCorp=tblSprCorp.fldKodCorp AND fldKodProgramm='" & str & "' "
            daSQL.Fill(ds, "tblSprProgramms1")
        End If

        If ds.Tables("tblSprProgramms1").Rows.Count > 0 Then


            r = ds.Tables("tblSprProgramms1").Rows(0)


            ar(0) = loadText(r, "fldNameProg")
            ar(1) = loadText(r, "fldNameType")
            ar(2) = loadText(r, "fldNameCorp")
            ar(3) = r("fldChange")
            ar(4) = loadText(r, "fldUser")
            ar(5) = loadText(r, "fldOperator")

            m1 = New ListViewItem(ar, 1)

            m1.Tag = r("fldKodProgramm")

            ' The new item is appended at the end rather than placed in sort order, then selected
            ' and scrolled into view.
            lsv1.Items.Add(m1)
            m1.Selected = True
            lsv1.EnsureVisible(m1.Index)


        End If
        lsv1.Select()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                ' Checks run in order: confirmation, refusal when only one record is left in the
                ' whole table (not just the filtered list), then refusal while tblProgramms still
                ' refers to this key.
                If tblCommand1("select count(fldKodProgramm) as k from tblSprProgramms ") = 1 Then
                    MsgBox("Данные не удалены, т.к. в базе не может быть меньше одной записи.", MsgBoxStyle.Information, "Внимание ...")
                    Exit Sub
                End If

                If tblCommand1("select fldKodProgramm from tblProgramms where fldKodProgramm='" & lsv1.SelectedItems(0).Tag & "' ") <> "" Then
                    MsgBox("Запись не может быть удалена, т.к. данная программа используется в организации.", MsgBoxStyle.Information, "Внимание ...")
                    Exit Sub
                End If

                ' The deletion is logged before the DELETE runs, while the item's Tag is still at
                ' hand.
                setMagazineDele("tblSprProgramms", Nothing, lsv1.SelectedItems(0).Tag)

                tblCommand("delete from tblSprProgramms where fldKodProgramm='" & lsv1.SelectedItems(0).Tag & "' ")


                ' Selects the item that moved into the removed slot, or else the new last item.
                ' Example: with 5 items, deleting index 4 leaves 4 items and selects index 3.
                Dim m As Integer = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                If m <= (lsv1.Items.Count - 1) Then
                    lsv1.Items(m).Selected = True
                ElseIf lsv1.Items.Count > 0 Then
                    lsv1.Items(lsv1.Items.Count - 1).Selected = True
                End If
                ' An empty list clears the edit and info fields, since no SelectedIndexChanged
                ' will reload them.
                If lsv1.Items.Count = 0 Then
                    txtName.Text = EmptyString : txtNote.Text = EmptyString : txtKey.Text = EmptyString : cmbCorp.SelectedIndex = 0 : cmbType.SelectedIndex = 0
                    tUser.Text = EmptyString : tOperator.Text = EmptyString : tChange.Text = EmptyString
                End If
                lsv1.Select()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Re-reads the row by key just before saving, then copies the edit fields and the combo keys
    ''' into it and writes it with update_table.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Вы хотите сохранить изменения данных?", MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                Dim r As DataRow
                Try : ds.Clear() : Catch ex As Exception : End Try

                If TypeOfVersion = "0" Then
                    da1.SelectCommand.CommandText = "select * from tblSprProgramms where fldKodProgramm='" & lsv1.SelectedItems(0).Tag & "' "
                    da1.Fill(ds, "tblSprProgramms")
                End If

                If TypeOfVersion = "1" Then
                    daSQL1.SelectCommand.CommandText = "select * from tblSprProgramms where fldKodProgramm='" & lsv1.SelectedItems(0).Tag & "' "
                    daSQL1.Fill(ds, "tblSprProgramms")
                End If

                If ds.Tables("tblSprProgramms").Rows.Count > 0 Then
                    r = ds.Tables("tblSprProgramms").Rows(0)

                    r("fldNameProg") = txtName.Text
                    r("fldNameL") = txtNameL.Text
                    r("fldNote") = txtNote.Text
                    r("fldKey") = txtKey.Text
                    r("fldKodCorp") = arrCorp(cmbCorp.SelectedIndex)
                    r("fldKodTypeProgram") = arrType(cmbType.SelectedIndex)

                    If TypeOfVersion = "0" Then
                        update_table(ds, da1, "tblSprProgramms", "fldKodProgramm", r, True, 1)
                    End If

                    If TypeOfVersion = "1" Then
                        update_table(ds, daSQL1, "tblSprProgramms", "fldKodProgramm", r, 1)
                    End If


                    ' The list item is refreshed from the combos' shown names and from the audit
                    ' fields in r, rather than by re-querying the join.
                    With lsv1.SelectedItems(0)
                        .SubItems(0).Text = txtName.Text
                        .SubItems(1).Text = cmbType.SelectedItem
                        .SubItems(2).Text = cmbCorp.SelectedItem
                        .SubItems(3).Text = r("fldChange")
                        .SubItems(4).Text = r("fldUser")
                        .SubItems(5).Text = r("fldOperator")
                    End With
                    tUser.Text = r("fldUser") : tOperator.Text = r("fldOperator") : tChange.Text = r("fldChange")
                Else
                    ' The row vanished after it was selected, so the item is dropped and a
                    ' neighbour selected, as in Button2_Click.
                    MsgBox("Запись не найдена, возможно, она была удалена другим сотрудником по сети.", MsgBoxStyle.OkOnly, "Внимание...")
                    Dim m As Integer = lsv1.SelectedItems(0).Index
                    lsv1.SelectedItems(0).Remove()
                    If m <= (lsv1.Items.Count - 1) Then
                        lsv1.Items(m).Selected = True
                    ElseIf lsv1.Items.Count > 0 Then
                        lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                End If

            End If
            lsv1.Select()
        End If


    End Sub


    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick

        ' Sorting uses the clicked column index, and Mset_header gets the same index for the
        ' header display.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click


        ' Earlier handlers may have left rows in ds, so it is cleared before the export fill.
        Try : ds.Clear() : Catch ex As Exception : End Try

        Dim tbl As String = "tblSprProgramms", kod As String = "fldKodProgramm", fld As String = "fldNameProg"
        txtName.MaxLength = 150  'если расширить 

        ' Template file name and worksheet name passed to Export_At_Excel.
        Dim fl As String = "SprProgram.xlt", ws As String = "Program"
        Me.Cursor = Cursors.WaitCursor
        ' As in the list, users without admin group or PEnableShow export only their own rows.
        Dim str As String = ""
        If Not NameGr = Str_Name_Adm And Not PEnableShow Then str = " and tblSprProgramms.fldUser='" & Replace(UsName, "'", "''") & "' "
        If TypeOfVersion = "0" Then
            ' The target table already has its schema, and Fill adds the joined name columns to it.
            da.SelectCommand.CommandText = "select tblSprProgramms.*, tblSprCorp.fldName as fldNameCorp,  tblTypeProgram.fldName as fldNameType from tblSprProgramms, tblTypeProgram, tblSprCorp WHERE tblSprProgramms.fldKodTypeProgram=tblTypeProgram.fldKodTypeProgram AND tblSprProgramms.fldKodCorp=tblSprCorp.fldKodCorp" & str
            ' Unlike the list query, this one has no ORDER BY, so rows reach the export in
            ' database order.
            da.Fill(ds, tbl)
        End If

        If TypeOfVersion = "1" Then
            daSQL.SelectCommand.CommandText = "select tblSprProgramms.*, tblSprCorp.fldName as fldNameCorp,  tblTypeProgram.fldName as fldNameType from tblSprProgramms, tblTypeProgram, tblSprCorp WHERE tblSprProgramms.fldKodTypeProgram=tblTypeProgram.fldKodTypeProgram AND tblSprProgramms.fldKodCorp=tblSprCorp.fldKodCorp" & str
            daSQL.Fill(ds, tbl)
        End If

        ' The export reads the joined rows from ds table tbl. Later handlers clear ds before
        ' reuse.
        Export_At_Excel(fl, ws, ds, tbl, 10, 7, True, False)

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub lsv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.DoubleClick
        If PEnableSprSele Then
            If lsv1.SelectedItems.Count > 0 Then
                ' Picker mode only: the chosen key goes back through PSprKod and the form closes.
                PSprKod = lsv1.SelectedItems(0).Tag
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        show_html(instr_fileSpr)
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

        If lsv1.SelectedItems.Count > 0 Then
            ' Returns the license key only when tblLicense has a matching row. An empty result and
            ' the "xxx" marker set on insert both lead to the same not-found message.
            Dim strLic As String = tblCommand1("SELECT tblSprProgramms.fldKodLicense FROM tblSprProgramms, tblLicense WHERE tblSprProgramms.fldKodLicense=tblLicense.fldKodLicense AND tblSprProgramms.fldKodProgramm='" & lsv1.SelectedItems(0).Tag & "' ")
            If strLic <> "" Then
                If strLic <> "xxx" Then
                    ' strKodLicense passes the key to frmShowLicenseDetail before the dialog
                    ' opens.
                    strKodLicense = strLic

                    Dim mfrmShowLicenseDetail As New frmShowLicenseDetail
                    mfrmShowLicenseDetail.ShowDialog(Me)

                Else
                    MsgBox("Сведения о лицензии не найдены.", MsgBoxStyle.Information, s3)
                End If
            Else
                MsgBox("Сведения о лицензии не найдены.", MsgBoxStyle.Information, s3)
            End If
        End If


    End Sub

End Class
