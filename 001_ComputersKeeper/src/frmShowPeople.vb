' Lets the user browse and pick employees in two ways: from a tree of firm, shop, site and person
' nodes built once in the constructor, or from a list view filled by a search on chosen criteria.
' init_comp loads the reference tables into one shared DataSet, using OLE DB or SQL Client
' adapters according to TypeOfVersion. It then builds the tree with icons in iml and fills four
' combo boxes with names, each paired with an array of codes. Button1_Click builds a SQL query
' from the checked criteria and runs it through the people adapter into tblPeople. It lists each
' row with its icon in iml2. Choosing a person writes the shared code variables and sets
' enable_SelectPeople before the form closes, which is how the choice reaches the caller.
Partial Public Class frmShowPeople

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call


        init_comp()

    End Sub

#Region " Declarations "

    ''' <summary>
    ''' Node under the pointer at the last mouse press, set by trv1_MouseDown.
    ''' </summary>
    Dim mySelectedNode As System.Windows.Forms.TreeNode = Nothing
    ''' <summary>
    ''' s1 and s2 are the text and title of the warning that err shows when the chosen tree node is
    ''' not a person.
    ''' </summary>
    Dim s1 As String = "Вы не выбрали сотрудника."
    Dim s2 As String = "Ошибка ..."

    ''' <summary>
    ''' s3 and s4 are the title and text of the message that Button1_Click shows when the search
    ''' returns no rows.
    ''' </summary>
    Dim s3 As String = "Внимание ..."
    Dim s4 As String = "По Вашему запросу данные не найдены."

    ''' <summary>
    ''' s5 to s19 are the fifteen column captions that init_comp adds to lsv, in the same order as
    ''' DataArr indices 0 to 14 in Button1_Click.
    ''' </summary>
    Dim s5 As String = "Фамилия, имя"
    Dim s6 As String = "Должность"
    Dim s7 As String = "Таб.№"
    Dim s8 As String = "Организация"
    Dim s9 As String = "Подразделение"
    Dim s10 As String = "Участок"
    Dim s11 As String = "Расположение"
    Dim s12 As String = "Дата рождения"
    Dim s13 As String = "Образование"
    Dim s14 As String = "Семейное положение"
    Dim s15 As String = "Национальность"
    Dim s16 As String = "Гражданство"
    Dim s17 As String = "Телефон"
    Dim s18 As String = "Имя в сети"
    Dim s19 As String = "IP Адрес"
    ''' <summary>
    ''' Firm exclusion filter that init_comp builds for non-admin groups; it stays empty otherwise,
    ''' and Button1_Click appends it to the search SQL only when it is not empty.
    ''' </summary>
    Dim fxx As String = ""

    ''' <summary>
    ''' Element k of each array is the code of item k in the matching combo box; fill_c writes them
    ''' and add_f1 reads them, with indices running from 0 to 2000.
    ''' </summary>
    Dim ArrEducation(2000) As String, ArrFamilyStatus(2000) As String, ArrNation(2000) As String, ArrNationality(2000) As String

    Private c As OleDb.OleDbConnection
    Private da1, da2, da3, da4, daGrFirm As OleDb.OleDbDataAdapter
    Private sdaPeople, sdaEducation, sdaFamilyStatus, sdaNation, sdaNationality As OleDb.OleDbDataAdapter

    Private cm1, cm2, cm3, cm4, cmGrFirm As OleDb.OleDbCommandBuilder

    Private cSQL As SqlClient.SqlConnection
    Private daSQL1, daSQL2, daSQL3, daSQL4, daSQLGrFirm As SqlClient.SqlDataAdapter
    Private sdaSQLPeople, sdaSQLEducation, sdaSQLFamilyStatus, sdaSQLNation, sdaSQLNationality As SqlClient.SqlDataAdapter
    Private cmSQL1, cmSQL2, cmSQL3, cmSQL4, cmSQLGrFirm As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' Shared by the tree build, the combos and the search; results of the search land in its
    ''' tblPeople table.
    ''' </summary>
    Private ds As New DataSet
    Private dr, dr1, dr2, dr3 As DataRow
    ''' <summary>
    ''' iml holds the tree icons and iml2 the list icons; each node or row takes the index Count - 1
    ''' of the image added just before it.
    ''' </summary>
    Private iml As New ImageList
    Private iml2 As New ImageList
    ''' <summary>
    ''' Filled from GlobAccess; only element 0 is read here, and it decides whether firms, shops,
    ''' sites and people are added to the tree.
    ''' </summary>
    Private ArrGlF1(3), ArrGlF2(3), ArrGlF3(3), ArrGlF4(3), ArrGlF5(3) As Boolean
    Private selNode As TreeNode

    ''' <summary>
    ''' Field initializers run before the constructor body, so this keeps the ShowDev value the form
    ''' was opened with before init_comp sets ShowDev to False.
    ''' </summary>
    Private MShowDev As Boolean = ShowDev
    ''' <summary>
    ''' When True, both pick actions (MenuItem3 on the list, MenuItem1 on the tree) are hidden, so
    ''' the form can only browse and open the editor.
    ''' </summary>
    Private fEnSeekPeople As Boolean = EnSeekPeople

#End Region

    'инициализация элементов формы
    Private Sub init_comp()
        ' Becomes True once a person node carries the code already in strKodPeople, so the tree
        ' can preselect that person.
        Dim f As Boolean = False
        If fEnSeekPeople Then
            Me.MenuItem3.Visible = False
        Else
            Me.MenuItem3.Visible = True
        End If

        ShowDev = False
        trv1.ImageList = iml

        ArrGlF1 = GlobAccess("tblSprFirm")
        ArrGlF2 = GlobAccess("tblSprShop")
        ArrGlF3 = GlobAccess("tblSite")
        ArrGlF4 = GlobAccess("tblSprPeople")
        ArrGlF5 = GlobAccess("tblDevice")

        enable_DevicePeople = False

        ' Only "0" (OLE DB) and "1" (SQL Client) load anything; the two branches fill the same
        ' tables under the same names.
        If TypeOfVersion = "0" Then
            c = New OleDb.OleDbConnection(S_Con)
            da1 = New OleDb.OleDbDataAdapter("select * from tblSprFirm order by fldName", c)
            cm1 = New OleDb.OleDbCommandBuilder(da1)
            ' Filled without a table name, so this firm table is the first table in ds, and the
            ' tree build reaches it as ds.Tables(0).
            da1.Fill(ds)

            da2 = New OleDb.OleDbDataAdapter("select * from tblSprShop order by fldName", c)
            cm2 = New OleDb.OleDbCommandBuilder(da2)
            da2.Fill(ds, "tblSprShop")
            da3 = New OleDb.OleDbDataAdapter("select * from tblSite order by fldNameSite", c)
            cm3 = New OleDb.OleDbCommandBuilder(da3)
            da3.Fill(ds, "tblSite")

            ' The filter on the "xxx" code creates tblSprPeople with its columns; the table is
            ' then cleared and refilled with every person ordered by fldFio.
            da4 = New OleDb.OleDbDataAdapter("select * from tblSprPeople where fldKodPeople='xxx' order by fldFio", c)
            cm4 = New OleDb.OleDbCommandBuilder(da4)
            da4.Fill(ds, "tblSprPeople")
            Try
                ds.Tables("tblSprPeople").Clear()
            Catch r As Exception
            End Try
            da4.SelectCommand.CommandText = "select * from tblSprPeople order by fldFio"
            da4.Fill(ds, "tblSprPeople")

            ' Only non-admin groups load their tblGrFirm rows, which later become the list of
            ' firms left out.
            If NameGr <> Str_Name_Adm Then
                daGrFirm = New OleDb.OleDbDataAdapter("select * from tblGrFirm where fldKodGr='" & Replace(KodGr, "'", "''") & "' ", c)
                cmGrFirm = New OleDb.OleDbCommandBuilder(daGrFirm)
                daGrFirm.Fill(ds, "tblGrFirm")
            End If

            ' Only its SelectCommand is used later: Button1_Click swaps in its own query text and
            ' restores this text afterwards.
            sdaPeople = New OleDb.OleDbDataAdapter("select tblSprPeople.*, tblSprFirm.fldName as fldNameFirm, tblSprShop.fldName as fldNameShop, tblSite.fldNameSite from tblSprPeople, tblSprFirm, tblSprShop, tblSite where tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm and tblSprPeople.fldKodShop=tblSprShop.fldKodShop and tblSprPeople.fldKodSite=tblSite.fldKodSite  ", c)

            sdaEducation = New OleDb.OleDbDataAdapter("select * from tblSprEducation order by fldName", c)
            sdaEducation.Fill(ds, "tblSprEducation")
            sdaFamilyStatus = New OleDb.OleDbDataAdapter("select * from tblSprFamilyStatus order by fldName", c)
            sdaFamilyStatus.Fill(ds, "tblSprFamilyStatus")
            sdaNation = New OleDb.OleDbDataAdapter("select * from tblSprNation order by fldName", c)
            sdaNation.Fill(ds, "tblSprNation")
            sdaNationality = New OleDb.OleDbDataAdapter("select * from tblSprNationality order by fldName", c)
            sdaNationality.Fill(ds, "tblSprNationality")
        End If

        ' Mirrors the OLE DB branch, except that the firm table is filled under the explicit name
        ' tblSprFirm, which is still the first table in ds.
        If TypeOfVersion = "1" Then
            cSQL = New SqlClient.SqlConnection(S_Con1)
            daSQL1 = New SqlClient.SqlDataAdapter("select * from tblSprFirm order by fldName", cSQL)
            cmSQL1 = New SqlClient.SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblSprFirm")
            daSQL2 = New SqlClient.SqlDataAdapter("select * from tblSprShop order by fldName", cSQL)
            cmSQL2 = New SqlClient.SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds, "tblSprShop")
            daSQL3 = New SqlClient.SqlDataAdapter("select * from tblSite order by fldNameSite", cSQL)
            cmSQL3 = New SqlClient.SqlCommandBuilder(daSQL3)
            daSQL3.Fill(ds, "tblSite")

            daSQL4 = New SqlClient.SqlDataAdapter("select * from tblSprPeople where fldKodPeople='xxx' order by fldFio", cSQL)
            cmSQL4 = New SqlClient.SqlCommandBuilder(daSQL4)
            daSQL4.Fill(ds, "tblSprPeople")
            Try
                ds.Tables("tblSprPeople").Clear()
            Catch s As Exception

            End Try
            daSQL4.SelectCommand.CommandText = "select * from tblSprPeople order by fldFio"
            daSQL4.Fill(ds, "tblSprPeople")

            If NameGr <> Str_Name_Adm Then
                daSQLGrFirm = New SqlClient.SqlDataAdapter("select * from tblGrFirm where fldKodGr='" & Replace(KodGr, "'", "''") & "' ", cSQL)
                cmSQLGrFirm = New SqlClient.SqlCommandBuilder(daSQLGrFirm)
                daSQLGrFirm.Fill(ds, "tblGrFirm")
            End If

            sdaSQLPeople = New SqlClient.SqlDataAdapter("select tblSprPeople.*, tblSprFirm.fldName as fldNameFirm, tblSprShop.fldName as fldNameShop, tblSite.fldNameSite from tblSprPeople, tblSprFirm, tblSprShop, tblSite where tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm and tblSprPeople.fldKodShop=tblSprShop.fldKodShop and tblSprPeople.fldKodSite=tblSite.fldKodSite  ", cSQL)

            sdaSQLEducation = New SqlClient.SqlDataAdapter("select * from tblSprEducation order by fldName", cSQL)
            sdaSQLEducation.Fill(ds, "tblSprEducation")
            sdaSQLFamilyStatus = New SqlClient.SqlDataAdapter("select * from tblSprFamilyStatus order by fldName", cSQL)
            sdaSQLFamilyStatus.Fill(ds, "tblSprFamilyStatus")
            sdaSQLNation = New SqlClient.SqlDataAdapter("select * from tblSprNation order by fldName", cSQL)
            sdaSQLNation.Fill(ds, "tblSprNation")
            sdaSQLNationality = New SqlClient.SqlDataAdapter("select * from tblSprNationality order by fldName", cSQL)
            sdaSQLNationality.Fill(ds, "tblSprNationality")
        End If

        lsv.View = View.Details
        lsv.SmallImageList = iml2
        lsv.Columns.Add(s5, 150, HorizontalAlignment.Left)
        lsv.Columns.Add(s6, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(s7, 50, HorizontalAlignment.Center)
        lsv.Columns.Add(s8, 110, HorizontalAlignment.Left)
        lsv.Columns.Add(s9, 110, HorizontalAlignment.Left)
        lsv.Columns.Add(s10, 110, HorizontalAlignment.Left)
        lsv.Columns.Add(s11, 90, HorizontalAlignment.Left)
        lsv.Columns.Add(s12, 110, HorizontalAlignment.Left)
        lsv.Columns.Add(s13, 110, HorizontalAlignment.Left)
        lsv.Columns.Add(s14, 110, HorizontalAlignment.Left)
        lsv.Columns.Add(s15, 110, HorizontalAlignment.Left)
        lsv.Columns.Add(s16, 110, HorizontalAlignment.Left)
        lsv.Columns.Add(s17, 110, HorizontalAlignment.Left)
        lsv.Columns.Add(s18, 110, HorizontalAlignment.Left)
        lsv.Columns.Add(s19, 110, HorizontalAlignment.Left)


        Dim s_fx As String = ""
        Dim dr0 As DataRow
        Dim m0 As MTr
        Dim m1 As MTr
        Dim m2 As MTr
        Dim m3 As MTr

        ' With no firm access nothing below runs and the tree stays empty; lower flags that are
        ' off leave their parent nodes without children.
        If ArrGlF1(0) Then
            If NameGr <> Str_Name_Adm Then
                s_fx = ""
                For Each dr0 In ds.Tables("tblGrFirm").Rows
                    ' Example: group rows with firm codes A and B give " fldKodFirm<>'A'  and
                    ' fldKodFirm<>'B' ", which keeps those firms out of the tree; the space before
                    ' fldKodFirm is what the Replace in Button1_Click depends on.
                    s_fx = s_fx + IIf(s_fx <> "", " and ", "") + " fldKodFirm<>'" + Replace(dr0("fldKodFirm").ToString(), "'", "''") + "' "
                Next
            End If
            fxx = s_fx
            ' An empty filter (admin group) selects every firm; rows come back sorted by fldName.
            Dim d() As DataRow = ds.Tables(0).Select(s_fx, "fldName", DataViewRowState.CurrentRows)
            'если есть доступ на чтение данных из таблицы, то читаем данные
            For Each dr In d
                m0 = New MTr
                m0.KodFirm = dr("fldKodFirm")
                m0.SetString(dr)
                ' Each firm icon is decoded from the bytes in fldIconFirm and added to iml, and
                ' the node's two image indices point at it through Count - 1.
                Dim Mstream1 As New System.IO.MemoryStream(CType(dr("fldIconFirm"), Byte()))
                iml.Images.Add(Drawing.Image.FromStream(Mstream1))
                m0.ImageIndex = iml.Images.Count - 1
                m0.SelectedImageIndex = iml.Images.Count - 1

                ' Shops are matched by firm code only, one child node per shop row.
                s_fx = "fldKodFirm = '" + dr("fldKodFirm") + "'"
                Dim d1() As DataRow = ds.Tables("tblSprShop").Select(s_fx, "fldName", DataViewRowState.CurrentRows)

                If ArrGlF2(0) Then
                    For Each dr1 In d1
                        Dim Mstream2 As New System.IO.MemoryStream(CType(dr1("fldIcoShop"), Byte()))
                        iml.Images.Add(Drawing.Image.FromStream(Mstream2))
                        m1 = New MTr
                        m1.KodShop = dr1("fldKodShop")
                        m1.SetString(dr1)
                        m1.ImageIndex = iml.Images.Count - 1
                        m1.SelectedImageIndex = iml.Images.Count - 1

                        ' Sites must match both the firm and the shop code of their parents.
                        s_fx = "fldKodFirm = '" + dr("fldKodFirm") + "' and fldKodShop='" + dr1("fldKodShop") + "'"
                        Dim d2() As DataRow = ds.Tables("tblSite").Select(s_fx, "fldNameSite", DataViewRowState.CurrentRows)

                        If ArrGlF3(0) Then
                            For Each dr2 In d2
                                Dim Mstream3 As New System.IO.MemoryStream(CType(dr2("fldIconSite"), Byte()))
                                iml.Images.Add(Drawing.Image.FromStream(Mstream3))
                                m2 = New MTr
                                m2.KodSite = dr2("fldKodSite")
                                m2.SetString(dr2)
                                m2.ImageIndex = iml.Images.Count - 1
                                m2.SelectedImageIndex = iml.Images.Count - 1

                                ' People must match firm, shop and site codes together; a person
                                ' whose codes match no site in the tree never appears in it.
                                s_fx = "fldKodFirm = '" + dr("fldKodFirm") + "' and fldKodShop='" + dr1("fldKodShop") + "' and fldKodSite='" + dr2("fldKodSite") + "' "
                                Dim d3() As DataRow = ds.Tables("tblSprPeople").Select(s_fx, "fldFio", DataViewRowState.CurrentRows)
                                If ArrGlF4(0) Then
                                    For Each dr3 In d3
                                        Dim Mstream4 As New System.IO.MemoryStream(CType(dr3("fldIco"), Byte()))
                                        iml.Images.Add(Drawing.Image.FromStream(Mstream4))
                                        m3 = New MTr
                                        m3.KodPeople = dr3("fldKodPeople")
                                        ' If several nodes carry that code, the last one built
                                        ' wins.
                                        If m3.KodPeople = strKodPeople Then
                                            f = True
                                            selNode = m3
                                        End If
                                        m3.SetString(dr3)
                                        m3.ImageIndex = iml.Images.Count - 1
                                        m3.SelectedImageIndex = iml.Images.Count - 1
                                        ' Children are attached before their parent joins the
                                        ' tree, so each level is complete when it is added.
                                        m2.Nodes.Add(m3)
                                    Next
                                End If
                                m1.Nodes.Add(m2)
                            Next
                        End If
                        m0.Nodes.Add(m1)
                    Next
                End If
                trv1.Nodes.Add(m0)
            Next
        End If

        ' Setting SelectedNode raises AfterSelect, which copies names into the search text boxes.
        If f Then
            If selNode IsNot Nothing Then
                trv1.SelectedNode = selNode
                trv1.Select()
            End If
        End If

        ' Stays False unless MenuItem1_Click or MenuItem3_Click_1 completes a choice, so the
        ' caller can tell after the form closes whether a person was picked.
        enable_SelectPeople = False

        fill_c("tblSprEducation", "fldName", "fldKodEducation", Me.cmbEducation, Me.ArrEducation)
        fill_c("tblSprNation", "fldName", "fldKodNation", Me.cmbNation, Me.ArrNation)
        fill_c("tblSprNationality", "fldName", "fldKodNationality", Me.cmbNationality, Me.ArrNationality)
        fill_c("tblSprFamilyStatus", "fldName", "fldKodFamilyStatus", Me.CmbFamilyStatus, Me.ArrFamilyStatus)

    End Sub

    ''' <summary>
    ''' Adds each row's name to the combo and its code to arr at the same index. For example, rows X
    ''' with code 5 and Y with code 7 give items X, Y and arr(0)=5, arr(1)=7. An empty table leaves
    ''' the combo with no selection, and more than 2001 rows run past the array bounds.
    ''' </summary>
    Private Sub fill_c(ByVal t As String, ByVal nf As String, ByVal kodF As String, ByRef cmb As ComboBox, ByRef arr() As String)
        Dim dr As DataRow
        Dim k As Integer = 0
        For Each dr In ds.Tables(t).Rows
            cmb.Items.Add(dr(nf))
            arr(k) = dr(kodF)
            k += 1
        Next
        If ds.Tables(t).Rows.Count > 0 Then
            cmb.SelectedIndex = 0
        End If
    End Sub

#Region " Procedures "

    ''' <summary>
    ''' Picks the person at the selected tree node: writes the person's codes and node text to the
    ''' shared variables, marks the choice and closes.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If trv1.SelectedNode Is Nothing Then
            Exit Sub
        End If
        Dim m As MTr = CType(trv1.SelectedNode(), MTr)
        ' The "xxx" people code marks firm, shop and site nodes, which cannot be chosen.
        If m.KodPeople = "xxx" Then
            err()
            Exit Sub
        End If
        strKodPeople = m.KodPeople
        strKodFirm = m.SKodFirm
        strKodShop = m.SKodShop
        strKodSite = m.SKodSite

        enable_SelectPeople = True
        ' The caller gets the node text as the display text of the chosen person.
        strTextPeople = CType(trv1.SelectedNode(), MTr).Text

        Me.Close()
    End Sub

    Private Sub err()
        MsgBox(s1, MsgBoxStyle.Exclamation, s2)
    End Sub

    ''' <summary>
    ''' A TreeView does not move its selection on a right-click by itself; selecting the node here
    ''' makes the context menu act on the node under the pointer.
    ''' </summary>
    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        ' Get the TreeNode that was clicked.
        mySelectedNode = trv1.GetNodeAt(e.X, e.Y)

        If Not (mySelectedNode Is Nothing) Then
            trv1.SelectedNode = mySelectedNode
            trv1.Select()
        End If
    End Sub

    ''' <summary>
    ''' Opens the employee editor for the selected person node; other nodes do nothing.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If trv1.SelectedNode Is Nothing Then
            Exit Sub
        End If
        Dim m As MTr = CType(trv1.SelectedNode(), MTr)
        If m.KodPeople = "xxx" Then
            Exit Sub
        End If
        strKodPeople = m.KodPeople
        ' These flags and the "xxx" device code tell frmSprPeopleNew to work on the person alone,
        ' with no place, depot, tree or device.
        PublicEnablePeople = True
        PublicEnablePlace = False
        PublicEnableDepot = False
        PublicEnableTree = False
        PublicEnableDevice = False
        strKodDevice = "xxx"

        Dim frm As New frmSprPeopleNew
        frm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Shows the pick and edit items only for person nodes; with no node selected, the items keep
    ''' their last visibility.
    ''' </summary>
    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        If trv1.SelectedNode Is Nothing Then
            Exit Sub
        End If
        Dim m As MTr = CType(trv1.SelectedNode(), MTr)
        If m.KodPeople = "xxx" Then
            Me.MenuItem1.Visible = False
            Me.MenuItem2.Visible = False
        Else
            ' When picking is disabled, editing stays available.
            If fEnSeekPeople Then
                Me.MenuItem1.Visible = False
            Else
                Me.MenuItem1.Visible = True
            End If

            Me.MenuItem2.Visible = True
        End If

    End Sub

    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.trv1.SelectedNode Is Nothing Then
            Exit Sub
        End If
        Dim m As MTr = CType(Me.trv1.SelectedNode(), MTr)
        If m.KodPeople = "xxx" Then Exit Sub
        strKodPeople = m.KodPeople
        strKodDepot = "xxx"
        strKodPlace = "xxx"
        strWhere = ""

        If tblCommand1("select fldKodDevice from tblDevice where fldKodPlace='" & Replace(strKodPlace, "'", "''") & "' and fldKodPeople='" & Replace(strKodPeople, "'", "''") & "' and fldKodDepot='" & Replace(strKodDepot, "'", "''") & "' ") <> "" Then
            enable_DevicePeople = False
            ShowDev = MShowDev
            Dim frm2 As New frmShowDevice
            frm2.ShowDialog(Me)

            ShowDev = False
            If enable_DevicePeople Then
                Me.Close()
            End If
        Else
            MsgBox("У сотрудника нет устройств.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub

    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click
        Me.trv1.ExpandAll()
    End Sub

    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        Me.trv1.CollapseAll()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        seek_InTrv(Me.TextBoxName, Me.trv1, Me.CheckBox1)

    End Sub

    Private Sub lsv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv.ColumnClick
        ' Сортируем, используя метод сортировки, реализованной в
        ' классе MListViewItemComparer, и передаем ему индекс
        ' выбранного столбца

        Me.lsv.ListViewItemSorter = New MListViewItemComparer(e.Column)

        Mset_header(e.Column, CType(sender, ListView))
    End Sub


    'добавляем строки в ListView, в соответствии с условиями
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dr As DataRow
        ' The first search fails here because tblPeople does not exist until the first Fill; that
        ' exception is ignored.
        Try
            ds.Tables("tblPeople").Rows.Clear()
        Catch ex As Exception

        End Try
        Dim str1 As String = ""
        ' Keeps the adapter's command text so it can be put back after the search.
        If TypeOfVersion = "0" Then str1 = sdaPeople.SelectCommand.CommandText
        If TypeOfVersion = "1" Then str1 = sdaSQLPeople.SelectCommand.CommandText

        ' Inner joins across all eight tables, so a person lacking any referenced code is never
        ' found. Shops are joined to firms and sites to shops, rather than by the person's own
        ' firm and shop codes.
        Dim s As String = "select tblSprNation.fldName as fldNameNation, tblSprFamilyStatus.fldName as fldNameFamily, tblSprNationality.fldName as fldNameNationality, tblSprEducation.fldName as fldNameEducation, tblSprPeople.*, tblSprFirm.fldName as fldNameFirm, tblSprShop.fldName as fldNameShop, tblSite.fldNameSite from tblSprPeople, tblSprFirm, tblSprShop, tblSite, tblSprNation, tblSprEducation, tblSprFamilyStatus, tblSprNationality where tblSprShop.fldKodFirm=tblSprFirm.fldKodFirm and tblSite.fldKodShop=tblSprShop.fldKodShop and tblSprPeople.fldKodSite=tblSite.fldKodSite and tblSprPeople.fldKodEducation=tblSprEducation.fldKodEducation and tblSprPeople.fldKodNation=tblSprNation.fldKodNation and tblSprPeople.fldKodFamilyStatus=tblSprFamilyStatus.fldKodFamilyStatus and tblSprPeople.fldKodNationality=tblSprNationality.fldKodNationality "
        ' With the IP option on, only people with a tblAddNet row equal to the typed address are
        ' returned, and fldIp is added for the last column.
        If Me.cIp.Checked Then
            s = "select tblSprNation.fldName as fldNameNation, tblSprFamilyStatus.fldName as fldNameFamily, tblSprNationality.fldName as fldNameNationality, tblSprEducation.fldName as fldNameEducation, tblSprPeople.*, tblSprFirm.fldName as fldNameFirm, tblSprShop.fldName as fldNameShop, tblSite.fldNameSite, tblAddNet.fldIp from tblSprPeople, tblSprFirm, tblSprShop, tblSite, tblAddNet, tblSprNation, tblSprEducation, tblSprFamilyStatus, tblSprNationality where tblSprShop.fldKodFirm=tblSprFirm.fldKodFirm and tblSite.fldKodShop=tblSprShop.fldKodShop and tblSprPeople.fldKodSite=tblSite.fldKodSite and tblSprPeople.fldKodEducation=tblSprEducation.fldKodEducation and tblSprPeople.fldKodNation=tblSprNation.fldKodNation and tblSprPeople.fldKodFamilyStatus=tblSprFamilyStatus.fldKodFamilyStatus and tblSprPeople.fldKodNationality=tblSprNationality.fldKodNationality  "
            s = s & " AND tblSprPeople.fldKodPeople=tblAddNet.fldKodPeople "
            s = s & " and tblAddNet.fldIp='" & Replace(Me.txtIp.Text.Trim, "'", "''") & "' "
        End If

        ' iml2 is cleared together with the items, so the icon indices of new rows start again
        ' from 0.
        lsv.Items.Clear()
        iml2.Images.Clear()

        ' Each call appends an AND ... LIKE condition only when its checkbox is ticked; unticked
        ' criteria leave s unchanged.
        Me.add_f(s, "tblSprPeople.fldFio", Me.cFio, Me.txtFio, Me.ccFio)
        Me.add_f(s, "tblSprPeople.fldDol", Me.cDol, Me.txtDol, Me.ccDol)
        Me.add_f(s, "tblSprPeople.fldAdr", Me.cAdr, Me.txtAdr, Me.ccAdr)
        Me.add_f(s, "tblSprPeople.fldTn", Me.cTn, Me.txtTn, Me.ccTn)
        Me.add_f(s, "tblSprPeople.fldNetName", Me.cNetName, Me.txtNetName, Me.ccNetName)
        Me.add_f(s, "tblSprPeople.fldPhone", Me.cPhone, Me.txtPhone, Me.ccPhone)

        Me.add_f(s, "tblSprShop.fldName", Me.cShop, Me.txtShop, Me.ccShop)
        Me.add_f(s, "tblSite.fldNameSite", Me.cSite, Me.txtSite, Me.ccSite)

        ' Reference criteria compare the person's code with the code behind the combo's current
        ' item.
        Me.add_f1(s, "tblSprPeople.fldKodEducation", Me.cEducation, Me.cmbEducation, Me.ArrEducation)
        Me.add_f1(s, "tblSprPeople.fldKodNation", Me.cNation, Me.cmbNation, Me.ArrNation)
        Me.add_f1(s, "tblSprPeople.fldKodFamilyStatus", Me.cFamilyStatus, Me.CmbFamilyStatus, Me.ArrFamilyStatus)
        Me.add_f1(s, "tblSprPeople.fldKodNationality", Me.cNationality, Me.cmbNationality, Me.ArrNationality)

        ' Qualifies the firm column, because several joined tables have fldKodFirm; example: "
        ' fldKodFirm<>'A' " becomes " tblSprFirm.fldKodFirm<>'A' ".
        If fxx <> "" Then s = s & " AND " & Replace(fxx, " fldKodFirm", " tblSprFirm.fldKodFirm")

        If TypeOfVersion = "0" Then
            sdaPeople.SelectCommand.CommandText = s & " order by tblSprPeople.fldFio "
            ' Fill adds to tblPeople; the clear above is what keeps earlier results out.
            sdaPeople.Fill(ds, "tblPeople")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLPeople.SelectCommand.CommandText = s & " order by tblSprPeople.fldFio "
            sdaSQLPeople.Fill(ds, "tblPeople")
        End If

        ' DataArr has one entry per list column and is reused for every row. DataArr(14) stays
        ' Nothing when the IP option is off, which leaves that column blank. ImgArr's initial size
        ' does not matter because the CType below replaces it.
        Dim DataArr(14) As String, ImgArr(1500) As Byte

        ' грузим сотрудников
        If ds.Tables("tblPeople").Rows.Count > 0 Then
            For Each dr In ds.Tables("tblPeople").Rows
                DataArr(0) = loadText(dr, "fldFio")
                DataArr(1) = loadText(dr, "fldDol")
                DataArr(2) = loadText(dr, "fldTn")
                DataArr(3) = loadText(dr, "fldNameFirm")
                DataArr(4) = loadText(dr, "fldNameShop")
                DataArr(5) = loadText(dr, "fldNameSite")
                DataArr(6) = loadText(dr, "fldAdr")
                DataArr(7) = loadText(dr, "fldDateBirth")
                DataArr(8) = loadText(dr, "fldNameEducation")
                DataArr(9) = loadText(dr, "fldNameFamily")
                DataArr(10) = loadText(dr, "fldNameNation")
                DataArr(11) = loadText(dr, "fldNameNationality")

                DataArr(12) = loadText(dr, "fldPhone")
                DataArr(13) = loadText(dr, "fldNetName")
                If Me.cIp.Checked Then
                    DataArr(14) = loadText(dr, "fldIP")
                End If
                'загружаем пиктограмму сотрудника в ImageList
                ImgArr = CType(dr("fldIco"), Byte())
                Dim Mstream As New System.IO.MemoryStream(ImgArr)
                iml2.Images.Add(Drawing.Image.FromStream(Mstream))
                'добавляем строку в ListView
                Dim lvi As New ListViewItem(DataArr, iml2.Images.Count - 1)
                ' The person code in Tag is what MenuItem3_Click_1 and MenuItem4_Click read back.
                lvi.Tag = dr("fldKodPeople")
                lsv.Items.Add(lvi)
            Next dr
        Else
            MsgBox(s4, MsgBoxStyle.Information, s3)
        End If
        ' Restores the saved text; the next search builds its query again from scratch.
        If TypeOfVersion = "0" Then
            sdaPeople.SelectCommand.CommandText = str1
        End If
        If TypeOfVersion = "1" Then
            sdaSQLPeople.SelectCommand.CommandText = str1
        End If
    End Sub

    ''' <summary>
    ''' Appends a LIKE condition on fld when c is ticked. If cc is ticked, the text must start the
    ''' value; otherwise it may appear anywhere. Example: text "Ann" gives LIKE 'Ann%' with cc
    ''' ticked and LIKE '%Ann%' without it.
    ''' </summary>
    Private Sub add_f(ByRef s As String, ByVal fld As String, ByVal c As CheckBox, ByVal t As TextBox, ByVal cc As CheckBox)
        Dim strF As String = ""
        If Not cc.Checked Then
            strF = "%"
        End If
        If c.Checked Then
            s = s & " AND " & fld & " LIKE '" & strF & Replace(t.Text.Trim, "'", "''") & "%' "
        End If
    End Sub

    ''' <summary>
    ''' Appends an equality test on the code stored at the combo's SelectedIndex, which depends on
    ''' fill_c having selected an item.
    ''' </summary>
    Private Sub add_f1(ByRef s As String, ByVal fld As String, ByVal c As CheckBox, ByVal cmb As ComboBox, ByVal arr() As String)
        If c.Checked Then
            s = s & " AND " & fld & "='" & Replace(arr(cmb.SelectedIndex), "'", "''") & "' "
        End If
    End Sub

    ''' <summary>
    ''' Copies the name of a selected shop or site node into the matching search box, so a tree
    ''' click prefills the search criteria.
    ''' </summary>
    Private Sub trv1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv1.AfterSelect
        If Me.trv1.SelectedNode Is Nothing Then
            Exit Sub
        End If
        Dim m As MTr = CType(Me.trv1.SelectedNode(), MTr)
        If m.KodShop <> "xxx" Then
            Me.txtShop.Text = m.SName
        End If
        If m.KodSite <> "xxx" Then
            Me.txtSite.Text = m.SName
        End If

    End Sub

    ''' <summary>
    ''' Picks the person in the first selected list row and closes. The firm, shop and site codes
    ''' start as "xxx" and are replaced by ret_Code when the person is found.
    ''' </summary>
    Private Sub MenuItem3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If Me.lsv.SelectedItems.Count > 0 Then
            strKodPeople = CType(lsv.SelectedItems(0).Tag, String)
            strKodFirm = "xxx"
            strKodShop = "xxx"
            strKodSite = "xxx"
            ret_Code(strKodPeople, strKodFirm, strKodShop, strKodSite)
            enable_SelectPeople = True

            ' Subitems 0, 1, 6 and 12 are the name, position, location (fldAdr) and phone columns,
            ' joined with commas.
            strTextPeople = Me.lsv.SelectedItems(0).SubItems(0).Text & ", " & Me.lsv.SelectedItems(0).SubItems(1).Text & ", " & Me.lsv.SelectedItems(0).SubItems(6).Text & ", " & Me.lsv.SelectedItems(0).SubItems(12).Text

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Uses its own DataSet and connection, so the form's ds is left untouched. It returns the
    ''' firm, shop and site codes of the first matching row through the ByRef arguments, which keep
    ''' their values when no row matches.
    ''' </summary>
    Private Sub ret_Code(ByVal kPeople As String, ByRef kFirm As String, ByRef kShop As String, ByRef kSite As String)
        Dim ds As New DataSet
        Dim c As OleDb.OleDbConnection
        Dim cSQL As SqlClient.SqlConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim daSQL As SqlClient.SqlDataAdapter
        Dim dr As DataRow

        If TypeOfVersion = "0" Then
            c = New OleDb.OleDbConnection(S_Con)
            da = New OleDb.OleDbDataAdapter("select * from tblSprPeople where fldKodPeople='" & Replace(kPeople, "'", "''") & "' ", c)
            da.Fill(ds, "tblSprPeople")
        End If
        If TypeOfVersion = "1" Then
            cSQL = New SqlClient.SqlConnection(S_Con1)
            daSQL = New SqlClient.SqlDataAdapter("select * from tblSprPeople where fldKodPeople='" & Replace(kPeople, "'", "''") & "' ", cSQL)
            daSQL.Fill(ds, "tblSprPeople")
        End If

        If ds.Tables("tblSprPeople").Rows.Count > 0 Then
            dr = ds.Tables("tblSprPeople").Rows(0)
            kFirm = dr("fldKodFirm")
            kShop = dr("fldKodShop")
            kSite = dr("fldKodSite")
        End If
    End Sub

    ''' <summary>
    ''' Opens the employee editor for the first selected list row, with the same person-only flags
    ''' as MenuItem2_Click.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        If Me.lsv.SelectedItems.Count > 0 Then
            strKodPeople = CType(lsv.SelectedItems(0).Tag, String)
            PublicEnablePeople = True
            PublicEnablePlace = False
            PublicEnableDepot = False
            PublicEnableTree = False
            PublicEnableDevice = False
            strKodDevice = "xxx"

            Dim frm As New frmSprPeopleNew
            frm.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Exports the list to a spreadsheet template. In each row of a, column 0 is the field name and
    ''' column 4 is the list column index as text; rows 0 to 14 follow the DataArr order, and the
    ''' other columns stay Nothing.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim i1 As Integer
        i1 = 14
        Dim a(i1, 4) As String
        a(0, 0) = "fldFio"
        a(0, 4) = "0"
        a(1, 0) = "fldDol"
        a(1, 4) = "1"
        a(2, 0) = "fldTn"
        a(2, 4) = "2"
        a(3, 0) = "fldNameFirm"
        a(3, 4) = "3"

        a(4, 0) = "fldNameShop"
        a(4, 4) = "4"
        a(5, 0) = "fldNameSite"
        a(5, 4) = "5"

        a(6, 0) = "fldAdr"
        a(6, 4) = "6"
        a(7, 0) = "fldDateBirth"
        a(7, 4) = "7"
        a(8, 0) = "fldNameEducation"
        a(8, 4) = "8"

        a(9, 0) = "fldNameFamily"
        a(9, 4) = "9"
        a(10, 0) = "fldNameNation"
        a(10, 4) = "10"
        a(11, 0) = "fldNameNationality"
        a(11, 4) = "11"

        a(12, 0) = "fldPhone"
        a(12, 4) = "12"
        a(13, 0) = "fldNetName"
        a(13, 4) = "13"
        a(14, 0) = "fldIP"
        a(14, 4) = "14"

        ' The wait cursor covers the export call and is reset once it returns.
        Me.Cursor = Cursors.WaitCursor
        Export_At_Excel(a, i1, "SearchPeople.xlt", "People", Me.lsv, 15, 23, True, False)
        Me.Cursor = Cursors.Default

    End Sub

#End Region

End Class
