' Edits import configurations kept in three linked tables: tblCfk has one row per configuration,
' tblImportGr has that configuration's groups nested through fldKodGr1, and tblImportPar has the
' fields of each group. trv1 lists the configurations under one root node, trv2 shows the group
' tree of the selected configuration, and lsv1 lists the fields of the selected group, so a
' selection in one control loads the next. All three tables live in the shared DataSet ds1 and are
' refilled with only the rows about to be shown or edited. The OleDb objects are used when
' TypeOfVersion is "0" and the SqlClient objects when it is "1". Node and item Tags carry the
' record keys that every query and delete uses.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class frmCfk
    Inherits Computers_Keeper.parent

    '////////////////////////////////////////////////////////////////////////////////////////
#Region "Локальные переменные"
    ''' <summary>
    ''' OleDb objects for the "0" branch: da1, da2 and da3 serve tblCfk, tblImportGr and
    ''' tblImportPar, and all three run over c1.
    ''' </summary>
    Private c1, c2, c3, c4 As OleDbConnection
    Private da1, da2, da3, da4 As OleDbDataAdapter
    Private cb1, cb2, cb3, cb4 As OleDbCommandBuilder

    ''' <summary>
    ''' SqlClient counterparts for the "1" branch: daSQL1, daSQL2 and daSQL3 serve the same three
    ''' tables, and all three run over cSQL1.
    ''' </summary>
    Private cSQL1, cSQL2, cSQL3, cSQL4 As SqlConnection
    Private daSQL1, daSQL2, daSQL3, daSQL4 As SqlDataAdapter
    Private cbSQL1, cbSQL2, cbSQL3, cbSQL4 As SqlCommandBuilder

    ''' <summary>
    ''' ds1 holds all three tables. Each handler clears a table and refills it with the rows it
    ''' needs, so a table rarely holds more than one configuration's data at a time.
    ''' </summary>
    Private ds1, ds2, ds3, ds4 As DataSet
    Private dr, dr1, dr2, dr4 As DataRow
    ''' <summary>
    ''' t1 is the single root of trv1. iml2 collects one icon per group node in the order the nodes
    ''' are built, so a node's image index is its icon's position in iml2.
    ''' </summary>
    Private t, t1, tt As TreeNode, iml1, iml2, iml3 As ImageList
    ''' <summary>
    ''' s1 is the text of the trv1 root node and s2 is the caption used by every confirmation box.
    ''' </summary>
    Private mySelectedNode, mySelNodeTRV2 As TreeNode, addS As String = "?", s1 As String = "Все программы", s2 As String = "Внимание ...", s3 As String = "Есть группы, удалите сначала их.", s4 As String = "Есть поля, удалите сначала их."
    Private add As Boolean = False, tek_Cfk As String
    ''' <summary>
    ''' t_drop holds the group node marked with MenuItem1 until item_move places it. scb1 to scb11
    ''' are the display names of field type codes 1 to 11.
    ''' </summary>
    Private t_drop As TreeNode, sl1 As String = "Поле", sl2 As String = "Параметр", sl3 As String = "По умолчанию", sl4 As String = "Разделитель", sl5 As String = "Дополнение", s16 As String = "Точность", scb1 As String = "Тип устройства", scb2 As String = "Модель устройства", scb3 As String = "Серийный номер", scb4 As String = "Производитель", scb5 As String = "Примечание", scb6 As String = "Имя программы", scb7 As String = "Разработчик", scb8 As String = "Ключ", scb9 As String = "Примечание", scb10 As String = "Дата установки", scb11 As String = "Ёмкость"
    ''' <summary>
    ''' itm holds the last list item built by fill_lsv or Button7_Click.
    ''' </summary>
    Private itm As ListViewItem
#End Region
    '////////////////////////////////////////////////////////////////////////////////////////
#Region " Код, автоматически созданный конструктором форм Windows "

    ''' <summary>
    ''' InitializeComponent has to run before init_comp, because init_comp attaches handlers to
    ''' designer controls and reads their images.
    ''' </summary>
    Public Sub New()
        MyBase.New()


        '/////////////////////////////////////////////
        InitializeComponent()
        '/////////////////////////////////////////////

        init_comp()
    End Sub

#End Region
    '////////////////////////////////////////////////////////////////////////////////////////
#Region "Код модуля формы фильтров"
    ''' <summary>
    ''' Wires the text box handlers, opens the tblCfk adapter and fills trv1 with every
    ''' configuration. It also creates the empty tblImportGr and tblImportPar tables and their
    ''' adapters, and prepares the image lists, the lsv1 columns and both combo boxes.
    ''' </summary>
    Private Sub init_comp()

        ' These boxes go through RefrTxt on Leave, while the parameter boxes below go through
        ' RefrTxtSpace, matching the loadText and loadTextSpace readers used to fill them.
        AddHandler Me.t_Name.Leave, AddressOf RefrTxt
        AddHandler Me.t_Rasd1.Leave, AddressOf RefrTxt
        AddHandler Me.t_F.Leave, AddressOf RefrTxt
        AddHandler Me.t_nameGr.Leave, AddressOf RefrTxt
        AddHandler Me.t_Gr.Leave, AddressOf RefrTxt

        AddHandler Me.txt_par.Leave, AddressOf RefrTxtSpace
        AddHandler Me.txt_default.Leave, AddressOf RefrTxtSpace
        AddHandler Me.txt_razd.Leave, AddressOf RefrTxtSpace
        AddHandler Me.txt_k.Leave, AddressOf RefrTxtSpace
        AddHandler Me.txt_add.Leave, AddressOf RefrTxtSpace
        AddHandler Me.txt_Remove.Leave, AddressOf RefrTxtSpace

        ' Only the values "0" and "1" of TypeOfVersion create a connection and adapters; every
        ' later database step repeats the same two-way branch.
        ds1 = New DataSet()
        If (TypeOfVersion = "0") Then
            c1 = New OleDbConnection(S_Con)
            da1 = New OleDbDataAdapter("select * from tblCfk ", c1)
            ' The command builder derives insert, update and delete commands from the adapter's
            ' select, which update_table relies on when saving rows.
            cb1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds1, "tblCfk")
        End If
        If (TypeOfVersion = "1") Then
            cSQL1 = New SqlConnection(S_Con1)
            daSQL1 = New SqlDataAdapter("select * from tblCfk ", cSQL1)
            cbSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds1, "tblCfk")
        End If
        '=================================================================================================================================
        ' формирование дерева 1
        iml1 = New ImageList()
        ' Image 0 marks the root node and image 1 marks each configuration node.
        iml1.Images.Add(pct1.Image)
        iml1.Images.Add(pct2.Image)
        trv1.ImageList = iml1
        ' Configuration nodes are all children of this root, so a node with no Parent is the root;
        ' AfterSelect, Button2 and Button9 use that test to skip it.
        t1 = New TreeNode(s1, 0, 0)
        trv1.Nodes.Add(t1)
        For Each dr In ds1.Tables("tblCfk").Rows
            t = New TreeNode(Trim(dr("fldName")), 1, 1)
            ' The Tag carries the fldKodCfk key used by every later query on this configuration.
            t.Tag = dr("fldKodCfk")
            t1.Nodes.Add(t)
        Next

        ' refr_t selects the cmb1 item whose text equals the stored fldCoding, and Button1 and
        ' Button9 store the selected item's text back.
        cmb1.Items.Add(sccc1)
        cmb1.Items.Add(sccc2)
        cmb1.Items.Add(sccc3)
        cmb1.Items.Add(sccc4)
        cmb1.Items.Add(sccc5)
        cmb1.Items.Add(sccc6)
        cmb1.SelectedIndex = 0
        '=================================================================================================================================
        ' дерево 2
        iml2 = New ImageList()
        ' iml2 starts empty and is cleared and rebuilt each time a configuration's groups are
        ' loaded.
        trv2.ImageList = iml2
        If (TypeOfVersion = "0") Then
            ' Filling with this filter creates the tblImportGr table and its columns in ds1, so
            ' later Clear and NewRow calls find it before any group has been shown.
            da2 = New OleDbDataAdapter("select * from tblImportGr where fldKodGr='xxx' ", c1)
            cb2 = New OleDbCommandBuilder(da2)
            da2.Fill(ds1, "tblImportGr")
        End If
        If (TypeOfVersion = "1") Then
            daSQL2 = New SqlDataAdapter("select * from tblImportGr where fldKodGr='xxx' ", cSQL1)
            cbSQL2 = New SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds1, "tblImportGr")
        End If

        ' No group is marked for moving yet, so item_move starts disabled.
        t_drop = Nothing
        '=================================================================================================================================
        ' получаем список полей
        iml3 = New ImageList()
        ' p1 is added twice so that the image index equals the field type code: code 1 uses index
        ' 1 (p1), code 3 uses index 3 (p3), up to code 11 using index 11 (p11).
        iml3.Images.Add(p1.Image)
        iml3.Images.Add(p1.Image)
        iml3.Images.Add(p2.Image)
        iml3.Images.Add(p3.Image)
        iml3.Images.Add(p4.Image)
        iml3.Images.Add(p5.Image)
        iml3.Images.Add(p6.Image)
        iml3.Images.Add(p7.Image)
        iml3.Images.Add(p8.Image)
        iml3.Images.Add(p9.Image)
        iml3.Images.Add(p10.Image)
        iml3.Images.Add(p11.Image)
        lsv1.SmallImageList = iml3
        lsv1.View = View.Details
        ' The 17 columns line up with sp(0) to sp(16) in fill_lsv and Button7 and with SubItems(0)
        ' to SubItems(16) in Button8.
        lsv1.Columns.Add("Поле", 130, HorizontalAlignment.Left)
        lsv1.Columns.Add("Параметр", 270, HorizontalAlignment.Left)
        lsv1.Columns.Add("Столбец", 80, HorizontalAlignment.Left)
        lsv1.Columns.Add("По умолчанию", 170, HorizontalAlignment.Left)
        lsv1.Columns.Add("Разделитель", 80, HorizontalAlignment.Left)
        lsv1.Columns.Add("Столбец", 80, HorizontalAlignment.Left)
        lsv1.Columns.Add("Точность", 80, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дополнение", 80, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дополнительно", 170, HorizontalAlignment.Left)
        lsv1.Columns.Add("Столбец", 80, HorizontalAlignment.Left)
        lsv1.Columns.Add("Точность", 80, HorizontalAlignment.Left)
        lsv1.Columns.Add("Удалить", 170, HorizontalAlignment.Left)
        lsv1.Columns.Add("Точность", 80, HorizontalAlignment.Left)
        lsv1.Columns.Add("До конца строки", 110, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дата модификации", 140, HorizontalAlignment.Left)
        lsv1.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("Оператор", 180, HorizontalAlignment.Left)

        If (TypeOfVersion = "0") Then
            ' This fill creates the tblImportPar table and its columns in ds1, just as the
            ' tblImportGr fill above does.
            da3 = New OleDbDataAdapter("select * from tblImportPar where fldKodPar='xxx' ", c1)
            cb3 = New OleDbCommandBuilder(da3)
            da3.Fill(ds1, "tblImportPar")
        End If
        If (TypeOfVersion = "1") Then
            daSQL3 = New SqlDataAdapter("select * from tblImportPar where fldKodPar='xxx' ", cSQL1)
            cbSQL3 = New SqlCommandBuilder(daSQL3)
            daSQL3.Fill(ds1, "tblImportPar")
        End If
        ' Item order matters: combo index i stands for type code i + 1. Button7 and Button8 store
        ' SelectedIndex + 1, and lsv1_SelectedIndexChanged selects fldTip - 1.
        cmb2.Items.Add(scb1)
        cmb2.Items.Add(scb2)
        cmb2.Items.Add(scb3)
        cmb2.Items.Add(scb4)
        cmb2.Items.Add(scb5)
        cmb2.Items.Add(scb6)
        cmb2.Items.Add(scb7)
        cmb2.Items.Add(scb8)
        cmb2.Items.Add(scb9)
        cmb2.Items.Add(scb10)
        cmb2.Items.Add(scb11)
        cmb2.SelectedIndex = 0


        ' Expanding shows every configuration at once, and Select gives trv1 the focus.
        trv1.ExpandAll()
        trv1.Select()
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal; for example
    ''' O'Neil becomes O''Neil. Appending "" turns a Nothing value into text before the replace.
    ''' </summary>
    Private Function sqlText(ByVal v As Object) As String
        Return Replace(CStr(v) & "", "'", "''")
    End Function

    ''' <summary>
    ''' Only child nodes stand for a configuration record; the root or an empty selection clears
    ''' every editor through cp1.
    ''' </summary>
    Private Sub trv1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv1.AfterSelect
        If Not (trv1.SelectedNode Is Nothing) Then
            If Not (trv1.SelectedNode.Parent Is Nothing) Then
                refr_t()
            Else : cp1()
            End If
        Else : cp1()
        End If

    End Sub

    ''' <summary>
    ''' Resets the configuration editors, empties the group tree and its icons, and clears the field
    ''' list, leaving the form as if nothing were chosen.
    ''' </summary>
    Private Sub cp1()
        t_Name.Text = EmptyString
        t_Rasd1.Text = EmptyString
        t_F.Text = EmptyString
        t_ColumnRasd1.Text = 0
        cNoGr.Checked = False
        cmb1.SelectedIndex = 0
        trv2.Nodes.Clear()
        iml2.Images.Clear()
        t_nameGr.Text = EmptyString
        t_Gr.Text = EmptyString
        t_ColumnGr.Text = 0
        lsv1.Items.Clear()
    End Sub
    ''' <summary>
    ''' Reloads the selected configuration's row by its Tag key, copies it into the editors and then
    ''' loads its groups through refr_gr. If the row is no longer in the database, everything is
    ''' cleared instead.
    ''' </summary>
    Private Sub refr_t()
        Dim c As Integer

        Try ' реф. инф. во фрейме
            ' The table is emptied first so the fill below leaves exactly the one selected row at
            ' Rows(0); any exception from Clear is ignored.
            ds1.Tables("tblCfk").Rows.Clear()
        Catch ex As Exception
        End Try
        c = 0
        If (TypeOfVersion = "0") Then
            da1.SelectCommand.CommandText = "select * from tblCfk where fldKodCfk='" + sqlText(trv1.SelectedNode.Tag) + "'"
            da1.Fill(ds1, "tblCfk")
        End If
        If (TypeOfVersion = "1") Then
            daSQL1.SelectCommand.CommandText = "select * from tblCfk where fldKodCfk='" + sqlText(trv1.SelectedNode.Tag) + "'"
            daSQL1.Fill(ds1, "tblCfk")
        End If

        If ds1.Tables("tblCfk").Rows.Count > 0 Then
            Dim d As DataRow = ds1.Tables("tblCfk").Rows(0)
            t_Name.Text = loadText(d, "fldName")
            t_Rasd1.Text = loadText(d, "fldRasd1")
            t_F.Text = loadText(d, "fldF")
            t_ColumnRasd1.Text = loadText(d, "fldColumnRasd1")
            ' The stored fldNoGr value is converted implicitly to the check box's Boolean.
            cNoGr.Checked = ds1.Tables("tblCfk").Rows(0)("fldNoGr")
            ' The stored coding is trimmed before comparing, so a padded value still matches its
            ' item. When no item matches, cmb1 keeps whatever it showed before.
            For c = 0 To cmb1.Items.Count - 1
                If (cmb1.Items(c) = Trim(ds1.Tables("tblCfk").Rows(0)("fldCoding"))) Then
                    cmb1.SelectedIndex = c : Exit For
                End If
            Next
            refr_gr()
        Else : cp1()
        End If
    End Sub

    ''' <summary>
    ''' Clicking with any mouse button selects the node under the pointer first, so the buttons act
    ''' on that node.
    ''' </summary>
    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        mySelectedNode = trv1.GetNodeAt(e.X, e.Y)
        If Not (mySelectedNode Is Nothing) Then
            trv1.SelectedNode = mySelectedNode
            trv1.Select()
        End If
    End Sub
    ''' <summary>
    ''' Adds a new configuration from the editors. The table is emptied so the new row is its only
    ''' row, then the row is saved and a node keyed by the saved fldKodCfk is appended under the
    ''' root.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ds1.Tables("tblCfk").Rows.Clear()
        Catch ex As Exception
        End Try
        dr = ds1.Tables("tblCfk").NewRow()
        add_tmp(dr, "fldKodCfk")
        dr("fldName") = t_Name.Text
        dr("fldRasd1") = t_Rasd1.Text
        dr("fldF") = t_F.Text
        dr("fldCoding") = cmb1.Items(cmb1.SelectedIndex)
        dr("fldNoGr") = cNoGr.Checked
        Try
            ' Column numbers are rounded up: "2.3" is stored as 3. Text that CDbl cannot convert
            ' is stored as 0.
            dr("fldColumnRasd1") = Math.Ceiling(CDbl(t_ColumnRasd1.Text))
        Catch ex As Exception
            dr("fldColumnRasd1") = 0
        End Try
        add_Row(ds1, dr, "tblCfk", "fldKodCfk")
        If (TypeOfVersion = "0") Then
            ' The OleDb call passes an extra True argument that the SqlClient call does not.
            update_table(ds1, da1, "tblCfk", "fldKodCfk", dr, True, 1)
        End If
        If (TypeOfVersion = "1") Then
            update_table(ds1, daSQL1, "tblCfk", "fldKodCfk", dr, 1)
        End If
        t = New TreeNode(Trim(dr("fldName")), 1, 1)
        t.Tag = dr("fldKodCfk")
        t1.Nodes.Add(t)

        ' Selecting the new node raises AfterSelect, which reloads the saved row through refr_t.
        trv1.SelectedNode = t
        trv1.Select()

    End Sub
    ''' <summary>
    ''' Deletes the selected configuration after confirmation; the root node is never deleted. When
    ''' the configuration has groups, a second confirmation is needed, and cancelling it deletes
    ''' nothing.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If (Not (trv1.SelectedNode Is Nothing)) Then
            If Not (trv1.SelectedNode.Parent Is Nothing) Then
                If (MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, s2) = MsgBoxResult.Ok) Then
                    ' tblCommand1 returning anything other than "" is treated as "the
                    ' configuration has groups".
                    If ((tblCommand1("select * from tblImportGr where fldKodCfk='" + sqlText(trv1.SelectedNode.Tag) + "' ")) <> "") Then
                        If (MsgBox("Есть группы. Они будут удалены. Вы уверены?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, s2) = MsgBoxResult.Ok) Then
                            ' Fields are removed first because they reach their configuration only
                            ' through their group rows; once the groups are deleted this join
                            ' would find nothing. Then the groups are removed, then the
                            ' configuration itself.
                            tblCommand("DELETE tblImportPar.* FROM tblImportPar INNER JOIN tblImportGr ON tblImportPar.fldKodGr = tblImportGr.fldKodGr WHERE tblImportGr.fldKodCfk='" + sqlText(trv1.SelectedNode.Tag) + "' ")
                            tblCommand("delete from tblImportGr where fldKodCfk='" + sqlText(trv1.SelectedNode.Tag) + "' ")
                            tblCommand("delete from tblCfk where fldKodCfk='" + sqlText(trv1.SelectedNode.Tag) + "' ")
                            trv1.SelectedNode.Remove() : trv1.Select()
                        End If
                    Else
                        tblCommand("delete from tblCfk where fldKodCfk='" + sqlText(trv1.SelectedNode.Tag) + "' ")
                        trv1.SelectedNode.Remove() : trv1.Select()
                    End If
                End If
            End If
        End If
    End Sub

#Region "Добавление, редактирование, удаления групп"
    ''' <summary>
    ''' Loads every group of the selected configuration into tblImportGr and rebuilds trv2 from it.
    ''' iml2 is cleared at the same time so icon indexes restart at 0 in step with the new nodes,
    ''' and the field list is emptied until a group is chosen.
    ''' </summary>
    Private Sub refr_gr()
        Try
            ds1.Tables("tblImportGr").Rows.Clear()
        Catch ex As Exception

        End Try
        trv2.Nodes.Clear()
        iml2.Images.Clear()
        lsv1.Items.Clear()

        If (TypeOfVersion = "0") Then
            da2.SelectCommand.CommandText = "select * from tblImportGr where fldKodCfk='" + sqlText(trv1.SelectedNode.Tag) + "'"
            da2.Fill(ds1, "tblImportGr")
        End If
        If (TypeOfVersion = "1") Then
            daSQL2.SelectCommand.CommandText = "select * from tblImportGr where fldKodCfk='" + sqlText(trv1.SelectedNode.Tag) + "'"
            daSQL2.Fill(ds1, "tblImportGr")
        End If

        If ds1.Tables("tblImportGr").Rows.Count > 0 Then
            add_nodes()
        Else
            t_nameGr.Text = EmptyString
            t_Gr.Text = EmptyString
            ckProg.Checked = False
            t_ColumnGr.Text = 0
        End If
    End Sub
    ''' <summary>
    ''' Adds a new top-level group ("xxx" as parent key) to the selected configuration. Its icon is
    ''' taken from pp1, saved to a temporary file and read back as bytes for fldIcoGr. The same
    ''' bytes become the node's image in iml2.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim r As DataRow, buf As Byte(), f As FileStream, ss2 As String
        Try
            ds1.Tables("tblImportGr").Rows.Clear()
        Catch ex As Exception
        End Try
        r = ds1.Tables("tblImportGr").NewRow()
        add_tmp(r, "fldKodGr")
        r("fldKodCfk") = trv1.SelectedNode.Tag
        r("fldKodGr1") = "xxx"
        r("fldNameGr") = t_nameGr.Text
        r("fldPgr") = ckProg.Checked
        r("fldGr") = t_Gr.Text
        Try
            r("fldColumnGr") = Math.Ceiling(CDbl(t_ColumnGr.Text))
        Catch ex As Exception
            r("fldColumnGr") = 0
        End Try

        ss2 = Path.GetTempFileName()
        pp1.Image.Save(ss2)
        ' The buffer holds 1501 bytes, indexes 0 to 1500.
        ReDim buf(1500)
        f = New FileStream(ss2, FileMode.OpenOrCreate, FileAccess.Read)
        Try
            f.Read(buf, 0, f.Length)
            r("fldIcoGr") = buf
            ' The Read above leaves the stream at its end, so it is rewound before
            ' Image.FromStream reads the same bytes.
            f.Position = 0
            iml2.Images.Add(Image.FromStream(f))
        Finally
            f.Close()
            File.Delete(ss2)
        End Try

        ' The icon was just appended, so the last index of iml2 is this node's image.
        tt = New TreeNode(r("fldNameGr"), iml2.Images.Count - 1, iml2.Images.Count - 1)
        add_Row(ds1, r, "tblImportGr", "fldKodGr")
        If (TypeOfVersion = "0") Then
            update_table(ds1, da2, "tblImportGr", "fldKodGr", r, True, 1)
        End If
        If (TypeOfVersion = "1") Then
            update_table(ds1, daSQL2, "tblImportGr", "fldKodGr", r, 1)
        End If
        ' A key already in the database is replaced while saving, so the node takes the key saved.
        tt.Tag = r("fldKodGr")
        ' The new node goes last at the top level. Selecting it raises AfterSelect, which reloads
        ' the group through refr_grtext and then lists its fields.
        trv2.Nodes.Add(tt) : trv2.SelectedNode = trv2.Nodes(trv2.GetNodeCount(False) - 1) : trv2.Select()

    End Sub

    ''' <summary>
    ''' Top-level groups are the rows whose parent key fldKodGr1 is "xxx", so the recursion starts
    ''' from that value with no parent node.
    ''' </summary>
    Private Sub add_nodes()
        add_compl(Nothing, "xxx")
    End Sub
    ''' <summary>
    ''' Builds the group tree recursively from the rows already in tblImportGr. It picks the rows
    ''' whose fldKodGr1 equals fexp, sorted by fldNameGr, and gives each one a node whose Tag is its
    ''' fldKodGr. It then calls itself with that key to attach the row's children before adding the
    ''' node under t, or at the top level when t is Nothing. For example, group A with parent "xxx"
    ''' and group B with parent A's key give A at the top with B beneath it. The parameter t hides
    ''' the field of the same name.
    ''' </summary>
    Private Sub add_compl(ByRef t As TreeNode, ByVal fexp As String)
        Dim dr() As DataRow, src, s As String
        Dim c As Integer, buf(1500) As Byte, ms As MemoryStream, t_n As TreeNode

        src = "fldKodGr1 = '" + Trim(fexp) + "' and fldKodCfk='" + trv1.SelectedNode.Tag + "' "
        dr = ds1.Tables("tblImportGr").Select(src, "fldNameGr", DataViewRowState.CurrentRows)

        If dr.Length > 0 Then
            For c = 0 To dr.Length - 1
                ' The stored icon bytes replace the preallocated buffer, and each icon is appended
                ' to iml2 so its index is Count - 1.
                buf = dr(c).Item("fldIcoGr")
                ms = New MemoryStream(buf)
                iml2.Images.Add(Image.FromStream(ms))

                s = Trim(dr(c).Item("fldNameGr"))
                t_n = New TreeNode(s, iml2.Images.Count - 1, iml2.Images.Count - 1)
                t_n.Tag = dr(c).Item("fldKodGr")
                add_compl(t_n, dr(c).Item("fldKodGr"))
                If (t Is Nothing) Then
                    trv2.Nodes.Add(t_n)
                Else : t.Nodes.Add(t_n)
                End If
            Next
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Each group selection reloads that group's editors and its field list.
    ''' </summary>
    Private Sub trv2_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv2.AfterSelect
        refr_grtext()
    End Sub

    ''' <summary>
    ''' Reloads the selected group's row by its Tag and copies it into the group editors. If the row
    ''' has gone, the stale node is removed instead. With no selection the editors are reset.
    ''' fill_lsv then lists the group's fields and leaves lsv1 as it is when nothing is selected.
    ''' </summary>
    Private Sub refr_grtext()

        If Not (trv2.SelectedNode Is Nothing) Then
            Dim c As Integer

            Try ' реф. инф. во фрейме
                ' This leaves only the selected group in tblImportGr; the full list is needed only
                ' while refr_gr builds the tree.
                ds1.Tables("tblImportGr").Rows.Clear()
            Catch ex As Exception
            End Try
            c = 0
            If (TypeOfVersion = "0") Then
                da2.SelectCommand.CommandText = "select * from tblImportGr where fldKodGr='" + sqlText(trv2.SelectedNode.Tag) + "'"
                da2.Fill(ds1, "tblImportGr")
            End If
            If (TypeOfVersion = "1") Then
                daSQL2.SelectCommand.CommandText = "select * from tblImportGr where fldKodGr='" + sqlText(trv2.SelectedNode.Tag) + "'"
                daSQL2.Fill(ds1, "tblImportGr")
            End If

            If ds1.Tables("tblImportGr").Rows.Count > 0 Then
                Dim d As DataRow = ds1.Tables("tblImportGr").Rows(0)
                t_nameGr.Text = loadText(d, "fldNameGr")
                t_Gr.Text = loadText(d, "fldGr")
                ckProg.Checked = d("fldPgr")
                t_ColumnGr.Text = loadText(d, "fldColumnGr")
            Else : trv2.SelectedNode.Remove() : trv2.Select()
            End If
        Else
            t_nameGr.Text = EmptyString
            t_Gr.Text = EmptyString
            ckProg.Checked = False
            t_ColumnGr.Text = 0
        End If
        fill_lsv()
    End Sub

    ''' <summary>
    ''' Deletes only groups with no nested groups, counting all descendants. If the group has
    ''' fields, a second confirmation deletes the fields first and then the group; cancelling it
    ''' deletes nothing.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Not (trv2.SelectedNode Is Nothing) Then
            If (trv2.SelectedNode.GetNodeCount(True) = 0) Then
                If (MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, s2) = MsgBoxResult.Ok) Then
                    If ((tblCommand1("select * from tblImportPar where fldKodGr='" + sqlText(trv2.SelectedNode.Tag) + "' ")) <> "") Then
                        If (MsgBox("Есть поля. Они будут удалены. Вы уверены?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, s2) = MsgBoxResult.Ok) Then
                            tblCommand("delete from tblImportPar where fldKodGr='" + sqlText(trv2.SelectedNode.Tag) + "' ")
                            tblCommand("delete from tblImportGr where fldKodGr='" + sqlText(trv2.SelectedNode.Tag) + "' ")
                            trv2.SelectedNode.Remove() : trv2.Select()
                        End If
                    Else
                        tblCommand("delete from tblImportGr where fldKodGr='" + sqlText(trv2.SelectedNode.Tag) + "' ")
                        trv2.SelectedNode.Remove() : trv2.Select()
                    End If
                End If
            Else : MsgBox("Запись нельзя удалить, т.к. есть вложенные узлы." & Chr(13) & "Удалите сначала вложенные узлы.", MsgBoxStyle.Information, s2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Replaces the selected group's icon with one picked in frmIcon. enable_select is cleared
    ''' before the dialog so that only a pick made in this dialog counts. After the dialog,
    ''' enable_select and selected_image are read, and the icon is stored in the row and in iml2.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        enable_select = False
        If Not (trv2.SelectedNode Is Nothing) Then
            Try ' реф. инф. во фрейме
                ds1.Tables("tblImportGr").Rows.Clear()
            Catch ex As Exception
            End Try
            Dim c, t_ind As Integer
            c = 0
            If (TypeOfVersion = "0") Then
                da2.SelectCommand.CommandText = "select * from tblImportGr where fldKodGr='" + sqlText(trv2.SelectedNode.Tag) + "'"
                da2.Fill(ds1, "tblImportGr")
            End If
            If (TypeOfVersion = "1") Then
                daSQL2.SelectCommand.CommandText = "select * from tblImportGr where fldKodGr='" + sqlText(trv2.SelectedNode.Tag) + "'"
                daSQL2.Fill(ds1, "tblImportGr")
            End If

            If ds1.Tables("tblImportGr").Rows.Count > 0 Then
                Dim r As DataRow = ds1.Tables("tblImportGr").Rows(0)
                Dim f As New frmIcon()
                f.ShowDialog(Me)
                If (enable_select = True) Then
                    t_ind = trv2.SelectedNode.ImageIndex
                    Dim ss As String, fileIcon As FileStream, bufIcon As Byte(), ms As MemoryStream


                    ss = Path.GetTempFileName()
                    ' The picked image is saved in icon format, and the buffer below is sized to
                    ' exactly the file's length.
                    selected_image.Save(ss, System.Drawing.Imaging.ImageFormat.Icon)
                    fileIcon = New FileStream(ss, FileMode.OpenOrCreate, FileAccess.Read)
                    Try
                        ReDim bufIcon(CInt(fileIcon.Length) - 1)
                        fileIcon.Read(bufIcon, 0, fileIcon.Length)
                        r("fldIcoGr") = bufIcon
                    Finally
                        fileIcon.Close()
                        File.Delete(ss)
                    End Try

                    ' The stream stays open because an image made by Image.FromStream reads from
                    ' its stream while it is in use.
                    ms = New MemoryStream(bufIcon)
                    ' The picture is replaced at the node's existing image index, so the node
                    ' shows the new icon without rebuilding the tree.
                    iml2.Images(t_ind) = Image.FromStream(ms)
                    If (TypeOfVersion = "0") Then
                        update_table(ds1, da2, "tblImportGr", "fldKodGr", r, True, 1)
                    End If
                    If (TypeOfVersion = "1") Then
                        update_table(ds1, daSQL2, "tblImportGr", "fldKodGr", r, 1)
                    End If
                End If
                enable_select = False
                trv2.Select()
            Else : trv2.SelectedNode.Remove() : trv2.Select()
            End If
        End If

    End Sub
#Region "Drag and Drop"
    ''' <summary>
    ''' Marks the selected group as the one to move; the mark lasts until item_move or item_remove
    ''' uses it.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If Not (trv2.SelectedNode Is Nothing) Then
            t_drop = trv2.SelectedNode
        End If
    End Sub

    ''' <summary>
    ''' Moves the marked group under the selected group. The tree is changed first, then the marked
    ''' group's fldKodGr1 is set to the target's key and saved, and the mark is cleared.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_move.Click
        If Not (t_drop Is Nothing) AndAlso Not (trv2.SelectedNode Is Nothing) Then
            Dim t_target As TreeNode = trv2.SelectedNode
            ' When isInside returns True, the sub exits before anything changes and t_drop stays
            ' marked.
            If isInside(t_target, t_drop) Then Exit Sub
            t_drop.Remove()
            t_target.Nodes.Add(t_drop)
            Try ' реф. инф. во фрейме
                ds1.Tables("tblImportGr").Rows.Clear()
            Catch ex As Exception
            End Try

            If (TypeOfVersion = "0") Then
                da2.SelectCommand.CommandText = "select * from tblImportGr where fldKodGr='" + sqlText(t_drop.Tag) + "'"
                da2.Fill(ds1, "tblImportGr")
            End If
            If (TypeOfVersion = "1") Then
                daSQL2.SelectCommand.CommandText = "select * from tblImportGr where fldKodGr='" + sqlText(t_drop.Tag) + "'"
                daSQL2.Fill(ds1, "tblImportGr")
            End If

            If ds1.Tables("tblImportGr").Rows.Count > 0 Then
                With ds1.Tables("tblImportGr").Rows(0)
                    .Item("fldKodGr1") = t_target.Tag
                    If (TypeOfVersion = "0") Then
                        update_table(ds1, da2, "tblImportGr", "fldKodGr", ds1.Tables("tblImportGr").Rows(0), True, 1)
                    End If
                    If (TypeOfVersion = "1") Then
                        update_table(ds1, daSQL2, "tblImportGr", "fldKodGr", ds1.Tables("tblImportGr").Rows(0), 1)
                    End If
                End With
            End If
            t_drop = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected group to the top level by setting its parent key to "xxx". It uses t_drop
    ''' as a working variable and clears it at the end, so an earlier mark made with MenuItem1 is
    ''' lost.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_remove.Click
        If Not (trv2.SelectedNode Is Nothing) Then
            t_drop = trv2.SelectedNode
            t_drop.Remove()
            trv2.Nodes.Add(t_drop)
            Try ' реф. инф. во фрейме
                ds1.Tables("tblImportGr").Rows.Clear()
            Catch ex As Exception
            End Try

            If (TypeOfVersion = "0") Then
                da2.SelectCommand.CommandText = "select * from tblImportGr where fldKodGr='" + sqlText(t_drop.Tag) + "'"
                da2.Fill(ds1, "tblImportGr")
            End If
            If (TypeOfVersion = "1") Then
                daSQL2.SelectCommand.CommandText = "select * from tblImportGr where fldKodGr='" + sqlText(t_drop.Tag) + "'"
                daSQL2.Fill(ds1, "tblImportGr")
            End If

            If ds1.Tables("tblImportGr").Rows.Count > 0 Then
                With ds1.Tables("tblImportGr").Rows(0)
                    .Item("fldKodGr1") = "xxx"
                    If (TypeOfVersion = "0") Then
                        update_table(ds1, da2, "tblImportGr", "fldKodGr", ds1.Tables("tblImportGr").Rows(0), True, 1)
                    End If
                    If (TypeOfVersion = "1") Then
                        update_table(ds1, daSQL2, "tblImportGr", "fldKodGr", ds1.Tables("tblImportGr").Rows(0), 1)
                    End If
                End With
            End If
            t_drop = Nothing
        End If
    End Sub

    ''' <summary>
    ''' item_move is available only while a group is marked. item_remove is available only for a
    ''' nested group; with no selection it keeps its previous state.
    ''' </summary>
    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        If (t_drop Is Nothing) Then
            item_move.Enabled = False
        Else : item_move.Enabled = True
        End If
        If Not (trv2.SelectedNode Is Nothing) Then
            If (trv2.SelectedNode.Parent Is Nothing) Then
                item_remove.Enabled = False
            Else : item_remove.Enabled = True
            End If
        End If
    End Sub
#End Region

#End Region
#Region "ПОЛЯ"
    ''' <summary>
    ''' Lists every field of the selected group in lsv1. Each row's 17 values are gathered into sp
    ''' in column order, and the item's image index is the field type code, and its Tag is
    ''' fldKodPar.
    ''' </summary>
    Private Sub fill_lsv()
        If Not (trv2.SelectedNode Is Nothing) Then
            Dim sp(16) As String, s As String, r As DataRow

            lsv1.Items.Clear()
            Try
                ds1.Tables("tblImportPar").Rows.Clear()
            Catch ex As Exception
            End Try
            s = trv2.SelectedNode.Tag
            If (TypeOfVersion = "0") Then
                da3.SelectCommand.CommandText = "SELECT * FROM tblImportPar WHERE fldKodGr='" & sqlText(s) & "' "
                da3.Fill(ds1, "tblImportPar")
            End If
            If (TypeOfVersion = "1") Then
                daSQL3.SelectCommand.CommandText = "SELECT * FROM tblImportPar WHERE fldKodGr='" & sqlText(s) & "' "
                daSQL3.Fill(ds1, "tblImportPar")
            End If

            For Each r In ds1.Tables("tblImportPar").Rows
                add_z(sp(0), r("fldTip"))
                sp(1) = loadTextSpace(r, "fldPar")
                sp(2) = loadInt(r, "fldColumnPar")
                sp(3) = loadTextSpace(r, "fldDefault")
                sp(4) = loadTextSpace(r, "fldRazd")
                sp(5) = loadInt(r, "fldColumn")
                ' fldT is kept as the text "0" or "1" and shown as False or True, while fldT1,
                ' fldDT and fldEndString are shown through their own ToString.
                If (r("fldT") = "0") Then sp(6) = "False" Else sp(6) = "True"
                sp(7) = loadTextSpace(r, "fldK")
                sp(8) = loadTextSpace(r, "fldAdd")
                sp(9) = loadInt(r, "fldAddColumn")
                sp(10) = r("fldT1").ToString
                sp(11) = loadTextSpace(r, "fldRemove")
                sp(12) = r("fldDT").ToString
                sp(13) = r("fldEndString").ToString
                sp(14) = loadText(r, "fldChange")
                sp(15) = loadText(r, "fldUser")
                sp(16) = loadText(r, "fldOperator")

                ' The type code doubles as the image index, matching the iml3 layout built in
                ' init_comp.
                itm = New ListViewItem(sp, CInt(r("fldTip")))
                itm.Tag = r("fldKodPar")
                lsv1.Items.Add(itm)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Sets s to the display name of a type code given as text, after trimming: " 3 " becomes "3"
    ''' and gives scb3. Codes outside "1" to "11" leave s unchanged.
    ''' </summary>
    Private Sub add_z(ByRef s As String, ByVal s1 As String)
        Dim s2 As String = s1.Trim()
        If (s2 = "1") Then s = scb1
        If (s2 = "2") Then s = scb2
        If (s2 = "3") Then s = scb3
        If (s2 = "4") Then s = scb4
        If (s2 = "5") Then s = scb5
        If (s2 = "6") Then s = scb6
        If (s2 = "7") Then s = scb7
        If (s2 = "8") Then s = scb8
        If (s2 = "9") Then s = scb9
        If (s2 = "10") Then s = scb10
        If (s2 = "11") Then s = scb11
    End Sub

    ''' <summary>
    ''' Copies the selected field's row, reloaded by its Tag, into the field editors. If the row has
    ''' gone, the editors are reset, the item is removed and the neighbour at the same index, or
    ''' else the last item, is selected, which raises this event again.
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        If lsv1.SelectedItems.Count > 0 Then
            Try ' реф. инф. во фрейме
                ds1.Tables("tblImportPar").Rows.Clear()
            Catch ex As Exception
            End Try
            If (TypeOfVersion = "0") Then
                da3.SelectCommand.CommandText = "SELECT * FROM tblImportPar WHERE fldKodPar='" + sqlText(lsv1.SelectedItems(0).Tag) + "' "
                da3.Fill(ds1, "tblImportPar")
            End If
            If (TypeOfVersion = "1") Then
                daSQL3.SelectCommand.CommandText = "SELECT * FROM tblImportPar WHERE fldKodPar='" + sqlText(lsv1.SelectedItems(0).Tag) + "' "
                daSQL3.Fill(ds1, "tblImportPar")
            End If

            If ds1.Tables("tblImportPar").Rows.Count > 0 Then
                Dim r As DataRow = ds1.Tables("tblImportPar").Rows(0)
                ' The stored code is trimmed and lowered by one to give the combo index: fldTip
                ' "4" selects index 3, which is scb4.
                cmb2.SelectedIndex = CInt(Trim(r("fldTip")) - 1)
                txt_par.Text = loadTextSpace(r, "fldPar")
                t_ColumnPar.Text = loadInt(r, "fldColumnPar")
                txt_default.Text = loadTextSpace(r, "fldDefault")
                txt_razd.Text = loadTextSpace(r, "fldRazd")
                t_Column.Text = loadInt(r, "fldColumn")

                If (r("fldT") = "0") Then cT.Checked = False Else cT.Checked = True
                txt_k.Text = loadTextSpace(r, "fldK")
                txt_add.Text = loadTextSpace(r, "fldAdd")
                t_AddColumn.Text = loadInt(r, "fldAddColumn")
                cT1.Checked = CBool(r("fldT1").ToString)
                txt_Remove.Text = loadTextSpace(r, "fldRemove")
                cDt.Checked = CBool(r("fldDT").ToString)
                c_EndString.Checked = CBool(r("fldEndString").ToString)
            Else
                cmb2.SelectedIndex = 0
                txt_par.Text = " "
                t_ColumnPar.Text = 0
                txt_default.Text = " "
                txt_razd.Text = " "
                t_Column.Text = 0
                cT.Checked = False
                txt_k.Text = " "
                txt_add.Text = " "
                t_AddColumn.Text = 0
                cT1.Checked = False
                txt_Remove.Text = " "
                cDt.Checked = False
                c_EndString.Checked = False
                ' Example: with 5 items, removing index 4 leaves 4 items, so index 3 is selected;
                ' removing index 2 selects the item that moves into index 2.
                Dim n As Integer = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                If n <= lsv1.Items.Count - 1 Then
                    lsv1.Items(n).Selected = True
                ElseIf lsv1.Items.Count > 0 Then
                    lsv1.Items(lsv1.Items.Count - 1).Selected = True
                End If
            End If


        End If
    End Sub
    ''' <summary>
    ''' Saves the field editors into the selected field's row, reloaded by its Tag, and then
    ''' refreshes that list item's subitems from the saved row. If the row has gone, the item is
    ''' removed and a neighbour selected as in lsv1_SelectedIndexChanged.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If lsv1.SelectedItems.Count > 0 Then
            If (MsgBox("Сохранить изменения данных ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, s2) = MsgBoxResult.Ok) Then
                Try ' реф. инф. во фрейме
                    ds1.Tables("tblImportPar").Rows.Clear()
                Catch ex As Exception
                End Try

                If (TypeOfVersion = "0") Then
                    da3.SelectCommand.CommandText = "SELECT * FROM tblImportPar WHERE fldKodPar='" + sqlText(lsv1.SelectedItems(0).Tag) + "' "
                    da3.Fill(ds1, "tblImportPar")
                End If
                If (TypeOfVersion = "1") Then
                    daSQL3.SelectCommand.CommandText = "SELECT * FROM tblImportPar WHERE fldKodPar='" + sqlText(lsv1.SelectedItems(0).Tag) + "' "
                    daSQL3.Fill(ds1, "tblImportPar")
                End If

                If ds1.Tables("tblImportPar").Rows.Count > 0 Then
                    Dim r As DataRow = ds1.Tables("tblImportPar").Rows(0)
                    r.Item("fldTip") = cmb2.SelectedIndex + 1
                    r.Item("fldPar") = txt_par.Text
                    Try
                        r.Item("fldColumnPar") = Math.Ceiling(CDbl(t_ColumnPar.Text))
                    Catch ex As Exception
                        r.Item("fldColumnPar") = 0
                    End Try
                    r.Item("fldDefault") = txt_default.Text

                    r.Item("fldRazd") = txt_razd.Text

                    Try
                        r.Item("fldColumn") = Math.Ceiling(CDbl(t_Column.Text))
                    Catch ex As Exception
                        r.Item("fldColumn") = 0
                    End Try

                    ' The check box is stored as the text "0" or "1" to match how fldT is read
                    ' back.
                    If (cT.Checked = False) Then r.Item("fldT") = "0"
                    If (cT.Checked = True) Then r.Item("fldT") = "1"
                    r.Item("fldK") = txt_k.Text
                    r.Item("fldAdd") = txt_add.Text
                    Try
                        r.Item("fldAddColumn") = Math.Ceiling(CDbl(t_AddColumn.Text))
                    Catch ex As Exception
                        r.Item("fldAddColumn") = 0
                    End Try
                    r.Item("fldT1") = cT1.Checked
                    r.Item("fldRemove") = txt_Remove.Text
                    r.Item("fldDT") = cDt.Checked
                    r.Item("fldEndString") = c_EndString.Checked

                    If (TypeOfVersion = "0") Then
                        update_table(ds1, da3, "tblImportPar", "fldKodPar", r, True, 1)
                    End If
                    If (TypeOfVersion = "1") Then
                        update_table(ds1, daSQL3, "tblImportPar", "fldKodPar", r, 1)
                    End If

                    ' SelectedIndex plus the text "1" is evaluated as numeric addition and then
                    ' passed as text: index 2 gives 3, then "3", then scb3. The ByRef argument is
                    ' a property, so the new text is copied back into SubItems(0).
                    add_z(lsv1.SelectedItems(0).SubItems(0).Text, cmb2.SelectedIndex + (1).ToString.Trim())

                    lsv1.SelectedItems(0).SubItems(1).Text = loadTextSpace(r, "fldPar")
                    lsv1.SelectedItems(0).SubItems(2).Text = loadInt(r, "fldColumnPar")
                    lsv1.SelectedItems(0).SubItems(3).Text = loadTextSpace(r, "fldDefault")
                    lsv1.SelectedItems(0).SubItems(4).Text = loadTextSpace(r, "fldRazd")
                    lsv1.SelectedItems(0).SubItems(5).Text = loadInt(r, "fldColumn")
                    If (r.Item("fldT") = "0") Then lsv1.SelectedItems(0).SubItems(6).Text = "False" Else lsv1.SelectedItems(0).SubItems(6).Text = "True"
                    lsv1.SelectedItems(0).SubItems(7).Text = loadTextSpace(r, "fldK")
                    lsv1.SelectedItems(0).SubItems(8).Text = loadTextSpace(r, "fldAdd")
                    lsv1.SelectedItems(0).SubItems(9).Text = loadInt(r, "fldAddColumn")
                    lsv1.SelectedItems(0).SubItems(10).Text = r.Item("fldT1").ToString()
                    lsv1.SelectedItems(0).SubItems(11).Text = loadTextSpace(r, "fldRemove")
                    lsv1.SelectedItems(0).SubItems(12).Text = r.Item("fldDT").ToString()
                    lsv1.SelectedItems(0).SubItems(13).Text = r.Item("fldEndString").ToString()



                    ' This form never writes these three columns; they show whatever the row holds
                    ' after update_table.
                    lsv1.SelectedItems(0).SubItems(14).Text = loadText(r, "fldChange")
                    lsv1.SelectedItems(0).SubItems(15).Text = loadText(r, "fldUser")
                    lsv1.SelectedItems(0).SubItems(16).Text = loadText(r, "fldOperator")

                    ' fldTip was just set to SelectedIndex + 1, so the icon follows the same
                    ' code-equals-index rule.
                    lsv1.SelectedItems(0).ImageIndex = r.Item("fldTip")

                Else
                    Dim n As Integer = lsv1.SelectedItems(0).Index
                    lsv1.SelectedItems(0).Remove()
                    If n <= lsv1.Items.Count - 1 Then
                        lsv1.Items(n).Selected = True
                    ElseIf lsv1.Items.Count > 0 Then
                        lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                End If
            End If
            lsv1.Select()
        End If

    End Sub

    ''' <summary>
    ''' Assigns s1 to the caller's variable through the ByRef parameter.
    ''' </summary>
    Private Sub save_ftxt(ByRef s As String, ByVal s1 As String)
        s = s1
    End Sub

    ''' <summary>
    ''' Adds a new field to the selected group from the editors, using the same conversions as
    ''' Button8. It then appends a list item built the same way as in fill_lsv and selects it, which
    ''' raises SelectedIndexChanged and reloads the saved row into the editors.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' And evaluates both tests.
        If Not (trv2.SelectedNode Is Nothing) And Not (trv1.SelectedNode Is Nothing) Then

            Dim r As DataRow, sp() As String

            Try ' реф. инф. во фрейме
                ds1.Tables("tblImportPar").Rows.Clear()
            Catch ex As Exception
            End Try

            ' The table is emptied first so that the new row is its only row when it is saved.
            r = ds1.Tables("tblImportPar").NewRow()
            add_tmp(r, "fldKodPar")
            r("fldKodGr") = trv2.SelectedNode.Tag
            r.Item("fldTip") = cmb2.SelectedIndex + 1
            r.Item("fldPar") = txt_par.Text
            Try
                r.Item("fldColumnPar") = Math.Ceiling(CDbl(t_ColumnPar.Text))
            Catch ex As Exception
                r.Item("fldColumnPar") = 0
            End Try


            r.Item("fldDefault") = txt_default.Text
            r.Item("fldRazd") = txt_razd.Text
            Try
                r.Item("fldColumn") = Math.Ceiling(CDbl(t_Column.Text))
            Catch ex As Exception
                r.Item("fldColumn") = 0
            End Try

            If (cT.Checked = False) Then r.Item("fldT") = "0"
            If (cT.Checked = True) Then r.Item("fldT") = "1"

            r.Item("fldK") = txt_k.Text
            r.Item("fldAdd") = txt_add.Text
            Try
                r.Item("fldAddColumn") = Math.Ceiling(CDbl(t_AddColumn.Text))
            Catch ex As Exception
                r.Item("fldAddColumn") = 0
            End Try
            r.Item("fldT1") = cT1.Checked
            r.Item("fldRemove") = txt_Remove.Text
            r.Item("fldDT") = cDt.Checked
            r.Item("fldEndString") = c_EndString.Checked

            add_Row(ds1, r, "tblImportPar", "fldKodPar")

            If (TypeOfVersion = "0") Then
                update_table(ds1, da3, "tblImportPar", "fldKodPar", r, True, 1)
            End If
            If (TypeOfVersion = "1") Then
                update_table(ds1, daSQL3, "tblImportPar", "fldKodPar", r, 1)
            End If


            ReDim sp(16)
            add_z(sp(0), r("fldTip"))
            sp(1) = loadTextSpace(r, "fldPar")
            sp(2) = loadInt(r, "fldColumnPar")
            sp(3) = loadTextSpace(r, "fldDefault")
            sp(4) = loadTextSpace(r, "fldRazd")
            sp(5) = loadInt(r, "fldColumn")
            If (r("fldT") = "0") Then sp(6) = "False" Else sp(6) = "True"
            sp(7) = loadTextSpace(r, "fldK")
            sp(8) = loadTextSpace(r, "fldAdd")
            sp(9) = loadInt(r, "fldAddColumn")
            sp(10) = r("fldT1").ToString
            sp(11) = loadTextSpace(r, "fldRemove")
            sp(12) = r("fldDT").ToString
            sp(13) = r("fldEndString").ToString
            sp(14) = loadText(r, "fldChange")
            sp(15) = loadText(r, "fldUser")
            sp(16) = loadText(r, "fldOperator")

            itm = New ListViewItem(sp, CInt(r("fldTip")))
            itm.Tag = r("fldKodPar")
            lsv1.Items.Add(itm)

            itm.Selected = True
            lsv1.Select()
            lsv1.EnsureVisible(itm.Index)
        End If


    End Sub

    ''' <summary>
    ''' Deletes the selected field after confirmation, then selects the neighbour at the same index,
    ''' or else the last item.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If lsv1.SelectedItems.Count > 0 Then
            If (MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, s2) = MsgBoxResult.Ok) Then
                tblCommand("delete from tblImportPar where fldKodPar='" + sqlText(lsv1.SelectedItems(0).Tag) + "' ")

                Dim n As Integer = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                If n <= lsv1.Items.Count - 1 Then
                    lsv1.Items(n).Selected = True
                ElseIf lsv1.Items.Count > 0 Then
                    lsv1.Items(lsv1.Items.Count - 1).Selected = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking with any mouse button selects the group under the pointer, so the context menu acts
    ''' on that group.
    ''' </summary>
    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown
        mySelNodeTRV2 = trv2.GetNodeAt(e.X, e.Y)
        If Not (mySelNodeTRV2 Is Nothing) Then
            trv2.SelectedNode = mySelNodeTRV2
            trv2.Select()
        End If
    End Sub

    ''' <summary>
    ''' Each column click installs a new comparer for that column index, which sorts the list, and
    ''' passes the column to Mset_header together with the list.
    ''' </summary>
    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub
#End Region

    ''' <summary>
    ''' The column number boxes are passed to test_int when focus leaves them.
    ''' </summary>
    Private Sub t_ColumnRasd1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_ColumnRasd1.Leave
        test_int(t_ColumnRasd1)
    End Sub

    Private Sub t_ColumnGr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_ColumnGr.Leave
        test_int(t_ColumnGr)
    End Sub

    ''' <summary>
    ''' Compares the entries of m_s with kod, starting from index 1 and continuing while the current
    ''' entry is not Nothing, and selects the combo item at the matching index. When the scan stops
    ''' without a match, index 0 is selected.
    ''' </summary>
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim c As Integer = 0
        While Not (m_s(c) Is Nothing) And c <= m_s.Length - 1
            c += 1
            If m_s(c) = kod Then cmb.SelectedIndex = c : Exit Sub
        End While
        cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Saves the configuration editors into the selected configuration's row, reloaded by its Tag,
    ''' and renames its node to the new name. If the row has gone, the node is removed instead. The
    ''' root node is skipped.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If Not (trv1.SelectedNode Is Nothing) Then
            If Not (trv1.SelectedNode.Parent Is Nothing) Then
                If (MsgBox("Сохранить изменения данных?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, s2) = MsgBoxResult.Ok) Then
                    Try ' реф. инф. во фрейме
                        ds1.Tables("tblCfk").Rows.Clear()
                    Catch ex As Exception
                    End Try

                    If (TypeOfVersion = "0") Then
                        da1.SelectCommand.CommandText = "select * from tblCfk where fldKodCfk='" + sqlText(trv1.SelectedNode.Tag) + "'"
                        da1.Fill(ds1, "tblCfk")
                    End If
                    If (TypeOfVersion = "1") Then
                        daSQL1.SelectCommand.CommandText = "select * from tblCfk where fldKodCfk='" + sqlText(trv1.SelectedNode.Tag) + "'"
                        daSQL1.Fill(ds1, "tblCfk")
                    End If

                    If ds1.Tables("tblCfk").Rows.Count > 0 Then

                        dr = ds1.Tables("tblCfk").Rows(0)
                        dr("fldName") = t_Name.Text
                        dr("fldRasd1") = t_Rasd1.Text
                        dr("fldF") = t_F.Text
                        dr("fldCoding") = cmb1.Items(cmb1.SelectedIndex)
                        dr("fldNoGr") = cNoGr.Checked
                        Try
                            dr("fldColumnRasd1") = Math.Ceiling(CDbl(t_ColumnRasd1.Text))
                        Catch ex As Exception
                            dr("fldColumnRasd1") = 0
                        End Try
                        If (TypeOfVersion = "0") Then
                            update_table(ds1, da1, "tblCfk", "fldKodCfk", dr, True, 1)
                        End If
                        If (TypeOfVersion = "1") Then
                            update_table(ds1, daSQL1, "tblCfk", "fldKodCfk", dr, 1)
                        End If
                        trv1.SelectedNode.Text = t_Name.Text
                    Else : trv1.SelectedNode.Remove() : trv1.Select()
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the group editors into the selected group's row, reloaded by its Tag, and renames its
    ''' node. If the row has gone, the node is removed instead.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If Not (trv2.SelectedNode Is Nothing) Then
            If (MsgBox("Сохранить изменения?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, s2) = MsgBoxResult.Ok) Then
                Dim c As Integer

                Try ' реф. инф. во фрейме
                    ds1.Tables("tblImportGr").Rows.Clear()
                Catch ex As Exception
                End Try
                c = 0
                If (TypeOfVersion = "0") Then
                    da2.SelectCommand.CommandText = "select * from tblImportGr where fldKodGr='" + sqlText(trv2.SelectedNode.Tag) + "'"
                    da2.Fill(ds1, "tblImportGr")
                End If
                If (TypeOfVersion = "1") Then
                    daSQL2.SelectCommand.CommandText = "select * from tblImportGr where fldKodGr='" + sqlText(trv2.SelectedNode.Tag) + "'"
                    daSQL2.Fill(ds1, "tblImportGr")
                End If

                If ds1.Tables("tblImportGr").Rows.Count > 0 Then

                    Dim r As DataRow = ds1.Tables("tblImportGr").Rows(0)
                    r("fldNameGr") = t_nameGr.Text
                    r("fldGr") = t_Gr.Text
                    r("fldPgr") = ckProg.Checked
                    Try
                        r("fldColumnGr") = Math.Ceiling(CDbl(t_ColumnGr.Text))
                    Catch ex As Exception
                        r("fldColumnGr") = 0
                    End Try

                    If (TypeOfVersion = "0") Then
                        update_table(ds1, da2, "tblImportGr", "fldKodGr", r, True, 1)
                    End If
                    If (TypeOfVersion = "1") Then
                        update_table(ds1, daSQL2, "tblImportGr", "fldKodGr", r, 1)
                    End If
                    trv2.SelectedNode.Text = t_nameGr.Text
                Else : trv2.SelectedNode.Remove() : trv2.Select()
                End If
            End If
        End If
    End Sub

    Private Sub t_ColumnPar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_ColumnPar.Leave
        test_int(t_ColumnPar)
    End Sub

    Private Sub t_Column_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_Column.Leave
        test_int(t_Column)
    End Sub

    Private Sub t_AddColumn_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_AddColumn.Leave
        test_int(t_AddColumn)
    End Sub

    ''' <summary>
    ''' Passes instr_fileImport to show_html.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        show_html(instr_fileImport)
    End Sub

End Class
