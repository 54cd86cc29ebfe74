' Builds a picker in which trv2 shows firms, their shops, sites and places, and trv3 shows the
' devices at the place selected in trv2, nested under their parent devices. The constructor runs
' init_comp, which loads the lookup tables into the shared DataSet ds through OleDb or SqlClient,
' chosen by TypeOfVersion, and then builds trv2. Selecting a place runs trv2_AfterSelect, which
' reloads tblDevice for that place and fills trv3 through add_dev and the recursive add_compl.
' Choosing a device through MenuItem1 writes strKodDevice and enable_DevicePlace to module-level
' state and closes the form, so the caller reads the choice from there.
Imports Computers_Keeper.Module_main
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb
Public Class frmShowDivicePlace
    Inherits Computers_Keeper.parent
    ''' <summary>
    ''' s3 is the caption and s4 the text of the warning MenuItem1 shows when the selected device's
    ''' SRas flag is False.
    ''' </summary>
    Dim s3 As String = "Внимание ..."
    Dim s4 As String = "Устройство не допускает расходников."
    Dim mySelectedNode As TreeNode = Nothing
    Dim mySelectedNode1 As TreeNode = Nothing
    Dim s1 As String = "Вы не выбрали рабочее место"
    Dim s2 As String = "Ошибка ..."

    ''' <summary>
    ''' The adapters below are filled without an explicit Open; DataAdapter.Fill opens a closed
    ''' connection itself and closes it again afterwards.
    ''' </summary>
    Dim c As OleDbConnection

    '/****** OleDbDataAdapters ******/
    Dim da1,da2,da3,da5,da4 As OleDbDataAdapter
    Dim daGrFirm As OleDbDataAdapter

    '/****** OleDbCommandBuilders ******/
    Dim cm1,cm2,cm3,cm5,cm4 As OleDbCommandBuilder
    Dim cmGrFirm As OleDbCommandBuilder

    ''' <summary>
    ''' One DataSet serves both trees: init_comp fills the lookup tables, and trv2_AfterSelect
    ''' clears every table and refills only tblDevice.
    ''' </summary>
    Dim ds As New DataSet

    '/****** SqlConnection ******/
    Dim cSQL As SqlConnection

    '/****** SQLDataAdapters ******/
    Dim daSQL1,daSQL2,daSQL3,daSQL5,daSQL4 As SqlDataAdapter
    Dim daSQLGrFirm As SqlDataAdapter

    '/****** SqlCommandBuilders ******/
    Dim cmSQL1,cmSQL2,cmSQL3,cmSQL5,cmSQL4 As SqlCommandBuilder
    Dim cmSQLGrFirm As SqlCommandBuilder

    ''' <summary>
    ''' iml holds one icon per trv2 node and iml1 one per trv3 node, appended in the order the nodes
    ''' are built, so each node's ImageIndex is the list count just after its icon is added, minus
    ''' one.
    ''' </summary>
    Dim iml As New ImageList, iml1 As New ImageList
    Dim dr, dr1, dr2, dr3 As DataRow
    Private mySel As TreeNode = Nothing
    ''' <summary>
    ''' Each array receives the result of GlobAccess for one table; only element 0 is read in this
    ''' form, and it decides whether that level of nodes is built at all.
    ''' </summary>
    Dim ArrGlF1 (3) As Boolean, ArrGlF2(3) As Boolean, ArrGlF3(3) As Boolean, ArrGlF5(3) As Boolean, ArrGlF4(3) As Boolean
    ''' <summary>
    ''' Set while trv2 is being built to the place node whose code matches strKodPlace, so the form
    ''' opens with that place already selected.
    ''' </summary>
    Private SelNode As TreeNode = Nothing
    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        init_comp()


    End Sub

    Private Sub init_comp()

        trv2.ImageList = iml
        trv3.ImageList = iml1

        ' The arrays must be filled before the tree loop below reads element 0.
        ArrGlF1 = GlobAccess("tblSprFirm")
        ArrGlF2 = GlobAccess("tblSprShop")
        ArrGlF3 = GlobAccess("tblSite")
        ArrGlF4 = GlobAccess("tblDevice")
        ArrGlF5 = GlobAccess("tblSprPlace")

        '/*************************** OleDb ***************************/
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)

            da1 = New OleDbDataAdapter("select * from tblSprFirm order by fldName", c)
            cm1 = New OleDbCommandBuilder(da1)
            ' This Fill gives no table name, so the firm rows land in a default-named table; the
            ' tree code reaches them as ds.Tables(0), which works only because this is the first
            ' table filled.
            da1.Fill(ds)

            da2 = New OleDbDataAdapter("select * from tblSprShop order by fldName", c)
            cm2 = New OleDbCommandBuilder(da2)
            da2.Fill(ds, "tblSprShop")

            da3 = New OleDbDataAdapter("select * from tblSite order by fldNameSite", c)
            cm3 = New OleDbCommandBuilder(da3)
            da3.Fill(ds, "tblSite")

            ' The first Fill, with the 'xxx' condition, creates tblSprPlace in ds; the table is
            ' then cleared and refilled with every place row, so the net content is the full place
            ' list.
            da5 = New OleDbDataAdapter("select * from tblSprPlace where fldKodPlace='xxx' order by fldName", c)
            cm5 = New OleDbCommandBuilder(da5)
            da5.Fill(ds, "tblSprPlace")
            Try : ds.Tables("tblSprPlace").Clear() : Catch ex As Exception : End Try
            da5.SelectCommand.CommandText = "select * from tblSprPlace order by fldName"
            da5.Fill(ds, "tblSprPlace")

            da4 = New OleDbDataAdapter("select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodPlace=? and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState ", c)
            ' If(strKodPlace, "") turns Nothing into an empty string so the parameter always has a
            ' value; this adapter is only filled later, in trv2_AfterSelect, with the selected
            ' node's code.
            da4.SelectCommand.Parameters.AddWithValue("@KodPlace", If(strKodPlace, ""))
            cm4 = New OleDbCommandBuilder(da4)


            ' Users outside the admin group get the tblGrFirm rows for their group KodGr; the tree
            ' loop later hides every firm listed there.
            If NameGr <> Str_Name_Adm Then
                daGrFirm = New OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", c)
                daGrFirm.SelectCommand.Parameters.AddWithValue("@KodGr", "" & KodGr)
                cmGrFirm = New OleDbCommandBuilder(daGrFirm)
                daGrFirm.Fill(ds, "tblGrFirm")
            End If

        End If

        '/*************************** SQL *******************************/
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
            Try : ds.Tables("tblSprPlace").Clear() : Catch ex As Exception : End Try
            daSQL5.SelectCommand.CommandText = "select * from tblSprPlace order by fldName"
            daSQL5.Fill(ds, "tblSprPlace")

            daSQL4 = New SqlDataAdapter("select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodPlace=@KodPlace and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState ", cSQL)
            daSQL4.SelectCommand.Parameters.AddWithValue("@KodPlace", If(strKodPlace, ""))
            cmSQL4 = New SqlCommandBuilder(daSQL4)


            If NameGr <> Str_Name_Adm Then
                daSQLGrFirm = New SqlDataAdapter("select * from tblGrFirm where fldKodGr=@KodGr ", cSQL)
                daSQLGrFirm.SelectCommand.Parameters.AddWithValue("@KodGr", "" & KodGr)
                cmSQLGrFirm = New SqlCommandBuilder(daSQLGrFirm)
                daSQLGrFirm.Fill(ds, "tblGrFirm")
            End If

        End If
     
        Dim filter As String = ""
        Dim sort As String
        Dim dvrows() As DataRow
        Dim drSw As DataRow
        If ArrGlF1(0) Then
            If NameGr <> Str_Name_Adm Then
                filter = "" : For Each drSw In ds.Tables("tblGrFirm").Rows
                    ' Each listed firm adds one exclusion joined with "and", for example codes F1
                    ' and F2 give " fldKodFirm<>'F1'  and  fldKodFirm<>'F2' "; with no rows the
                    ' filter stays empty and every firm is shown.
                    filter = filter + IIf(filter <> "", " and ", "") + " fldKodFirm<>'" + drSw("fldKodFirm") + "' "
                Next
            End If
            sort = "fldName"
            ' dvrows is computed once here, so reusing filter and sort for the inner lookups below
            ' does not affect which firms are iterated.
            dvrows = ds.Tables(0).Select(filter, sort, DataViewRowState.CurrentRows)

            Dim l As MTr
            Dim l1(), l2() As DataRow
            Dim l1d, l2d As MTr
            For Each dr In dvrows
                l = New MTr
                l.KodFirm = dr("fldKodFirm")
                l.SetString(dr)

                Dim stream As MemoryStream
                ' fldIconFirm must hold image bytes; every icon column read in this form is
                ' converted the same way.
                stream = New MemoryStream(CType(dr("fldIconFirm"), Byte()))
                iml.Images.Add(Image.FromStream(stream))
                l.ImageIndex = iml.Images.Count - 1
                l.SelectedImageIndex = iml.Images.Count - 1
                filter = "fldKodFirm = '" + dr("fldKodFirm") + "'"
                sort = "fldName"
                ' Shops are tied to their firm by fldKodFirm; sites below must match both firm and
                ' shop code, and places must match firm, shop and site code.
                l1 = ds.Tables("tblSprShop").Select(filter, sort, DataViewRowState.CurrentRows)
                If ArrGlF2(0) Then
                    For Each dr1 In l1
                        Dim stream1 As MemoryStream
                        stream1 = New MemoryStream(CType(dr1("fldIcoShop"), Byte()))
                        iml.Images.Add(Image.FromStream(stream1))
                        l1d = New MTr
                        l1d.KodShop = dr1("fldKodShop")
                        l1d.SetString(dr1)

                        l1d.ImageIndex = iml.Images.Count - 1
                        l1d.SelectedImageIndex = iml.Images.Count - 1
                        filter = "fldKodFirm = '" + dr("fldKodFirm") + "' and fldKodShop='" + dr1("fldKodShop") + "'"
                        sort = "fldNameSite"
                        l2 = ds.Tables("tblSite").Select(filter, sort, DataViewRowState.CurrentRows)
                        If ArrGlF3(0) Then
                            For Each dr2 In l2
                                Dim stream2 As MemoryStream
                                stream2 = New MemoryStream(CType(dr2("fldIconSite"), Byte()))
                                iml.Images.Add(Image.FromStream(stream2))
                                l2d = New MTr
                                l2d.KodSite = dr2("fldKodSite")
                                l2d.SetString(dr2)
                                l2d.ImageIndex = iml.Images.Count - 1
                                l2d.SelectedImageIndex = iml.Images.Count - 1
                                filter = "fldKodFirm = '" + dr("fldKodFirm") _
                                   + "' and fldKodShop='" + dr1("fldKodShop") _
                                    + "' and fldKodSite='" + dr2("fldKodSite") _
                                    + "' "
                                sort = "fldName"

                                Dim l3() As DataRow = ds.Tables("tblSprPlace").Select(filter, sort, DataViewRowState.CurrentRows)
                                ' When ArrGlF5(0) is False, sites are still added but stay empty;
                                ' the same pattern holds for each level, so a False flag cuts off
                                ' that level and everything under it.
                                If ArrGlF5(0) Then
                                    For Each dr3 In l3
                                        Dim stream3 As MemoryStream
                                        stream3 = New MemoryStream(CType(dr3("fldIconPlace"), Byte()))
                                        iml.Images.Add(Image.FromStream(stream3))
                                        Dim l3d As New MTr
                                        l3d.KodPlace = dr3("fldKodPlace")
                                        ' Compared before SetString; the last place whose code
                                        ' equals strKodPlace wins if codes repeat.
                                        If strKodPlace = l3d.KodPlace Then SelNode = l3d
                                        l3d.SetString(dr3)
                                        l3d.ImageIndex = iml.Images.Count - 1
                                        l3d.SelectedImageIndex = iml.Images.Count - 1
                                        l2d.Nodes.Add(l3d)
                                    Next
                                End If

                                ' The site node is attached after its places have been added, and
                                ' the shop and firm nodes follow the same order, so trv2 receives
                                ' only finished subtrees.
                                l1d.Nodes.Add(l2d)
                            Next
                        End If
                        l.Nodes.Add(l1d)
                    Next
                End If
                trv2.Nodes.Add(l)
            Next
        End If

        ' Setting SelectedNode raises trv2_AfterSelect, which loads the devices of the preselected
        ' place into trv3 straight away.
        If SelNode IsNot Nothing Then
            trv2.SelectedNode = SelNode
            trv2.Select()

        End If
        ' Reset on every opening; only MenuItem1_Click sets it back to True, so a form closed any
        ' other way reports that no device was chosen.
        enable_DevicePlace = False

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If trv3.SelectedNode IsNot Nothing Then
            ' The node is cast to MDev, and SRas decides whether the device may be chosen;
            ' otherwise the s4 warning is shown and the form stays open.
            Dim m As MDev : m = trv3.SelectedNode

            If m.SRas Then
                strKodDevice = m.KodDevice
                enable_DevicePlace = True
                Me.Close()

            Else : MsgBox(s4, MsgBoxStyle.Exclamation, s3)
            End If
        End If
    End Sub

    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown
        ' Selecting the node under the pointer on any mouse button makes the context menus, which
        ' read SelectedNode, act on the node that was clicked.
        mySelectedNode = trv2.GetNodeAt(e.X, e.Y)
        If mySelectedNode IsNot Nothing Then
            trv2.SelectedNode = mySelectedNode
            trv2.Select()
        End If
    End Sub

    Private Sub trv3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv3.MouseDown
        mySelectedNode1 = trv3.GetNodeAt(e.X, e.Y)
        If mySelectedNode1 IsNot Nothing Then
            trv3.SelectedNode = mySelectedNode1
            trv3.Select()
        End If
    End Sub

    Private Sub ContextMenu2_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu2.Popup
        If trv2.SelectedNode IsNot Nothing Then
            Dim n As MTr : n = trv2.SelectedNode

            ' MenuItem2 is shown only for nodes whose KodPlace differs from the "xxx" value; with
            ' no selected node its visibility is left as it was.
            If n.KodPlace <> "xxx" Then
                MenuItem2.Visible = True

            Else : MenuItem2.Visible = False
            End If
        End If
    End Sub

    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        ' GetNodeCount(False) counts top-level nodes only, so MenuItem1 is hidden whenever trv3 is
        ' empty.
        If trv3.GetNodeCount(False) > 0 Then
            MenuItem1.Visible = True

        Else : MenuItem1.Visible = False
        End If
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If trv2.SelectedNode IsNot Nothing Then
            Dim n As MTr : n = trv2.SelectedNode
            If n.KodPlace <> "xxx" Then
                ' Hands the place to frmSprPeopleNew through the shared strKodPlace and the two
                ' flags, which are set before the modal dialog opens.
                strKodPlace = n.KodPlace
                PublicEnablePeople = False
                PublicEnablePlace = True
                Dim d As New frmSprPeopleNew : d.ShowDialog(Me)
            End If
        End If
    End Sub

    Private Sub trv2_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv2.AfterSelect
        ' The device tree and its icon list are emptied on every selection, so iml1 indices start
        ' again from zero for the new device set.
        trv3.Nodes.Clear()
        iml1.Images.Clear()
        If trv2.SelectedNode IsNot Nothing Then
            Dim n As MTr : n = trv2.SelectedNode
            If n.KodPlace <> "xxx" Then
                ' ds.Clear removes the rows of every table, lookup tables included; trv2 is
                ' already built from them, so only tblDevice, refilled below, is used afterwards.
                Try : ds.Clear() : Catch ex As Exception : End Try

                If TypeOfVersion = "0" Then
                    da4.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodPlace=? and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState "
                    ' The parameter list is cleared before the single parameter is re-added;
                    ' otherwise a second parameter would build up on every selection.
                    da4.SelectCommand.Parameters.Clear()
                    da4.SelectCommand.Parameters.AddWithValue("@KodPlace", If(n.KodPlace, ""))
                    da4.Fill(ds, "tblDevice")
                End If
                If TypeOfVersion = "1" Then
                    daSQL4.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodPlace=@KodPlace and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState "
                    daSQL4.SelectCommand.Parameters.Clear()
                    daSQL4.SelectCommand.Parameters.AddWithValue("@KodPlace", If(n.KodPlace, ""))
                    daSQL4.Fill(ds, "tblDevice")
                End If

                If ArrGlF4(0) Then add_dev()
            End If
        End If
    End Sub

    Private Sub add_dev()
        ' Devices whose fldKodDevice1 is "xxx" form the top level of trv3; add_compl starts from
        ' there with no parent node.
        If ds.Tables("tblDevice").Rows.Count > 0 Then
            add_compl(Nothing, "xxx")
        Else
            trv3.Nodes.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Builds the subtree of devices whose fldKodDevice1 equals fexp, sorted by type and model
    ''' name, and attaches it to t, or to trv3 when t is Nothing. Example: device D1 with
    ''' fldKodDevice1 "xxx" becomes a root, and a device with fldKodDevice1 "D1" is found by the
    ''' recursive call for D1 and placed under it.
    ''' </summary>
    Private Sub add_compl(ByRef t As MDev, ByVal fexp As String)
        Dim filter, sort As String
        Dim dvrows() As DataRow
        Dim new_arr(1500) As Byte
        filter = "fldKodDevice1 = '" + Trim(fexp) + "'"
        sort = "fldNameType, fldNameModel"
        dvrows = ds.Tables("tblDevice").Select(filter, sort, DataViewRowState.CurrentRows)
        If dvrows.Length > 0 Then
            Dim e As MDev
            For Each dr In dvrows
                e = New MDev
                e.SetString(dr)
                Dim stream As MemoryStream
                stream = New MemoryStream(CType(dr("fldIcoModel"), Byte()))
                iml1.Images.Add(Image.FromStream(stream))
                e.ImageIndex = iml1.Images.Count - 1
                e.SelectedImageIndex = iml1.Images.Count - 1
                ' The recursion runs before e is attached, so each device node already carries its
                ' whole subtree when it is added to its parent.
                add_compl(e, dr("fldKodDevice"))
                If t Is Nothing Then
                    trv3.Nodes.Add(e)
                Else : t.Nodes.Add(e)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Button1 and Button2 collapse and expand trv2; Button3 and Button4 do the same for trv3.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        trv2.CollapseAll()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        trv2.ExpandAll()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        trv3.ExpandAll()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        trv3.CollapseAll()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Button6 pairs TextBoxName and CheckBox1 with the place tree trv2; Button5 pairs TextBox1
        ' and CheckBox2 with the device tree trv3.
        seek_InTrv(TextBoxName, trv2, CheckBox1)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        seek_InTrv(TextBox1, trv3, CheckBox2)
    End Sub

End Class
