' Sets up and runs a window that lists devices held in a warehouse as a tree and lets the user add
' or delete them. init_comp runs first: it decides from Access whether editing is allowed, fills
' lookup combo boxes with a code array beside each, loads the devices that have no workplace and
' no employee, and builds the tree through add_nodes and add_compl. add_compl nests each device
' under the device whose code is in its fldKodDevice1, and "xxx" marks a top-level entry.
' btnAdd_Click writes a new top-level device and appends its node. btnDel_Click removes a leaf
' device together with its history rows. The flag fff, set once in init_comp, gates every write
' through update_table.
Imports System.Data.OleDb

Partial Public Class frmArrival
    Inherits Computers_Keeper.parent

#Region "Methods"

    ''' <summary>
    ''' Fills the arrays, the image list iml1 and Ds_arrival1 that btnAdd_Click and add_compl read
    ''' later, so this must run before the user can add devices or the tree can be shown.
    ''' </summary>
    Private Sub init_comp()

        ' Access decides fff for tblDevice; when it is False every add, delete and save control
        ' and the container menu items are hidden, and later calls to update_table are skipped.
        fff = Access("tblDevice")

        btnAdd.Visible = fff
        btnDel.Visible = fff
        btnSave.Visible = fff
        MenuItem1.Visible = fff
        item_move.Visible = fff
        item_remove.Visible = fff
        item_Place.Visible = fff
        item_People.Visible = fff
        MenuItem4.Visible = fff
        MenuItem2.Visible = fff
        MenuItem5.Visible = fff
        item_clone.Visible = fff

        txtSerNom.Text = EmptyString
        txtInvNom.Text = EmptyString
        txtBillNom.Text = EmptyString
        txtGarNom.Text = EmptyString
        txtGarPeriod.Text = EmptyString
        txtPayNom.Text = EmptyString
        txtWayBillNom.Text = EmptyString
        txtFioPlacing.Text = EmptyString
        txtNote.Text = EmptyString
        txtProf.Text = EmptyString

        ' All ten text fields share the same Leave handler, RefrTxt.
        AddHandler txtSerNom.Leave, AddressOf RefrTxt
        AddHandler txtInvNom.Leave, AddressOf RefrTxt
        AddHandler txtBillNom.Leave, AddressOf RefrTxt
        AddHandler txtGarNom.Leave, AddressOf RefrTxt
        AddHandler txtGarPeriod.Leave, AddressOf RefrTxt
        AddHandler txtPayNom.Leave, AddressOf RefrTxt
        AddHandler txtWayBillNom.Leave, AddressOf RefrTxt
        AddHandler txtFioPlacing.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt
        AddHandler txtProf.Leave, AddressOf RefrTxt

        ' Only when Lang is "2" are the message strings s1 to s19 and the captions replaced with
        ' English text; otherwise the designer captions and any values the s-fields already hold
        ' stay.
        If Lang = "2" Then
            sx = "№"
            ' s_snn and s_inn are the prefixes add_compl puts before the serial and inventory
            ' numbers in each node's text.
            s_snn = " sn N "
            s_inn = " in N "
            s1 = "Set concrete model."
            s2 = "Mistake ..."
            s3 = "The number of devices is exceeded"
            s4 = "Maximum quantity for the given version = "
            s5 = "The record is not found."
            s6 = "Attention ..."
            s7 = "There are components, remove at first them."
            s8 = "The device in the container," + Chr(13) + "also can not be displaced."
            s9 = "The device does not suppose the goods."
            s10 = "The goods are not found."
            s11 = "The history of service is not entered." + Chr(13) + "Will begin new?"
            s12 = "The history of movings is not entered."
            s13 = "Allowable number of copies from 1 up to 10."
            s14 = "It is supposed to copy the device with components," + Chr(13) + "instead of components without the device."
            s15 = "The maximal number of devices for the given version is equal = "
            s16 = "You want to keep a history of removal?"
            s17 = "The device has goods, expel at first them." + Chr(13) + "The Device can not be expelled."
            s18 = "The Device will be expelled. You are sure?"
            s19 = "You want to save modifications?"

            Me.Text = "Devices on warehouse"
            Me.GroupBox1.Text = " Data on the device "
            Me.Label1.Text = "Type"
            Me.Label2.Text = "Model"
            Me.Label4.Text = "Serial number"
            Me.Label5.Text = "Inventory number"
            Me.Label6.Text = "Account number"
            Me.Label7.Text = "Date"
            Me.Label3.Text = "Supplier"
            Me.Label12.Text = "Warranty card"
            Me.Label13.Text = "Date"
            Me.Label14.Text = "Period"
            Me.Label15.Text = "Date of end"
            Me.Label16.Text = "Price"
            Me.Label32.Text = "Delivery date"
            Me.Label10.Text = "Payment number"
            Me.Label11.Text = "Date"
            Me.Label8.Text = "Invoice number"
            Me.Label9.Text = "Date"
            Me.Label22.Text = "Date placing"
            Me.Label23.Text = "Name of employee"
            Me.Label24.Text = "Reason of placing"
            Me.Label19.Text = "Date of making"
            Me.Label17.Text = "Device status"
            Me.Label18.Text = "Driver"
            Me.Label20.Text = "Date liquidation"
            Me.Label21.Text = "Reason liquidation"
            Me.Label25.Text = "Periodicity of service"

            Me.Label28.Text = "Warehouse"
            Me.Label30.Text = "Note"
            Me.Label26.Text = "Rate"
            Me.Label29.Text = "Price on rate"

            Me.Label34.Text = "Payer"
            Me.Label35.Text = "Addition"

            Me.Label31.Text = "Contains components"
            Me.Label27.Text = "Keep history of movement"
            Me.Label33.Text = "Can contain goods"

            ToolTip1.SetToolTip(btnType, "Choice of model")
            ToolTip1.SetToolTip(btnModify, "To edit")
            ToolTip1.SetToolTip(btnSave, "Ok")
            ToolTip1.SetToolTip(Button1, "Search")
            ToolTip1.SetToolTip(Button2, "Search")
            ToolTip1.SetToolTip(btnCancel, "Cancel")

            ToolTip1.SetToolTip(btnAdd, "Add record")
            ToolTip1.SetToolTip(btnDel, "Delete record")

            MenuItem6.Text = "The data on the device"
            itemSelect.Text = "To choose the device"
            MenuItem1.Text = "To take object"
            item_move.Text = "To displace to the container"
            item_remove.Text = "To remove from the container"
            item_Place.Text = "To attach to a workplace"
            item_People.Text = "To attach to the employee"
            item_showOutlay.Text = "To show the goods"
            itemHistory.Text = "History of service"
            itemHistoryMove.Text = "History of removal"
            item_clone.Text = "To copy"
            MenuItem8.Text = "Documents"
            MenuItem10.Text = "Delivery order"
            MenuItem11.Text = "Request"
            MenuItem12.Text = "Putting into operation"
            MenuItem20.Text = "Deactivating"

        End If

        btnAdd.Enabled = False

        odc.ConnectionString = S_Con
        ' The INNER JOINs drop any device whose model, type, state or depot row is missing. The
        ' WHERE keeps only devices whose place and people codes are both "xxx", the same values
        ' btnAdd_Click writes for new devices.
        sdaDevice.SelectCommand.CommandText = _
             "SELECT tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice.fldKodModel, " & _
                    "tblDevice.fldKodType, tblDevice.fldKodSupplier, tblDevice.fldSerNom, " & _
                    "tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, " & _
                    "tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, " & _
                    "tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, " & _
                    "tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldPrice, " & _
                    "tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice.fldMakeDate, " & _
                    "tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice.fldDatePlacing, " & _
                    "tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, tblDevice.fldProf, " & _
                    "tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice1, " & _
                    "tblDevice.fldKodDepot, tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, " & _
                    "tblSprModel.fldNameModel, tblSprModel.fldKompl AS fldKompl1, " & _
                    "tblSprModel.fldKodCorp, tblSprType.fldNameType, tblSprType.fldIcoType, " & _
                    "tblSprModel.fldKodModel AS Expr1, tblSprType.fldKodType AS Expr2, " & _
                    "tblSprState.fldName, tblDevice.fldCourseU, tblDevice.fldKodAdd, tblDevice.fldKodPayer, tblDevice.fldPriceU " & _
            "FROM (((tblDevice INNER JOIN tblSprModel ON tblDevice.fldKodModel = " & _
                    "tblSprModel.fldKodModel) INNER JOIN tblSprType ON " & _
                    "tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprState ON " & _
                    "tblDevice.fldKodState=tblSprState.fldKodState) INNER JOIN tblSprDepot ON tblDevice.fldKodDepot=tblSprDepot.fldKodDepot " & _
            "WHERE (tblDevice.fldKodPlace = 'xxx') AND (tblDevice.fldKodPeople = 'xxx')"

        ' daDev reads a single tblDevice row, and the command builder derives its insert, update
        ' and delete commands from that query; FillSchema puts only the table structure into
        ' dsDev, while Fill loads the row into ds.
        da2Dev = New OleDbDataAdapter("", odc)

        daDev = New OleDbDataAdapter("select top 1 * from tblDevice ", odc)
        cbDev = New OleDbCommandBuilder(daDev)
        daDev.FillSchema(dsDev, SchemaType.Source, "tblDevice")
        daDev.Fill(ds, "tblDevice")

        enable_SelectModel = False
        enable_Model = False
        t_drop = Nothing

        txtDatePlacing.Text = Today
        txtDatePost.Text = Today

        sdaDop.Fill(Ds_arrival1)
        sdaPayer.Fill(Ds_arrival1)
        sdaSprSupplier.Fill(Ds_arrival1)
        sdaSprState.Fill(Ds_arrival1)
        sdaSprDriver.Fill(Ds_arrival1)
        sdaSprLiquidate.Fill(Ds_arrival1)
        sdaSprPlacing.Fill(Ds_arrival1)
        sdaSprDepot.Fill(Ds_arrival1)

        Dim i As Integer
        Dim strComm As String = sdaDevice.SelectCommand.CommandText
        If Trim(strWhere) <> "" Then
            sdaDevice.SelectCommand.CommandText = strComm & " and (" & strWhere & ")"
        End If
        sdaDevice.SelectCommand.CommandText = sdaDevice.SelectCommand.CommandText & " ORDER BY tblSprType.fldNameType, tblSprModel.fldNameModel"
        sdaDevice.Fill(Ds_arrival1)
        sdaDevice.SelectCommand.CommandText = strComm

        ' Item i of each combo box and element i of its array come from the same row, so
        ' SelectedIndex later works as a lookup of the stored code. An empty lookup table leaves
        ' the box disabled with no selection.
        If Ds_arrival1.tblSprSupplier.Count > 0 Then
            For i = 0 To Ds_arrival1.tblSprSupplier.Count - 1
                cmbSupp.Items.Add(Trim(Ds_arrival1.tblSprSupplier(i).fldName))
                arrSupp(i) = Ds_arrival1.tblSprSupplier(i).fldKodSupplier
            Next
            cmbSupp.SelectedIndex = 0
        Else
            cmbSupp.Enabled = False
        End If

        If Ds_arrival1.tblSprState.Count > 0 Then
            For i = 0 To Ds_arrival1.tblSprState.Count - 1
                cmbState.Items.Add(Trim(Ds_arrival1.tblSprState(i).fldName))
                arrState(i) = Ds_arrival1.tblSprState(i).fldKodState
            Next
            cmbState.SelectedIndex = 0
        Else
            cmbState.Enabled = False
        End If

        If Ds_arrival1.tblSprDriver.Count > 0 Then
            For i = 0 To Ds_arrival1.tblSprDriver.Count - 1
                cmbDriver.Items.Add(Trim(Ds_arrival1.tblSprDriver(i).fldName))
                arrDriver(i) = Ds_arrival1.tblSprDriver(i).fldKodDriver
            Next
            cmbDriver.SelectedIndex = 0
        Else
            cmbDriver.Enabled = False
        End If

        If Ds_arrival1.tblSprLiquidate.Count > 0 Then
            For i = 0 To Ds_arrival1.tblSprLiquidate.Count - 1
                cmbLiquidate.Items.Add(Trim(Ds_arrival1.tblSprLiquidate(i).fldName))
                arrLiquidate(i) = Ds_arrival1.tblSprLiquidate(i).fldKodLiquidate
            Next
            cmbLiquidate.SelectedIndex = 0
        Else
            cmbLiquidate.Enabled = False
        End If

        If Ds_arrival1.tblSprPlacing.Count > 0 Then
            For i = 0 To Ds_arrival1.tblSprPlacing.Count - 1
                cmbPlacing.Items.Add(Trim(Ds_arrival1.tblSprPlacing(i).fldName))
                arrPlacing(i) = Ds_arrival1.tblSprPlacing(i).fldKodPlacing
            Next
            cmbPlacing.SelectedIndex = 0
        Else
            cmbPlacing.Enabled = False
        End If

        If Ds_arrival1.tblSprDepot.Count > 0 Then
            For i = 0 To Ds_arrival1.tblSprDepot.Count - 1
                cmbDepot.Items.Add(Trim(Ds_arrival1.tblSprDepot(i).fldName))
                arrDepot(i) = Ds_arrival1.tblSprDepot(i).fldKodDepot
            Next
            cmbDepot.SelectedIndex = 0
        Else
            cmbDepot.Enabled = False
        End If

        If Ds_arrival1.tblSprDop.Count > 0 Then
            For i = 0 To Ds_arrival1.tblSprDop.Count - 1
                cmbAdd.Items.Add(Trim(Ds_arrival1.tblSprDop(i).fldNameDop))
                arrAdd(i) = Ds_arrival1.tblSprDop(i).fldKodAdd
            Next
            cmbAdd.SelectedIndex = 0
        Else
            cmbAdd.Enabled = False
        End If

        ' The payer list is read from the tblSprFirm table of Ds_arrival1, and cmbPayer and
        ' arrPayer are filled in the same order.
        If Ds_arrival1.tblSprFirm.Count > 0 Then
            For i = 0 To Ds_arrival1.tblSprFirm.Count - 1
                cmbPayer.Items.Add(Trim(Ds_arrival1.tblSprFirm(i).fldName))
                arrPayer(i) = Ds_arrival1.tblSprFirm(i).fldKodFirm
            Next
            cmbPayer.SelectedIndex = 0
        Else
            cmbPayer.Enabled = False
        End If

        ' Each tree node gets its own image appended to this list, and a node uses Images.Count -
        ' 1 as its index at the moment it is created.
        iml1 = New ImageList
        trv1.ImageList = iml1

        enable_DeviceDepot = False

        ' The tree is built only after the lookups and device rows are loaded, because add_compl
        ' reads Ds_arrival1.tblDevice and appends to iml1.
        add_nodes()
        control(True)
        btnSave.Enabled = True

    End Sub


    ''' <summary>
    ''' Talks to frmSprModelNew only through shared fields. enable_Model = True and the current
    ''' codes in strKodType and strKodModel go in. enable_SelectModel comes back True only if a
    ''' model was chosen, with the names in strTextType and strTextModel. It is reset beforehand so
    ''' a True left over from an earlier run is not acted on.
    ''' </summary>
    Private Sub btnType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnType.Click
        enable_SelectModel = False
        enable_Model = True
        strKodType = txtType.Tag
        strKodModel = txtModel.Tag

        Dim d As New frmSprModelNew
        d.ShowDialog(Me)
        d.Dispose()

        If enable_SelectModel = True Then
            enable_SelectModel = False
            txtType.Text = strTextType
            txtType.Tag = strKodType

            txtModel.Text = strTextModel
            txtModel.Tag = strKodModel
        End If
    End Sub


    Private Sub frmArrival_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Clears the model-choice flag that btnType_Click sets before opening frmSprModelNew.
        enable_Model = False
    End Sub


    ''' <summary>
    ''' A type and a model must both be chosen, meaning neither Tag is "xxx", or s1 is shown. The
    ''' row is built from the form fields, stored, written back only when fff is True, and then
    ''' shown as a new top-level node.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        If txtType.Tag <> "xxx" And txtModel.Tag <> "xxx" Then
            ' Clearing the table first leaves the new row as the only row in
            ' Ds_SelectDevice1.tblDevice.
            Ds_SelectDevice1.tblDevice.Clear()
            Dim parRow As DataRow = Ds_SelectDevice1.Tables("tblDevice").NewRow

            Call add_tmp(parRow, "fldKodDevice")

            ' "xxx" for place and people keeps the new device inside the filter of the form's base
            ' query.
            parRow("fldKodPlace") = "xxx"
            parRow("fldKodPeople") = "xxx"

            parRow("fldKodType") = txtType.Tag
            parRow("fldKodModel") = txtModel.Tag
            ' With no supplier selected, for example when the list was empty and the box disabled,
            ' the code falls back to "xxx". The other combo boxes are read directly by index.
            parRow("fldKodSupplier") = If(cmbSupp.SelectedIndex >= 0, arrSupp(cmbSupp.SelectedIndex), "xxx")
            ' A blank serial number is stored as one space. add_compl trims it, so no " sn N "
            ' part appears in the node text.
            If txtSerNom.Text = "" Then
                parRow("fldSerNom") = " "
            Else
                parRow("fldSerNom") = txtSerNom.Text
            End If
            If txtInvNom.Text = "" Then
                parRow("fldInvNom") = " "
            Else
                parRow("fldInvNom") = txtInvNom.Text
            End If
            parRow("fldWayBillNom") = txtWayBillNom.Text
            parRow("fldWayBillDate") = Add_RecDate(txtWayBillDate)
            parRow("fldBillNom") = txtBillNom.Text
            parRow("fldBillDate") = Add_RecDate(txtBillDate)
            parRow("fldDatePost") = Add_RecDate(txtDatePost)
            parRow("fldPayNom") = txtPayNom.Text
            parRow("fldPayDate") = Add_RecDate(txtPayDate)
            parRow("fldGarNom") = txtGarNom.Text
            parRow("fldGarDate") = Add_RecDate(txtGarDate)
            parRow("fldGarPeriod") = txtGarPeriod.Text
            parRow("fldGarTo") = Add_RecDate(txtGarTo)
            parRow("fldPrice") = txtPrice.Text
            parRow("fldKodState") = arrState(cmbState.SelectedIndex)
            parRow("fldKodDriver") = arrDriver(cmbDriver.SelectedIndex)
            parRow("fldMakeDate") = Add_RecDate(txtMakeDate)
            parRow("fldLiquidate") = Add_RecDate(txtLiquidate)
            parRow("fldKodLiquidate") = arrLiquidate(cmbLiquidate.SelectedIndex)

            parRow("fldKompl") = ckbKompl.Checked

            parRow("fldDatePlacing") = Add_RecDate(txtDatePlacing)
            parRow("fldFioPlacing") = txtFioPlacing.Text
            parRow("fldKodPlacing") = arrPlacing(cmbPlacing.SelectedIndex)
            parRow("fldProf") = txtProf.Text
            parRow("fldHistoryProf") = ckbProf.Checked
            parRow("fldHistoryMove") = ckbMove.Checked
            ' "xxx" as the container code marks a top-level device, which is the value add_nodes
            ' starts its search from.
            parRow("fldKodDevice1") = "xxx"
            parRow("fldKodDepot") = arrDepot(cmbDepot.SelectedIndex)
            parRow("fldOperator") = user_fio
            parRow("fldNote") = txtNote.Text
            parRow("fldRas") = ckbRas.Checked
            parRow("fldKodDeviceOld") = "xxx"

            parRow("fldCourseU") = txtCourseU.Text
            parRow("fldPriceU") = txtPriceU.Text
            parRow("fldKodPayer") = arrPayer(cmbPayer.SelectedIndex)
            parRow("fldKodAdd") = arrAdd(cmbAdd.SelectedIndex)

            Call add_Row(Ds_SelectDevice1, parRow, "tbldevice", "fldKodDevice")
            BindingContext(Ds_SelectDevice1, "tblDevice").EndCurrentEdit()
            If fff Then Call update_table(Ds_SelectDevice1, sdaSelectDevice, "tblDevice", "fldKodDevice", parRow)

            Ds_SelectDevice1.tblSprType.Clear()
            sdaSelectType.SelectCommand.Parameters.Item("fldKodType").Value = parRow.Item("fldKodType")
            sdaSelectType.Fill(Ds_SelectDevice1)
            If Ds_SelectDevice1.tblSprType.Count > 0 Then
                Dim MemStream As New IO.MemoryStream(CType(Ds_SelectDevice1.tblSprType.Rows(0).Item("fldIcoType"), Byte()))
                iml1.Images.Add(Image.FromStream(MemStream))
            End If

            Dim tn As TreeNode

            ' The new node shows only "type (model)". The serial, inventory and state parts that
            ' add_compl adds appear only after the tree is rebuilt.
            tn = New TreeNode(Trim(txtType.Text) & " (" + Trim(txtModel.Text) + ")", iml1.Images.Count - 1, iml1.Images.Count - 1)
            tn.Tag = parRow.Item("fldKodDevice")
            trv1.Nodes.Add(tn)

            ' When the new node is the only node in the tree, it is expanded and collapsed once;
            ' if it has no children, a placeholder "-" child is added for that step and removed
            ' afterwards.
            If trv1.Nodes.Count = 1 Then
                If trv1.Nodes(0).GetNodeCount(False) = 0 Then
                    Dim tn1 As TreeNode
                    tn1 = New TreeNode("-")
                    trv1.Nodes(0).Nodes.Add(tn1)
                    trv1.ExpandAll()
                    trv1.CollapseAll()
                    tn1.Remove()
                Else
                    trv1.ExpandAll()
                    trv1.CollapseAll()
                End If
            End If

            ' The new node is the last root node, so selecting index count - 1 selects it and
            ' moves focus to the tree.
            trv1.SelectedNode = trv1.Nodes(trv1.GetNodeCount(False) - 1)
            trv1.Select()
        Else
            MsgBox(s1, MsgBoxStyle.Exclamation, s2)
        End If

    End Sub

    ''' <summary>
    ''' Commits pending bound edits in Ds_SelectDevice1 and writes tblDevice back only when fff
    ''' allows it.
    ''' </summary>
    Private Sub update_device()
        BindingContext(Ds_SelectDevice1, "tblDevice").EndCurrentEdit()
        If fff Then Call update_table(Ds_SelectDevice1, sdaSelectDevice, "tblDevice", "fldKodDevice")

    End Sub

    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        ' Makes the node under the pointer the selected node before any other handler reads
        ' trv1.SelectedNode; a click on empty space leaves the selection unchanged.
        mySelectedNode = trv1.GetNodeAt(e.X, e.Y)
        If Not (mySelectedNode Is Nothing) Then
            trv1.SelectedNode = mySelectedNode
            trv1.Select()
        End If
    End Sub

    Private Sub trv1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles trv1.DragDrop
    End Sub

    Private Sub trv1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles trv1.DragEnter
    End Sub

    Private Sub add_nodes()
        ' ---------------------------- Добавления дочерних узлов  ----------------------------------------
        Dim t As TreeNode = Nothing
        ' The search starts with no parent node and the top-level container code "xxx".
        Me.add_compl(t, "xxx")
    End Sub

    ''' <summary>
    ''' Selects the rows whose fldKodDevice1 equals fexp, sorted by type name and then model name.
    ''' Each row becomes a node, and the method calls itself with that row's own code so the node's
    ''' components are attached before the node is. For example, if device B has A's code in
    ''' fldKodDevice1 and A has "xxx", then A becomes a root and B its child.
    ''' </summary>
    Private Sub add_compl(ByRef t As TreeNode, ByVal fexp As String)
        Dim m_row() As DataRow
        Dim sWhere As String
        Dim i As Integer
        ' The initial 1501-byte array is replaced by the icon bytes assigned for each row, so its
        ' size has no effect.
        Dim data(1500) As Byte

        sWhere = "fldKodDevice1 = '" & Trim(fexp) & "'"
        Dim t1 As String = "fldNameType, fldNameModel"

        ' CurrentRows leaves out rows deleted in the DataSet but not yet written back.
        m_row = Ds_arrival1.tblDevice.Select(sWhere, t1, DataViewRowState.CurrentRows)

        If m_row.Length > 0 Then

            For i = 0 To m_row.Length - 1
                data = m_row(i).Item("fldIcoType")
                Dim MemStream As New IO.MemoryStream(data)
                iml1.Images.Add(Image.FromStream(MemStream))
                t1 = Trim(m_row(i).Item("fldNameType"))
                t1 = t1 & " (" + Trim(m_row(i).Item("fldNameModel")) + ")"

                ' A node reads, for example, "Printer (X100) sn N 123 in N 45 - state" with the
                ' English prefixes. Each number part is added only when its trimmed value is not
                ' empty, and fldName is the state name joined from tblSprState.
                If Trim(m_row(i).Item("fldSerNom")) <> "" Then t1 = t1 + s_snn + Trim(m_row(i).Item("fldSerNom"))
                If Trim(m_row(i).Item("fldInvNom")) <> "" Then t1 = t1 + s_inn + Trim(m_row(i).Item("fldInvNom"))

                t1 = t1 + " - " + Trim(m_row(i).Item("fldName"))

                Dim tn As New TreeNode(t1, iml1.Images.Count - 1, iml1.Images.Count - 1)
                tn.Tag = m_row(i).Item("fldKodDevice")
                add_compl(tn, m_row(i).Item("fldKodDevice"))
                ' Nodes found for the "xxx" container go to the tree root; all others go under the
                ' node passed in by the caller.
                If t Is Nothing Then
                    trv1.Nodes.Add(tn)
                Else
                    t.Nodes.Add(tn)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Only a node with no child nodes can be deleted. The device row is reloaded by its code, and
    ''' deletion is refused while tblMotionOutlay still has rows for it. After confirmation the
    ''' device row, then its tblMotionOutlay, tblHistoryService and tblHistoryMove rows are deleted,
    ''' and the node is removed.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        If trv1.SelectedNode IsNot Nothing Then
            If trv1.SelectedNode.GetNodeCount(False) = 0 Then
                Ds_SelectDevice1.tblDevice.Clear()
                sdaSelectDevice.SelectCommand.Parameters.Item("fldKodDevice").Value = Trim(trv1.SelectedNode.Tag)
                sdaSelectDevice.Fill(Ds_SelectDevice1)
                If Ds_SelectDevice1.tblDevice.Count > 0 Then
                    ' ------------ Delete Motion Outlay --------------------------

                    del.CommandText = "SELECT * FROM tblMotionOutlay WHERE (fldKodDevice = ?)"
                    ' This parameter value stays on del and is reused by the three DELETE
                    ' statements below, which change only CommandText.
                    del.Parameters.Item("fldKodDevice").Value = Trim(trv1.SelectedNode.Tag)
                    If del.Connection.State = ConnectionState.Closed Then del.Connection.Open()
                    ' ExecuteScalar returns Nothing only when no tblMotionOutlay row references
                    ' the device; otherwise s17 is shown and nothing is deleted.
                    If del.ExecuteScalar Is Nothing Then

                        If MsgBox(s18, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, s6) = vbOK Then
                            ' The table holds only the rows just loaded for this code, so the
                            ' current binding position points into them.
                            Ds_SelectDevice1.tblDevice(BindingContext(Ds_SelectDevice1, "tblDevice").Position).Delete()
                            BindingContext(Ds_SelectDevice1, "tblDevice").EndCurrentEdit()
                            If fff Then Call update_table(Ds_SelectDevice1, sdaSelectDevice, "tblDevice", "fldKodDevice")

                            del.CommandText = "DELETE FROM tblMotionOutlay WHERE (fldKodDevice = ?)"
                            If del.Connection.State = ConnectionState.Closed Then del.Connection.Open()
                            ' Affected-row counts are ignored, so a device with no rows in a
                            ' history table is deleted the same way.
                            If del.ExecuteNonQuery = 0 Then
                            End If

                            ' del.CommandText is set back to the tblMotionOutlay DELETE text after
                            ' the two history deletes.
                            Dim sCom As String = del.CommandText

                            del.CommandText = "DELETE FROM tblHistoryService WHERE fldKodDevice=?"
                            If del.Connection.State = ConnectionState.Closed Then del.Connection.Open()
                            If del.ExecuteNonQuery = 0 Then
                            End If

                            del.CommandText = "DELETE FROM tblHistoryMove WHERE fldKodDevice=?"
                            If del.Connection.State = ConnectionState.Closed Then del.Connection.Open()
                            If del.ExecuteNonQuery = 0 Then
                            End If

                            del.CommandText = sCom

                            ' The node is removed only on the confirmed path, after the deletes
                            ' have been issued.
                            trv1.SelectedNode.Remove()
                        End If
                    Else
                        MsgBox(s17, MsgBoxStyle.Exclamation, s6)
                    End If
                Else
                    MsgBox(s5, MsgBoxStyle.Exclamation, s2)
                End If
                ' Reached whether or not the device was found or deleted, so no loaded row stays
                ' behind in Ds_SelectDevice1.
                Ds_SelectDevice1.tblDevice.Clear()
            Else
                ' A node with children is refused with s7, because its components would lose their
                ' container.
                MsgBox(s7, MsgBoxStyle.Exclamation, s6)
            End If
            trv1.Select()
        End If
    End Sub


    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        Call m()
    End Sub


    ''' <summary>
    ''' Searches m_s for kod and selects the combo index at the same position, stopping at the first
    ''' Nothing element. i is increased before each comparison, so m_s(0) is never compared, but the
    ''' fallback then picks index 0, which matches it anyway. Example: m_s = {"a","b","c",Nothing},
    ''' kod "c" compares "b" then "c" and sets SelectedIndex to 2.
    ''' </summary>
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim i As Integer = 0

        While Not (m_s(i) Is Nothing) And i <= m_s.Length - 1
            i = i + 1
            If m_s(i) = kod Then
                cmb.SelectedIndex = i
                Exit Sub
            End If

        End While
        ' When kod is not found, the first item is selected if the box has any items; an empty box
        ' is left unchanged.
        If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0

    End Sub

#End Region

End Class
