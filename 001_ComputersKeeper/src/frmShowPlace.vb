' Shows the workplace directory as a tree of organizations, departments, sites and workplaces, and
' offers a field search whose hits fill a list. On construction init_comp loads the four directory
' tables into one shared DataSet, through OleDb or SqlClient depending on TypeOfVersion. It then
' builds the tree under the per-table access flags and the group's firm filter, and preselects the
' node matching strKodPlace. Choosing a workplace from the tree or the list writes its codes and
' text into shared variables, sets enable_SelectPlace and closes the form. Other menu items open
' the people form for a workplace or export the list. The search borrows a prepared adapter,
' rewriting its command text and putting it back afterwards.
Option Explicit On 

Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frmShowPlace
    ''' <summary>
    ''' Node under the cursor at the last mouse press, so a right click selects the node before the
    ''' context menu acts on it.
    ''' </summary>
    Private mySelectedNode As TreeNode
    ''' <summary>
    ''' Icons for the search list only; it is cleared on every search so image indices restart at
    ''' zero together with the rows.
    ''' </summary>
    Dim iml2 As New ImageList
    ''' <summary>
    ''' Message and column-header texts; s5 to s16 become the list columns in the same order as the
    ''' s() array filled by the search, so array index k lands under header k.
    ''' </summary>
    Dim s1 As String = "Вы не выбрали рабочее место"
    Dim s2 As String = "Ошибка ..."
    Dim s3 As String = "Внимание ..."
    Dim s4 As String = "По Вашему запросу данные не найдены."
    Dim s5 As String = "Наименование"
    Dim s6 As String = "Характеристика"
    Dim s8 As String = "Организация"
    Dim s9 As String = "Подразделение"
    Dim s10 As String = "Участок"
    Dim s11 As String = "Расположение"
    Dim s14 As String = "Телефон"
    Dim s15 As String = "Имя в сети"
    Dim s16 As String = "IP Адрес"
    ''' <summary>
    ''' Firm-exclusion filter built in init_comp, empty for the admin group; the search reuses it
    ''' after qualifying the column with the table name.
    ''' </summary>
    Dim fxx As String = ""
    ''' <summary>
    ''' Only one connection family is created, chosen by TypeOfVersion "0" (OleDb, S_Con) or "1"
    ''' (SqlClient, S_Con1); the other stays Nothing, so every data method branches on the same
    ''' value.
    ''' </summary>
    Dim c As OleDbConnection
    Dim da1, da2, da3, da5 As OleDbDataAdapter
    Dim daGrFirm As OleDbDataAdapter
    Dim sdaPlace As OleDbDataAdapter
    Dim cm1, cm2, cm3, cm5 As OleDbCommandBuilder
    Dim cmGrFirm As OleDbCommandBuilder
    Dim cSQL As SqlConnection
    Dim daSQL1, daSQL2, daSQL3, daSQL5 As SqlDataAdapter
    Dim daSQLGrFirm As SqlDataAdapter
    Dim sdaSQLPlace As SqlDataAdapter
    Dim cmSQL1, cmSQL2, cmSQL3, cmSQL5 As SqlCommandBuilder
    Dim cmSQLGrFirm As SqlCommandBuilder
    ''' <summary>
    ''' Shared DataSet holding the directory tables, tblGrFirm for non-admin groups, and the search
    ''' result table tblPlace.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Tree icons; each node's icon is appended and the node takes the last index, so node order
    ''' and image order stay in step.
    ''' </summary>
    Dim iml As New ImageList

    Dim dr, dr1, dr2, dr3 As DataRow

    Dim mySel As TreeNode = Nothing
    ''' <summary>
    ''' Access flags returned by GlobAccess for each table; only element 0 is read here, and it
    ''' decides whether that tree level is built.
    ''' </summary>
    Dim ArrGlF1() As Boolean = New Boolean(3) {}
    Dim ArrGlF2() As Boolean = New Boolean(3) {}
    Dim ArrGlF3() As Boolean = New Boolean(3) {}
    Dim ArrGlF5() As Boolean = New Boolean(3) {}
    ''' <summary>
    ''' Tree node whose KodPlace equals strKodPlace on entry; it is selected once the tree is built.
    ''' </summary>
    Dim SelNode As TreeNode = Nothing
    ''' <summary>
    ''' Copied once at construction; when True the items that choose a workplace are hidden, so the
    ''' form only browses.
    ''' </summary>
    Dim fEnSeekPlace As Boolean = EnSeekPlace

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Runs after InitializeComponent because it fills controls the designer creates.
        init_comp()
    End Sub

    ''' <summary>
    ''' Loads data, builds list columns and the tree, then clears enable_SelectPlace so a caller
    ''' sees a selection only after a choosing menu item sets it again.
    ''' </summary>
    Private Sub init_comp()
        If fEnSeekPlace Then   ' запрет на выбор 
            MenuItem3.Visible = False
        Else
            MenuItem3.Visible = True
        End If

        trv1.ImageList = iml

        ' поиск возможности доступа
        ArrGlF1 = GlobAccess("tblSprFirm")      ' tblSprFirm
        ArrGlF2 = GlobAccess("tblSprShop")      ' tblSprShop
        ArrGlF3 = GlobAccess("tblSite")      ' tblSite
        ArrGlF5 = GlobAccess("tblSprPlace")      ' tblSprPlace

        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            ' Filled without a table name, so in this branch the firm table is named by the
            ' adapter's default, while the SqlClient branch names it tblSprFirm; the tree code
            ' reads ds.Tables(0), which is this table in both branches because it is filled first.
            da1 = New OleDbDataAdapter("select * from tblSprFirm order by fldName", c)
            cm1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds)

            da2 = New OleDbDataAdapter("select * from tblSprShop order by fldName", c)
            cm2 = New OleDbCommandBuilder(da2)
            da2.Fill(ds, "tblSprShop")

            da3 = New OleDbDataAdapter("select * from tblSite order by fldNameSite", c)
            cm3 = New OleDbCommandBuilder(da3)
            da3.Fill(ds, "tblSite")

            ' The first Fill creates tblSprPlace with its columns; Clear drops any rows it
            ' matched, because the second Fill with the full query appends rather than replaces
            ' and would otherwise duplicate them.
            da5 = New OleDbDataAdapter("select * from tblSprPlace where fldKodPlace='xxx' order by fldName", c)
            cm5 = New OleDbCommandBuilder(da5)
            da5.Fill(ds, "tblSprPlace")
            Try
                ds.Tables("tblSprPlace").Clear()
            Catch ex As Exception
            End Try
            da5.SelectCommand.CommandText = "select * from tblSprPlace order by fldName"
            da5.Fill(ds, "tblSprPlace")

            ' Only non-admin groups load their firm list; for the admin group tblGrFirm never
            ' exists and the firm filter below stays empty.
            If NameGr <> Str_Name_Adm Then
                daGrFirm = New OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", c)
                ' OleDb binds ? placeholders by position, so the parameter name is only a label; a
                ' Nothing KodGr is sent as an empty string.
                daGrFirm.SelectCommand.Parameters.AddWithValue("@kodGr", If(KodGr, ""))
                cmGrFirm = New OleDbCommandBuilder(daGrFirm)
                daGrFirm.Fill(ds, "tblGrFirm")
            End If

            ' Created but not filled here; the search swaps its command text for each query and
            ' restores it afterwards.
            sdaPlace = New OleDbDataAdapter("select tblSprPlace.*, tblSprFirm.fldName as fldNameFirm, tblSprShop.fldName as fldNameShop, tblSite.fldNameSite from tblSprPlace, tblSprFirm, tblSprShop, tblSite where tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm and tblSprPlace.fldKodShop=tblSprShop.fldKodShop and tblSprPlace.fldKodSite=tblSite.fldKodSite  ", c)


        End If

        ' SqlClient branch mirrors the OleDb one, with named @ parameters instead of ?.
        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            daSQL1 = New SqlDataAdapter("select * from tblSprFirm order by fldName", cSQL)
            cmSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblSprFirm")

            daSQL2 = New SqlDataAdapter("select * from tblSprShop order by fldName", cSQL)
            cmSQL2 = New SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds, "tblSprShop")

            daSQL3 = New SqlDataAdapter("select * from tblSite order by fldNameSite", cSQL)
            cmSQL3 = New SqlCommandBuilder(daSQL3)
            daSQL3.Fill(ds, "tblSite")

            daSQL5 = New SqlDataAdapter("select * from tblSprPlace where fldKodPlace='xxx' order by fldName", cSQL)
            cmSQL5 = New SqlCommandBuilder(daSQL5)
            daSQL5.Fill(ds, "tblSprPlace")
            Try
                ds.Tables("tblSprPlace").Clear()
            Catch ex As Exception
            End Try
            daSQL5.SelectCommand.CommandText = "select * from tblSprPlace order by fldName"
            daSQL5.Fill(ds, "tblSprPlace")

            If NameGr <> Str_Name_Adm Then
                daSQLGrFirm = New SqlDataAdapter("select * from tblGrFirm where fldKodGr=@kodGr ", cSQL)
                daSQLGrFirm.SelectCommand.Parameters.AddWithValue("@kodGr", If(KodGr, ""))
                cmSQLGrFirm = New SqlCommandBuilder(daSQLGrFirm)
                daSQLGrFirm.Fill(ds, "tblGrFirm")
            End If

            sdaSQLPlace = New SqlDataAdapter("select tblSprPlace.*, tblSprFirm.fldName as fldNameFirm, tblSprShop.fldName as fldNameShop, tblSite.fldNameSite from tblSprPlace, tblSprFirm, tblSprShop, tblSite where tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm and tblSprPlace.fldKodShop=tblSprShop.fldKodShop and tblSprPlace.fldKodSite=tblSite.fldKodSite  ", cSQL)
        End If

        lsv.View = View.Details

        ' The list uses iml2 and the tree iml, so clearing search icons never disturbs tree icons.
        lsv.SmallImageList = iml2

        ' добавление колонок
        lsv.Columns.Add(s5, 150, HorizontalAlignment.Left)
        lsv.Columns.Add(s6, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(s8, 110, HorizontalAlignment.Left)
        lsv.Columns.Add(s9, 110, HorizontalAlignment.Left)
        lsv.Columns.Add(s10, 110, HorizontalAlignment.Left)
        lsv.Columns.Add(s11, 90, HorizontalAlignment.Left)
        lsv.Columns.Add(s14, 80, HorizontalAlignment.Left)
        lsv.Columns.Add(s15, 80, HorizontalAlignment.Left)
        lsv.Columns.Add(s16, 90, HorizontalAlignment.Left)

        Dim ss As String = ""

        ' Tree levels nest only while each level's flag is set; with ArrGlF3(0) False, departments
        ' appear under firms but with no sites or workplaces below them.
        If ArrGlF1(0) Then
            If NameGr <> Str_Name_Adm Then
                ss = ""
                Dim drr As DataRow
                For Each drr In ds.Tables("tblGrFirm").Rows
                    ' Each firm listed for the group is excluded: codes A and B give "
                    ' fldKodFirm<>'A'  and  fldKodFirm<>'B' ". The leading space before fldKodFirm
                    ' lets the search later replace it with the table-qualified name.
                    ss = ss + IIf(ss <> "", " and ", "") + " fldKodFirm<>'" + drr("fldKodFirm") + "' "
                Next
            End If

            fxx = ss
            Dim sort As String = "fldName"

            ' An empty filter string makes Select return every current row, so the admin group
            ' sees all firms sorted by name.
            Dim drs() As DataRow = ds.Tables(0).Select(ss, sort, DataViewRowState.CurrentRows)
            For Each dr In drs
                Dim n1 As New MTr

                n1.KodFirm = dr("fldKodFirm")
                n1.SetString(dr)

                ' Each row's icon column holds image bytes; they are decoded and appended, and the
                ' node points at the new last index.
                Dim ms As New IO.MemoryStream(CType(dr("fldIconFirm"), Byte()))
                iml.Images.Add(Image.FromStream(ms))

                n1.ImageIndex = iml.Images.Count - 1
                n1.SelectedImageIndex = iml.Images.Count - 1


                ss = "fldKodFirm = '" + dr("fldKodFirm") + "'"
                Dim sort1 As String = "fldName"
                ' Departments are matched to the current firm by code through a DataTable filter
                ' on data already in memory, with no further database query.
                Dim drs1() As DataRow = ds.Tables("tblSprShop").Select(ss, sort1, DataViewRowState.CurrentRows)

                If ArrGlF2(0) Then
                    For Each dr1 In drs1
                        Dim ms1 As New IO.MemoryStream(CType(dr1("fldIcoShop"), Byte()))
                        iml.Images.Add(Image.FromStream(ms1))

                        Dim n2 As New MTr

                        n2.KodShop = dr1("fldKodShop")
                        n2.SetString(dr1)

                        n2.ImageIndex = iml.Images.Count - 1
                        n2.SelectedImageIndex = iml.Images.Count - 1

                        ss = "fldKodFirm = '" + dr("fldKodFirm") + "' and fldKodShop='" + dr1("fldKodShop") + "'"
                        Dim sort3 As String = "fldNameSite"
                        ' Sites are matched on both firm and department codes taken from the
                        ' enclosing loops.
                        Dim drs3() As DataRow = ds.Tables("tblSite").Select(ss, sort3, DataViewRowState.CurrentRows)

                        If ArrGlF3(0) Then
                            For Each dr2 In drs3
                                Dim ms2 As New IO.MemoryStream(CType(dr2("fldIconSite"), Byte()))
                                iml.Images.Add(Image.FromStream(ms2))
                                Dim n22 As New MTr

                                n22.KodSite = dr2("fldKodSite")
                                n22.SetString(dr2)

                                n22.ImageIndex = iml.Images.Count - 1
                                n22.SelectedImageIndex = iml.Images.Count - 1


                                ss = "fldKodFirm = '" + dr("fldKodFirm") + "' and fldKodShop='" + dr1("fldKodShop") + "' and fldKodSite='" + dr2("fldKodSite") + "' "
                                Dim sort2 As String = "fldName"
                                ' Workplaces must match firm, department and site codes together
                                ' to hang under this site node.
                                Dim drs2() As DataRow = ds.Tables("tblSprPlace").Select(ss, sort2, DataViewRowState.CurrentRows)

                                If ArrGlF5(0) Then
                                    For Each dr3 In drs2
                                        Dim ms3 As New IO.MemoryStream(CType(dr3("fldIconPlace"), Byte()))
                                        iml.Images.Add(Image.FromStream(ms3))

                                        Dim n3 As New MTr

                                        n3.KodPlace = dr3("fldKodPlace")
                                        ' Remembers the workplace chosen before the form opened;
                                        ' if codes repeat, the last matching node wins.
                                        If strKodPlace = n3.KodPlace Then SelNode = n3
                                        n3.SetString(dr3)

                                        n3.ImageIndex = iml.Images.Count - 1
                                        n3.SelectedImageIndex = iml.Images.Count - 1

                                        n22.Nodes.Add(n3)
                                    Next
                                End If
                                ' The site node is attached even when it has no workplaces or
                                ' ArrGlF5(0) is False.
                                n2.Nodes.Add(n22)
                            Next

                        End If
                        n1.Nodes.Add(n2)
                    Next
                End If

                trv1.Nodes.Add(n1)
            Next
        End If
        If Not SelNode Is Nothing Then
            ' Selecting the remembered node and focusing the tree makes the highlight visible on
            ' open.
            trv1.SelectedNode = SelNode
            trv1.Select()
        End If

        enable_SelectPlace = False

    End Sub

    ''' <summary>
    ''' Takes the selected tree workplace as the result: copies its codes and text into the shared
    ''' variables, flags the selection and closes.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If Not trv1.SelectedNode Is Nothing Then
            Dim node As MTr = CType(trv1.SelectedNode, MTr)
            ' A KodPlace of "xxx" is treated as not a workplace, so choosing it only shows the
            ' warning.
            If node.KodPlace <> "xxx" Then
                strKodPlace = node.KodPlace
                strKodFirm = node.SKodFirm
                strKodShop = node.SKodShop
                strKodSite = node.SKodSite
                enable_SelectPlace = True

                strTextPlace = node.Text
                Me.Close()
            Else
                err()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selects the node under the mouse on any button press, so the context menu works on the node
    ''' clicked rather than the previously selected one.
    ''' </summary>
    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        mySelectedNode = trv1.GetNodeAt(e.X, e.Y)
        If Not mySelectedNode Is Nothing Then
            trv1.SelectedNode = mySelectedNode
            trv1.Select()
        End If
    End Sub

    Private Sub err()
        MsgBox(s1, MsgBoxStyle.Exclamation, s2)
    End Sub

    ''' <summary>
    ''' Opens the people form modally for the selected tree workplace after setting shared flags to
    ''' the place mode with strKodDevice "xxx".
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If Not trv1.SelectedNode Is Nothing Then
            Dim node As MTr = CType(trv1.SelectedNode, MTr)
            If node.KodPlace <> "xxx" Then
                strKodPlace = node.KodPlace

                PublicEnablePeople = False
                PublicEnablePlace = True
                PublicEnableDepot = False
                PublicEnableTree = False
                PublicEnableDevice = False
                strKodDevice = "xxx"


                Dim f As New frmSprPeopleNew   ' 08.12.2010
                f.ShowDialog(Me)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the choose and people items only for workplace nodes, and hides choose when
    ''' fEnSeekPlace is set; with no node selected the items keep their last visibility.
    ''' </summary>
    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        If Not trv1.SelectedNode Is Nothing Then
            Dim node As MTr = CType(trv1.SelectedNode, MTr)
            If node.KodPlace <> "xxx" Then
                If fEnSeekPlace Then   ' запрет на выбор
                    MenuItem1.Visible = False
                Else
                    MenuItem1.Visible = True
                End If

                MenuItem2.Visible = True
            Else
                MenuItem1.Visible = False
                MenuItem2.Visible = False
            End If
        End If
    End Sub

    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click
        trv1.ExpandAll()
    End Sub

    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        trv1.CollapseAll()
    End Sub

    Private Sub lsv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv.ColumnClick
        ' A new comparer per click sorts by the clicked column.
        lsv.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, System.Windows.Forms.ListView))
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        seek_InTrv(TextBoxName, trv1, CheckBox1)
    End Sub

    ''' <summary>
    ''' Runs the search: builds a join query, appends one condition per ticked field and the group's
    ''' firm filter, fills tblPlace and lists each hit with its icon.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim img() As Byte
        img = New Byte(1500) {}

        Dim s() As String = New String(8) {}

        Try
            ' Drops the previous hits because Fill appends; the Try covers the first search, when
            ' tblPlace does not exist yet.
            ds.Tables("tblPlace").Rows.Clear()
        Catch ex As Exception
        End Try

        Dim ss, fs As String
        ss = ""

        ' Saves the adapter's original text so it can be put back once the search query has run.
        If TypeOfVersion = "0" Then ss = sdaPlace.SelectCommand.CommandText
        If TypeOfVersion = "1" Then ss = sdaSQLPlace.SelectCommand.CommandText

        ' Unlike the adapter's stored query, this join reaches the firm through the department and
        ' the department through the site.
        fs = "select tblSprPlace.*, tblSprFirm.fldName as fldNameFirm, tblSprShop.fldName as fldNameShop, tblSite.fldNameSite from tblSprPlace, tblSprFirm, tblSprShop, tblSite where tblSprShop.fldKodFirm=tblSprFirm.fldKodFirm and tblSite.fldKodShop=tblSprShop.fldKodShop and tblSprPlace.fldKodSite=tblSite.fldKodSite  "

        If cIp.Checked Then
            ' With the IP box ticked, tblAddNet is joined and the address must match exactly;
            ' quotes are doubled so the text stays inside the literal.
            fs = "select tblSprPlace.*, tblSprFirm.fldName as fldNameFirm, tblSprShop.fldName as fldNameShop, tblSite.fldNameSite, tblAddNet.fldIp from tblSprPlace, tblSprFirm, tblSprShop, tblSite, tblAddNet where tblSprShop.fldKodFirm=tblSprFirm.fldKodFirm and tblSite.fldKodShop=tblSprShop.fldKodShop and tblSprPlace.fldKodSite=tblSite.fldKodSite  "
            fs = fs & " AND tblSprPlace.fldKodPlace=tblAddNet.fldKodPlace "
            fs = fs & " and tblAddNet.fldIp='" & txtIp.Text.Trim.Replace("'", "''") & "' "
        End If

        lsv.Items.Clear()
        iml2.Images.Clear()

        ' Each call appends a LIKE condition only when its checkbox is ticked; with none ticked,
        ' every workplace the join yields is returned.
        add_f(fs, "tblSprPlace.fldName", cName, txtName, ccName)
        add_f(fs, "tblSprPlace.fldHar", cxHAr, txtHar, ccxHar)
        add_f(fs, "tblSprPlace.fldAdr", cAdr, txtAdr, ccAdr)
        add_f(fs, "tblSprPlace.fldNetName", cNetName, txtNetName, ccNetName)
        add_f(fs, "tblSprPlace.fldPhone", cPhone, txtPhone, ccPhone)
        add_f(fs, "tblSprShop.fldName", cShop, txtShop, ccShop)
        add_f(fs, "tblSite.fldNameSite", cSite, txtSite, ccSite)

        If TypeOfVersion = "0" Then
            ' For codes A and B the tail becomes " AND  tblSprFirm.fldKodFirm<>'A'  and
            ' tblSprFirm.fldKodFirm<>'B'  order by tblSprPlace.fldName ", the qualified name
            ' avoiding ambiguity between joined tables.
            sdaPlace.SelectCommand.CommandText = fs & IIf(fxx <> "", " AND " & Replace(fxx, " fldKodFirm", " tblSprFirm.fldKodFirm"), "") & " order by tblSprPlace.fldName "
            sdaPlace.Fill(ds, "tblPlace")
        End If

        If TypeOfVersion = "1" Then
            sdaSQLPlace.SelectCommand.CommandText = fs & IIf(fxx <> "", " AND " & Replace(fxx, " fldKodFirm", " tblSprFirm.fldKodFirm"), "") & " order by tblSprPlace.fldName "
            sdaSQLPlace.Fill(ds, "tblPlace")
        End If

        If ds.Tables("tblPlace").Rows.Count > 0 Then


            Dim dr1 As DataRow
            For Each dr1 In ds.Tables("tblPlace").Rows
                s(0) = loadText(dr1, "fldName")
                s(1) = loadText(dr1, "fldHar")
                s(2) = loadText(dr1, "fldNameFirm")
                s(3) = loadText(dr1, "fldNameShop")
                s(4) = loadText(dr1, "fldNameSite")
                s(5) = loadText(dr1, "fldAdr")
                s(6) = loadText(dr1, "fldPhone")
                s(7) = loadText(dr1, "fldNetName")
                ' When the IP box is clear s(8) stays Nothing, so the IP column is left blank.
                If cIp.Checked Then s(8) = loadText(dr1, "fldIP")

                img = CType(dr1("fldIconPlace"), Byte())
                Dim ms As New IO.MemoryStream(img)
                iml2.Images.Add(Image.FromStream(ms))

                ' The image index is the icon just appended, keeping list icons aligned with rows.
                Dim lvi1 As New ListViewItem(s, iml2.Images.Count - 1)
                ' The workplace code rides in Tag so the choose and people items can act on the
                ' selected row.
                lvi1.Tag = dr1("fldKodPlace")
                lsv.Items.Add(lvi1)
            Next
        Else
            MsgBox(s4, MsgBoxStyle.Information, s3)
        End If

        ' Restores the saved command text so the adapter is back to its initial query.
        If TypeOfVersion = "0" Then sdaPlace.SelectCommand.CommandText = ss
        If TypeOfVersion = "1" Then sdaSQLPlace.SelectCommand.CommandText = ss

    End Sub

    ''' <summary>
    ''' Appends to the ByRef query one LIKE condition for a field when its checkbox c is ticked.
    ''' </summary>
    Private Sub add_f(ByRef s As String, ByVal fld As String, ByVal c As CheckBox, ByVal t As TextBox, ByVal cc As CheckBox)
        Dim ss As String = ""
        ' cc ticked matches from the start of the field, otherwise anywhere: "PC" gives 'PC%' or
        ' '%PC%'.
        If Not cc.Checked Then ss = "%"

        If c.Checked Then
            s = s & " AND " & fld & " LIKE '" & ss & t.Text.Trim.Replace("'", "''") & "%' "
        End If
    End Sub

    ''' <summary>
    ''' Copies the name of a selected department or site node into the matching search box, to
    ''' narrow the search to it.
    ''' </summary>
    Private Sub trv1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv1.AfterSelect
        If Not trv1.SelectedNode Is Nothing Then
            Dim node As MTr = CType(trv1.SelectedNode, MTr)
            If node.KodShop <> "xxx" Then
                txtShop.Text = node.SName
            End If
            If node.KodSite <> "xxx" Then
                txtSite.Text = node.SName
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes the selected list row as the result; firm, department and site codes start as "xxx"
    ''' and are replaced from the database when the workplace row is found.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If lsv.SelectedItems.Count > 0 Then
            strKodPlace = CType(lsv.SelectedItems(0).Tag, String)

            strKodFirm = "xxx"
            strKodShop = "xxx"
            strKodSite = "xxx"
            ret_Code(strKodPlace, strKodFirm, strKodShop, strKodSite)

            enable_SelectPlace = True
            ' Result text joins list columns 0, 1, 5 and 7: name, characteristic, location and
            ' network name.
            strTextPlace = lsv.SelectedItems(0).SubItems(0).Text & ", " & lsv.SelectedItems(0).SubItems(1).Text & ", " & lsv.SelectedItems(0).SubItems(5).Text & ", " & lsv.SelectedItems(0).SubItems(7).Text
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Looks up one workplace by code on a fresh connection and returns its firm, department and
    ''' site codes through the ByRef arguments, which are left unchanged when no row matches.
    ''' </summary>
    Private Sub ret_Code(ByVal kPlace As String, ByRef kFirm As String, ByRef kShop As String, ByRef kSite As String)
        Dim ds1 As New DataSet

        If TypeOfVersion = "0" Then
            Dim c1 As New OleDbConnection(S_Con)
            ' The adapter opens and closes the connection itself during Fill, so no explicit Open
            ' is needed.
            Dim da11 As New OleDbDataAdapter("select * from tblSprPlace where fldKodPlace=? ", c1)
            da11.SelectCommand.Parameters.AddWithValue("@kodPlace", If(kPlace, ""))
            da11.Fill(ds1, "tblSprPlace")
        End If
        If TypeOfVersion = "1" Then
            Dim cSQL11 As New SqlConnection(S_Con1)
            Dim daSQL11 As New SqlDataAdapter("select * from tblSprPlace where fldKodPlace=@kodPlace ", cSQL11)
            daSQL11.SelectCommand.Parameters.AddWithValue("@kodPlace", If(kPlace, ""))
            daSQL11.Fill(ds1, "tblSprPlace")
        End If

        If ds1.Tables("tblSprPlace").Rows.Count > 0 Then
            Dim dr As DataRow = ds1.Tables("tblSprPlace").Rows(0)
            kFirm = dr("fldKodFirm")
            kShop = dr("fldKodShop")
            kSite = dr("fldKodSite")
        End If
    End Sub

    ''' <summary>
    ''' Same as the tree's people item, but for the workplace code stored in the selected list row's
    ''' Tag.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        If lsv.SelectedItems.Count > 0 Then
            strKodPlace = CType(lsv.SelectedItems(0).Tag, String)

            PublicEnablePeople = False
            PublicEnablePlace = True
            PublicEnableDepot = False
            PublicEnableTree = False
            PublicEnableDevice = False
            strKodDevice = "xxx"

            Dim f As New frmSprPeopleNew   ' 08.12.2010
            f.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Exports the list through Export_At_Excel with the SearchPlace.xlt template.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim n As Integer = 8
        ' Rows 0 to 8 pair a result field name in column 0 with its list column index in column 4;
        ' the other columns stay empty.
        Dim mas(n, 4) As String
        mas(0, 0) = "fldName" : mas(0, 4) = "0"
        mas(1, 0) = "fldHar" : mas(1, 4) = "1"
        mas(2, 0) = "fldNameFirm" : mas(2, 4) = "2"
        mas(3, 0) = "fldNameShop" : mas(3, 4) = "3"
        mas(4, 0) = "fldNameSite" : mas(4, 4) = "4"
        mas(5, 0) = "fldAdr" : mas(5, 4) = "5"
        mas(6, 0) = "fldPhone" : mas(6, 4) = "6"
        mas(7, 0) = "fldNetName" : mas(7, 4) = "7"
        mas(8, 0) = "fldIp" : mas(8, 4) = "8"


        ' Wait cursor while the export runs; it is set back to the default once the call returns.
        Me.Cursor = Cursors.WaitCursor
        Export_At_Excel(mas, n, "SearchPlace.xlt", "Place", lsv, 15, 23, True, False)
        Me.Cursor = Cursors.Default
    End Sub
End Class
