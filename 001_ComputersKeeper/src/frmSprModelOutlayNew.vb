' Maintains a two-level tree of outlay types and their models. It loads both tables and a
' corporation list into one DataSet, using either OleDb or SqlClient adapters as chosen by
' TypeOfVersion. Each tree node is a Tout that carries either a type code or a model code, with
' the other left at "xxx", and it points to its own slot in the shared ImageList. The select,
' save, icon and delete handlers each clear the DataSet and refetch the selected row before
' acting, so they work on the row as it stands in the database. When enable_Model is set, the form
' also serves as a picker: it writes the chosen model's codes and names to shared variables and
' then closes.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class frmSprModelOutlayNew
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' Builds the designer controls first so that init_comp can fill the tree, combo box and text
    ''' boxes that InitializeComponent creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    ''' <summary>
    ''' iml1 holds one icon per tree node, appended in the same order the nodes are created. f
    ''' becomes True in init_comp when the model named by strKodModel is found while the tree is
    ''' built.
    ''' </summary>
    Private iml1 As ImageList, f As Boolean
    ''' <summary>
    ''' Node under the mouse at the last MouseDown. MenuItem1_Click reselects it before reading it,
    ''' so the picker acts on the node that was clicked.
    ''' </summary>
    Private mySelectedNode As TreeNode
    ''' <summary>
    ''' Parallel to cmbCorp.Items: entry i holds the fldKodCorp of combo item i. The first Nothing
    ''' entry marks the end of the list for set_index.
    ''' </summary>
    Private arrCorp(2000000) As String
    Private arrEdizm(2000000) As String
    Private s2 As String = "Ошибка ..."
    Private s3 As String = "Выберите конкретный вид."
    Private intInd As Integer
    Private sx As String
    Private c As OleDbConnection
    Private cSQL As SqlConnection
    Private da, da1, da2 As OleDbDataAdapter
    Private filterExp, sortExp As String
    Private drarray() As DataRow
    Private cm, cm1, cm2 As OleDbCommandBuilder
    Private dr, dr1 As DataRow
    ''' <summary>
    ''' One DataSet shared by every handler. The type adapter is filled first, so Tables(0) is the
    ''' type table: it is named "Table" under OleDb and "tblTypeOutlay" under SQL Server. That is
    ''' why type code reaches it by position.
    ''' </summary>
    Private ds As New DataSet
    Private daSQL, daSQL1, daSQL2 As SqlDataAdapter
    Private cmSQL, cmSQL1, cmSQl2 As SqlCommandBuilder
    ''' <summary>
    ''' Permission flags from GlobAccess, for types and for models. As used here, index 0 gates
    ''' loading into the tree or showing, 1 the delete button, 2 the add button, and 3 the save and
    ''' icon buttons.
    ''' </summary>
    Private ArrGlF1(3), ArrGlF2(3) As Boolean
    Private SMe As String = "Картотека видов товаров"
    Private s12 As String = " ( выбор - правой кнопкой мыши )"

    ''' <summary>
    ''' Loads all data and builds the tree; called once from the constructor.
    ''' </summary>
    Private Sub init_comp()

        iml1 = New ImageList
        trvType.ImageList = iml1

        txtNameType.Text = EmptyString
        txtNameModel.Text = EmptyString
        txtNote.Text = EmptyString
        txtNoteModel.Text = EmptyString
        txtNFile.Text = EmptyString

        AddHandler txtNameType.Leave, AddressOf RefrTxt
        AddHandler txtNameModel.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt
        AddHandler txtNoteModel.Leave, AddressOf RefrTxt
        AddHandler txtNFile.Leave, AddressOf RefrTxt

        ' Non-admin users without PEnableShow see only rows whose fldUser is their own name.
        ' Single quotes are doubled, so a name such as ab'c becomes 'ab''c' inside the SQL
        ' literal.
        Dim ss_All As String = ""
        If NameGr <> Str_Name_Adm And PEnableShow = False Then
            ss_All = " where fldUser='" & Replace(UsName, "'", "''") & "' "
        End If

        ' TypeOfVersion "0" uses OleDb with S_Con and "1" uses SqlClient with S_Con1. Each adapter
        ' gets a command builder, which the later update_table calls rely on through the adapter.
        If TypeOfVersion = "0" Then

            c = New OleDbConnection(S_Con)

            da = New OleDbDataAdapter("select * from tblTypeOutlay " & ss_All & " order by fldNameTypeOutlay", c)
            cm = New OleDbCommandBuilder(da)

            ' Filled without a table name, so this becomes the first table in ds; later code
            ' reaches it as Tables(0).
            da.Fill(ds)

            da1 = New OleDbDataAdapter("select * from tblModelOutlay " & ss_All & " order by fldNameModelOutlay", c)
            cm1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblModelOutlay")

            da2 = New OleDbDataAdapter("select * from tblSprCorp order by fldName", c)
            cm2 = New OleDbCommandBuilder(da2)
            da2.Fill(ds, "tblSprCorp")

        End If

        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)

            daSQL = New SqlDataAdapter("select * from tblTypeOutlay " & ss_All & " order by fldNameTypeOutlay", cSQL)
            cmSQL = New SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblTypeOutlay")

            daSQL1 = New SqlDataAdapter("select * from tblModelOutlay " & ss_All & " order by fldNameModelOutlay", cSQL)
            cmSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblModelOutlay")

            daSQL2 = New SqlDataAdapter("select * from tblSprCorp order by fldName ", cSQL)
            cmSQl2 = New SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds, "tblSprCorp")

        End If

        Dim t_in, t_out As Tout

        ' Fills the corporation combo and arrCorp in the same loop, so a combo index maps straight
        ' to a corporation code.
        intInd = 0


        If ds.Tables("tblSprCorp").Rows.Count > 0 Then
            For Each dr In ds.Tables("tblSprCorp").Rows
                cmbCorp.Items.Add(dr("fldName"))
                arrCorp(intInd) = dr("fldKodCorp")
                intInd = intInd + 1
            Next
            cmbCorp.SelectedIndex = 0
        Else
            ' With no corporations the combo is disabled. Later code guards with SelectedIndex >=
            ' 0 or falls back to "xxx".
            cmbCorp.Enabled = False
        End If

        ' In picker mode the select menu item is shown and the title tells the user to choose with
        ' the right mouse button.
        If enable_Model = True Then
            MenuItem1.Visible = True
            Me.Text = SMe & s12
        Else
            MenuItem1.Visible = False
            Me.Text = SMe & " ( для добавления записи используйте контекстное меню )"
        End If
        ArrGlF1 = GlobAccess("tblTypeOutlay")
        ArrGlF2 = GlobAccess("tblModelOutlay")

        ' Types load only when the type read flag is set, and models only when the model read flag
        ' is set. With models denied, the types appear without children.
        If ArrGlF1(0) = True Then
            For Each dr In ds.Tables(0).Rows

                t_in = New Tout
                t_in.KodType = dr("fldKodTypeOutlay")
                t_in.setName(dr)

                ' The icon column holds image bytes. Each decoded image is appended and its node
                ' takes the last index, so node order and image order stay in step.
                iml1.Images.Add(Image.FromStream(New MemoryStream(CType(dr("fldIcoTypeOutlay"), Byte()))))

                t_in.ImageIndex = iml1.Images.Count - 1
                t_in.SelectedImageIndex = iml1.Images.Count - 1

                filterExp = "fldKodTypeOutlay = '" + dr("fldKodTypeOutlay") + "'"
                sortExp = "fldNameModelOutlay"

                ' Picks this type's models from the table already loaded, in name order, without
                ' another trip to the database.
                drarray = ds.Tables("tblModelOutlay").Select(filterExp, sortExp, DataViewRowState.CurrentRows)

                If ArrGlF2(0) = True Then
                    For Each dr1 In drarray
                        t_out = New Tout
                        t_out.kodModel = dr1("fldKodModelOutlay")
                        t_out.setName(dr1)

                        iml1.Images.Add(Image.FromStream(New MemoryStream(CType(dr1("fldIcoModelOutlay"), Byte()))))

                        t_out.ImageIndex = iml1.Images.Count - 1
                        t_out.SelectedImageIndex = iml1.Images.Count - 1

                        ' Remembers the node of the model passed in strKodModel so it can be
                        ' selected once the tree is complete.
                        If enable_Model = True And t_out.kodModel = strKodModel Then
                            f = True
                            selNode = t_out
                        End If

                        t_in.Nodes.Add(t_out)
                    Next
                End If
                trvType.Nodes.Add(t_in)
            Next

        End If

        ' Resets the shared flag that the icon handlers read after frmIcon closes.
        enable_select = False
        If trvType.GetNodeCount(False) > 0 Then trvType.Select()

        ' The requested model is preselected only after every node is added, so AfterSelect runs
        ' against the finished tree.
        If (enable_Model = True) And (f = True) Then
            trvType.SelectedNode = selNode
            trvType.Select()
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the edit panel from the database on each selection change. It sets button
    ''' visibility and enablement from the permission flags and from who owns the row, and removes
    ''' the node if its row no longer exists.
    ''' </summary>
    Private Sub trvType_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvType.AfterSelect
        Dim s As String = ""
        If Not (trvType.SelectedNode Is Nothing) Then
            Dim t As Tout = trvType.SelectedNode
            Try
                ' Any exception from clearing is ignored so that the refetch below still runs.
                ds.Clear()
            Catch ex As System.Exception

            End Try

            ' Shows only the tab that matches the node kind before filling it.
            setPage(t)

            ' A type node carries its code in KodType and leaves kodModel as "xxx". For nodes
            ' built by this form, only one of the two blocks below runs.
            If t.KodType <> "xxx" Then

                btnAddModel.Visible = ArrGlF1(2)
                btnDelModel.Visible = ArrGlF1(1)
                btnSaveModel.Visible = ArrGlF1(3)
                btnImg1.Visible = ArrGlF1(3)

                If TypeOfVersion = "0" Then
                    da.SelectCommand.CommandText = "select * from tblTypeOutlay where fldKodTypeOutlay='" & Replace(t.KodType, "'", "''") & "' "
                    da.Fill(ds)
                End If
                If TypeOfVersion = "1" Then
                    daSQL.SelectCommand.CommandText = "select * from tblTypeOutlay where fldKodTypeOutlay='" & Replace(t.KodType, "'", "''") & "' "
                    daSQL.Fill(ds, "tblTypeOutlay")
                End If

                ' No row means the type is gone from the database, so the node is removed and the
                ' handler stops.
                If ds.Tables(0).Rows.Count > 0 Then
                    dr = ds.Tables(0).Rows(0)

                    txtNameType.Text = loadText(dr, "fldNameTypeOutlay")
                    txtNote.Text = loadText(dr, "fldNote")

                    tUser.Text = loadText(dr, "fldUser")
                    tChange.Text = loadText(dr, "fldChange")
                    tOperator.Text = loadText(dr, "fldOperator")

                    ' For a non-admin viewing another user's row, saving needs PEnableMod and
                    ' deleting needs PEnableDele; otherwise the ArrGlF1 flags alone decide. Owners
                    ' compare after upper-casing and trimming, so "abc " and "ABC" count as the
                    ' same user.
                    If NameGr <> Str_Name_Adm And _
                        loadText(dr, "fldUser").ToString.ToUpper.Trim <> UsName.ToUpper.Trim Then
                        If PEnableMod = False Then
                            btnSaveModel.Enabled = False
                            btnImg1.Enabled = False
                        Else
                            btnSaveModel.Enabled = ArrGlF1(3)
                            btnImg1.Enabled = ArrGlF1(3)
                        End If

                        If PEnableDele = False Then
                            btnDelModel.Enabled = False
                        Else
                            btnDelModel.Enabled = ArrGlF1(1)
                        End If

                    Else

                        btnSaveModel.Enabled = ArrGlF1(3)
                        btnImg1.Enabled = ArrGlF1(3)
                        btnDelModel.Enabled = ArrGlF1(1)

                    End If
                Else
                    btnSaveModel.Enabled = ArrGlF1(3)
                    btnImg1.Enabled = ArrGlF1(3)
                    btnDelModel.Enabled = ArrGlF1(1)
                    MsgBox("Тип не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Внимание ...")
                    t.Remove()

                    Exit Sub
                End If

            End If

            ' Model nodes also get the file open, clear and show buttons, all gated by the model
            ' flags.
            If t.kodModel <> "xxx" Then

                btnAddModel.Visible = ArrGlF2(2)
                btnDelModel.Visible = ArrGlF2(1)
                btnSaveModel.Visible = ArrGlF2(3)
                btnImg1.Visible = ArrGlF2(3)
                btnOpen.Visible = ArrGlF2(3)
                btnNo.Visible = ArrGlF2(3)
                btnShow.Visible = ArrGlF2(0)

                If TypeOfVersion = "0" Then
                    da1.SelectCommand.CommandText = "select * from tblModelOutlay where fldKodModelOutlay='" & Replace(t.kodModel, "'", "''") & "' "
                    da1.Fill(ds, "tblModelOutlay")
                End If
                If TypeOfVersion = "1" Then
                    daSQL1.SelectCommand.CommandText = "select * from tblModelOutlay where fldKodModelOutlay='" & Replace(t.kodModel, "'", "''") & "' "
                    daSQL1.Fill(ds, "tblModelOutlay")
                End If

                If ds.Tables("tblModelOutlay").Rows.Count > 0 Then
                    dr = ds.Tables("tblModelOutlay").Rows(0)

                    txtNameModel.Text = loadText(dr, "fldNameModelOutlay")
                    txtNoteModel.Text = loadText(dr, "fldNote")
                    txtNFile.Text = loadText(dr, "fldNFile")
                    ' Moves the corporation combo to this model's stored corporation code.
                    set_index(arrCorp, dr("fldKodCorp"), cmbCorp)
                    tUser.Text = loadText(dr, "fldUser")
                    tChange.Text = loadText(dr, "fldChange")
                    tOperator.Text = loadText(dr, "fldOperator")
                    If NameGr <> Str_Name_Adm And _
                        loadText(dr, "fldUser").ToString.ToUpper.Trim <> UsName.ToUpper.Trim Then
                        If PEnableMod = False Then
                            btnSaveModel.Enabled = False
                            btnImg1.Enabled = False
                        Else
                            btnSaveModel.Enabled = ArrGlF2(3)
                            btnImg1.Enabled = ArrGlF2(3)
                        End If

                        If PEnableDele = False Then
                            btnDelModel.Enabled = False
                        Else
                            btnDelModel.Enabled = ArrGlF2(1)
                        End If

                    Else

                        btnSaveModel.Enabled = ArrGlF2(3)
                        btnImg1.Enabled = ArrGlF2(3)
                        btnDelModel.Enabled = ArrGlF2(1)

                    End If

                Else
                    btnSaveModel.Enabled = ArrGlF2(3)
                    btnImg1.Enabled = ArrGlF2(3)
                    btnDelModel.Enabled = ArrGlF2(1)
                    MsgBox("Вид не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Внимание ...")
                    t.Remove()

                    Exit Sub
                End If

            End If

        Else
            ' With nothing selected, the buttons fall back to the model permission flags.
            btnSaveModel.Enabled = ArrGlF2(3)
            btnImg1.Enabled = ArrGlF2(3)
            btnDelModel.Enabled = ArrGlF2(1)
        End If

    End Sub

    ''' <summary>
    ''' Scans m_s up to the first Nothing entry and selects the combo item at the matching position,
    ''' or item 0 if there is no match. The counter rises before each comparison, so checking starts
    ''' at position 1; a code at position 0 still ends on item 0 through the fallback. Example: with
    ''' {"A","B",Nothing}, kod "B" selects 1, and kod "Z" stops at position 2 and selects 0.
    ''' </summary>
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim intInd As Integer = 0

        While (Not (m_s(intInd)) Is Nothing) And (intInd <= m_s.Length - 1)
            intInd = intInd + 1
            If m_s(intInd) = kod Then
                cmb.SelectedIndex = intInd
                Exit Sub
            End If
        End While
        If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Picker action: only a model node, which has a parent, is accepted. Its codes and trimmed
    ''' names, and those of its parent type, go to shared variables with enable_SelectModel set, and
    ''' then the form closes.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        trvType.SelectedNode = mySelectedNode
        trvType.Select()
        If Not (trvType.SelectedNode Is Nothing) Then
            If Not (trvType.SelectedNode.Parent Is Nothing) Then
                Dim t As Tout = trvType.SelectedNode.Parent

                enable_SelectModel = True
                strTextType = Trim(t.Text)
                strKodType = t.KodType

                t = trvType.SelectedNode
                strTextModel = Trim(t.Text)
                strKodModel = t.kodModel

                Me.Close()
            Else
                err()
            End If

        Else
            err()

        End If
    End Sub

    ''' <summary>
    ''' Message shown when the picker selection is missing or is not a model.
    ''' </summary>
    Private Sub err()
        MsgBox(s3, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, s2)
    End Sub

    ''' <summary>
    ''' Selects the node under the cursor on any mouse button, so the context menu and the picker
    ''' act on the clicked node rather than the previous selection.
    ''' </summary>
    Private Sub trvType_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trvType.MouseDown
        mySelectedNode = trvType.GetNodeAt(e.X, e.Y)
        If Not (mySelectedNode Is Nothing) Then
            trvType.SelectedNode = mySelectedNode
            trvType.Select()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the tabs while the control is hidden: TabPage1 serves types and TabPage2 serves
    ''' models.
    ''' </summary>
    Private Sub setPage(ByRef t As Tout)
        TabControl1.Hide()
        TabControl1.TabPages.Clear()
        If t.KodType <> "xxx" Then TabControl1.TabPages.Add(TabPage1)
        If t.kodModel <> "xxx" Then TabControl1.TabPages.Add(TabPage2)
        TabControl1.Show()
    End Sub

    ''' <summary>
    ''' Passes the file name box and the ImageOutlay folder to open_NfileDO.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        open_NfileDO(txtNFile, ImageOutlay)
    End Sub

    ''' <summary>
    ''' Only clears the box; the row keeps its old value until the next save.
    ''' </summary>
    Private Sub btnNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNo.Click
        txtNFile.Text = EmptyString
    End Sub

    ''' <summary>
    ''' The stored file name is relative to ImageOutlay. ShowPicture passes the full path to frmPict
    ''' and is reset once the dialog closes, and any error from the viewer is swallowed.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Dim s As String

        s = Path.Combine(ImageOutlay, txtNFile.Text.Trim)

        If File.Exists(s) Then
            Try
                ShowPicture = s
                Dim frm As New frmPict

                frm.ShowDialog(Me)

                ShowPicture = ""
            Catch ex As System.Exception

            End Try
        Else
            MsgBox("Файл не найден.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Внимание ...")
        End If

    End Sub

    ''' <summary>
    ''' Writes the text box values into a freshly fetched copy of the selected row, saves it, then
    ''' updates the node caption and the audit boxes.
    ''' </summary>
    Private Sub btnSaveModel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveModel.Click

        If trvType.SelectedNode Is Nothing Then Exit Sub
        ' Any answer other than OK cancels the save.
        If MsgBox("Вы хотите сохранить изменения данных?", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "Внимание ...") <> MsgBoxResult.Ok Then Exit Sub

        Dim t As Tout = trvType.SelectedNode
        Try
            ds.Clear()
        Catch ex As System.Exception

        End Try

        If t.KodType <> "xxx" Then

            If TypeOfVersion = "0" Then
                da.SelectCommand.CommandText = "select * from tblTypeOutlay where fldKodTypeOutlay='" & Replace(t.KodType, "'", "''") & "' "
                da.Fill(ds)
            End If
            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.CommandText = "select * from tblTypeOutlay where fldKodTypeOutlay='" & Replace(t.KodType, "'", "''") & "' "
                daSQL.Fill(ds, "tblTypeOutlay")
            End If

            If ds.Tables(0).Rows.Count > 0 Then
                dr = ds.Tables(0).Rows(0)
                ' Only the name and note are written for a type; its code and icon are left
                ' unchanged.
                dr("fldNameTypeOutlay") = txtNameType.Text
                dr("fldNote") = txtNote.Text

                If TypeOfVersion = "0" Then
                    ' The OleDb call takes an extra Boolean argument, False for types and True for
                    ' models, which the SQL Server call does not take.
                    update_table(ds, da, "tblTypeOutlay", "fldKodTypeOutlay", dr, False, 1)
                End If
                If TypeOfVersion = "1" Then
                    update_table(ds, daSQL, "tblTypeOutlay", "fldKodTypeOutlay", dr, 1)
                End If

                ' The node caption follows the saved name.
                t.setName(dr)

                ' The audit fields are read from the row after update_table returns, so they show
                ' whatever that call left in the row.
                tUser.Text = dr("fldUser")
                tChange.Text = dr("fldChange")
                tOperator.Text = dr("fldOperator")
            Else
                MsgBox("Тип не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Внимание ...")
                t.Remove()

                Exit Sub
            End If

        End If

        If t.kodModel <> "xxx" Then

            If TypeOfVersion = "0" Then
                da1.SelectCommand.CommandText = "select * from tblModelOutlay where fldKodModelOutlay='" & Replace(t.kodModel, "'", "''") & "' "
                da1.Fill(ds, "tblModelOutlay")
            End If
            If TypeOfVersion = "1" Then
                daSQL1.SelectCommand.CommandText = "select * from tblModelOutlay where fldKodModelOutlay='" & Replace(t.kodModel, "'", "''") & "' "
                daSQL1.Fill(ds, "tblModelOutlay")
            End If

            If ds.Tables("tblModelOutlay").Rows.Count > 0 Then
                dr = ds.Tables("tblModelOutlay").Rows(0)
                dr("fldNameModelOutlay") = txtNameModel.Text
                dr("fldNote") = txtNoteModel.Text
                dr("fldNFile") = txtNFile.Text
                ' The corporation code is written only when a combo item is selected, so an empty
                ' or disabled combo keeps the stored code.
                If cmbCorp.SelectedIndex >= 0 Then dr("fldKodCorp") = arrCorp(cmbCorp.SelectedIndex)

                If TypeOfVersion = "0" Then
                    update_table(ds, da1, "tblModelOutlay", "fldKodModelOutlay", dr, True, 1)
                End If
                If TypeOfVersion = "1" Then
                    update_table(ds, daSQL1, "tblModelOutlay", "fldKodModelOutlay", dr, 1)
                End If

                t.setName(dr)

                tUser.Text = dr("fldUser")
                tChange.Text = dr("fldChange")
                tOperator.Text = dr("fldOperator")

            Else
                MsgBox("Вид не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Внимание ...")
                t.Remove()

                Exit Sub
            End If

        End If
        trvType.Select()

    End Sub

    ''' <summary>
    ''' Adds a sibling of the selected node. For a type node it creates a new type from the type
    ''' tab's fields; for a model node it creates a new model under the same type from the model
    ''' tab's fields.
    ''' </summary>
    Private Sub btnAddModel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddModel.Click

        If trvType.SelectedNode Is Nothing Then Exit Sub

        Dim t As Tout = trvType.SelectedNode, t_in As Tout
        Dim dr1 As DataRow
        ' Buffer for icon bytes that are read back from a temporary file.
        Dim barr(1500) As Byte

        Try
            ds.Clear()
        Catch ex As System.Exception

        End Try

        If t.KodType <> "xxx" Then

            ' The new row gets its key through add_tmp and is placed by add_Row1 before
            ' update_table writes it.
            dr1 = ds.Tables(0).NewRow
            add_tmp(dr1, "fldKodTypeOutlay")
            dr1("fldNameTypeOutlay") = txtNameType.Text
            dr1("fldNote") = txtNote.Text

            '***************************************************************************************************
            '*** Готовим рисунок ...
            Dim s As String = IO.Path.GetTempFileName

            ' Saving the picture to a temp file and reading it back turns the Image into bytes for
            ' the icon column. The temp file is deleted afterwards.
            pct1.Image.Save(s)
            Dim fs As New FileStream(s, FileMode.OpenOrCreate, FileAccess.Read)
            fs.Read(barr, 0, CType(fs.Length(), System.Int32))
            dr1("fldIcoTypeOutlay") = barr
            fs.Close()
            File.Delete(s)
            '***************************************************************************************************

            iml1.Images.Add(pct1.Image)
            ' The image just added is the last one in iml1, which is why the new node's index
            ' below points at it.
            add_Row1(ds, dr1, 0, "fldKodTypeOutlay")

            If TypeOfVersion = "0" Then
                update_table(ds, da, "tblTypeOutlay", "fldKodTypeOutlay", dr1, False, 1)
            End If
            If TypeOfVersion = "1" Then
                update_table(ds, daSQL, "tblTypeOutlay", "fldKodTypeOutlay", dr1, 1)
            End If

            t_in = New Tout
            t_in.KodType = dr1("fldKodTypeOutlay")
            t_in.setName(dr1)

            t_in.ImageIndex = iml1.Images.Count - 1
            t_in.SelectedImageIndex = iml1.Images.Count - 1

            trvType.Nodes.Add(t_in)
            trvType.SelectedNode = t_in

        End If

        If t.kodModel <> "xxx" Then

            dr1 = ds.Tables("tblModelOutlay").NewRow
            add_tmp(dr1, "fldKodModelOutlay")
            dr1("fldNameModelOutlay") = txtNameModel.Text
            ' Model nodes always sit under a type in this tree; without a parent, the type code is
            ' stored as "xxx".
            If Not (t.Parent Is Nothing) Then
                t_in = t.Parent
                dr1("fldKodTypeOutlay") = t_in.KodType
            Else
                dr1("fldKodTypeOutlay") = "xxx"
            End If
            dr1("fldNote") = txtNoteModel.Text
            dr1("fldNFile") = txtNFile.Text
            ' The unit code is not edited on this form and is stored as "xxx". The corporation
            ' falls back to "xxx" when nothing is selected.
            dr1("fldKodEdizm") = "xxx"
            dr1("fldKodCorp") = If(cmbCorp.SelectedIndex < 0, "xxx", arrCorp(cmbCorp.SelectedIndex))

            '***************************************************************************************************
            '*** Готовим рисунок ...
            Dim ss As String = Path.GetTempFileName

            ' The new model copies the selected model's icon; pct1's picture is used only when the
            ' node has no parent.
            If Not (t.Parent Is Nothing) Then
                iml1.Images(t.ImageIndex).Save(ss)
            Else
                pct1.Image.Save(ss)
            End If
            Dim F2 As New FileStream(ss, FileMode.OpenOrCreate, FileAccess.Read)
            F2.Read(barr, 0, CType(F2.Length(), System.Int32))
            dr1("fldIcoModelOutlay") = barr
            F2.Close()
            File.Delete(ss)
            '***************************************************************************************************

            iml1.Images.Add(Image.FromStream(New MemoryStream(CType(dr1("fldIcoModelOutlay"), Byte()))))

            ' The icon added just above was decoded from the stored bytes, so the tree shows what
            ' the database row holds.
            add_Row(ds, dr1, "tblModelOutlay", "fldKodModelOutlay")

            If TypeOfVersion = "0" Then
                update_table(ds, da1, "tblModelOutlay", "fldKodModelOutlay", dr1, True, 1)
            End If
            If TypeOfVersion = "1" Then
                update_table(ds, daSQL1, "tblModelOutlay", "fldKodModelOutlay", dr1, 1)
            End If

            Dim t_out As Tout = New Tout
            t_out.kodModel = dr1("fldKodModelOutlay")

            t_out.setName(dr1)

            t_out.ImageIndex = iml1.Images.Count - 1
            t_out.SelectedImageIndex = iml1.Images.Count - 1

            ' The new node goes under the selected model's type, next to the selected model.
            If Not (t.Parent Is Nothing) Then
                t.Parent.Nodes.Add(t_out)
            End If
            trvType.SelectedNode = t_out

        End If
        trvType.Select()

    End Sub

    ''' <summary>
    ''' Deletes the selected type or model after confirmation, and refuses while dependent rows
    ''' still exist.
    ''' </summary>
    Private Sub btnDelModel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelModel.Click

        If trvType.SelectedNode Is Nothing Then Exit Sub

        Dim t As Tout = trvType.SelectedNode

        If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "Внимание ...") <> MsgBoxResult.Ok Then Exit Sub

        ' The command is created only to carry the matching connection; its text is replaced
        ' before every execution.
        Dim s As Object = Nothing
        If TypeOfVersion = "0" Then
            s = New OleDbCommand("select * from tblSprFrim where fldKodFirm='xxx' ", c)
        End If
        If TypeOfVersion = "1" Then
            s = New SqlCommand("select * from tblSprFirm where fldKodFirm='xxx' ", cSQL)
        End If

        If t.KodType <> "xxx" Then
            '********************************************************************************************************************
            '*** Есть ли в картотеке подтипы ... начало

            s.CommandText = "select * from tblModelOutlay where fldKodTypeOutlay='" & Replace(t.KodType, "'", "''") & "' "
            If s.Connection.State = ConnectionState.Closed Then s.Connection.Open()
            ' ExecuteScalar returns the first column of the first model filed under this type.
            ' When a value comes back, the type is kept and the user is asked to delete its models
            ' first.
            If s.ExecuteScalar <> "" Then
                MsgBox("Запись не может быть удалена, т.к. в данном типе" & vbCr & _
                        "есть виды товаров. Удалите сначала их.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Внимание ...")
                s.Connection.Close()
                Exit Sub
            Else
                ' setMagazineDele receives the table and code before the delete statement runs.
                setMagazineDele("tblTypeOutlay", Nothing, t.KodType)

                s.CommandText = "delete from tblTypeOutlay where fldKodTypeOutlay='" & Replace(t.KodType, "'", "''") & "' "
                If s.Connection.State = ConnectionState.Closed Then s.Connection.Open()
                Dim AR As Boolean = s.ExecuteNonQuery()
                ' The node is removed only after the delete statement has executed.
                t.Remove()
            End If

        End If

        If t.kodModel <> "xxx" Then

            s.CommandText = "select * from tblArrivalOutlay where fldKodModelOutlay='" & Replace(t.kodModel, "'", "''") & "' "
            If s.Connection.State = ConnectionState.Closed Then s.Connection.Open()
            ' Same check for a model: rows in tblArrivalOutlay that still use it keep it from
            ' being deleted.
            If s.ExecuteScalar <> "" Then
                MsgBox("Запись не может быть удалена, т.к. в картотеке поступлений" & vbCr & _
                        "есть такие виды товаров. Удалите сначала их.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Внимание ...")
                s.Connection.Close()
                Exit Sub
            Else

                setMagazineDele("tblModelOutlay", Nothing, t.kodModel)

                s.CommandText = "delete from tblModelOutlay where fldKodModelOutlay='" & Replace(t.kodModel, "'", "''") & "' "
                If s.Connection.State = ConnectionState.Closed Then s.Connection.Open()
                Dim AR As Boolean = s.ExecuteNonQuery()
                t.Remove()
            End If
        End If
        ' Closes the connection on the normal path; both refusal paths close it before leaving.
        s.Connection.Close()

    End Sub

    ''' <summary>
    ''' Replaces the selected node's icon with one chosen in frmIcon, stores the bytes in the row,
    ''' and swaps the image in place at the node's index.
    ''' </summary>
    Private Sub btnImg1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImg1.Click
        Dim Index As Integer, barr(1500) As Byte, s As String = ""
        If Not (trvType.SelectedNode Is Nothing) Then
            Dim t As Tout = trvType.SelectedNode
            Try
                ds.Clear()
            Catch ex As System.Exception

            End Try

            If t.KodType <> "xxx" Then

                If TypeOfVersion = "0" Then
                    da.SelectCommand.CommandText = "select * from tblTypeOutlay where fldKodTypeOutlay='" & Replace(t.KodType, "'", "''") & "' "
                    da.Fill(ds)
                End If
                If TypeOfVersion = "1" Then
                    daSQL.SelectCommand.CommandText = "select * from tblTypeOutlay where fldKodTypeOutlay='" & Replace(t.KodType, "'", "''") & "' "
                    daSQL.Fill(ds, "tblTypeOutlay")
                End If

                If ds.Tables(0).Rows.Count > 0 Then
                    dr = ds.Tables(0).Rows(0)
                    Dim frm As New frmIcon

                    frm.ShowDialog(Me)
                    ' enable_select being True after the dialog means a choice was made. An empty
                    ' f_Name means the choice is in selected_image and goes through a temp file;
                    ' otherwise the named file is read directly.
                    If enable_select = True Then
                        Index = t.ImageIndex
                        If f_Name = "" Then
                            s = Path.GetTempFileName
                            selected_image.Save(s)
                        Else
                            s = f_Name
                        End If
                        Dim F2 As New FileStream(s, FileMode.OpenOrCreate, FileAccess.Read)
                        ' The buffer is sized to the file length, so the stored array holds
                        ' exactly the file's bytes.
                        ReDim barr(CType(F2.Length(), System.Int32) - 1)
                        F2.Read(barr, 0, CType(F2.Length(), System.Int32))

                        dr("fldIcoTypeOutlay") = barr

                        F2.Close()

                        If TypeOfVersion = "0" Then
                            update_table(ds, da, "tblTypeOutlay", "fldKodTypeOutlay", dr, False, 1)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(ds, daSQL, "tblTypeOutlay", "fldKodTypeOutlay", dr, 1)
                        End If

                        ' Replacing at Index instead of appending keeps every node's ImageIndex
                        ' valid.
                        iml1.Images(Index) = Image.FromStream(New MemoryStream(CType(dr("fldIcoTypeOutlay"), Byte())))

                        ' Only the temp file is deleted; a file the user picked is left in place.
                        If f_Name = "" Then File.Delete(s)

                        tUser.Text = dr("fldUser")
                        tChange.Text = dr("fldChange")
                        tOperator.Text = dr("fldOperator")

                        ' Reselecting runs AfterSelect again, which refreshes the panel from the
                        ' row just saved.
                        trvType.SelectedNode = t
                        trvType.Select()
                    End If
                Else
                    MsgBox("Тип товаров не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Внимание ...")
                    t.Remove()

                    Exit Sub
                End If

            End If

            If t.kodModel <> "xxx" Then

                If TypeOfVersion = "0" Then
                    da1.SelectCommand.CommandText = "select * from tblModelOutlay where fldKodModelOutlay='" & Replace(t.kodModel, "'", "''") & "' "
                    da1.Fill(ds, "tblModelOutlay")
                End If
                If TypeOfVersion = "1" Then
                    daSQL1.SelectCommand.CommandText = "select * from tblModelOutlay where fldKodModelOutlay='" & Replace(t.kodModel, "'", "''") & "' "
                    daSQL1.Fill(ds, "tblModelOutlay")
                End If

                If ds.Tables("tblModelOutlay").Rows.Count > 0 Then

                    dr = ds.Tables("tblModelOutlay").Rows(0)

                    Dim frm As New frmIcon

                    frm.ShowDialog(Me)
                    If enable_select = True Then
                        Index = t.ImageIndex
                        If f_Name = "" Then
                            s = Path.GetTempFileName
                            selected_image.Save(s)
                        Else
                            s = f_Name
                        End If
                        Dim F2 As New FileStream(s, FileMode.OpenOrCreate, FileAccess.Read)
                        ReDim barr(CType(F2.Length(), System.Int32) - 1)
                        ' Finally ensures the stream is closed even if reading fails.
                        Try
                            F2.Read(barr, 0, CType(F2.Length(), System.Int32))

                            dr("fldIcoModelOutlay") = barr
                        Finally
                            F2.Close()
                        End Try

                        If TypeOfVersion = "0" Then
                            update_table(ds, da1, "tblModelOutlay", "fldKodModelOutlay", dr, True, 1)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(ds, daSQL1, "tblModelOutlay", "fldKodModelOutlay", dr, 1)
                        End If

                        iml1.Images(Index) = Image.FromStream(New MemoryStream(CType(dr("fldIcoModelOutlay"), Byte())))

                        If f_Name = "" Then File.Delete(s)

                        tUser.Text = dr("fldUser")
                        tChange.Text = dr("fldChange")
                        tOperator.Text = dr("fldOperator")

                        trvType.SelectedNode = t
                        trvType.Select()
                    End If
                Else
                    MsgBox("Вид товаров не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Внимание ...")
                    t.Remove()

                    Exit Sub
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' The add-model item appears only when a node is selected, and the select item only in picker
    ''' mode.
    ''' </summary>
    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        If Not (trvType.SelectedNode Is Nothing) Then
            MenuItem3.Visible = True
        Else
            MenuItem3.Visible = False
        End If
        If enable_Model = True Then
            MenuItem1.Visible = True
        Else
            MenuItem1.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Adds a new empty type at the root with pct1's picture as its icon, saves it, and selects its
    ''' node.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Try
            ds.Clear()
        Catch ex As System.Exception

        End Try

        Dim dr3 As DataRow = ds.Tables(0).NewRow
        add_tmp(dr3, "fldKodTypeOutlay")
        Dim t_in As Tout
        Dim barr(1500) As Byte

        dr3("fldNameTypeOutlay") = EmptyString
        dr3("fldNote") = EmptyString

        '***************************************************************************************************
        '*** Готовим рисунок ...
        Dim s4 As String = IO.Path.GetTempFileName

        pct1.Image.Save(s4)
        Dim fs As New FileStream(s4, FileMode.OpenOrCreate, FileAccess.Read)
        fs.Read(barr, 0, CType(fs.Length(), System.Int32))
        dr3("fldIcoTypeOutlay") = barr
        fs.Close()
        File.Delete(s4)
        '***************************************************************************************************

        iml1.Images.Add(pct1.Image)
        ' The image added above is last in iml1, and the new type node's index below points at it.
        add_Row1(ds, dr3, 0, "fldKodTypeOutlay")

        If TypeOfVersion = "0" Then
            update_table(ds, da, "tblTypeOutlay", "fldKodTypeOutlay", dr3, False, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, daSQL, "tblTypeOutlay", "fldKodTypeOutlay", dr3, 1)
        End If

        t_in = New Tout
        t_in.KodType = dr3("fldKodTypeOutlay")

        t_in.setName(dr3)

        t_in.ImageIndex = iml1.Images.Count - 1
        t_in.SelectedImageIndex = iml1.Images.Count - 1

        trvType.Nodes.Add(t_in)
        trvType.SelectedNode = t_in

        trvType.Select()

    End Sub

    ''' <summary>
    ''' Adds an empty model under the selected type, or under the parent type when a model is
    ''' selected. The new model takes that type's icon and the current corporation.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If Not (trvType.SelectedNode Is Nothing) Then
            Dim node1 As Tout = trvType.SelectedNode, t_out As Tout
            Dim barr(1500) As Byte

            Dim t_in As Tout, intInd As Integer

            Try
                ds.Clear()
            Catch ex As System.Exception

            End Try

            Dim dr3 As DataRow = ds.Tables("tblModelOutlay").NewRow
            add_tmp(dr3, "fldKodModelOutlay")

            dr3("fldNameModelOutlay") = EmptyString
            dr3("fldNote") = EmptyString
            dr3("fldNFile") = EmptyString
            dr3("fldKodEdizm") = "xxx"
            dr3("fldKodCorp") = If(cmbCorp.SelectedIndex < 0, "xxx", arrCorp(cmbCorp.SelectedIndex))

            ' A type node supplies its own code and icon slot; for a model node, its parent
            ' supplies both.
            If node1.KodType <> "xxx" Then
                dr3("fldKodTypeOutlay") = node1.KodType
                intInd = node1.ImageIndex
                t_in = node1
            Else
                t_in = node1.Parent
                dr3("fldKodTypeOutlay") = t_in.KodType
                intInd = t_in.ImageIndex
            End If

            '***************************************************************************************************
            '*** Готовим рисунок ...
            Dim s4 As String = Path.GetTempFileName


            ' Copies the type's icon into bytes through a temp file, which is deleted after
            ' reading.
            iml1.Images(intInd).Save(s4)
            Dim F2 As New FileStream(s4, FileMode.OpenOrCreate, FileAccess.Read)
            F2.Read(barr, 0, CType(F2.Length(), System.Int32))
            dr3("fldIcoModelOutlay") = barr
            F2.Close()
            File.Delete(s4)
            '***************************************************************************************************

            iml1.Images.Add(Image.FromStream(New MemoryStream(CType(dr3("fldIcoModelOutlay"), Byte()))))

            ' The icon added above is decoded from the stored bytes, and the new node takes its
            ' index below.
            add_Row(ds, dr3, "tblModelOutlay", "fldKodModelOutlay")

            If TypeOfVersion = "0" Then
                update_table(ds, da1, "tblModelOutlay", "fldKodModelOutlay", dr3, True, 1)
            End If
            If TypeOfVersion = "1" Then
                update_table(ds, daSQL1, "tblModelOutlay", "fldKodModelOutlay", dr3, 1)
            End If

            t_out = New Tout
            t_out.kodModel = dr3("fldKodModelOutlay")

            t_out.setName(dr3)

            t_out.ImageIndex = iml1.Images.Count - 1
            t_out.SelectedImageIndex = iml1.Images.Count - 1

            ' The new node goes under the type chosen above and becomes the selection, which
            ' refreshes the panel.
            t_in.Nodes.Add(t_out)
            trvType.SelectedNode = t_out
            trvType.Select()

        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        trvType.ExpandAll()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        trvType.CollapseAll()
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        ShowSprX("tblSprCorp", "fldKodCorp", "fldName", Me, cmbCorp, arrCorp)

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        show_html(instr_fileOutlay)
    End Sub

    ''' <summary>
    ''' Node to preselect in picker mode; it is meaningful only when f is True.
    ''' </summary>
    Private selNode As Tout
    ''' <summary>
    ''' Tree node that carries either a type code or a model code, with the other left at "xxx",
    ''' which the handlers test to tell the two kinds apart.
    ''' </summary>
    Public Class Tout
        Inherits TreeNode

        ''' <summary>
        ''' "xxx" marks the code that is not in use; sName holds the text shown on the node.
        ''' </summary>
        Public KodType As String = "xxx", kodModel As String = "xxx", sName As String = ""
        ''' <summary>
        ''' Takes the name from the type or model name column, depending on which code is set, then
        ''' shows it as the node text. If both codes were set, the model name would win because it
        ''' is assigned second.
        ''' </summary>
        Public Sub setName(ByRef dr As DataRow)
            If KodType <> "xxx" Then sName = loadText(dr, "fldNameTypeOutlay")
            If kodModel <> "xxx" Then sName = loadText(dr, "fldNameModelOutlay")
            showName()
        End Sub

        Public Sub showName()
            Me.Text = sName
        End Sub


    End Class

End Class
