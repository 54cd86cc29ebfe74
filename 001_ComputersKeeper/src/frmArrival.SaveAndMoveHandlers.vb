' Saves the edited device record and rearranges the device tree on the arrival form. The Save
' button copies every editor control into the current row of Ds_SelectDevice1.tblDevice. When fff
' is set, it writes the row through update_table, then refreshes the selected node's text and
' icon. Context-menu items cut a device node and move it under another device, or detach a child
' to the root, recording the parent key in fldKodDevice1. Placing a root device in a place or with
' a person collects the choice through a modal form and shared variables, then stamps the key on
' the device and all its descendants. Ds_SelectDevice1.tblDevice acts as a one-row buffer that
' several methods clear and refill by device key, so its current row changes from call to call.
Imports System.Drawing.Image
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb

Partial Public Class frmArrival
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' After the user confirms, this copies the editor controls into the row at the BindingContext
    ''' position of tblDevice, optionally writes it, and rebuilds the selected node's icon, text and
    ''' Tag from the saved values. Focus returns to the tree whether or not the user confirmed.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim msg As MsgBoxResult

        msg = MsgBox(s19, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s6)

        If msg = MsgBoxResult.Ok Then
            ' The type and model keys come from the text boxes' Tag, not their Text. Every
            ' assignment below re-reads the BindingContext position, so all of them land on the
            ' same row.
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodType = txtType.Tag
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodModel = txtModel.Tag
            ' Each arr* array runs parallel to its combo box, so item i maps to key arrX(i). The
            ' supplier alone is guarded, so with no selection (index -1) the row keeps its
            ' previous supplier key.
            If cmbSupp.SelectedIndex >= 0 Then Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodSupplier = arrSupp(cmbSupp.SelectedIndex)

            ' An empty serial number is stored as a single space. The label code further down
            ' trims it, so a blank serial never appears in the node text.
            If txtSerNom.Text = "" Then
                    Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldSerNom = " "

            Else
                Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldSerNom = txtSerNom.Text

            End If

            ' Same single-space rule as the serial number, applied to the inventory number.
            If txtInvNom.Text = "" Then
                Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldInvNom = " "
            Else
                Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldInvNom = txtInvNom.Text
            End If

            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldWayBillNom = txtWayBillNom.Text
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldWayBillDate = Add_RecDate(txtWayBillDate)

            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldBillNom = txtBillNom.Text
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldBillDate = Add_RecDate(txtBillDate)

            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldDatePost = Add_RecDate(txtDatePost)

            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldPayNom = txtPayNom.Text
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldPayDate = Add_RecDate(txtPayDate)

            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldGarNom = txtGarNom.Text
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldGarDate = Add_RecDate(txtGarDate)
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldGarPeriod = txtGarPeriod.Text
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldGarTo = Add_RecDate(txtGarTo)


            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldPrice = txtPrice.Text
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodState = arrState(cmbState.SelectedIndex)
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodDriver = arrDriver(cmbDriver.SelectedIndex)
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldMakeDate = Add_RecDate(txtMakeDate)
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldLiquidate = Add_RecDate(txtLiquidate)
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodLiquidate = arrLiquidate(cmbLiquidate.SelectedIndex)
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKompl = ckbKompl.Checked
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldDatePlacing = Add_RecDate(txtDatePlacing)
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldFioPlacing = txtFioPlacing.Text

            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodPlacing = arrPlacing(Me.cmbPlacing.SelectedIndex)

            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldProf = txtProf.Text
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldHistoryProf = ckbProf.Checked
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldHistoryMove = ckbMove.Checked
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodDepot = arrDepot(cmbDepot.SelectedIndex)
            ' The operator field is always overwritten with the current user_fio, not taken from
            ' the form.
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldOperator = user_fio
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldNote = txtNote.Text

            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldRas = ckbRas.Checked
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldPriceU = txtPriceU.Text
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldCourseU = txtCourseU.Text
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodPayer = arrPayer(Me.cmbPayer.SelectedIndex)
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodAdd = arrAdd(Me.cmbAdd.SelectedIndex)

            ' Without fff the changes stay only in the dataset row and are not sent through
            ' update_table.
            If fff Then
                update_table(Ds_SelectDevice1, sdaSelectDevice, "tblDevice", "fldKodDevice")
            End If

            ' The type table is cleared before Fill so that Rows(0) below is the type just loaded
            ' by txtType.Tag, not a leftover row.
            Ds_SelectDevice1.tblSprType.Clear()

            sdaSelectType.SelectCommand.Parameters("fldKodType").Value = Trim(txtType.Tag)
            sdaSelectType.Fill(Ds_SelectDevice1)
            Dim ii As Integer
            If Ds_SelectDevice1.tblSprType.Count > 0 Then
                ' The new icon replaces the image-list entry at the selected node's
                ' SelectedImageIndex. Every node that uses that index therefore shows the new
                ' picture.
                ii = trv1.SelectedNode.SelectedImageIndex
                Dim byteImageData_element As Byte()

                byteImageData_element = DirectCast(Ds_SelectDevice1.tblSprType.Rows(0).Item("fldIcoType"), Byte())
                Dim ld As MemoryStream

                ld = New MemoryStream(byteImageData_element)
                iml1.Images.Item(ii) = Image.FromStream(ld)
                ld.Close()

            End If
            ' Builds the node text, e.g. type "Printer", model "LJ", serial "123", no inventory
            ' number, state "Repair" gives "Printer (LJ)" + s_snn + "123" + " - Repair". The state
            ' part is the combo's displayed text, not its key.
            Dim label As String
            label = Trim(txtType.Text)
            label = label & " (" + Trim(txtModel.Text) + ")"
            If Trim(txtSerNom.Text) <> "" Then
                label = label + s_snn + Trim(txtSerNom.Text)
            End If

            If Trim(txtInvNom.Text) <> "" Then
                label = label + s_inn + Trim(txtInvNom.Text)
            End If
            label = label + " - " + cmbState.Items(cmbState.SelectedIndex)
            trv1.SelectedNode.Text = label

            ' The Tag is refreshed from the row so the menu handlers later load the right record
            ' by key.
            trv1.SelectedNode.Tag = Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodDevice

            ' control(True) switches back to browse mode and disables btnSave, which the next line
            ' turns back on.
            control(True)
            btnSave.Enabled = True

        End If
        trv1.Select()
    End Sub

    Private Sub txtPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.Leave
        test_int(txtPrice)
    End Sub

    ''' <summary>
    ''' Only remembers the selected node as the one to move. Nothing changes until the move item is
    ''' clicked, which ContextMenu1_Popup enables once t_drop is set.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If trv1.SelectedNode IsNot Nothing Then
            t_drop = trv1.SelectedNode
        End If
    End Sub

    ''' <summary>
    ''' Moves the remembered node t_drop under the selected node, provided the isInside check passes
    ''' and the target device's row has fldKompl set. Otherwise t_drop stays set, so another target
    ''' can be tried.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_move.Click
        If t_drop IsNot Nothing Then
            If trv1.SelectedNode IsNot Nothing AndAlso Not isInside(trv1.SelectedNode, t_drop) Then
                Ds_SelectDevice1.tblDevice.Clear()
                sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = Trim(trv1.SelectedNode.Tag)
                sdaSelectDevice.Fill(Ds_SelectDevice1)
                If Ds_SelectDevice1.tblDevice.Count > 0 Then
                    If Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKompl Then
                        ' strKodDevice carries the moved device's key only while frmPlacing is
                        ' open, then goes back to the "xxx" marker.
                        strKodDevice = t_drop.Tag
                        Dim d As New frmPlacing
                        d.ShowDialog(Me)
                        d.Dispose()
                        strKodDevice = "xxx"
                        t_drop.Remove()
                        Dim l As String
                        ' The shared sdaDevice query is narrowed to one device by appending a
                        ' filter and a parameter. OleDb binds ? placeholders by position, so the
                        ' parameter added last feeds the appended ?. Both are undone right after
                        ' Fill so other uses of sdaDevice get the original text and parameter
                        ' list.
                        Dim sss As String = sdaDevice.SelectCommand.CommandText
                        sdaDevice.SelectCommand.CommandText = sdaDevice.SelectCommand.CommandText + " AND tblDevice.fldKodDevice=? "
                        Dim kodParam As OleDbParameter = sdaDevice.SelectCommand.Parameters.AddWithValue("fldKodDeviceFilter", CStr(t_drop.Tag))
                        Ds_arrival1.tblDevice.Clear()
                        sdaDevice.Fill(Ds_arrival1)
                        sdaDevice.SelectCommand.Parameters.Remove(kodParam)
                        sdaDevice.SelectCommand.CommandText = sss
                        If Ds_arrival1.tblDevice.Count > 0 Then
                            ' Label format here is type, "(model) ", optional serial and inventory
                            ' parts, then " - " and fldName from the joined query.
                            l = Trim(Ds_arrival1.tblDevice(Me.BindingContext(Ds_arrival1, "tblDevice").Position).fldNameType)
                            l = l & " (" & Trim(Ds_arrival1.tblDevice(Me.BindingContext(Ds_arrival1, "tblDevice").Position).fldNameModel) & ") "
                            If Trim(Ds_arrival1.tblDevice(Me.BindingContext(Ds_arrival1, "tblDevice").Position).fldSerNom) <> "" Then
                                l = l + s_snn + Trim(Ds_arrival1.tblDevice(Me.BindingContext(Ds_arrival1, "tblDevice").Position).fldSerNom)
                            End If
                            If Trim(Ds_arrival1.tblDevice(Me.BindingContext(Ds_arrival1, "tblDevice").Position).fldInvNom) <> "" Then
                                l = l + s_inn + Trim(Ds_arrival1.tblDevice(Me.BindingContext(Ds_arrival1, "tblDevice").Position).fldInvNom)
                            End If
                            l = l + " - " + Trim(Ds_arrival1.tblDevice(Me.BindingContext(Ds_arrival1, "tblDevice").Position).fldName)
                            t_drop.Text = l
                        End If

                        ' The same TreeNode object, already detached by Remove, is re-added as a
                        ' child of the target. Its Tag still holds the device key.
                        trv1.SelectedNode.Nodes.Add(t_drop)
                        Ds_SelectDevice1.tblDevice.Clear()
                        sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = t_drop.Tag
                        sdaSelectDevice.Fill(Ds_SelectDevice1)

                        If Ds_SelectDevice1.tblDevice.Count > 0 Then
                            ' The moved device's fldKodDevice1 receives the target node's key, so
                            ' the new parent relation is stored in the row, not just in the tree.
                            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodDevice1 = trv1.SelectedNode.Tag
                            If fff Then
                                update_table(Ds_SelectDevice1, sdaSelectDevice, "tblDevice", "fldKodDevice")

                            End If
                        End If
                        ' Clearing t_drop ends the cut, so the move item is disabled at the next
                        ' popup.
                        t_drop = Nothing
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The move item is enabled only while a node is cut, and the detach item only for nodes that
    ''' have a parent. With no selected node, item_remove keeps whatever state it had before.
    ''' itemSelect and itemS follow enable_DD.
    ''' </summary>
    Private Sub ContextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        If t_drop Is Nothing Then
            item_move.Enabled = False
        Else
            item_move.Enabled = True
        End If
        If trv1.SelectedNode IsNot Nothing Then

            If trv1.SelectedNode.Parent Is Nothing Then
                item_remove.Enabled = False
            Else
                item_remove.Enabled = True
            End If
        End If
        If enable_DD Then
            itemSelect.Visible = True
            itemS.Visible = True
        Else
            itemSelect.Visible = False
            itemS.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Detaches the selected child node after the frmPlacing dialog, relabels it from sdaDevice and
    ''' adds it as a root node. It stores "xxx" as the device's parent key.
    ''' </summary>
    Private Sub MenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_remove.Click
        If trv1.SelectedNode IsNot Nothing Then

            strKodDevice = trv1.SelectedNode.Tag
            Dim d As New frmPlacing
            d.ShowDialog(Me)
            d.Dispose()
            strKodDevice = "xxx"
            ' t_drop is reused as a working variable and set to Nothing at the end, which also
            ' discards any pending cut.
            t_drop = trv1.SelectedNode
            t_drop.Remove()
            Dim l As String
            Dim sss As String = sdaDevice.SelectCommand.CommandText
            ' Same temporary narrowing and restore of sdaDevice as in the move handler.
            sdaDevice.SelectCommand.CommandText = sdaDevice.SelectCommand.CommandText + " AND tblDevice.fldKodDevice=? "
            Dim kodParam As OleDbParameter = sdaDevice.SelectCommand.Parameters.AddWithValue("fldKodDeviceFilter", CStr(t_drop.Tag))
            Ds_arrival1.tblDevice.Clear()
            sdaDevice.Fill(Ds_arrival1)
            sdaDevice.SelectCommand.Parameters.Remove(kodParam)
            sdaDevice.SelectCommand.CommandText = sss
            If Ds_arrival1.tblDevice.Count > 0 Then
                l = Trim(Ds_arrival1.tblDevice(Me.BindingContext(Ds_arrival1, "tblDevice").Position).fldNameType)
                l = l & " (" & Trim(Ds_arrival1.tblDevice(Me.BindingContext(Ds_arrival1, "tblDevice").Position).fldNameModel) & ") "
                If Trim(Ds_arrival1.tblDevice(Me.BindingContext(Ds_arrival1, "tblDevice").Position).fldSerNom) <> "" Then
                    l = l + s_snn + Trim(Ds_arrival1.tblDevice(Me.BindingContext(Ds_arrival1, "tblDevice").Position).fldSerNom)
                End If
                If Trim(Ds_arrival1.tblDevice(Me.BindingContext(Ds_arrival1, "tblDevice").Position).fldInvNom) <> "" Then
                    l = l + s_inn + Trim(Ds_arrival1.tblDevice(Me.BindingContext(Ds_arrival1, "tblDevice").Position).fldInvNom)
                End If
                l = l + " - " + Trim(Ds_arrival1.tblDevice(Me.BindingContext(Ds_arrival1, "tblDevice").Position).fldName)
                t_drop.Text = l
            End If

            trv1.Nodes.Add(t_drop)
            Ds_SelectDevice1.tblDevice.Clear()
            sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = t_drop.Tag
            sdaSelectDevice.Fill(Ds_SelectDevice1)

            If Ds_SelectDevice1.tblDevice.Count > 0 Then
                ' "xxx" is the same marker this code writes when clearing keys, here meaning the
                ' device no longer has a parent.
                Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodDevice1 = "xxx"
                If fff Then
                    update_table(Ds_SelectDevice1, sdaSelectDevice, "tblDevice", "fldKodDevice")
                End If
            End If
            t_drop = Nothing

        End If
    End Sub
    ''' <summary>
    ''' Switches between browse mode (l True: add, delete, modify and tree enabled, save and cancel
    ''' disabled) and edit mode (l False: the reverse).
    ''' </summary>
    Private Sub control(ByVal l As Boolean)
        Me.btnAdd.Enabled = l
        ' btnAdd is forced off whenever bool_reg and L1 are both False, whatever l is.
        If bool_reg = False Then
            If L1 = False Then
                Me.btnAdd.Enabled = False
            End If
        End If

        Me.btnDel.Enabled = l
        Me.trv1.Enabled = l
        Me.btnModify.Enabled = l
        Me.btnSave.Enabled = Not (l)
        Me.btnCancel.Enabled = Not (l)
    End Sub

    ''' <summary>
    ''' Returns to browse mode without touching the dataset. Control values reach the row only in
    ''' btnSave_Click, so nothing from the edit is written.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        control(True)
        trv1.Select()
    End Sub

    ''' <summary>
    ''' Depth-first walk that calls updateTbl for node t and then for each descendant. For example,
    ''' a root with two children, one of which has a child, gives four updates with the same place
    ''' key.
    ''' </summary>
    Private Sub moveOnPlace(ByVal t As TreeNode, ByVal k As String)
        updateTbl(t.Tag, k)
        If t.GetNodeCount(False) > 0 Then
            For i As Integer = 0 To t.GetNodeCount(False) - 1
                moveOnPlace(t.Nodes(i), k)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Loads one device row by key and sets its place to kodPlace. It puts the "xxx" marker into
    ''' depot and people, so the device keeps only the new place.
    ''' </summary>
    Private Sub updateTbl(ByVal kodDevice As String, ByVal kodPlace As String)
        Ds_SelectDevice1.tblDevice.Clear()
        sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = kodDevice
        sdaSelectDevice.Fill(Ds_SelectDevice1)
        If Ds_SelectDevice1.tblDevice.Count > 0 Then
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodPlace = kodPlace
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodDepot = "xxx"
            Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldKodPeople = "xxx"
            ' EndCurrentEdit commits the pending edit on the bound row before update_table reads
            ' it.
            Me.BindingContext(Ds_SelectDevice1, "tblDevice").EndCurrentEdit()
            If fff Then
                update_table(Ds_SelectDevice1, sdaSelectDevice, "tblDevice", "fldKodDevice")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works only on root nodes. Child nodes get message s8, because their placement follows their
    ''' parent.
    ''' </summary>
    Private Sub item_Place_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_Place.Click
        If trv1.SelectedNode IsNot Nothing Then
            If trv1.SelectedNode.Parent Is Nothing Then
                ' The shared selection variables are reset before frmShowPlace opens. If the
                ' dialog closes without a choice, enable_SelectPlace stays False and nothing is
                ' moved.
                strKodPlace = "xxx"
                enable_SelectPlace = False
                strTextPlace = ""
                Dim d As New frmShowPlace
                d.ShowDialog(Me)
                d.Dispose()
                If enable_SelectPlace Then
                    addHistoryPlace(trv1.SelectedNode.Tag, strKodPlace)
                    strKodDevice = trv1.SelectedNode.Tag
                    Dim p As New frmPlacing
                    p.ShowDialog(Me)
                    p.Dispose()
                    strKodDevice = "xxx"
                    ' moveOnPlace has to run before Remove because it walks the node's children to
                    ' update every nested device. The node then leaves this form's tree.
                    moveOnPlace(trv1.SelectedNode, strKodPlace)
                    trv1.SelectedNode.Remove()

                End If
                ' Reset again so a later caller cannot see a stale selection flag.
                enable_SelectPlace = False
                trv1.Select()
            Else
                MsgBox(s8, MsgBoxStyle.Exclamation, s6)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Offers to record a move history entry, but only for devices whose row has fldHistoryMove
    ''' set.
    ''' </summary>
    Private Sub addHistoryPlace(ByVal kodDevice As String, ByVal kodPlace As String)
        Dim res As DialogResult
        Ds_SelectDevice1.tblDevice.Clear()
        sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = kodDevice
        sdaSelectDevice.Fill(Ds_SelectDevice1)
        If Ds_SelectDevice1.tblDevice.Count > 0 Then

            If Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldHistoryMove Then

                ' The MsgBoxResult is held in a DialogResult. OK has the value 1 in both
                ' enumerations, so the comparison on the next line matches a click on OK.
                res = MsgBox(s16, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s6)

                If res = Windows.Forms.DialogResult.OK Then
                    strKodDevice = kodDevice
                    ' strKodDevice and intTypeMove are set before frmAddHistoryMove opens so that
                    ' the dialog can read them.
                    intTypeMove = 1
                    Dim d As New frmAddHistoryMove
                    d.ShowDialog(Me)
                    d.Dispose()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow as item_Place_Click, with a person chosen in frmShowPeople and stored in
    ''' strKodPeople. moveOnPeople then applies it to the node and all its descendants before the
    ''' node is removed.
    ''' </summary>
    Private Sub item_People_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_People.Click
        If trv1.SelectedNode IsNot Nothing Then
            If trv1.SelectedNode.Parent Is Nothing Then
                strKodPeople = "xxx"
                enable_SelectPeople = False
                strTextPeople = ""
                Dim d As New frmShowPeople
                d.ShowDialog(Me)
                d.Dispose()
                If enable_SelectPeople Then
                    addHistoryPeople(trv1.SelectedNode.Tag, strKodPeople)
                    strKodDevice = trv1.SelectedNode.Tag
                    Dim p As New frmPlacing
                    p.ShowDialog(Me)
                    p.Dispose()
                    strKodDevice = "xxx"
                    moveOnPeople(trv1.SelectedNode, strKodPeople)
                    trv1.SelectedNode.Remove()
                End If
                enable_SelectPeople = False

                trv1.Select()
            Else
                MsgBox(s8, MsgBoxStyle.Exclamation, s6)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same check and prompt as addHistoryPlace: the history dialog opens only if fldHistoryMove is
    ''' set and the user confirms.
    ''' </summary>
    Private Sub addHistoryPeople(ByVal kodDevice As String, ByVal kodPeople As String)
        Dim res As DialogResult
        Ds_SelectDevice1.tblDevice.Clear()
        sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = kodDevice
        sdaSelectDevice.Fill(Ds_SelectDevice1)
        If Ds_SelectDevice1.tblDevice.Count > 0 Then

            If Ds_SelectDevice1.tblDevice(Me.BindingContext(Ds_SelectDevice1, "tblDevice").Position).fldHistoryMove Then

                res = MsgBox(s16, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s6)

                If res = Windows.Forms.DialogResult.OK Then
                    strKodDevice = kodDevice
                    intTypeMove = 1
                    Dim d As New frmAddHistoryMove
                    d.ShowDialog(Me)
                    d.Dispose()
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Same depth-first walk as moveOnPlace, calling updateTblPeople once for the node and once for
    ''' each descendant.
    ''' </summary>
    Private Sub moveOnPeople(ByVal t As TreeNode, ByVal k As String)
        updateTblPeople(t.Tag, k)
        If t.GetNodeCount(False) > 0 Then
            For i As Integer = 0 To t.GetNodeCount(False) - 1
                moveOnPeople(t.Nodes(i), k)
            Next
        End If
    End Sub

End Class
