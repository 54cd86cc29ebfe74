Partial Public Class frmDevicePlace
    Inherits parent


    ''' <summary>
    ''' Builds the left tree trv1 as firm &gt; shop &gt; site &gt; workplace from four adapters
    ''' filled into Ds_DevicePlace1, optionally narrowed by strWhere, and then selects the workplace
    ''' whose code equals strKodPlace. It also prepares the sdaDevice query that add_device runs for
    ''' each selected workplace.
    ''' </summary>
    Private Sub init_comp()
        ' fff holds the result of Access("tblDevice"). It sets whether the placement and delete
        ' menu items are visible, and it also decides whether updateTbl, item_move_Click and
        ' item_remove_Click write their changes through update_table.
        fff = Access("tblDevice")
        MenuItem1.Visible = fff
        item_move.Visible = fff
        item_remove.Visible = fff
        item_Place.Visible = fff
        item_People.Visible = fff
        item_Depot.Visible = fff
        MenuItem5.Visible = fff
        ' t_drop holds the node marked by MenuItem1 as the source of a later move. Starting with
        ' Nothing keeps item_move disabled until a node is marked.
        t_drop = Nothing
        ' When Lang is "2", the captions, tooltips and message texts are replaced with English
        ' ones. For any other value the texts already on the controls stay unchanged.
        If Lang = "2" Then
            ' s_snn and s_inn are placed between a device label and its serial or inventory number
            ' in add_compl.
            s_snn = " sn N "
            s_inn = " in N "
            s1 = "The device a component of the container," & Chr(13) & "also can not be displaced."
            s2 = "Attention ..."
            s3 = "You want to keep a history of removal?"
            s4 = "The wares are not found."
            s5 = "The programs are not found." & Chr(13) & "Will get new?"
            s6 = "The history of service is not entered." & Chr(13) & "Will get new?"
            s7 = "The history of removals is not entered."
            s8 = "The record is not found."
            s9 = "There are components, delete at first them."
            s10 = "The device has goods, delete at first them." & Chr(13) & "The device can not be delete."
            s11 = "The device will be delete. Are you sure?"

            Me.Text = "The data on workplaces"
            GroupBox1.Text = " Viewing of data "
            Label4.Text = "Name"
            Label3.Text = "Domain"
            Label5.Text = "Description"
            Label2.Text = "Note"
            Label6.Text = "Network name"
            Label7.Text = "Address"

            ToolTip1.SetToolTip(btnPeople, "The data on employee")
            ToolTip1.SetToolTip(Button3, "Expand tree")
            ToolTip1.SetToolTip(Button2, "Collapse tree")
            ToolTip1.SetToolTip(Button1, "Show configuration")

            MenuItem1.Text = "To take object"
            item_move.Text = "To displace to the container"
            item_remove.Text = "To remove from the container"
            item_Place.Text = "To attach to a workplace"
            item_People.Text = "To attach to the employee"
            item_Depot.Text = "To displace on a warehouse"

            item_Details.Text = "Detail"
            Item_showOutlay.Text = "To show the goods"
            item_history.Text = "History of service"

            itemHistoryMove.Text = "History of removals"

            MenuItem2.Text = "The data on the device"
            item2.Text = "To show the wares"
            item_showprog.Text = "To show installed programs"
            MenuItem3.Text = "Documents"
            MenuItem4.Text = "Request"

            MenuItem5.Text = "To delete device"
        End If

        odc.ConnectionString = S_Con
        ' Joins type and model so that each device row carries the type name, the model name and
        ' the icon bytes. The one positional parameter, fldKodPlace, is set by add_device.
        sdaDevice.SelectCommand.CommandText = "SELECT tblDevice.fldKodDevice, tblSprType.fldNameType, tblSprType.fldIcoType, tblSprModel.fldNameModel, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarTo, tblDevice.fldGarPeriod, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice.fldMakeDate, tblDevice.fldKodLiquidate, tblDevice.fldLiquidate, tblDevice.fldFioPlacing, tblDevice.fldProf, tblDevice.fldDatePlacing, tblDevice.fldKodPlacing, tblDevice.fldHistoryProf, tblDevice.fldKodDevice1, tblDevice.fldHistoryMove, tblDevice.fldKodDepot, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, tblSprModel.fldKodModel AS Expr1, tblSprType.fldKodType AS Expr2 FROM (tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblDevice.fldKodPlace = ?) "
        ' Rows come back ordered by type name and then model name, which matches the order
        ' add_compl uses when it builds nodes.
        sdaDevice.SelectCommand.CommandText = sdaDevice.SelectCommand.CommandText & " ORDER BY tblSprType.fldNameType, tblSprModel.fldNameModel "


        Dim i_snn, i_inn As Integer
        Dim i_s_firm, i_s_shop, i_s_site, i_s_place As Integer

        Dim insert As Boolean = False
        Dim ico3(1500) As Byte


        ' Clears earlier rows so that a repeated call does not add duplicates to the hierarchy
        ' tables.
        Ds_DevicePlace1.Clear()

        Dim t As String
        ' Keeps the original command text, adds the EXISTS filter only for this Fill, and restores
        ' the text afterwards so the stored adapter query stays unfiltered. When strWhere is
        ' blank, every workplace is loaded.
        t = sdaSprPlace.SelectCommand.CommandText
        If Trim(strWhere) <> "" Then sdaSprPlace.SelectCommand.CommandText = t & " WHERE (EXISTS (SELECT tblDevice.fldKodDevice FROM (tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE tblDevice.fldKodPlace=tblSprPlace.fldKodPlace and (" & strWhere & "))) "
        sdaSprPlace.Fill(Ds_DevicePlace1)
        sdaSprPlace.SelectCommand.CommandText = t

        t = sdaSprFirm.SelectCommand.CommandText
        ' Firms are kept only if some workplace under them has a device that matches strWhere.
        If Trim(strWhere) <> "" Then sdaSprFirm.SelectCommand.CommandText = t & " WHERE (EXISTS (SELECT tblSprPlace.fldKodPlace FROM ((tblSprPlace INNER JOIN tblDevice on tblSprPlace.fldKodPlace=tblDevice.fldKodPlace) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE tblSprFirm.fldKodFirm=tblSprPlace.fldKodFirm and (" & strWhere & "))) "
        ' Only the firm query gets an ORDER BY in SQL, and it is added after the optional WHERE.
        ' The other three tables are sorted later by the orderby argument of DataTable.Select.
        sdaSprFirm.SelectCommand.CommandText = sdaSprFirm.SelectCommand.CommandText & " ORDER BY tblSprFirm.fldName"
        sdaSprFirm.Fill(Ds_DevicePlace1)
        sdaSprFirm.SelectCommand.CommandText = t

        t = sdaSprShop.SelectCommand.CommandText
        If Trim(strWhere) <> "" Then sdaSprShop.SelectCommand.CommandText = t & " WHERE (EXISTS (SELECT tblSprPlace.fldKodPlace FROM ((tblSprPlace INNER JOIN tblDevice on tblSprPlace.fldKodPlace=tblDevice.fldKodPlace) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE tblSprShop.fldKodShop=tblSprPlace.fldKodShop and (" & strWhere & "))) "
        sdaSprShop.Fill(Ds_DevicePlace1)
        sdaSprShop.SelectCommand.CommandText = t

        t = sdaSprSite.SelectCommand.CommandText
        ' Here the filter links through tblSite.fldKodSite rather than a tblSpr table.
        If Trim(strWhere) <> "" Then sdaSprSite.SelectCommand.CommandText = t & " WHERE (EXISTS (SELECT tblSprPlace.fldKodPlace FROM ((tblSprPlace INNER JOIN tblDevice on tblSprPlace.fldKodPlace=tblDevice.fldKodPlace) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE tblSite.fldKodSite=tblSprPlace.fldKodSite and (" & strWhere & "))) "
        sdaSprSite.Fill(Ds_DevicePlace1)
        sdaSprSite.SelectCommand.CommandText = t

        ' Adds the images at indices 0 to 3 in the order firm, shop, site, workplace. The TreeNode
        ' constructors below use these indices, so the order of the Add calls matters.
        iml1 = New ImageList
        iml1.Images.Add(pct1.Image)     'фирма
        iml1.Images.Add(pct2.Image)     'магазин
        iml1.Images.Add(pct3.Image)     'подразделение
        iml1.Images.Add(pct4.Image)     'рабочее место

        trv1.ImageList = iml1

        ' iml2 starts empty, and add_compl appends one image for each device node it creates.
        iml2 = New ImageList
        trv2.ImageList = iml2

        Dim i, j As Integer

        Dim strSelect As String
        Dim orderby As String

        Dim t_firm_new, t_firm, t_shop, t_site As TreeNode
        Dim s_firm, s_shop, s_site As String

        ' Firms are walked in fill order. Each lower level is found with DataTable.Select on the
        ' parent keys, which are quoted as strings and sorted by name, and each node is attached
        ' after all of its children are built.
        For i = 0 To Ds_DevicePlace1.tblSprFirm.Count - 1
            s_firm = Ds_DevicePlace1.tblSprFirm(i).fldName
            t_firm = New TreeNode(s_firm, 0, 0)

            t_firm.Tag = Ds_DevicePlace1.tblSprFirm(i).fldKodFirm

            strSelect = "fldKodFirm = '" & Ds_DevicePlace1.tblSprFirm(i).fldKodFirm & "'"
            orderby = "fldName"

            Dim rowp() As DataRow
            rowp = Ds_DevicePlace1.tblSprShop.Select(strSelect, orderby, DataViewRowState.CurrentRows)
            For j = 0 To rowp.Length - 1
                s_shop = Trim(rowp(j)("fldName"))
                ' The address is appended only when it is not blank. For example, name "A" with
                ' address "B" gives "A, B", while a blank address gives just "A".
                s_shop = s_shop + IIf(Trim(rowp(j)("fldAdr")) = "", "", ", " & Trim(rowp(j)("fldAdr")))

                t_shop = New TreeNode(s_shop, 1, 1)
                t_shop.Tag = rowp(j)("fldKodShop")

                ' The firm code is repeated in the filter, so a shop code that also appears under
                ' another firm is not picked up here.
                strSelect = "fldKodFirm = '" & Ds_DevicePlace1.tblSprFirm(i).fldKodFirm & "' and fldKodShop='" + rowp(j)("fldKodShop") + "'"
                orderby = "fldNameSite"

                Dim rowd() As DataRow
                rowd = Ds_DevicePlace1.tblSite.Select(strSelect, orderby, DataViewRowState.CurrentRows)

                ' i_snn and i_inn are used as the loop counters for sites and workplaces. Their
                ' values are also saved as the path to the preselected node.
                For i_snn = 0 To rowd.Length - 1
                    s_site = Trim(rowd(i_snn)("fldNameSite"))
                    Dim s As String = Trim(rowd(i_snn)("fldPhone"))
                    s_site = s_site + IIf(s = "", "", ", " & s)
                    s = Trim(rowd(i_snn)("fldAdr"))
                    s_site = s_site + IIf(s = "", "", ", " & s)

                    t_site = New TreeNode(s_site, 2, 2)
                    t_site.Tag = rowd(i_snn)("fldKodSite")

                    strSelect = "fldKodFirm = '" & Ds_DevicePlace1.tblSprFirm(i).fldKodFirm & "' and fldKodShop='" + rowp(j)("fldKodShop") + "' and fldKodSite='" + rowd(i_snn)("fldKodSite") + "'"
                    orderby = "fldName"

                    Dim rowo() As DataRow
                    rowo = Ds_DevicePlace1.tblSprPlace.Select(strSelect, orderby, DataViewRowState.CurrentRows)
                    For i_inn = 0 To rowo.Length - 1
                        ' s_site is reused for the workplace label, which joins name, fldHar,
                        ' fldAdr and fldNetName with ", " and skips blank parts.
                        s_site = Trim(rowo(i_inn)("fldName"))
                        s = Trim(rowo(i_inn)("fldHar"))
                        s_site = s_site + IIf(s = "", "", ", " & s)
                        s = Trim(rowo(i_inn)("fldAdr"))
                        s_site = s_site + IIf(s = "", "", ", " & s)
                        s = Trim(rowo(i_inn)("fldNetName"))
                        s_site = s_site + IIf(s = "", "", ", " & s)
                        t_firm_new = New TreeNode(s_site, 3, 3)
                        t_firm_new.Tag = rowo(i_inn)("fldKodPlace")

                        ' Records the loop indices as a path to the node whose code matches
                        ' strKodPlace; if several match, the last one wins. The path is valid only
                        ' because trv1 gains nodes in the same order as these loops and starts out
                        ' empty.
                        If t_firm_new.Tag = strKodPlace Then
                            i_s_firm = i
                            i_s_shop = j
                            i_s_site = i_snn
                            i_s_place = i_inn
                            insert = True
                        End If

                        t_site.Nodes.Add(t_firm_new)
                    Next

                    t_shop.Nodes.Add(t_site)
                Next

                t_firm.Nodes.Add(t_shop)
            Next

            trv1.Nodes.Add(t_firm)
        Next

        ' Setting SelectedNode raises AfterSelect, which loads the devices for the preselected
        ' workplace.
        If insert = True Then
            trv1.SelectedNode = trv1.Nodes(i_s_firm).Nodes(i_s_shop).Nodes(i_s_site).Nodes(i_s_place)
            trv1.Select()
        End If
    End Sub

    ''' <summary>
    ''' Only nodes at depth four, which have three ancestors, are workplaces. Selecting one loads
    ''' its devices and details; selecting any other node empties the device tree and the detail
    ''' fields.
    ''' </summary>
    Private Sub trv1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv1.AfterSelect
        Button1.Enabled = False

        ' Any mark set by MenuItem1 is dropped, so a move can never carry a device across
        ' workplaces.
        t_drop = Nothing

        If (Not trv1.SelectedNode Is Nothing) AndAlso (Not trv1.SelectedNode.Parent Is Nothing) AndAlso (Not trv1.SelectedNode.Parent.Parent Is Nothing) AndAlso (Not trv1.SelectedNode.Parent.Parent.Parent Is Nothing) Then

            add_device()
            ' When there is a single root device, the tree is expanded and then collapsed. If that
            ' root has no children, a temporary "-" child is added first and removed afterwards.
            If trv2.Nodes.Count = 1 Then
                If trv2.Nodes(0).GetNodeCount(False) = 0 Then
                    Dim t As New TreeNode("-")
                    trv2.Nodes(0).Nodes.Add(t)
                    trv2.ExpandAll()
                    trv2.CollapseAll()
                    t.Remove()
                Else
                    trv2.ExpandAll()
                    trv2.CollapseAll()
                End If
            End If
            add_inf()

            ' Button1 is enabled only if a file exists whose path is built from Cfk_dir, the
            ' trimmed network name and r.
            If System.IO.File.Exists(Cfk_dir & "\" & txtNetName.Text.Trim & r) Then
                Button1.Enabled = True
            End If

        Else
            trv2.Nodes.Clear()
            showContext(False)
            trv2.Enabled = False
            txtclear()
        End If
    End Sub

    ''' <summary>
    ''' Stores the selected workplace code in strKodPlace, fills that workplace's devices into
    ''' Ds_SelectDevicePlace1, and rebuilds trv2 from the flat rows through add_compl.
    ''' </summary>
    Private Sub add_device()
        Ds_SelectDevicePlace1.tblDevice.Clear()
        ' Images are cleared together with the nodes, so image indices restart at 0 and stay in
        ' step with those assigned in add_compl.
        iml2.Images.Clear()
        strKodPlace = trv1.SelectedNode.Tag
        sdaDevice.SelectCommand.Parameters("fldKodPlace").Value = trv1.SelectedNode.Tag

        sdaDevice.Fill(Ds_SelectDevicePlace1)
        If Ds_SelectDevicePlace1.tblDevice.Count > 0 Then
            trv2.Nodes.Clear()
            trv2.Enabled = True
            showContext(True)

            ' "xxx" is the fldKodDevice1 value of devices that are not inside another device, so
            ' those rows become the root nodes.
            add_compl(Nothing, "xxx")
        Else
            trv2.Nodes.Clear()
        End If

        ' Runs in both branches, so trv2 and its context menu are enabled even when the workplace
        ' has no devices.
        trv2.Enabled = True
        showContext(True)

    End Sub

    Private Sub showContext(ByVal l As Boolean)
        If l Then
            trv2.ContextMenu = ContextMenu1
        Else
            trv2.ContextMenu = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Recursively selects the rows whose fldKodDevice1 equals fexp and builds a node for each one.
    ''' Children are filled in before each node is attached to t, or to the tree root when t is
    ''' Nothing. A device whose container is not among the loaded rows never appears.
    ''' </summary>
    Private Sub add_compl(ByRef t As TreeNode, ByVal fexp As String)


        Dim strSelect As String
        Dim orderby As String
        Dim row() As DataRow
        Dim i As Integer

        Dim s As String
        Dim ico3(1500) As Byte
        strSelect = "fldKodDevice1 = '" & Trim(fexp) & "'"
        orderby = "fldNameType, fldNameModel"
        row = Ds_SelectDevicePlace1.tblDevice.Select(strSelect, orderby, DataViewRowState.CurrentRows)
        If row.Length > 0 Then
            For i = 0 To row.Length - 1
                ' Decodes each row's icon bytes and adds a Bitmap copy, so the stream and the
                ' decoded image can be disposed when the Using blocks end. The new node uses the
                ' last index, so the third device added gets image 2.
                ico3 = row(i)("fldIcoType")
                Using MyWriteStream As New System.IO.MemoryStream(ico3)
                    Using img As Image = Image.FromStream(MyWriteStream)
                        iml2.Images.Add(New Bitmap(img))
                    End Using
                End Using

                s = Trim(row(i)("fldNameType"))
                ' For example, type "Printer", model "X" and serial "1" give "Printer (X) sn N 1"
                ' when the English texts are active. The inventory number is appended the same
                ' way.
                s = s & " (" & Trim(row(i)("fldNameModel")) & ")"

                If Trim(row(i)("fldSerNom")) <> "" Then s = s & s_snn & Trim(row(i)("fldSerNom"))
                If Trim(row(i)("fldInvNom")) <> "" Then s = s & s_inn & Trim(row(i)("fldInvNom"))

                Dim t3 As New TreeNode(s, iml2.Images.Count - 1, iml2.Images.Count - 1)

                t3.Tag = row(i)("fldKodDevice")

                ' Recursing before the attach means the whole subtree is complete when the node
                ' joins the tree.
                add_compl(t3, row(i)("fldKodDevice"))

                If t Is Nothing Then
                    trv2.Nodes.Add(t3)
                Else
                    t.Nodes.Add(t3)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Only root devices can be moved to another workplace; a nested component gets the s1 warning
    ''' instead. Before frmShowPlace opens, strKodPlace is set to "xxx" and enable_SelectPlace to
    ''' False, and the chosen place is read from them after the dialog closes.
    ''' </summary>
    Private Sub item_Place_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles item_Place.Click
        If trv2.SelectedNode Is Nothing Then Exit Sub

        If trv2.SelectedNode.Parent Is Nothing Then
            strKodPlace = "xxx"
            enable_SelectPlace = False
            strTextPlace = ""
            Dim frm As New frmShowPlace()
            frm.ShowDialog(Me)

            If enable_SelectPlace = True Then
                ' Choosing the current workplace changes nothing. Otherwise history is offered,
                ' frmPlacing is shown for the device, and the device and every nested component
                ' are given the new place before the node is removed.
                If trv1.SelectedNode.Tag <> strKodPlace Then

                    addHistoryPlace(trv2.SelectedNode.Tag, strKodPlace)

                    strKodDevice = trv2.SelectedNode.Tag
                    Dim frm1 As New frmPlacing()
                    frm1.ShowDialog(Me)
                    ' strKodDevice is set back to "xxx" once frmPlacing closes.
                    strKodDevice = "xxx"

                    moveOnPlace(trv2.SelectedNode, strKodPlace)
                    trv2.SelectedNode.Remove()
                End If
            End If

            ' strKodPlace keeps the chosen place until the next selection in trv1 makes add_device
            ' overwrite it.
            enable_SelectPlace = False
            trv1.Select()
        Else
            MsgBox(s1, MsgBoxStyle.Exclamation, s2)
        End If
    End Sub

    ''' <summary>
    ''' Reloads the device row. If its fldHistoryMove flag is set and the user confirms, it opens
    ''' frmAddHistoryMove with strKodDevice set and intTypeMove set to 2.
    ''' </summary>
    Private Sub addHistoryPlace(ByVal kodDevice As String, ByVal kodPeople As String)
        Ds_SelectDevicePlaceM1.tblDevice.Clear()
        sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = kodDevice
        sdaSelectDevice.Fill(Ds_SelectDevicePlaceM1)
        ' AndAlso makes sure the row is read only when one was found. The row index comes from the
        ' BindingContext position of tblDevice.
        If Ds_SelectDevicePlaceM1.tblDevice.Count > 0 AndAlso Ds_SelectDevicePlaceM1.tblDevice(BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").Position).fldHistoryMove Then
            If MsgBox(s3, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s2) = MsgBoxResult.Ok Then
                strKodDevice = kodDevice
                intTypeMove = 2
                Dim frm2 As New frmAddHistoryMove()
                frm2.ShowDialog(Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks the node in preorder and writes the new place to the device and to every descendant,
    ''' so a container and its contents stay together.
    ''' </summary>
    Private Sub moveOnPlace(ByVal t As TreeNode, ByVal k As String)
        Dim i As Integer

        updateTbl(t.Tag, k)
        If t.GetNodeCount(False) > 0 Then
            For i = 0 To t.GetNodeCount(False) - 1
                moveOnPlace(t.Nodes(i), k)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Refetches one device row by code, sets its place, sets people and depot to "xxx", and saves
    ''' it only when fff is True. Each call clears Ds_SelectDevicePlaceM1, so no row carries over
    ''' between calls.
    ''' </summary>
    Private Sub updateTbl(ByVal kodDevice As String, ByVal kodPlace As String)
        Ds_SelectDevicePlaceM1.tblDevice.Clear()
        sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = kodDevice
        sdaSelectDevice.Fill(Ds_SelectDevicePlaceM1)
        If Ds_SelectDevicePlaceM1.tblDevice.Count > 0 Then
            Ds_SelectDevicePlaceM1.tblDevice(BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").Position).fldKodPlace = kodPlace
            Ds_SelectDevicePlaceM1.tblDevice(BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").Position).fldKodPeople = "xxx"
            Ds_SelectDevicePlaceM1.tblDevice(BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").Position).fldKodDepot = "xxx"
            If fff Then update_table(Ds_SelectDevicePlaceM1, sdaSelectDevice, "tblDevice", "fldKodDevice")
        End If
    End Sub

    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown
        ' The node under the cursor is selected on any mouse button, so a right click makes the
        ' context menu act on that node.
        mySelectedNode = trv2.GetNodeAt(e.X, e.Y)
        If Not mySelectedNode Is Nothing Then
            trv2.SelectedNode = mySelectedNode
            trv2.Select()
        End If
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' The guard checks trv1 and not trv2, so t_drop becomes Nothing when trv2 has no
        ' selection.
        If trv1.SelectedNode Is Nothing Then Exit Sub
        t_drop = trv2.SelectedNode
    End Sub

    ''' <summary>
    ''' Moves the marked node t_drop into the selected device only when the selection is a different
    ''' device, isInside returns False, and the target row has fldKompl set. Otherwise nothing
    ''' changes and the mark stays.
    ''' </summary>
    Private Sub item_move_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles item_move.Click
        If t_drop Is Nothing Then Exit Sub

        If Not trv2.SelectedNode Is Nothing AndAlso trv2.SelectedNode.Tag <> t_drop.Tag Then
            Dim complset As Boolean
            If isInside(trv2.SelectedNode, t_drop) Then Exit Sub
            Ds_SelectDevicePlaceM1.tblDevice.Clear()
            sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = Trim(trv2.SelectedNode.Tag)
            sdaSelectDevice.Fill(Ds_SelectDevicePlaceM1)
            If Ds_SelectDevicePlaceM1.tblDevice.Count > 0 Then
                complset = Ds_SelectDevicePlaceM1.tblDevice(BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").Position).fldKompl

                If complset Then
                    strKodDevice = t_drop.Tag
                    Dim frm1 As New frmPlacing()
                    frm1.ShowDialog(Me)
                    strKodDevice = "xxx"

                    ' A node must be detached from its current parent before it can be added under
                    ' another one.
                    t_drop.Remove()
                    trv2.SelectedNode.Nodes.Add(t_drop)

                    Ds_SelectDevicePlaceM1.tblDevice.Clear()
                    sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = t_drop.Tag
                    sdaSelectDevice.Fill(Ds_SelectDevicePlaceM1)

                    If Ds_SelectDevicePlaceM1.tblDevice.Count > 0 Then
                        ' Saves the container link by writing the target's code into the source's
                        ' fldKodDevice1, which add_compl reads on the next load.
                        Ds_SelectDevicePlaceM1.tblDevice(BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").Position).fldKodDevice1 = trv2.SelectedNode.Tag

                        If fff Then update_table(Ds_SelectDevicePlaceM1, sdaSelectDevice, "tblDevice", "fldKodDevice")
                    End If

                    t_drop = Nothing
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected device to root level, both on screen and in fldKodDevice1 = "xxx", so the
    ''' next load lists it as a root. t_drop is used as scratch space here, so any mark set earlier
    ''' is lost.
    ''' </summary>
    Private Sub item_remove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles item_remove.Click
        If trv2.SelectedNode Is Nothing Then Exit Sub
        strKodDevice = trv2.SelectedNode.Tag
        Dim frm1 As New frmPlacing()
        frm1.ShowDialog(Me)
        strKodDevice = "xxx"

        t_drop = trv2.SelectedNode
        t_drop.Remove()
        trv2.Nodes.Add(t_drop)

        Ds_SelectDevicePlaceM1.tblDevice.Clear()
        sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = t_drop.Tag
        sdaSelectDevice.Fill(Ds_SelectDevicePlaceM1)

        If Ds_SelectDevicePlaceM1.tblDevice.Count > 0 Then
            Ds_SelectDevicePlaceM1.tblDevice(BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").Position).fldKodDevice1 = "xxx"

            If fff Then update_table(Ds_SelectDevicePlaceM1, sdaSelectDevice, "tblDevice", "fldKodDevice")
        End If

        t_drop = Nothing
    End Sub

    ''' <summary>
    ''' Move is enabled only while a source is marked, and remove only when the selected node has a
    ''' parent. When trv2 has no selection, item_remove keeps its previous state.
    ''' </summary>
    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        If t_drop Is Nothing Then
            item_move.Enabled = False
        Else
            item_move.Enabled = True
        End If

        If Not trv2.SelectedNode Is Nothing Then
            If trv2.SelectedNode.Parent Is Nothing Then
                item_remove.Enabled = False
            Else
                item_remove.Enabled = True
            End If
        End If
    End Sub

End Class
