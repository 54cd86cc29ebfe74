Imports System.Data.OleDb
Imports System.IO

Partial Public Class frmDevicePeople
    Inherits Computers_Keeper.parent

    Private Sub init_comp()
        ' The Access result for tblDevice is kept in fff and serves two purposes: it hides or
        ' shows every editing menu item below, and later it decides whether updateTbl,
        ' item_move_Click and item_remove_Click write their changes to the database.
        fff = Access("tblDevice")

        MenuItem1.Visible = fff
        item_move.Visible = fff
        item_remove.Visible = fff
        item_place.Visible = fff
        item_people.Visible = fff
        item_depot.Visible = fff
        MenuItem5.Visible = fff

        ' t_drop holds a node captured with MenuItem1. It is cleared so that a rebuilt form never
        ' starts with a captured node from an earlier tree.
        t_drop = Nothing

        '-------------------
        'LANGUAGES
        '-------------------
        If Lang = "2" Then
            ' s_snn and s_inn are the serial-number and inventory-number prefixes that add_compl
            ' appends to device labels. They, s1 to s11 and the captions are overwritten only when
            ' Lang is "2".
            s_snn = " sn № "
            s_inn = " in № "

            s1 = "The device component of container," & vbCr & "also can not be displaced."
            s2 = "Attention ..."
            s3 = "The goods are not found."
            s4 = "The history of service is not entered." & vbCr & "Will get new?"
            s5 = "The history of removals is not entered."
            s6 = "You want to keep history of removal?"
            s7 = "Programs not found." & vbCr & "Will enter new?"
            s8 = "The record is not found."
            s9 = "There are components, delete at first them."
            s10 = "The device has goods, delete at first them." & vbCr & "The device can not be delete."
            s11 = "The device will be delete. Are you sure?"


            Me.Text = "The data on employees"

            Me.GroupBox1.Text = " Viewing of data "
            Me.Label5.Text = "Address"
            Me.Label8.Text = "Number"
            Me.Label4.Text = "Phone"
            Me.Label6.Text = "Network name"
            Me.Label2.Text = "Note"
            Me.Label7.Text = "Post"

            ToolTip1.SetToolTip(btnPlace, "The data on workplace")
            ToolTip1.SetToolTip(Button1, "Expand tree")
            ToolTip1.SetToolTip(Button2, "Collapse tree")

            MenuItem1.Text = "To take object"

            item_move.Text = "To displace to the container"
            item_remove.Text = "To remove from the container"

            item_place.Text = "To attach to a workplace"
            item_people.Text = "To attach to the employee"

            item_depot.Text = "To displace on a warehouse"


            Me.item_details.Text = "Detail"
            Me.item_ShowOutlay.Text = "To show the goods"
            Me.itemHistory.Text = "History of service"
            Me.itemHistoryMove.Text = "History of removals"

            MenuItem2.Text = "The data on device"
            Me.item_showprog.Text = "To show installed programs"
            Me.MenuItem5.Text = "To delete device"

            Me.MenuItem4.Text = "Request"
            Me.Item2.Text = "To show the goods"

            Me.MenuItem3.Text = "Documents"
        End If


        ' The connection string must be set before any adapter below runs Fill.
        odc.ConnectionString = S_Con

        ' The single positional ? is bound through the parameter named "fldKodPeople" in
        ' add_device. The joins to tblSprType and tblSprModel supply the type name, icon bytes and
        ' model name that add_compl uses for labels and images.
        sdaDevice.SelectCommand.CommandText = "SELECT tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom, " & _
             "tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldGarNom, tblDevice.fldPayDate, " & _
             "tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldKodState, tblDevice.fldPrice, tblDevice.fldKodDriver, tblDevice.fldMakeDate, tblDevice.fldLiquidate, " & _
             "tblDevice.fldKodLiquidate, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, tblDevice.fldHistoryProf, tblDevice.fldProf, tblDevice.fldHistoryMove, " & _
             "tblDevice.fldKodDevice1, tblDevice.fldOperator, tblDevice.fldKodDepot, tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, " & _
             "tblSprType.fldNameType, tblSprType.fldIcoType, tblSprModel.fldNameModel, tblSprModel.fldKodCorp " & _
             "FROM (tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel " & _
             "WHERE (tblDevice.fldKodPeople = ?)"

        Dim r, r2, r3 As DataRow()
        Dim sf As String
        Dim i As Integer
        Dim j, k, i_tn, j_tn, k_tn, l_tn As Integer
        Dim bufimage(1500) As Byte
        Dim m As Integer
        Dim selpos As Boolean = False


        Dim p_sq1, p_sq2, sq1, sq2, sq3, f1, f2 As String

        '============================================
        '================ TABLES ====================
        '============================================
        Ds_DevicePeople1.Clear()

        ' The designer query text is saved here and restored after Fill. The same pattern repeats
        ' for all four adapters, so the stored SELECT never accumulates WHERE or ORDER BY clauses
        ' across repeated calls of init_comp.
        p_sq1 = sdaSprPeople.SelectCommand.CommandText
        ' A non-blank strWhere is spliced into the SQL as an expression over tblDevice, tblSprType
        ' and tblSprModel columns. It keeps only people who own at least one matching device; the
        ' firm, shop and site queries apply the same test through tblSprPeople.
        If Trim(Module_main.strWhere) <> "" Then
            sdaSprPeople.SelectCommand.CommandText = p_sq1 & " WHERE (EXISTS (SELECT * FROM (tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) " & _
                                                    "INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                                    "WHERE tblDevice.fldKodPeople=tblSprPeople.fldKodPeople and (" & strWhere & ")))"
        End If
        sdaSprPeople.Fill(Ds_DevicePeople1)
        sdaSprPeople.SelectCommand.CommandText = p_sq1


        p_sq1 = sdaSprFirm.SelectCommand.CommandText
        If Trim(Module_main.strWhere) <> "" Then
            sdaSprFirm.SelectCommand.CommandText = p_sq1 & " WHERE (EXISTS (SELECT * FROM ((tblSprPeople INNER JOIN tblDevice on tblSprPeople.fldKodPeople=tblDevice.fldKodPeople) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) " & _
                                                    "INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                                    "WHERE tblSprFirm.fldKodFirm=tblSprPeople.fldKodFirm and (" & strWhere & ")))"
        End If
        ' ORDER BY is appended after the optional WHERE, so it is always the last clause. It fixes
        ' the order of the top-level firm nodes.
        sdaSprFirm.SelectCommand.CommandText = sdaSprFirm.SelectCommand.CommandText & " ORDER BY tblSprFirm.fldName"
        sdaSprFirm.Fill(Ds_DevicePeople1)
        sdaSprFirm.SelectCommand.CommandText = p_sq1

        p_sq1 = sdaSprShop.SelectCommand.CommandText
        If Trim(Module_main.strWhere) <> "" Then
            sdaSprShop.SelectCommand.CommandText = p_sq1 & " WHERE (EXISTS (SELECT * FROM ((tblSprPeople INNER JOIN tblDevice on tblSprPeople.fldKodPeople=tblDevice.fldKodPeople) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) " & _
                                                    "INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                                    "WHERE tblSprShop.fldKodShop=tblSprPeople.fldKodShop and (" & strWhere & ")))"
        End If
        sdaSprShop.Fill(Ds_DevicePeople1)
        sdaSprShop.SelectCommand.CommandText = p_sq1

        p_sq1 = sdaSprSite.SelectCommand.CommandText
        If Trim(Module_main.strWhere) <> "" Then
            ' The EXISTS subquery is correlated on fldKodSite. A site survives only if some
            ' employee at that site owns a device matching the filter.
            sdaSprSite.SelectCommand.CommandText = p_sq1 & " WHERE (EXISTS (SELECT * FROM ((tblSprPeople INNER JOIN tblDevice on tblSprPeople.fldKodPeople=tblDevice.fldKodPeople) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) " & _
                                                    "INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                                    "WHERE tblSite.fldKodSite=tblSprPeople.fldKodSite and (" & strWhere & ")))"
        End If
        sdaSprSite.Fill(Ds_DevicePeople1)
        sdaSprSite.SelectCommand.CommandText = p_sq1

        '============================================
        '============================================
        '============================================

        'create list images
        iml1 = New ImageList
        ' iml2 starts empty. add_compl fills it with one icon per device each time the device tree
        ' is rebuilt.
        iml2 = New ImageList

        'set images for list
        iml1.Images.Add(pct1.Image)
        ' The image positions 0 to 3 become the image indexes of the four tree levels below: firm
        ' 0, shop 1, site 2, employee 3.
        iml1.Images.Add(pct2.Image)
        iml1.Images.Add(pct3.Image)
        iml1.Images.Add(pct4.Image)

        '--------------------------------------------------------------------
        'assigning icon lists to the imagesList property of tree view
        '--------------------------------------------------------------------
        trv1.ImageList = iml1
        trv2.ImageList = iml2

        '--------------------------------------------------------------------
        'building tree view for organization
        '--------------------------------------------------------------------
        Dim tn1, tn2, tn3, tn4 As System.Windows.Forms.TreeNode
        ' Four nested loops build firm, shop, site and employee nodes from the in-memory tables.
        ' Each level filters with DataTable.Select on all parent codes, compared as quoted
        ' strings, and sorts by name.
        For i = 0 To Ds_DevicePeople1.tblSprFirm.Count - 1
            f2 = Ds_DevicePeople1.tblSprFirm(i).fldName

            tn1 = New System.Windows.Forms.TreeNode(f2, 0, 0)
            tn1.Tag = Ds_DevicePeople1.tblSprFirm(i).fldKodFirm


            sf = "fldKodFirm = '" & Ds_DevicePeople1.tblSprFirm(i).fldKodFirm & "'"
            sq1 = "fldName"

            r = Ds_DevicePeople1.tblSprShop.Select(sf, sq1, DataViewRowState.CurrentRows)

            For j = 0 To r.Length - 1
                f1 = Trim(r(j).Item("fldName"))
                ' The label is the name followed by ", address" only when the address is
                ' non-blank. For example, name "A" and address "B" give "A, B"; name "A" with a
                ' blank address gives just "A".
                f1 += IIf(Trim(r(j).Item("fldAdr")) = "", "", ", " & Trim(r(j).Item("fldAdr")))

                tn2 = New System.Windows.Forms.TreeNode(f1, 1, 1)
                tn2.Tag = r(j).Item("fldKodShop")

                ' Shops are filtered by firm. Sites are filtered by both firm and shop, so a site
                ' code reused under another shop does not appear twice.
                sf = "fldKodFirm = '" + Ds_DevicePeople1.tblSprFirm(i).fldKodFirm + "' and fldKodShop='" + r(j).Item("fldKodShop") + "'"
                sq1 = "fldNameSite"
                r2 = Ds_DevicePeople1.tblSite.Select(sf, sq1, DataViewRowState.CurrentRows)

                For k = 0 To r2.Length - 1
                    f1 = Trim(r2(k).Item("fldNameSite"))

                    f2 = Trim(r2(k).Item("fldPhone"))
                    f1 += IIf(f2 = "", "", ", " & f2)

                    f2 = Trim(r2(k).Item("fldAdr"))
                    f1 += IIf(f2 = "", "", ", " & f2)

                    tn3 = New System.Windows.Forms.TreeNode(f1, 2, 2)

                    tn3.Tag = r2(k).Item("fldKodSite")

                    sf = "fldKodFirm = '" + Ds_DevicePeople1.tblSprFirm(i).fldKodFirm + "' and fldKodShop='" + r(j).Item("fldKodShop") + "' and fldKodSite='" + r2(k).Item("fldKodSite") + "'"
                    sq1 = "fldFio"
                    r3 = Ds_DevicePeople1.tblSprPeople.Select(sf, sq1, DataViewRowState.CurrentRows)

                    For l_tn = 0 To r3.Length - 1
                        ' The employee label joins name, post, address and phone with ", " and
                        ' skips blank parts. For example, name "X", a blank post, a blank address
                        ' and phone "12" give "X, 12".
                        f1 = Trim(r3(l_tn).Item("fldFio"))

                        f2 = Trim(r3(l_tn).Item("fldDol"))
                        f1 += IIf(f2 = "", "", ", " & f2)

                        f2 = Trim(r3(l_tn).Item("fldAdr"))
                        f1 += IIf(f2 = "", "", ", " & f2)

                        f2 = Trim(r3(l_tn).Item("fldPhone"))
                        f1 += IIf(f2 = "", "", ", " & f2)

                        tn4 = New System.Windows.Forms.TreeNode(f1, 3, 3)

                        tn4.Tag = r3(l_tn).Item("fldKodPeople")

                        ' The position of the employee whose code equals strKodPeople is
                        ' remembered so that the same node can be reselected after the rebuild. If
                        ' several nodes match, the last one wins.
                        If tn4.Tag = strKodPeople Then
                            i_tn = i
                            j_tn = j
                            k_tn = k
                            m = l_tn
                            selpos = True
                        End If

                        tn3.Nodes.Add(tn4)

                    Next
                    tn2.Nodes.Add(tn3)
                Next
                tn1.Nodes.Add(tn2)
            Next
            trv1.Nodes.Add(tn1)
        Next
        'select the compute node in the tree equal strKodPeople
        If selpos Then
            ' These loop indexes address the nodes directly because every firm, shop and site node
            ' is added in loop order, even when it is empty. Setting SelectedNode raises
            ' trv1_AfterSelect, which loads that employee's devices.
            trv1.SelectedNode = trv1.Nodes(i_tn).Nodes(j_tn).Nodes(k_tn).Nodes(m)
            trv1.Select()
        End If
    End Sub

    ''' <summary>
    ''' Only employee nodes sit three levels below a root, so only they have a great-grandparent.
    ''' Selecting such a node loads the device tree and details; any other node empties and disables
    ''' trv2 and removes its context menu.
    ''' </summary>
    Private Sub trv1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv1.AfterSelect
        ' A captured node is dropped on every selection change, so item_move_Click cannot move a
        ' device from another employee's tree.
        t_drop = Nothing
        If Not trv1.SelectedNode Is Nothing AndAlso _
            Not trv1.SelectedNode.Parent Is Nothing AndAlso _
            Not trv1.SelectedNode.Parent.Parent Is Nothing AndAlso _
            Not trv1.SelectedNode.Parent.Parent.Parent Is Nothing Then
            add_device()
            add_inf()

        Else
            trv2.Nodes.Clear()
            showContext(False)
            trv2.Enabled = False

            txtclear()
        End If
    End Sub

    Private Sub add_device()
        Ds_SelectDevicePeople1.tblDevice.Clear()
        ' add_compl gives each device the index of the icon it has just appended. Clearing the
        ' list first keeps the list from growing with every selection.
        iml2.Images.Clear()
        ' strKodPeople is updated here. init_comp uses it to reselect this employee, and
        ' item_people_Click overwrites it with the chosen target.
        strKodPeople = trv1.SelectedNode.Tag
        sdaDevice.SelectCommand.Parameters("fldKodPeople").Value = trv1.SelectedNode.Tag
        ' The Fill goes through sdaDevice, whose SELECT init_comp set to the employee-filtered
        ' join, so the dataset holds only devices whose fldKodPeople equals the selected node's
        ' code.
        sdaDevice.Fill(Ds_SelectDevicePeople1)

        If Ds_SelectDevicePeople1.tblDevice.Count > 0 Then
            trv2.Nodes.Clear()
            trv2.Enabled = True
            showContext(True)
            Dim tn As System.Windows.Forms.TreeNode = Nothing
            ' "xxx" as the container code means top level. add_compl starts with rows whose
            ' fldKodDevice1 is "xxx", the same value item_remove_Click writes when a device leaves
            ' its container.
            Me.add_compl(tn, "xxx")
            ' When there is exactly one root, the tree gets an expand-then-collapse pass. A
            ' childless root temporarily receives a "-" child for that pass, and the child is
            ' removed afterwards, so the root ends up childless again.
            If trv2.Nodes.Count = 1 Then
                If trv2.Nodes(0).GetNodeCount(False) = 0 Then
                    Dim tn1 As New System.Windows.Forms.TreeNode("-")
                    trv2.Nodes(0).Nodes.Add(tn1)
                    trv2.ExpandAll()
                    trv2.CollapseAll()
                    tn1.Remove()
                Else
                    trv2.ExpandAll()
                    trv2.CollapseAll()
                End If
            End If
        Else
            trv2.Nodes.Clear()
        End If

        ' These two lines run on both branches. An employee with no devices therefore still gets
        ' an enabled, empty trv2 with ContextMenu1 attached.
        trv2.Enabled = True
        showContext(True)
    End Sub

    ''' <summary>
    ''' The flag either attaches ContextMenu1 to trv2 or detaches it, which enables or disables
    ''' every device menu command at once.
    ''' </summary>
    Private Sub showContext(ByVal l As Boolean)
        If l Then
            trv2.ContextMenu = ContextMenu1
        Else
            trv2.ContextMenu = Nothing
        End If
    End Sub


    ''' <summary>
    ''' The method works depth-first. Each child device is built, its own components are added by
    ''' the recursive call using its fldKodDevice, and only then is it attached to t, or to trv2's
    ''' roots when t is Nothing. The recursion ends only if the fldKodDevice1 links contain no
    ''' cycle.
    ''' </summary>
    Private Sub add_compl(ByRef t As System.Windows.Forms.TreeNode, ByVal fexp As String)
        '=====================================================================================
        'Description:   Performs comparison table with the structure of a tree.
        '               Look for devices that are part of the container.
        '               variables:
        '                   t- node to which you want to add components 
        '                       container with code fldKodDevice equal fexp
        '                   fexp - code of the container.
        '=====================================================================================
        Dim r As DataRow()
        Dim sf As String

        'buffer under images
        Dim bufimage(1500) As Byte
        Dim i As Integer
        Dim nd As String

        'loading records of devices which are part of the container and adding them to the tree structure
        sf = "fldKodDevice1 = '" & Trim(fexp) & "'"

        nd = "fldNameType, fldNameModel"
        ' Children are sorted by type name, then by model name, and that sort gives the order of
        ' siblings in the tree.
        r = Ds_SelectDevicePeople1.tblDevice.Select(sf, nd, DataViewRowState.CurrentRows)

        If r.Length > 0 Then
            For i = 0 To r.Length - 1
                ' The assignment replaces the preallocated buffer with the stored icon bytes. The
                ' stream is then decoded into an Image.
                bufimage = r(i).Item("fldIcoType")
                Dim tempStream As New MemoryStream(bufimage)
                iml2.Images.Add(Image.FromStream(tempStream))

                nd = Trim(r(i).Item("fldNameType"))
                nd += " (" & Trim(r(i).Item("fldNameModel")) & ")"

                ' Serial and inventory parts are appended only when non-blank. For example, type
                ' "T", model "M", serial "5" and a blank inventory number give "T (M)" + s_snn +
                ' "5".
                If Trim(r(i).Item("fldSerNom")) <> "" Then
                    nd += s_snn & Trim(r(i).Item("fldSerNom"))
                End If

                If Trim(r(i).Item("fldInvNom")) <> "" Then
                    nd += s_inn & Trim(r(i).Item("fldInvNom"))
                End If


                ' Count - 1 is the icon appended just above. The third device processed, for
                ' instance, uses index 2, so every device carries its own copy of its type's icon.
                Dim tn As New System.Windows.Forms.TreeNode(nd, iml2.Images.Count - 1, iml2.Images.Count - 1)

                tn.Tag = r(i).Item("fldKodDevice")

                Me.add_compl(tn, r(i).Item("fldKodDevice"))

                If t Is Nothing Then
                    trv2.Nodes.Add(tn)
                Else
                    t.Nodes.Add(tn)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The device is updated first, then every child node is passed back in recursively. The whole
    ''' subtree of components is therefore moved to the workplace k, not just the selected device.
    ''' </summary>
    Private Sub moveOnPlace(ByVal t As System.Windows.Forms.TreeNode, ByVal k As String)
        updateTbl(t.Tag, k)
        '=====================================================================================
        'Description:   Changes the Device Code with Code Places.
        '               variables:
        '                   t - tree node containing the record,
        '                       which we need to perform any further equal k.
        '                   k - code workplace
        '=====================================================================================

        If t.GetNodeCount(False) > 0 Then
            Dim i As Integer
            For i = 0 To t.GetNodeCount(False) - 1
                moveOnPlace(t.Nodes(i), k)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The method reloads one device row by code, sets its place and resets its employee and depot
    ''' codes to "xxx". The row is indexed by the binding position of the freshly filled single-row
    ''' table.
    ''' </summary>
    Private Sub updateTbl(ByVal kodDevice As String, ByVal kodPlace As String)
        '=====================================================================================
        'Description:   Changes the table tblDevice field fldKodPlace
        '=====================================================================================

        Ds_SelectDevicePeopleM1.tblDevice.Clear()
        sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = kodDevice
        sdaSelectDevice.Fill(Ds_SelectDevicePeopleM1)

        If Ds_SelectDevicePeopleM1.tblDevice.Count > 0 Then
            Ds_SelectDevicePeopleM1.tblDevice(BindingContext(Ds_SelectDevicePeopleM1, "tblDevice").Position).fldKodPlace = kodPlace
            Ds_SelectDevicePeopleM1.tblDevice(BindingContext(Ds_SelectDevicePeopleM1, "tblDevice").Position).fldKodPeople = "xxx"
            Ds_SelectDevicePeopleM1.tblDevice(BindingContext(Ds_SelectDevicePeopleM1, "tblDevice").Position).fldKodDepot = "xxx"


            ' Without access, the edited row is written nowhere, and the next Clear of
            ' Ds_SelectDevicePeopleM1 drops it.
            If fff Then update_table(Ds_SelectDevicePeopleM1, sdaSelectDevice, "tblDevice", "fldKodDevice")

        End If
    End Sub

    '=================================================================================
    'tree node
    '=================================================================================

#Region "Context menu tree 2"
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' The node selected in trv2 is captured as the source for item_move_Click. Nothing is
        ' captured unless an employee node in trv1 is selected.
        If Not trv1.SelectedNode Is Nothing Then t_drop = trv2.SelectedNode
    End Sub

    Private Sub item_move_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_move.Click
        ' A move needs a captured node and a selected target with a different code. If isInside
        ' returns True for the target and the captured node, the method exits with nothing
        ' changed.
        If Not t_drop Is Nothing _
           AndAlso Not trv2.SelectedNode Is Nothing _
           AndAlso trv2.SelectedNode.Tag <> t_drop.Tag Then
            If isInside(trv2.SelectedNode, t_drop) Then Exit Sub

            Ds_SelectDevicePeopleM1.tblDevice.Clear()
            sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = Trim(trv2.SelectedNode.Tag)
            sdaSelectDevice.Fill(Ds_SelectDevicePeopleM1)

            If Ds_SelectDevicePeopleM1.tblDevice.Count > 0 Then
                ' The target row must have fldKompl set. Otherwise nothing happens and t_drop
                ' keeps its captured node.
                If Ds_SelectDevicePeopleM1.tblDevice(BindingContext(Ds_SelectDevicePeopleM1, "tblDevice").Position).fldKompl Then
                    ' strKodDevice holds the captured device's code only while frmPlacing is open,
                    ' and it is set back to "xxx" afterwards.
                    strKodDevice = t_drop.Tag

                    Dim f As New frmPlacing
                    f.ShowDialog(Me)

                    strKodDevice = "xxx"

                    '----------------------------------------------------------
                    'changes in a tree command 
                    '----------------------------------------------------------
                    t_drop.Remove()
                    trv2.SelectedNode.Nodes.Add(t_drop)

                    '----------------------------------------------------------
                    'changes in a table 
                    '----------------------------------------------------------
                    Ds_SelectDevicePeopleM1.tblDevice.Clear()
                    sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = t_drop.Tag
                    sdaSelectDevice.Fill(Ds_SelectDevicePeopleM1)
                    If Ds_SelectDevicePeopleM1.tblDevice.Count > 0 Then
                        ' Only fldKodDevice1 of the moved device changes. Its components keep
                        ' pointing at it, so they follow it into the new container.
                        Ds_SelectDevicePeopleM1.tblDevice(BindingContext(Ds_SelectDevicePeopleM1, "tblDevice").Position).fldKodDevice1 = trv2.SelectedNode.Tag

                        If fff Then update_table(Ds_SelectDevicePeopleM1, sdaSelectDevice, "tblDevice", "fldKodDevice")

                    End If

                    ' Clearing the capture means the same node cannot be moved twice without
                    ' capturing it again.
                    t_drop = Nothing

                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' The selected device is moved to the root level and its fldKodDevice1 becomes "xxx", the
    ''' top-level marker add_compl starts from. A node that is already a root just moves to the end
    ''' of the root list.
    ''' </summary>
    Private Sub item_remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_remove.Click
        If Not trv2.SelectedNode Is Nothing Then


            strKodDevice = trv2.SelectedNode.Tag

            Dim f As New frmPlacing
            f.ShowDialog(Me)

            strKodDevice = "xxx"

            '----------------------------------------------------------
            'changes in a tree command 
            '----------------------------------------------------------
            t_drop = trv2.SelectedNode
            t_drop.Remove()
            trv2.Nodes.Add(t_drop)


            '----------------------------------------------------------
            'changes in a table 
            '----------------------------------------------------------
            Ds_SelectDevicePeopleM1.tblDevice.Clear()
            sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = t_drop.Tag
            sdaSelectDevice.Fill(Ds_SelectDevicePeopleM1)
            If Ds_SelectDevicePeopleM1.tblDevice.Count > 0 Then
                Ds_SelectDevicePeopleM1.tblDevice(BindingContext(Ds_SelectDevicePeopleM1, "tblDevice").Position).fldKodDevice1 = "xxx"

                If fff Then update_table(Ds_SelectDevicePeopleM1, sdaSelectDevice, "tblDevice", "fldKodDevice")

            End If
            t_drop = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Only a root device, with no parent node, can be attached; a component shows message s1
    ''' instead. enable_SelectPlace, strKodPlace and strTextPlace are reset before frmShowPlace
    ''' opens, so the branch below is skipped unless they change while the dialog is open.
    ''' </summary>
    Private Sub item_place_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_place.Click
        If Not trv2.SelectedNode Is Nothing Then
            If trv2.SelectedNode.Parent Is Nothing Then
                strKodPlace = "xxx"
                enable_SelectPlace = False
                strTextPlace = ""

                Dim fc As New frmShowPlace
                fc.ShowDialog(Me)

                If enable_SelectPlace Then


                    'add records to the history of removals table
                    addHistoryPeople(trv2.SelectedNode.Tag, strKodPlace)

                    'add records to the table service history,
                    'add changes in the code places
                    strKodDevice = trv2.SelectedNode.Tag

                    Dim f As New frmPlacing
                    f.ShowDialog(Me)

                    strKodDevice = "xxx"

                    moveOnPlace(trv2.SelectedNode, strKodPlace)

                    trv2.SelectedNode.Remove()
                End If

                ' The flag is reset after both outcomes so that a later dialog starts from False.
                enable_SelectPlace = False

                trv1.Select()
            Else
                MsgBox(s1, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, s2)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The employee case mirrors item_place_Click. It is skipped when the chosen employee is the
    ''' one currently selected in trv1. Afterwards strKodPeople keeps the new employee's code, not
    ''' the displayed one.
    ''' </summary>
    Private Sub item_people_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_people.Click
        If Not trv2.SelectedNode Is Nothing Then
            If trv2.SelectedNode.Parent Is Nothing Then
                strKodPeople = "xxx"
                enable_SelectPeople = False
                strTextPeople = ""

                Dim fc As New frmShowPeople
                fc.ShowDialog(Me)

                If enable_SelectPeople AndAlso trv1.SelectedNode.Tag <> strKodPeople Then


                    'add records to the history of removals table
                    addHistoryPeople(trv2.SelectedNode.Tag, strKodPeople)

                    'add records to the table service history,
                    'add changes in the code places
                    strKodDevice = trv2.SelectedNode.Tag

                    Dim f As New frmPlacing
                    f.ShowDialog(Me)

                    strKodDevice = "xxx"

                    moveOnPeople(trv2.SelectedNode, strKodPeople)

                    trv2.SelectedNode.Remove()
                End If

                enable_SelectPeople = False

                trv1.Select()
            Else
                MsgBox(s1, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, s2)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The device is updated through updateTblPeople, then each child node is passed back in
    ''' recursively, so the whole subtree of components goes to employee k.
    ''' </summary>
    Private Sub moveOnPeople(ByVal t As System.Windows.Forms.TreeNode, ByVal k As String)
        updateTblPeople(t.Tag, k)
        '=====================================================================================
        'Description:   Changes the Device Code with Code People.
        '               variables:
        '                   t - tree node containing the record,
        '                       which we need to perform any further equal k.
        '                   k - code of the employee
        '=====================================================================================

        If t.GetNodeCount(False) > 0 Then
            Dim i As Integer
            For i = 0 To t.GetNodeCount(False) - 1
                moveOnPeople(t.Nodes(i), k)
            Next
        End If
    End Sub
#End Region

End Class
