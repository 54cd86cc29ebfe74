Imports System.Data.OleDb
Public Class frmCompareDevice
    Inherits parent

    ''' <summary>
    ''' OleDb objects used when TypeOfVersion is "0". At construction the adapter loads every device
    ''' at the current place, person and depot into table tblDevice of ds, joined with its type,
    ''' model and state. add_dev later rewrites its query to reload one device. Each command builder
    ''' lets its adapter generate insert, update and delete commands from the select, so the
    ''' adapters can write rows back.
    ''' </summary>
    Dim c As OleDbConnection
    Dim da As OleDbDataAdapter
    Dim cm As OleDbCommandBuilder
    Dim ds As New DataSet
    Dim dr As DataRow


    ''' <summary>
    ''' SqlClient counterparts used when TypeOfVersion is "1". Only one of the two sets is ever
    ''' created, so the code below picks the adapter by the same test.
    ''' </summary>
    Dim cSQL As SqlClient.SqlConnection
    Dim daSQL As SqlClient.SqlDataAdapter
    Dim cmSQL As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' ds1 is scratch space for add_dev. It holds four tables, tblSprCorp, tblSprType, tblSprModel
    ''' and tblDevice. Each table is filled only through its own adapter (da1 to da4, or daSQL1 to
    ''' daSQL4), so a row added to a table is written back by the matching adapter.
    ''' </summary>
    Dim ds1 As New DataSet
    Dim dr1 As DataRow
    Dim da1 As OleDbDataAdapter
    Dim da2 As OleDbDataAdapter
    Dim da3 As OleDbDataAdapter
    Dim da4 As OleDbDataAdapter

    Dim cm1 As OleDbCommandBuilder
    Dim cm2 As OleDbCommandBuilder
    Dim cm3 As OleDbCommandBuilder
    Dim cm4 As OleDbCommandBuilder

    Dim daSQL1 As SqlClient.SqlDataAdapter
    Dim daSQL2 As SqlClient.SqlDataAdapter
    Dim daSQL3 As SqlClient.SqlDataAdapter
    Dim daSQL4 As SqlClient.SqlDataAdapter

    Dim cmSQL1 As SqlClient.SqlCommandBuilder
    Dim cmSQL2 As SqlClient.SqlCommandBuilder
    Dim cmSQL3 As SqlClient.SqlCommandBuilder
    Dim cmSQL4 As SqlClient.SqlCommandBuilder


    ''' <summary>
    ''' Snapshots of the global place, person and depot codes, taken when the form is created. Only
    ''' the initial device query uses them; add_dev reads strKodPlace, strKodPeople and strKodDepot
    ''' directly.
    ''' </summary>
    Dim StrKodPeopleF As String = strKodPeople
    Dim StrKodPlaceF As String = strKodPlace
    Dim StrKodDepotF As String = strKodDepot

    ''' <summary>
    ''' Images for trv. Every MDev node gets a freshly appended image and takes Count - 1 as its
    ''' index. Images are never removed, so indexes stay valid after nodes are deleted.
    ''' </summary>
    Dim iml As New ImageList

    ''' <summary>
    ''' Replaced in init_comp by the four flags GlobAccess returns for tblDevice. Only the first
    ''' flag is read, to decide whether trv is filled.
    ''' </summary>
    Dim ArrGlF1(3) As Boolean

    ''' <summary>
    ''' The node last pressed in trv, trv1, trv2 and trv3 respectively, set by the MouseDown
    ''' handlers.
    ''' </summary>
    Dim mySelectedNode As TreeNode = Nothing
    Dim mySelectedNode1 As TreeNode = Nothing
    Dim mySelectedNode2 As TreeNode = Nothing
    Dim mySelectedNode3 As TreeNode = Nothing

    ''' <summary>
    ''' SEnableSn and SEnableNote decide whether the serial number and the note must also match when
    ''' compare_Dev1 and compare_DevM1 pair an imported node with a stored device. Type and model
    ''' must always match.
    ''' </summary>
    Dim SEnableSn As Boolean = PEnableSn
    Dim SEnableCapacity As Boolean = True
    Dim SEnableVendor As Boolean = False
    Dim SEnableNote As Boolean = False


    ''' <summary>
    ''' Document data copied from the matching P-prefixed globals in init_comp. It is written into
    ''' every device row that add_dev inserts.
    ''' </summary>
    Public SInvNom As String
    Public SBillNom As String
    Public SBillDate As String
    Public SWayBillNom As String
    Public SWayBillDate As String
    Public SKodSupplier As String
    Public SKodPayer As String
    Public SKodAdd As String
    Public SPayNom As String
    Public SPayDate As String
    Public SKodPlacing As String
    Public SKodState As String
    Public SKodDriver As String
    Public SKodLiquidate As String
    Public SDatePost As Date
    Public SDatePlacing As Date


    ''' <summary>
    ''' init_comp must run after InitializeComponent, because it sets ImageList on, fills and
    ''' compares the tree controls the designer creates.
    ''' </summary>
    Public Sub New()

        ' Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        init_comp()

    End Sub


    ''' <summary>
    ''' Sets up the whole comparison in one pass. trv gets the stored devices and trv1 a copy of
    ''' ProgTree. compare_Dev then lists in trv2 the trv1 nodes with no stored match, and
    ''' compare_DevM lists in trv3 the stored devices with no trv1 match. Both comparisons read trv
    ''' and trv1, so they must follow add_dev and set_copy.
    ''' </summary>
    Private Sub init_comp()
        Me.SInvNom = PInvNom
        Me.SBillNom = PBillNom
        Me.SBillDate = PBillDate
        Me.SWayBillNom = PWayBillNom
        Me.SWayBillDate = PWayBillDate
        Me.SKodSupplier = PKodSupplier
        Me.SKodPayer = PKodPayer
        Me.SKodAdd = PKodAdd
        Me.SPayNom = PPayNom
        Me.SPayDate = PPayDate
        Me.SKodPlacing = PKodPlacing
        Me.SKodState = PKodState
        Me.SKodDriver = PKodDriver
        Me.SKodLiquidate = PKodLiquidate
        Me.SDatePost = PDatePost
        Me.SDatePlacing = PDatePlacing

        ' Assigned before add_dev runs, so each node's ImageIndex refers to iml.
        trv.ImageList = iml

        ArrGlF1 = GlobAccess("tblDevice")


        ' Neither branch runs for any other TypeOfVersion value, and then every adapter stays
        ' unset.
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            ' The join is written as a WHERE over four tables. A device appears only if its type,
            ' model and state codes all exist in their reference tables. The state row adds the
            ' colour columns fldR, fldG, fldB and fldColor.
            da = New OleDbDataAdapter("select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodPlace='" + StrKodPlaceF + "' and tblDevice.fldKodPeople='" + StrKodPeopleF + "' and tblDevice.fldKodDepot='" + StrKodDepotF + "' and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState ", c)
            cm = New OleDbCommandBuilder(da)
            da.Fill(ds, "tblDevice")

            ' These four fills select by the 'xxx' key. DataAdapter.Fill creates a table with the
            ' result's columns even when no row comes back, which lets add_dev call NewRow on each
            ' ds1 table. ds1.Clear later removes rows but keeps these tables and their columns.
            da1 = New OleDbDataAdapter("select * from tblSprCorp where fldKodCorp='xxx' ", c)
            cm1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds1, "tblSprCorp")

            da2 = New OleDbDataAdapter("select * from tblSprType where fldKodType='xxx' ", c)
            cm2 = New OleDbCommandBuilder(da2)
            da2.Fill(ds1, "tblSprType")

            da3 = New OleDbDataAdapter("select * from tblSprModel where fldKodModel='xxx' ", c)
            cm3 = New OleDbCommandBuilder(da3)
            da3.Fill(ds1, "tblSprModel")

            da4 = New OleDbDataAdapter("select * from tblDevice where fldKodDevice='xxx' ", c)
            cm4 = New OleDbCommandBuilder(da4)
            da4.Fill(ds1, "tblDevice")
        End If

        If TypeOfVersion = "1" Then
            cSQL = New SqlClient.SqlConnection(S_Con1)
            daSQL = New SqlClient.SqlDataAdapter("select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodPlace='" + StrKodPlaceF + "' and tblDevice.fldKodPeople='" + StrKodPeopleF + "' and tblDevice.fldKodDepot='" + StrKodDepotF + "' and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState ", cSQL)
            cmSQL = New SqlClient.SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblDevice")

            daSQL1 = New SqlClient.SqlDataAdapter("select * from tblSprCorp where fldKodCorp='xxx' ", cSQL)
            cmSQL1 = New SqlClient.SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds1, "tblSprCorp")

            daSQL2 = New SqlClient.SqlDataAdapter("select * from tblSprType where fldKodType='xxx' ", cSQL)
            cmSQL2 = New SqlClient.SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds1, "tblSprType")

            daSQL3 = New SqlClient.SqlDataAdapter("select * from tblSprModel where fldKodModel='xxx' ", cSQL)
            cmSQL3 = New SqlClient.SqlCommandBuilder(daSQL3)
            daSQL3.Fill(ds1, "tblSprModel")

            daSQL4 = New SqlClient.SqlDataAdapter("select * from tblDevice where fldKodDevice='xxx' ", cSQL)
            cmSQL4 = New SqlClient.SqlCommandBuilder(daSQL4)
            daSQL4.Fill(ds1, "tblDevice")
        End If

        ' When the first flag is False, trv stays empty. compare_Dev then finds no match, so every
        ' trv1 node is listed in trv2, and trv3 stays empty.
        If ArrGlF1(0) Then
            add_dev()
        End If

        ' trv1 and trv2 share ImgProg because their nodes keep the ImageIndex values of ProgTree's
        ' nodes. add_dev also reads ImgProg by those indexes.
        If Not ImgProg Is Nothing Then
            trv1.ImageList = ImgProg
            trv2.ImageList = ImgProg
        End If


        ' Without ProgTree, trv1 stays empty, so trv2 ends up empty and every stored device lands
        ' in trv3.
        If Not ProgTree Is Nothing Then
            set_copy(Nothing, Nothing)
        End If

        ' compare_Dev runs first. As a side effect it records on each matched trv1 node the stored
        ' device it matched (tP and PKodDevice), which add_dev uses to place new parts inside
        ' existing devices.
        compare_Dev(Nothing)


        compare_DevM(Nothing)
    End Sub
    ''' <summary>
    ''' Recursive deep copy of ProgTree into trv1. With t Nothing it walks ProgTree's root nodes,
    ''' otherwise t's children. The recursive call gives each copy its own children before the copy
    ''' is attached to tt, or to trv1's root when tt is Nothing. Example: root A with child B
    ''' creates A', then set_copy(A, A') creates B' and attaches it under A', then A' is added to
    ''' trv1. Every copy is checked, so everything imported starts selected.
    ''' </summary>
    Private Sub set_copy(ByRef t As MytreeNode, ByRef tt As MytreeNode)
        Dim t1, t2 As MytreeNode
        If t Is Nothing Then
            For Each t1 In ProgTree.Nodes
                t2 = New MytreeNode
                t2.Text = t1.Text
                t2.Tag = t1.Tag
                t2.ImageIndex = t1.ImageIndex
                t2.SelectedImageIndex = t1.SelectedImageIndex
                t2.TrClone(t1)
                set_copy(t1, t2)
                t2.Checked = True
                If tt Is Nothing Then
                    trv1.Nodes.Add(CType(t2, TreeNode))
                Else
                    tt.Nodes.Add(CType(t2, TreeNode))
                End If
            Next
        Else
            For Each t1 In t.Nodes
                t2 = New MytreeNode
                t2.Text = t1.Text
                t2.Tag = t1.Tag
                t2.ImageIndex = t1.ImageIndex
                t2.SelectedImageIndex = t1.SelectedImageIndex
                t2.TrClone(t1)
                set_copy(t1, t2)
                t2.Checked = True
                If tt Is Nothing Then
                    trv1.Nodes.Add(CType(t2, TreeNode))
                Else
                    tt.Nodes.Add(CType(t2, TreeNode))
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Builds trv3, a flat list of stored devices that have no counterpart anywhere in trv1. The
    ''' walk goes depth-first over trv and recurses into every node whether or not it matched, so a
    ''' matched container can still have unmatched parts listed. Each entry's ttt points back to the
    ''' original node in trv; dele_D uses it to move children and remove the original. Example:
    ''' container X holding Y, where only X matches, puts just Y in trv3.
    ''' </summary>
    Private Sub compare_DevM(ByVal t As MDev)
        Dim t1, t2 As MDev
        If t Is Nothing Then
            For Each t1 In trv.Nodes
                If Not compare_DevM1(Nothing, t1) Then
                    ' After Clone, the custom fields are set explicitly from the source node.
                    t2 = CType(t1.Clone, MDev)
                    t2.KodDevice = t1.KodDevice
                    t2.SKodDevice1 = t1.SKodDevice1
                    t2.SType = t1.SType
                    t2.SModel = t1.SModel
                    t2.SSerNom = t1.SSerNom
                    t2.SNote = t1.SNote
                    t2.ttt = t1
                    ' Clearing copied children keeps trv3 flat. The children are tested and, if
                    ' unmatched, listed on their own by the recursive call below.
                    If t2.GetNodeCount(False) > 0 Then
                        t2.Nodes.Clear()
                    End If
                    ' Entries start checked, so by default every unmatched stored device is
                    ' selected for deletion by dele_D.
                    t2.Checked = True

                    trv3.Nodes.Add(CType(t2, TreeNode))
                End If
                compare_DevM(t1)

            Next
        Else
            For Each t1 In t.Nodes
                If Not compare_DevM1(Nothing, t1) Then
                    t2 = CType(t1.Clone, MDev)
                    t2.KodDevice = t1.KodDevice
                    t2.SKodDevice1 = t1.SKodDevice1
                    t2.SType = t1.SType
                    t2.SModel = t1.SModel
                    t2.SSerNom = t1.SSerNom
                    t2.SNote = t1.SNote
                    t2.ttt = t1
                    If t2.GetNodeCount(False) > 0 Then
                        t2.Nodes.Clear()
                    End If
                    t2.Checked = True
                    trv3.Nodes.Add(CType(t2, TreeNode))
                End If
                compare_DevM(t1)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns True when any trv1 node, at any depth, has the same type and model as t1, ignoring
    ''' case and surrounding spaces. The serial number and note must also match when SEnableSn or
    ''' SEnableNote is set. t Nothing starts at trv1's roots. Each node is tested before its
    ''' subtree, and the first hit ends the search. Example: SType ' printer ' equals NameType
    ''' 'Printer'.
    ''' </summary>
    Private Function compare_DevM1(ByVal t As MytreeNode, ByVal t1 As MDev) As Boolean
        Dim t2 As MytreeNode
        If t Is Nothing Then
            For Each t2 In trv1.Nodes
                ' IIf evaluates both of its value arguments, and And evaluates both sides. So
                ' serial number and note are read even when their flag is off, and they must be
                ' non-null on both nodes.
                If t1.SType.ToUpper.Trim = t2.NameType.ToUpper.Trim And t1.SModel.ToUpper.Trim = t2.NameModel.ToUpper.Trim Then
                    If IIf(SEnableSn, t1.SSerNom.ToUpper.Trim = t2.SerNom.ToUpper.Trim, True) And _
                        IIf(SEnableNote, t1.SNote.ToUpper.Trim = t2.Note.ToUpper.Trim, True) Then
                        compare_DevM1 = True
                        Exit Function
                    End If
                End If
                If compare_DevM1(t2, t1) Then
                    compare_DevM1 = True
                    Exit Function
                End If
            Next
        Else
            For Each t2 In t.Nodes
                If t1.SType.ToUpper.Trim = t2.NameType.ToUpper.Trim And t1.SModel.ToUpper.Trim = t2.NameModel.ToUpper.Trim Then
                    If IIf(SEnableSn, t1.SSerNom.ToUpper.Trim = t2.SerNom.ToUpper.Trim, True) And _
                        IIf(SEnableNote, t1.SNote.ToUpper.Trim = t2.Note.ToUpper.Trim, True) Then
                        compare_DevM1 = True
                        Exit Function
                    End If
                End If
                If compare_DevM1(t2, t1) Then
                    compare_DevM1 = True
                    Exit Function
                End If
            Next
        End If
        Return False
    End Function
    ''' <summary>
    ''' Builds trv2, the flat list of trv1 nodes without a stored match. It walks trv1 depth-first
    ''' and tests each parent before its children. That order matters: compare_Dev1 records a match
    ''' on a parent before any child is copied, so an unmatched child of a matched parent inherits
    ''' the parent's tP and PKodDevice. add_dev can then insert that child under the stored device.
    ''' The order also puts unmatched parents ahead of their children in trv2.
    ''' </summary>
    Private Sub compare_Dev(ByRef t As MytreeNode)
        Dim t1, t2, t3 As MytreeNode
        If t Is Nothing Then
            For Each t1 In trv1.Nodes
                If Not compare_Dev1(Nothing, t1) Then
                    t2 = CType(t1.Clone, MytreeNode)
                    t2.TrClone(t1)
                    If t2.GetNodeCount(False) > 0 Then
                        ' A source with children becomes a childless entry flagged Kompl, and
                        ' add_dev stores that flag in fldKompl.
                        t2.Nodes.Clear()
                        t2.Kompl = True
                    End If
                    t2.Checked = True
                    ' A root node has no parent to inherit from, so tP is cleared. Otherwise the
                    ' values come from the parent, which compare_Dev1 filled when the parent
                    ' itself matched.
                    If t1.Parent Is Nothing Then
                        t2.tP = Nothing
                    Else
                        t3 = CType(t1.Parent, MytreeNode)
                        t2.tP = t3.tP
                        t2.PKodDevice = t3.PKodDevice
                    End If
                    ' Every unmatched entry goes to trv2's root level, whatever its depth in trv1.
                    trv2.Nodes.Add(CType(t2, TreeNode))
                End If
                compare_Dev(t1)
            Next
        Else
            For Each t1 In t.Nodes
                If Not compare_Dev1(Nothing, t1) Then
                    t2 = CType(t1.Clone, MytreeNode)
                    t2.TrClone(t1)
                    If t2.GetNodeCount(False) > 0 Then
                        t2.Nodes.Clear()
                        t2.Kompl = True
                    End If
                    t2.Checked = True
                    If t1.Parent Is Nothing Then
                        t2.tP = Nothing
                    Else
                        t3 = CType(t1.Parent, MytreeNode)
                        t2.tP = t3.tP
                        t2.PKodDevice = t3.PKodDevice
                    End If
                    trv2.Nodes.Add(CType(t2, TreeNode))
                End If
                compare_Dev(t1)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Searches trv depth-first for a stored device with the same type and model as the trv1 node
    ''' t1, plus serial number and note when enabled, trimmed and case-insensitive. On the first hit
    ''' it records the device (tP) and its code (PKodDevice) on t1, then returns True. With no hit,
    ''' t1 is left unchanged and the result is False.
    ''' </summary>
    Private Function compare_Dev1(ByRef t As MDev, ByRef t1 As MytreeNode) As Boolean
        Dim t2 As MDev
        If t Is Nothing Then
            For Each t2 In trv.Nodes
                If t2.SType.ToUpper.Trim = t1.NameType.ToUpper.Trim And t2.SModel.ToUpper.Trim = t1.NameModel.ToUpper.Trim Then
                    If IIf(SEnableSn, t2.SSerNom.ToUpper.Trim = t1.SerNom.ToUpper.Trim, True) And _
                    IIf(SEnableNote, t2.SNote.ToUpper.Trim = t1.Note.ToUpper.Trim, True) Then
                        t1.tP = t2
                        t1.PKodDevice = t2.KodDevice
                        Return True
                    End If
                End If
                If compare_Dev1(t2, t1) Then
                    Return True
                End If
            Next
        Else
            For Each t2 In t.Nodes
                If t2.SType.ToUpper.Trim = t1.NameType.ToUpper.Trim And t2.SModel.ToUpper.Trim = t1.NameModel.ToUpper.Trim Then
                    If IIf(SEnableSn, t2.SSerNom.ToUpper.Trim = t1.SerNom.ToUpper.Trim, True) And _
                    IIf(SEnableNote, t2.SNote.ToUpper.Trim = t1.Note.ToUpper.Trim, True) Then
                        t1.tP = t2
                        t1.PKodDevice = t2.KodDevice
                        Return True
                    End If
                End If
                If compare_Dev1(t2, t1) Then
                    Return True
                End If
            Next
        End If
        Return False
    End Function

    ''' <summary>
    ''' Rebuilds trv from the rows already in tblDevice of ds. Roots are the rows whose
    ''' fldKodDevice1 is the 'xxx' key. With no rows, the tree is just cleared.
    ''' </summary>
    Private Sub add_dev()
        If ds.Tables("tblDevice").Rows.Count > 0 Then
            trv.Nodes.Clear()

            add_compl(Nothing, "xxx")
        Else
            trv.Nodes.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Adds under t, or at trv's root when t is Nothing, every row whose fldKodDevice1 equals fexp,
    ''' ordered by type name and then model name. It recurses with each row's own fldKodDevice to
    ''' collect the devices that row contains. Example: row D1 holding the 'xxx' key and row D2
    ''' whose fldKodDevice1 is D1's code give D1 at the root with D2 inside it. Parent links must
    ''' form a tree, since a cycle would recurse without end.
    ''' </summary>
    Private Sub add_compl(ByRef t As MDev, ByVal fexp As String)
        Dim expr As String
        Dim FileData(1500) As Byte
        Dim drr() As DataRow
        Dim sortOrder As String
        Dim t2 As MDev

        expr = "fldKodDevice1 = '" + Trim(fexp) + "'"
        sortOrder = "fldNameType, fldNameModel"
        ' Only current rows are selected, so rows deleted in the DataSet are ignored.
        drr = ds.Tables("tblDevice").Select(expr, sortOrder, DataViewRowState.CurrentRows)

        If drr.Length > 0 Then
            ' The class field dr is the loop variable, and the recursive call reuses it. Its key
            ' is read for that call before recursion and is not read again in the same iteration.
            For Each dr In drr
                t2 = New MDev
                t2.SetString(dr)

                ' The icon comes from the row's fldIcoModel bytes. A row without them fails the
                ' cast, and bytes that do not form an image make FromStream throw.
                iml.Images.Add(Image.FromStream(New System.IO.MemoryStream(CType(dr("fldIcoModel"), Byte()))))
                t2.ImageIndex = iml.Images.Count - 1
                t2.SelectedImageIndex = iml.Images.Count - 1

                ' Children are attached to t2 before t2 itself joins the tree.
                add_compl(t2, CStr(dr("fldKodDevice")))
                If t Is Nothing Then
                    trv.Nodes.Add(CType(t2, TreeNode))
                Else
                    t.Nodes.Add(CType(t2, TreeNode))
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Makes a press with any mouse button select the node under the pointer and focus the tree.
    ''' Pressing on empty space leaves the selection as it was. The three handlers below do the same
    ''' for trv1, trv2 and trv3.
    ''' </summary>
    Private Sub trv_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv.MouseDown
        mySelectedNode = trv.GetNodeAt(e.X, e.Y)
        If Not mySelectedNode Is Nothing Then
            trv.SelectedNode = mySelectedNode
            trv.Select()
        End If
    End Sub
    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        mySelectedNode1 = trv1.GetNodeAt(e.X, e.Y)
        If Not mySelectedNode1 Is Nothing Then
            trv1.SelectedNode = mySelectedNode1
            trv1.Select()
        End If
    End Sub
    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown
        mySelectedNode2 = trv2.GetNodeAt(e.X, e.Y)
        If Not mySelectedNode2 Is Nothing Then
            trv2.SelectedNode = mySelectedNode2
            trv2.Select()
        End If
    End Sub
    Private Sub trv3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv3.MouseDown
        mySelectedNode3 = trv3.GetNodeAt(e.X, e.Y)
        If Not mySelectedNode3 Is Nothing Then
            trv3.SelectedNode = mySelectedNode3
            trv3.Select()
        End If
    End Sub

    ''' <summary>
    ''' Splits the form width, less 48 pixels, into three equal columns for trv1, trv2 and trv3,
    ''' rounding up. Example: width 948 gives s = ceil(900 / 3) = 300, so trv2 starts at 316 and
    ''' trv3 at 624, each 300 wide. Each label sits 16 pixels right of its tree's left edge. trv1
    ''' keeps its X position, and every tree keeps its height.
    ''' </summary>
    Private Sub frmCompareDevice_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim s As Integer = CType(System.Math.Ceiling((Me.Size.Width - 48) / 3), Integer)
        trv1.Size = New System.Drawing.Size(s, trv1.Size.Height)

        trv2.Location = New System.Drawing.Point(s + 16, trv2.Location.Y)
        trv2.Size = New System.Drawing.Size(s, trv2.Size.Height)

        trv3.Location = New System.Drawing.Point(s * 2 + 24, trv3.Location.Y)
        trv3.Size = New System.Drawing.Size(s, trv3.Size.Height)


        Label3.Location = New System.Drawing.Point(trv2.Location.X + 16, Label3.Location.Y)

        Label4.Location = New System.Drawing.Point(trv3.Location.X + 16, Label4.Location.Y)
    End Sub

    ''' <summary>
    ''' Deletes the checked stored devices in trv. One command object, OleDb or SqlClient by
    ''' TypeOfVersion, is shared by every deleMDev call, and its query text is replaced before each
    ''' use. Its connection opens on first need and is closed once in the Finally, even if a
    ''' deletion throws. The local c counts checked nodes and hides the connection field, hence Me.c
    ''' and Me.cSQL. scom is Object, so calls on it are resolved at run time for either command
    ''' type.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim sFirstCh As Boolean = False
        Dim sDel As Boolean = False
        Dim c As Integer = 0
        Dim scom As Object = Nothing

        If TypeOfVersion = "0" Then
            scom = New OleDbCommand("select * from tblSprFirm where fldKodFirm='xxx' ", Me.c)
        End If

        If TypeOfVersion = "1" Then
            scom = New SqlClient.SqlCommand("select * from tblSprFirm where fldKodFirm='xxx' ", Me.cSQL)
        End If


        Dim t1 As MDev
        Try
            For Each t1 In trv.Nodes
                deleMDev(scom, t1, c, sFirstCh, sDel)
            Next
        Finally
            If scom IsNot Nothing Then
                If scom.Connection.State = ConnectionState.Open Then
                    scom.Connection.Close()
                End If
                scom.Dispose()
            End If
        End Try
        ' Nothing is removed when no node was checked. Otherwise the roots are swept: flagged
        ' nodes go with their subtree, and the others are searched by removeNode. NextNode is read
        ' before Remove because a removed node is detached from its siblings.
        If c = 0 Then

        Else
            Dim td, tdd As MDev
            ' trv has at least one node here, since c > 0 means a node was visited.
            td = trv.Nodes(0)
            Do Until td Is Nothing
                tdd = td.NextNode
                If td.SetDele Then
                    td.Remove()
                Else
                    removeNode(td)
                End If
                td = tdd
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Removes, at every depth below tt, the nodes flagged SetDele together with their subtrees,
    ''' and descends into the rest. tt itself is not removed here. The next sibling is saved before
    ''' each Remove so the walk continues along the same level.
    ''' </summary>
    Private Sub removeNode(ByRef tt As MDev)
        If tt.GetNodeCount(False) > 0 Then

            Dim md, mdd As MDev
            md = tt.Nodes(0)
            Do Until md Is Nothing
                mdd = md.NextNode
                If md.SetDele Then
                    md.Remove()
                Else
                    removeNode(md)
                End If
                md = mdd
            Loop

        End If
    End Sub

    ''' <summary>
    ''' Pre-order walk of t's subtree. k counts every checked node visited. anf makes the
    ''' confirmation appear once per run, at the first checked node, and del carries the answer to
    ''' all later nodes. Checked nodes that still contain devices are counted but not deleted, and
    ''' their children are still visited. A deletable device found by the motion query is kept and
    ''' moved to depot PDepotDeviceDelete; otherwise it and its related rows are deleted. SetDele is
    ''' set in both cases so the caller removes the node.
    ''' </summary>
    Private Sub deleMDev(ByRef sc As Object, ByRef t As MDev, ByRef k As Integer, ByRef anf As Boolean, ByRef del As Boolean)
        Dim t2 As MDev

        Dim s As String

        If t.Checked Then
            k += 1


            If anf = False Then
                anf = True
                ' The depot name shown in the prompt is read only once, at the first checked node.
                s = tblCommand1("select fldName from tblSprDepot where fldKodDepot='" + PDepotDeviceDelete + "' ")
                If MsgBox("Вы действительно хотите удалить помеченные устройства? " + Chr(13) + "Устройства с товарами будут размещены на складе - " + s, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                    del = True
                End If
            End If

            ' Cancel leaves del False, so from here on the walk only counts.
            If del Then

                If t.GetNodeCount(False) <= 0 Then
                    ' ExecuteScalar gives the first column of the first row, or Nothing when no
                    ' row is found. In this late-bound comparison Nothing equals an empty string,
                    ' so a device with no motion record takes the delete branch.
                    sc.CommandText = "select * from tblMotionOutlay where fldKodDevice='" + t.KodDevice + "' "
                    If sc.Connection.State = ConnectionState.Closed Then
                        sc.Connection.Open()
                    End If
                    If sc.ExecuteScalar <> "" Then
                        ' A device with motion records keeps its row. It gets the 'xxx' key for
                        ' person, place, firm, shop and site, and PDepotDeviceDelete as its depot.
                        tblCommand("update tblDevice set fldKodPeople='xxx', fldKodPlace='xxx', fldKodFirm='xxx', fldKodShop='xxx', fldKodSite='xxx', fldKodDepot='" + PDepotDeviceDelete + "' where fldKodDevice='" + t.KodDevice + "' ")
                        t.SetDele = True
                    Else
                        ' setMagazineDele is called while the device row still exists, before any
                        ' delete below.
                        setMagazineDele("tblDevice", Nothing, t.KodDevice)


                        sc.CommandText = "delete from tblDevice where fldKodDevice='" + t.KodDevice + "' "
                        If sc.Connection.State = ConnectionState.Closed Then
                            sc.Connection.Open()
                        End If
                        sc.ExecuteNonQuery()

                        sc.CommandText = "delete from tblMotionOutlay where fldKodDevice='" + t.KodDevice + "' "
                        If sc.Connection.State = ConnectionState.Closed Then
                            sc.Connection.Open()
                        End If
                        sc.ExecuteNonQuery()
                        sc.CommandText = "delete from tblHistoryMove where fldKodDevice='" + t.KodDevice + "' "
                        If sc.Connection.State = ConnectionState.Closed Then
                            sc.Connection.Open()
                        End If
                        sc.ExecuteNonQuery()
                        sc.CommandText = "delete from tblDeviceMolPeople where fldKodDevice='" + t.KodDevice + "' "
                        If sc.Connection.State = ConnectionState.Closed Then
                            sc.Connection.Open()
                        End If
                        sc.ExecuteNonQuery()
                        sc.CommandText = "delete from tblDeviceServicePeople where fldKodDevice='" + t.KodDevice + "' "
                        If sc.Connection.State = ConnectionState.Closed Then
                            sc.Connection.Open()
                        End If
                        sc.ExecuteNonQuery()
                        ' People rows for service plans are deleted first, because their EXISTS
                        ' test finds them through tblPlanService rows, which are deleted next. The
                        ' two versions differ only in DELETE syntax.
                        If TypeOfVersion = "0" Then
                            sc.CommandText = "DELETE  tblPlanServicePeople.*  FROM  tblPlanServicePeople WHERE exists (select * from  tblPlanService where  tblPlanService.fldKodPlan=tblPlanServicePeople.fldKodPlan and tblPlanService.fldKodDevice='" + t.KodDevice + "' )"
                        End If
                        If TypeOfVersion = "1" Then
                            sc.CommandText = "DELETE FROM  tblPlanServicePeople WHERE exists (select * from  tblPlanService where  tblPlanService.fldKodPlan=tblPlanServicePeople.fldKodPlan and tblPlanService.fldKodDevice='" + t.KodDevice + "' )"
                        End If
                        If sc.Connection.State = ConnectionState.Closed Then
                            sc.Connection.Open()
                        End If
                        sc.ExecuteNonQuery()

                        sc.CommandText = "delete from tblPlanService where fldKodDevice='" + t.KodDevice + "' "
                        If sc.Connection.State = ConnectionState.Closed Then
                            sc.Connection.Open()
                        End If
                        sc.ExecuteNonQuery()


                        ' Same order for service history: people rows go before the
                        ' tblHistoryService rows their EXISTS test depends on.
                        If TypeOfVersion = "0" Then
                            sc.CommandText = "delete tblHistoryServicePeople.* from tblHistoryServicePeople where exists (select * from tblHistoryService where tblHistoryService.fldKodHistory=tblHistoryServicePeople.fldKodHistory and tblHistoryService.fldKodDevice='" + t.KodDevice + "' ) "
                        End If
                        If TypeOfVersion = "1" Then
                            sc.CommandText = "delete from tblHistoryServicePeople where exists (select * from tblHistoryService where tblHistoryService.fldKodHistory=tblHistoryServicePeople.fldKodHistory and tblHistoryService.fldKodDevice='" + t.KodDevice + "' ) "

                        End If
                        If sc.Connection.State = ConnectionState.Closed Then
                            sc.Connection.Open()
                        End If
                        sc.ExecuteNonQuery()
                        sc.CommandText = "delete from tblHistoryService where fldKodDevice='" + t.KodDevice + "' "
                        If sc.Connection.State = ConnectionState.Closed Then
                            sc.Connection.Open()
                        End If
                        sc.ExecuteNonQuery()

                        ' SetDele marks the node for removal by MenuItem1_Click's sweep.
                        t.SetDele = True
                    End If
                End If


            End If


        End If

        ' Children are visited whether or not t was checked, so checked parts inside unchecked
        ' containers are handled too.
        For Each t2 In t.Nodes
            deleMDev(sc, t2, k, anf, del)
        Next
    End Sub


    ''' <summary>
    ''' Import started from the menu, asking first when the location already has devices.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        add_dev(True)
    End Sub
    ''' <summary>
    ''' Stores every checked trv2 entry as a new device at the current place, person and depot. For
    ''' each entry it finds or creates the tblSprCorp, type and model rows by name, then inserts the
    ''' device row. It reloads that row with its joins and adds it to trv inside the right
    ''' container. Entries imported successfully leave trv2. b True asks before adding to a location
    ''' that already has devices; b False, used by save, never asks. An empty trv2 does nothing.
    ''' </summary>
    Private Sub add_dev(ByVal b As Boolean)
        If trv2.GetNodeCount(False) > 0 Then
            Dim dr, dr1 As DataRow
            Dim fKodDevice As Boolean
            Dim FileData() As Byte
            Dim MyKodCorp, MyKodType, MyKodModel, s As String
            Dim t1, t2 As MytreeNode
            Dim mdd As MDev
            Dim done As New System.Collections.Generic.List(Of TreeNode)

            Dim tmp() As String = {"select * from tblDevice where fldKodPlace='", strKodPlace, "' and fldKodPeople='", strKodPeople, "' and fldKodDepot='", strKodDepot, "' "}
            ' A non-empty result from tblCommand1 is taken to mean devices already exist at this
            ' location. Only in that case can the user cancel.
            If tblCommand1(String.Concat(tmp)) <> "" Then
                If b = True Then
                    If MsgBox("Данные по устройствам уже существуют. Хотите дополнить?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                        b = True
                    Else
                        b = False
                    End If
                Else
                    b = True
                End If


            Else
                b = True
            End If

            If b Then
                MyKodCorp = "xxx"
                MyKodType = "xxx"
                MyKodModel = "xxx"
                ' The codes are reset once before the loop. Each one is overwritten for every
                ' entry before it is used.
                ReDim FileData(1500)

                dr = Nothing
                fKodDevice = False

                Me.Cursor = Cursors.WaitCursor

                For Each t1 In trv2.Nodes

                    ' Unchecked entries are skipped and stay in trv2.
                    If t1.Checked Then


                        Try
                            ' ds1.Clear empties all four tables before each lookup, so Rows(0) can
                            ' only come from this query. The tables and columns made in init_comp
                            ' remain for NewRow.
                            ds1.Clear()
                            ' The same prepared name is used for the lookup and for a new row. It
                            ' is trimmed, single quotes become spaces so the text fits inside the
                            ' quoted literal, and it is cut to 40 characters. Example: "O'Brien"
                            ' becomes "O Brien". A 45-character name keeps its first 40, so a
                            ' later import of the same name finds the row saved now.
                            s = CType(t1, MytreeNode).NameCorp.Trim
                            s = s.Replace("'", " ")
                            If s.Length > 40 Then
                                s = s.Substring(0, 40)
                            End If
                            If TypeOfVersion = "0" Then
                                da1.SelectCommand.CommandText = "select * from tblSprCorp where fldName='" + s + "' "
                                da1.Fill(ds1, "tblSprCorp")
                            End If
                            If TypeOfVersion = "1" Then
                                daSQL1.SelectCommand.CommandText = "select * from tblSprCorp where fldName='" + s + "' "
                                daSQL1.Fill(ds1, "tblSprCorp")

                            End If

                            ' An existing row with this name supplies the code. Otherwise a row is
                            ' built with a key from add_tmp, passed through test_key, add_Row and
                            ' update_table, and the code is read back from dr after those calls.
                            If ds1.Tables("tblSprCorp").Rows.Count > 0 Then
                                MyKodCorp = CStr(ds1.Tables("tblSprCorp").Rows(0)("fldKodCorp"))
                            Else
                                ds1.Clear()
                                dr = ds1.Tables("tblSprCorp").NewRow
                                add_tmp(dr, "fldKodCorp")
                                dr("fldName") = s
                                dr("fldNote") = EmptyString
                                dr("fldWWW") = " "

                                test_key("tblSprCorp", "fldKodCorp", CStr(dr("fldKodCorp")), dr)
                                add_Row(ds1, dr, "tblSprCorp", "fldKodCorp")
                                If TypeOfVersion = "0" Then
                                    update_table(ds1, da1, "tblSprCorp", "fldKodCorp", dr, True, 1)
                                End If
                                If TypeOfVersion = "1" Then
                                    update_table(ds1, daSQL1, "tblSprCorp", "fldKodCorp", dr, 1)
                                End If
                                MyKodCorp = CStr(dr("fldKodCorp"))
                            End If


                            ds1.Clear()
                            ' Type lookup, same scheme as above with a 70-character limit. A new
                            ' type takes the imported entry's image as its icon.
                            s = CType(t1, MytreeNode).NameType.Trim
                            s = s.Replace("'", " ")
                            If s.Length > 70 Then
                                s = s.Substring(0, 70)
                            End If
                            If TypeOfVersion = "0" Then
                                da2.SelectCommand.CommandText = "select * from tblSprType where fldNameType='" + s + "' "
                                da2.Fill(ds1, "tblSprType")
                            End If
                            If TypeOfVersion = "1" Then
                                daSQL2.SelectCommand.CommandText = "select * from tblSprType where fldNameType='" + s + "' "
                                daSQL2.Fill(ds1, "tblSprType")
                            End If
                            If ds1.Tables("tblSprType").Rows.Count > 0 Then
                                MyKodType = CStr(ds1.Tables("tblSprType").Rows(0)("fldKodType"))
                            Else
                                ds1.Clear()
                                dr = ds1.Tables("tblSprType").NewRow
                                add_tmp(dr, "fldKodType")

                                dr("fldNameType") = s
                                dr("fldCheck1") = False
                                dr("fldNote") = EmptyString
                                dr("fldIcoType") = CType(t1, MytreeNode).image
                                test_key("tblSprType", "fldKodType", CStr(dr("fldKodType")), dr)
                                add_Row(ds1, dr, "tblSprType", "fldKodType")
                                If TypeOfVersion = "0" Then
                                    update_table(ds1, da2, "tblSprType", "fldKodType", dr, True, 1)
                                End If
                                If TypeOfVersion = "1" Then
                                    update_table(ds1, daSQL2, "tblSprType", "fldKodType", dr, 1)
                                End If
                                MyKodType = CStr(dr("fldKodType"))
                                ds1.Clear()
                                ' When the type was just created, the model is also looked up here
                                ' and created if absent. A new model takes the entry's capacity,
                                ' its note cut to 250 characters, its image and the tblSprCorp
                                ' code found above.
                                s = CType(t1, MytreeNode).NameModel.Trim
                                s = s.Replace("'", " ")
                                If s.Length > 70 Then
                                    s = s.Substring(0, 70)
                                End If
                                If TypeOfVersion = "0" Then
                                    da3.SelectCommand.CommandText = "select * from tblSprModel where fldNameModel='" + s + "' "
                                    da3.Fill(ds1, "tblSprModel")
                                End If
                                If TypeOfVersion = "1" Then
                                    daSQL3.SelectCommand.CommandText = "select * from tblSprModel where fldNameModel='" + s + "' "
                                    daSQL3.Fill(ds1, "tblSprModel")
                                End If

                                If ds1.Tables("tblSprModel").Rows.Count > 0 Then
                                    MyKodModel = CStr(ds1.Tables("tblSprModel").Rows(0)("fldKodModel"))
                                Else
                                ds1.Clear()
                                dr = ds1.Tables("tblSprModel").NewRow
                                add_tmp(dr, "fldKodModel")
                                dr("fldKodType") = MyKodType
                                dr("fldNameModel") = s
                                dr("fldCheck1") = False
                                ' fldKodEdizm is the first tblEdizm code in order of fldName.
                                dr("fldKodEdizm") = tblCommand1("SELECT top 1 fldKodEdizm FROM tblEdizm ORDER BY fldName")
                                dr("fldKompl") = False
                                dr("fldCapacity") = CType(t1, MytreeNode).Capacity
                                dr("fldNFile") = EmptyString
                                s = CType(t1, MytreeNode).Note.Trim
                                If s.Length > 250 Then
                                    s = s.Substring(0, 250)
                                End If
                                dr("fldNote") = s
                                dr("fldKodCorp") = MyKodCorp
                                dr("fldIcoModel") = CType(t1, MytreeNode).image
                                test_key("tblSprModel", "fldKodModel", CStr(dr("fldKodModel")), dr)
                                add_Row(ds1, dr, "tblSprModel", "fldKodModel")
                                If TypeOfVersion = "0" Then
                                    update_table(ds1, da3, "tblSprModel", "fldKodModel", dr, True, 1)
                                End If
                                If TypeOfVersion = "1" Then
                                    update_table(ds1, daSQL3, "tblSprModel", "fldKodModel", dr, 1)
                                End If
                                MyKodModel = CStr(dr("fldKodModel"))
                                End If

                            End If

                            ' This model lookup runs for every entry, whether or not its type was
                            ' new, and sets MyKodModel for the device row.
                            ds1.Clear()

                            s = CType(t1, MytreeNode).NameModel.Trim
                            s = s.Replace("'", " ")
                            If s.Length > 70 Then
                                s = s.Substring(0, 70)
                            End If
                            If TypeOfVersion = "0" Then
                                da3.SelectCommand.CommandText = "select * from tblSprModel where fldNameModel='" + s + "' "
                                da3.Fill(ds1, "tblSprModel")
                            End If
                            If TypeOfVersion = "1" Then
                                daSQL3.SelectCommand.CommandText = "select * from tblSprModel where fldNameModel='" + s + "' "
                                daSQL3.Fill(ds1, "tblSprModel")
                            End If

                            If ds1.Tables("tblSprModel").Rows.Count > 0 Then
                                MyKodModel = CStr(ds1.Tables("tblSprModel").Rows(0)("fldKodModel"))
                            Else
                                ds1.Clear()
                                dr = ds1.Tables("tblSprModel").NewRow
                                add_tmp(dr, "fldKodModel")
                                dr("fldKodType") = MyKodType
                                dr("fldNameModel") = s
                                dr("fldCheck1") = False
                                dr("fldKodEdizm") = tblCommand1("SELECT top 1 fldKodEdizm FROM tblEdizm ORDER BY fldName")
                                dr("fldKompl") = False
                                s = CType(t1, MytreeNode).Note.Trim
                                If s.Length > 250 Then
                                    s = s.Substring(0, 250)
                                End If
                                dr("fldNote") = s
                                dr("fldKodCorp") = MyKodCorp
                                dr("fldIcoModel") = CType(t1, MytreeNode).image
                                dr("fldCapacity") = CType(t1, MytreeNode).Capacity
                                dr("fldNFile") = EmptyString

                                test_key("tblSprModel", "fldKodModel", CStr(dr("fldKodModel")), dr)
                                add_Row(ds1, dr, "tblSprModel", "fldKodModel")
                                If TypeOfVersion = "0" Then
                                    update_table(ds1, da3, "tblSprModel", "fldKodModel", dr, True, 1)
                                End If
                                If TypeOfVersion = "1" Then
                                    update_table(ds1, daSQL3, "tblSprModel", "fldKodModel", dr, 1)
                                End If
                                MyKodModel = CStr(dr("fldKodModel"))
                            End If

                            ds1.Clear()
                            ' The new device row takes its key from add_tmp. The key is stored on
                            ' the trv2 entry at once, so entries later in the loop can find it as
                            ' their container.
                            dr = ds1.Tables("tblDevice").NewRow
                            add_tmp(dr, "fldKodDevice")
                            CType(t1, MytreeNode).KodDevice = CStr(dr("fldKodDevice"))
                            ' Location fields come from the current globals; document fields come
                            ' from the S-prefixed copies set in init_comp.
                            dr("fldKodPlace") = strKodPlace
                            dr("fldKodPeople") = strKodPeople

                            dr("fldKodType") = MyKodType
                            dr("fldKodModel") = MyKodModel
                            dr("fldKodSupplier") = SKodSupplier
                            dr("fldSerNom") = CType(t1, MytreeNode).SerNom
                            dr("fldInvNom") = SInvNom
                            dr("fldWayBillNom") = SWayBillNom
                            dr("fldWayBillDate") = SWayBillDate
                            dr("fldBillNom") = SBillNom
                            dr("fldBillDate") = SBillDate
                            dr("fldDatePost") = SDatePost
                            dr("fldPayNom") = SPayNom
                            dr("fldPayDate") = SPayDate
                            dr("fldGarNom") = EmptyString
                            dr("fldGarDate") = EmptyString
                            dr("fldGarPeriod") = EmptyString
                            dr("fldGarTo") = Today
                            dr("fldPrice") = 0
                            dr("fldKodState") = SKodState
                            dr("fldKodDriver") = SKodDriver
                            dr("fldMakeDate") = EmptyString

                            dr("fldLiquidate") = EmptyString
                            dr("fldKodLiquidate") = SKodLiquidate
                            dr("fldKompl") = CType(t1, MytreeNode).Kompl
                            dr("fldDatePlacing") = SDatePlacing
                            dr("fldFioPlacing") = EmptyString
                            dr("fldKodPlacing") = SKodPlacing
                            dr("fldProf") = EmptyString
                            dr("fldHistoryProf") = False
                            dr("fldHistoryMove") = False

                            ' Container choice. It starts as the 'xxx' key. If KodGr1 is not that
                            ' key, the first checked trv2 entry whose KodGr equals it supplies its
                            ' new KodDevice, unless that KodDevice is still the 'xxx' key. A
                            ' stored device matched by compare_Dev (PKodDevice) overrides both.
                            ' Because trv2 lists unmatched parents before their children, a
                            ' container is imported before its parts when both are checked.
                            dr("fldKodDevice1") = "xxx"
                            If CType(t1, MytreeNode).KodGr1 <> "xxx" Then
                                For Each t2 In trv2.Nodes
                                    If t2.Checked Then
                                        If t2.KodGr = CType(t1, MytreeNode).KodGr1 Then
                                            If t2.KodDevice = "xxx" Then
                                                Exit For
                                            End If
                                            dr("fldKodDevice1") = t2.KodDevice
                                            Exit For

                                        End If
                                    End If
                                Next
                            End If
                            If CType(t1, MytreeNode).PKodDevice <> "xxx" Then
                                dr("fldKodDevice1") = CType(t1, MytreeNode).PKodDevice
                            End If
                            dr("fldKodDepot") = strKodDepot
                            dr("fldOperator") = user_fio
                            dr("fldNote") = EmptyString
                            dr("fldRas") = False
                            dr("fldKodDeviceOld") = "xxx"
                            dr("fldCourseU") = 0
                            dr("fldPriceU") = 0
                            dr("fldKodPayer") = SKodPayer
                            dr("fldKodAdd") = SKodAdd
                            dr("fldKodMol") = "xxx"
                            dr("fldKodServicePeople") = "xxx"
                            dr("fldDateInput") = Today
                            dr("fldServiceLife") = 5
                            dr("fldOKFO") = EmptyString
                            dr("fldPasport") = EmptyString
                            dr("fldAmortization") = 0
                            dr("fldPrice2") = 0
                            dr("fldPrice3") = 0
                            dr("fldIzn") = 0
                            dr("fldKodFirm") = strKodFirm
                            dr("fldKodShop") = strKodShop
                            dr("fldKodSite") = strKodSite

                            test_key("tblDevice", "fldKodDevice", CStr(dr("fldKodDevice")), dr)
                            add_Row(ds1, dr, "tblDevice", "fldKodDevice")
                            If TypeOfVersion = "0" Then
                                update_table(ds1, da4, "tblDevice", "fldKodDevice", dr, True, 1)
                            End If
                            If TypeOfVersion = "1" Then
                                update_table(ds1, daSQL4, "tblDevice", "fldKodDevice", dr, 1)
                            End If

                        Catch ex As Exception
                            ' Any failure in the lookups or the insert shows the message and stops
                            ' the whole import. Entries handled before it are still removed from
                            ' trv2 below, and the cursor is reset.
                            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Внимание ...")
                            Exit For
                        End Try


                        mdd = New MDev

                        ' ds is refilled with only the new device, joined with its type, model and
                        ' state, so it can be shown like the others. If the join returns nothing,
                        ' the import stops.
                        ds.Clear()
                        If TypeOfVersion = "0" Then
                            da.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState and tblDevice.fldKodDevice='" + dr("fldKodDevice") + "' "
                            da.Fill(ds, "tblDevice")
                        End If
                        If TypeOfVersion = "1" Then
                            daSQL.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState and tblDevice.fldKodDevice='" + dr("fldKodDevice") + "' "
                            daSQL.Fill(ds, "tblDevice")
                        End If

                        If ds.Tables("tblDevice").Rows.Count > 0 Then
                            dr1 = ds.Tables("tblDevice").Rows(0)
                            mdd.KodDevice = dr1("fldKodDevice")
                            mdd.SetString(dr1)
                            ' The icon is copied from ImgProg at the entry's ImageIndex, so
                            ' ImgProg must be set whenever this runs.
                            iml.Images.Add(ImgProg.Images(CType(t1, MytreeNode).ImageIndex))
                            mdd.ImageIndex() = iml.Images.Count - 1
                            mdd.SelectedImageIndex() = iml.Images.Count - 1

                            ' ttt links the trv2 entry to its new trv node. Entries whose KodGr1
                            ' points to this one are placed under that node.
                            CType(t1, MytreeNode).ttt = mdd
                            done.Add(t1)

                            ' Placement in trv follows the parent choice above. The device goes
                            ' under the matched stored device (tP) if there is one. Failing that,
                            ' it goes under the trv node of its group container if that was
                            ' imported, and otherwise at the root.
                            fKodDevice = False
                            If CType(t1, MytreeNode).tP Is Nothing Then
                                If CType(t1, MytreeNode).KodGr1 <> "xxx" Then
                                    For Each t2 In trv2.Nodes
                                        If t2.Checked Then
                                            If t2.KodGr = CType(t1, MytreeNode).KodGr1 Then
                                                If t2.ttt Is Nothing Then
                                                    Exit For
                                                End If
                                                t2.ttt.Nodes.Add(CType(mdd, TreeNode))
                                                fKodDevice = True
                                                Exit For

                                            End If
                                        End If
                                    Next
                                    If Not fKodDevice Then
                                        trv.Nodes.Add(CType(mdd, TreeNode))
                                    End If

                                Else
                                    trv.Nodes.Add(CType(mdd, TreeNode))
                                End If

                            Else
                                CType(t1, MytreeNode).tP.Nodes.Add(CType(mdd, TreeNode))
                            End If
                        Else
                            Exit For
                        End If
                    End If
                    Me.Refresh()
                Next


                ' Removes from trv2 the checked entries recorded in done. Entries that failed,
                ' were not reached or were unchecked stay for another try. The next sibling is
                ' read first because Remove detaches the node.
                Dim n1, n2 As TreeNode
                n1 = trv2.Nodes(0)
                Do Until n1 Is Nothing
                    n2 = n1.NextNode
                    If n1.Checked AndAlso done.Contains(n1) Then
                        n1.Remove()
                    End If
                    n1 = n2
                Loop
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim t1 As MytreeNode
        For Each t1 In trv2.Nodes
            If t1.tP IsNot Nothing Or t1.PKodDevice <> "xxx" Then
                MsgBox(CType(t1, MytreeNode).NameModel)
            End If
        Next
    End Sub
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click

        dele_D(True)

    End Sub
    ''' <summary>
    ''' Deletes the checked entries of trv3 and their stored devices; trv3 is flat, so checking its
    ''' root nodes covers them all. b True asks for confirmation, and b False, used by save, deletes
    ''' without asking. Parts inside a deleted device are first moved up one level, in tblDevice and
    ''' in trv. The device is then kept in the deletion depot or deleted, as in deleMDev, here
    ''' through separate tblCommand calls.
    ''' </summary>
    Private Sub dele_D(ByVal b As Boolean)
        Dim no As Integer = 0
        Dim st As String

        Dim tMDev As MDev
        For Each tMDev In trv3.Nodes
            If tMDev.Checked Then
                no += 1
            End If
        Next

        ' The depot name is fetched before the count check, so it is queried even when nothing is
        ' checked.
        st = tblCommand1("select fldName from tblSprDepot where fldKodDepot='" + PDepotDeviceDelete + "' ")

        If no > 0 Then

            If b Then
                If MsgBox("Вы действительно хотите удалить помеченные устройства? " + Chr(13) + "Устройства с товарами будут размещены на складе - " + st + Chr(13) + "Комплектующие будут извлечены из контейнера.", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                    b = True
                Else
                    b = False
                End If
            Else
                b = True
            End If

            If b Then


                Me.Cursor = Cursors.WaitCursor

                Dim fMDev, fMDev1 As MDev
                Dim tMDev2 As MDev
                Dim td, tdd As MDev

                For Each tMDev In trv3.Nodes
                    If tMDev.Checked Then

                        ' tMDev.ttt is the original node in trv. Its children get the original's
                        ' parent as their container, or the 'xxx' key when the original is a root.
                        ' Example: X inside Y, holding A and B, leaves A and B inside Y, both in
                        ' fldKodDevice1 and in trv. Doing this first keeps the children from being
                        ' removed together with X.
                        If tMDev.ttt.GetNodeCount(False) > 0 Then
                            If tMDev.ttt.Parent Is Nothing Then
                                fMDev = Nothing
                            Else
                                fMDev = CType(tMDev.ttt.Parent, MDev)
                            End If
                            For Each tMDev2 In tMDev.ttt.Nodes
                                If fMDev Is Nothing Then
                                    tblCommand("update tblDevice set fldKodDevice1='xxx' where fldKodDevice='" + tMDev2.KodDevice + "' ")
                                Else
                                    tblCommand("update tblDevice set fldKodDevice1='" + fMDev.KodDevice + "' where fldKodDevice='" + tMDev2.KodDevice + "' ")
                                End If
                            Next
                            ' Each child is detached before being re-added, and the next sibling
                            ' is read first because Remove detaches the node.
                            td = tMDev.ttt.Nodes(0)
                            Do Until td Is Nothing
                                tdd = td.NextNode
                                fMDev1 = CType(td, MDev)
                                td.Remove()
                                If fMDev Is Nothing Then
                                    trv.Nodes.Add(CType(fMDev1, TreeNode))
                                Else
                                    fMDev.Nodes.Add(CType(fMDev1, TreeNode))
                                End If
                                td = tdd
                                Me.Refresh()
                            Loop
                        End If
                        ' Same rule as deleMDev. A device with a tblMotionOutlay row moves to
                        ' depot PDepotDeviceDelete. Any other is deleted with its related rows,
                        ' with people rows removed before the plan and history rows their EXISTS
                        ' tests use.
                        If tblCommand1("select * from tblMotionOutlay where fldKodDevice='" + tMDev.KodDevice + "' ") <> "" Then
                            tblCommand("update tblDevice set fldKodPeople='xxx', fldKodPlace='xxx', fldKodFirm='xxx', fldKodShop='xxx', fldKodSite='xxx', fldKodDepot='" + PDepotDeviceDelete + "' where fldKodDevice='" + tMDev.KodDevice + "' ")
                            tMDev.SetDele = True
                        Else
                            setMagazineDele("tblDevice", Nothing, tMDev.KodDevice)
                            tblCommand("delete from tblDevice where fldKodDevice='" + tMDev.KodDevice + "' ")
                            tblCommand("delete from tblMotionOutlay where fldKodDevice='" + tMDev.KodDevice + "' ")
                            tblCommand("delete from tblHistoryMove where fldKodDevice='" + tMDev.KodDevice + "' ")
                            tblCommand("delete from tblDeviceMolPeople where fldKodDevice='" + tMDev.KodDevice + "' ")
                            tblCommand("delete from tblDeviceServicePeople where fldKodDevice='" + tMDev.KodDevice + "' ")
                            If TypeOfVersion = "0" Then
                                tblCommand("DELETE  tblPlanServicePeople.*  FROM  tblPlanServicePeople WHERE exists (select * from  tblPlanService where  tblPlanService.fldKodPlan=tblPlanServicePeople.fldKodPlan and tblPlanService.fldKodDevice='" + tMDev.KodDevice + "' )")
                            End If
                            If TypeOfVersion = "1" Then
                                tblCommand("DELETE  FROM  tblPlanServicePeople WHERE exists (select * from  tblPlanService where  tblPlanService.fldKodPlan=tblPlanServicePeople.fldKodPlan and tblPlanService.fldKodDevice='" + tMDev.KodDevice + "' )")
                            End If
                            tblCommand("delete from tblPlanService where fldKodDevice='" + tMDev.KodDevice + "' ")


                            If TypeOfVersion = "0" Then
                                tblCommand("delete tblHistoryServicePeople.* from tblHistoryServicePeople where exists (select * from tblHistoryService where tblHistoryService.fldKodHistory=tblHistoryServicePeople.fldKodHistory and tblHistoryService.fldKodDevice='" + tMDev.KodDevice + "' ) ")
                            End If


                            If TypeOfVersion = "1" Then
                                tblCommand("delete from tblHistoryServicePeople where exists (select * from tblHistoryService where tblHistoryService.fldKodHistory=tblHistoryServicePeople.fldKodHistory and tblHistoryService.fldKodDevice='" + tMDev.KodDevice + "' ) ")
                            End If

                            tblCommand("delete from tblHistoryService where fldKodDevice='" + tMDev.KodDevice + "' ")
                            tMDev.SetDele = True
                        End If

                    End If
                    Me.Refresh()
                Next
                ' Flagged entries remove both the original in trv (ttt) and the trv3 entry. The
                ' other trv3 entries are childless, so removeNode finds nothing under them.
                If trv3.GetNodeCount(False) > 0 Then
                    Dim md, mdd As MDev
                    md = trv3.Nodes(0)
                    Do Until md Is Nothing
                        mdd = md.NextNode
                        If md.SetDele Then
                            md.ttt.Remove()
                            md.Remove()
                        Else
                            removeNode(md)
                        End If
                        md = mdd
                        Me.Refresh()
                    Loop
                End If
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub
    ''' <summary>
    ''' Save. After one confirmation it deletes every checked trv3 device, then imports every
    ''' checked trv2 entry, with no further prompts.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If MsgBox("Данные будут сохранены. Вы уверены?" + Chr(13) + "Устройства, отсутствующие в импорте, будут удалены.", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
            dele_D(False)
            add_dev(False)
        End If
    End Sub
End Class
