Imports System.Data.OleDb

Partial Public Class frmDevicePeople
    Inherits parent

    ''' <summary>
    ''' Shows the person whose code is the Tag of the selected trv1 node, from the cached
    ''' tblSprPeople; btnPlace opens only when that person's workplace code is found in tblSprPlace
    ''' and is not "xxx".
    ''' </summary>
    Private Sub add_inf()
        Dim p As ds_DevicePeople.tblSprPeopleRow = Ds_DevicePeople1.tblSprPeople.FindByfldKodPeople(CStr(trv1.SelectedNode.Tag) & "")

        ' It is switched off first, so an unknown person or workplace leaves it disabled.
        btnPlace.Enabled = False

        If Not p Is Nothing Then
            txtFio.Text = p.fldFio
            txtTn.Text = p.fldTn
            txtPhone.Text = p.fldPhone
            txtDol.Text = p.fldDol
            txtNetName.Text = p.fldNetName
            txtAdr.Text = p.fldAdr
            txtNote.Text = p.fldNote

            ' The table is cleared before and after the fill, so it holds only this one lookup and
            ' keeps nothing afterwards.
            Ds_SeleDomainPeople1.tblSprPlace.Clear()
            sdaPlace.SelectCommand.Parameters("fldKodPlace").Value = p.fldKodPlace
            sdaPlace.Fill(Ds_SeleDomainPeople1)
            If (Ds_SeleDomainPeople1.tblSprPlace.Count > 0) And (Trim(p.fldKodPlace) <> "xxx") Then
                btnPlace.Enabled = True
            End If
            Ds_SeleDomainPeople1.tblSprPlace.Clear()
        End If
    End Sub

    Private Sub txtclear()
        txtFio.Text = ""
        txtTn.Text = ""
        txtPhone.Text = ""
        txtDol.Text = ""
        txtNetName.Text = ""
        txtAdr.Text = ""
        txtNote.Text = ""
        btnPlace.Enabled = False
    End Sub

    Private Sub addHistoryPeople(ByVal kodDevice As String, ByVal kodPlace As String)
        Ds_SelectDevicePeopleM1.tblDevice.Clear()
        sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = kodDevice
        sdaSelectDevice.Fill(Ds_SelectDevicePeopleM1)
        ' A row is read only if the device exists; the row taken is the one at tblDevice's binding
        ' position. The dialog is offered only when the device's fldHistoryMove flag is set.
        If Ds_SelectDevicePeopleM1.tblDevice.Count > 0 AndAlso Ds_SelectDevicePeopleM1.tblDevice(BindingContext(Ds_SelectDevicePeopleM1, "tblDevice").Position).fldHistoryMove Then
            If MsgBox(s6, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s2) = MsgBoxResult.Ok Then
                ' frmAddHistoryMove gets the device through strKodDevice and the move kind through
                ' intTypeMove, which are set just before it opens.
                strKodDevice = kodDevice
                intTypeMove = 3
                Dim frm2 As New frmAddHistoryMove()
                frm2.ShowDialog(Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives the device to a person and sets its workplace and warehouse codes to "xxx", so only
    ''' the person field holds a code; the row is written back only while fff is true.
    ''' </summary>
    Private Sub updateTblPeople(ByVal kodDevice As String, ByVal kodPeople As String)
        Ds_SelectDevicePeopleM1.tblDevice.Clear()
        sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = kodDevice
        sdaSelectDevice.Fill(Ds_SelectDevicePeopleM1)
        If Ds_SelectDevicePeopleM1.tblDevice.Count > 0 Then
            Ds_SelectDevicePeopleM1.tblDevice(BindingContext(Ds_SelectDevicePeopleM1, "tblDevice").Position).fldKodPeople = kodPeople
            Ds_SelectDevicePeopleM1.tblDevice(BindingContext(Ds_SelectDevicePeopleM1, "tblDevice").Position).fldKodPlace = "xxx"
            Ds_SelectDevicePeopleM1.tblDevice(BindingContext(Ds_SelectDevicePeopleM1, "tblDevice").Position).fldKodDepot = "xxx"
            If fff Then update_table(Ds_SelectDevicePeopleM1, sdaSelectDevice, "tblDevice", "fldKodDevice")
        End If
    End Sub

    ''' <summary>
    ''' Moves the node's device and then, depth first, every device under it. A computer node with
    ''' monitor and keyboard children makes three updates, all to warehouse k.
    ''' </summary>
    Private Sub moveOnDepot(ByVal t As System.Windows.Forms.TreeNode, ByVal k As String)
        updateTblDepot(t.Tag, k)
        ' GetNodeCount(False) counts only direct children; the recursive call reaches the deeper
        ' levels.
        If t.GetNodeCount(False) > 0 Then
            For j As Integer = 0 To t.GetNodeCount(False) - 1
                moveOnDepot(t.Nodes(j), k)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The mirror of updateTblPeople: only the warehouse code is set, and the person and workplace
    ''' codes become "xxx".
    ''' </summary>
    Private Sub updateTblDepot(ByVal kodDevice As String, ByVal kodDepot As String)
        Ds_SelectDevicePeopleM1.tblDevice.Clear()
        sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = kodDevice
        sdaSelectDevice.Fill(Ds_SelectDevicePeopleM1)
        If Ds_SelectDevicePeopleM1.tblDevice.Count > 0 Then
            Ds_SelectDevicePeopleM1.tblDevice(BindingContext(Ds_SelectDevicePeopleM1, "tblDevice").Position).fldKodPeople = "xxx"
            Ds_SelectDevicePeopleM1.tblDevice(BindingContext(Ds_SelectDevicePeopleM1, "tblDevice").Position).fldKodPlace = "xxx"
            Ds_SelectDevicePeopleM1.tblDevice(BindingContext(Ds_SelectDevicePeopleM1, "tblDevice").Position).fldKodDepot = kodDepot
            If fff Then update_table(Ds_SelectDevicePeopleM1, sdaSelectDevice, "tblDevice", "fldKodDevice")
        End If
    End Sub

    ''' <summary>
    ''' Hands the selected device to frmDetailsDevice through the shared globals, with "xxx" and
    ''' empty_Dev when no device is selected. After the dialog, enable_Add reloads the devices and
    ''' enable_Device only relabels the node.
    ''' </summary>
    Private Sub det()
        If Not trv2.SelectedNode Is Nothing Then
            strKodDevice = trv2.SelectedNode.Tag
            strTextDevice = trv2.SelectedNode.Text
        Else
            strKodDevice = "xxx"
            strTextDevice = empty_Dev
        End If

        strKodPlace = "xxx"
        ' A person node must be selected in trv1 here.
        strKodPeople = trv1.SelectedNode.Tag
        strKodDepot = "xxx"
        ' Both flags are cleared before the dialog, so only what the dialog sets is acted on
        ' afterwards.
        enable_Device = False
        enable_Add = False
        Dim F As New frmDetailsDevice
        F.ShowDialog(Me)
        If enable_Add Then
            add_device()
        ElseIf enable_Device Then
            trv2.SelectedNode.Text = strTextDevice
        End If
        ' The flag is reset so that a later dialog does not see this one's value.
        enable_Device = False
    End Sub

    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        ' Moving is offered only while t_drop holds a node, and removing only for a device that
        ' sits under another device.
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

    ''' <summary>
    ''' Only top-level device nodes go to a warehouse, and child nodes get the s1 message. The steps
    ''' are: choose a warehouse, optionally add a history record, run frmPlacing, move the whole
    ''' subtree, then drop the node.
    ''' </summary>
    Private Sub item_depot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_depot.Click
        If Not trv2.SelectedNode Is Nothing Then
            If trv2.SelectedNode.Parent Is Nothing Then
                ' Reset first, so the chosen warehouse comes only from this frmSeleDepot dialog.
                strKodDepot = "xxx"
                Dim A As New frmSeleDepot
                A.ShowDialog(Me)
                If enable_Depot Then
                    ' The history record is offered before moveOnDepot changes the device row.
                    addHistoryPeople(trv2.SelectedNode.Tag, strKodDepot)
                    strKodDevice = trv2.SelectedNode.Tag
                    Dim F As New frmPlacing
                    F.ShowDialog(Me)
                    strKodDevice = "xxx"
                    ' This must run before Remove, while SelectedNode is still the moved device.
                    moveOnDepot(trv2.SelectedNode, strKodDepot)
                    trv2.SelectedNode.Remove()
                    trv1.Select()
                    enable_Depot = False
                End If
            Else
                MsgBox(s1, MsgBoxStyle.Exclamation, s2)
            End If
        End If
    End Sub

    Private Sub item_details_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_details.Click
        Det_Add = True
        det()
    End Sub

    Private Sub item_ShowOutlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_ShowOutlay.Click
        If Not trv2.SelectedNode Is Nothing Then
            kod_show = 3
            type_Move = 5
            strKodDevice = trv2.SelectedNode.Tag
            strKodPeople = "xxx"
            strKodPlace = "xxx"
            strKodDepot = "xxx"
            Ds_DevicePeopleMotion1.Clear()
            Dim s As String = sdaMotion.SelectCommand.CommandText
            ' The WHERE clause and its ? parameter are added to the shared sdaMotion only for this
            ' fill; the original text and parameter list are restored below on both branches.
            sdaMotion.SelectCommand.CommandText = s & " WHERE tblMotionOutlay.fldKodDevice=?"
            Dim p As OleDbParameter = sdaMotion.SelectCommand.Parameters.AddWithValue("fldKodDeviceFilter", Trim(strKodDevice))
            sdaMotion.Fill(Ds_DevicePeopleMotion1)
            If Ds_DevicePeopleMotion1.tblMotionOutlay.Count = 0 Then
                MsgBox(s3, MsgBoxStyle.Exclamation, s2)
            Else
                Dim ff As New frmShow
                ff.ShowDialog(Me)
                ' kod_show goes back to 0 only after frmShow has been shown.
                kod_show = 0
            End If
            ' Restoring here keeps later fills through sdaMotion unfiltered.
            sdaMotion.SelectCommand.CommandText = s
            sdaMotion.SelectCommand.Parameters.Remove(p)
            Ds_DevicePeopleMotion1.Clear()
        End If
    End Sub

    Private Sub itemHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemHistory.Click
        If Not trv2.SelectedNode Is Nothing Then
            strKodDevice = trv2.SelectedNode.Tag
            Ds_HistoryPeople1.Clear()
            sdaHistory.SelectCommand.Parameters("fldKodDevice").Value = strKodDevice
            sdaHistory.Fill(Ds_HistoryPeople1)
            ' With no service history, the viewer opens only after the user accepts s4; otherwise
            ' it opens directly.
            If Ds_HistoryPeople1.tblHistoryService.Count = 0 Then
                If MsgBox(s4, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, s2) = MsgBoxResult.Ok Then
                    Dim ff As New frmShowHistoryService
                    ff.ShowDialog(Me)
                End If
            Else
                Dim ff As New frmShowHistoryService
                ff.ShowDialog(Me)
            End If
            Ds_HistoryPeople1.Clear()
        End If
    End Sub

    Private Sub itemHistoryMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemHistoryMove.Click
        If Not trv2.SelectedNode Is Nothing Then
            strKodDevice = trv2.SelectedNode.Tag
            ' ExecuteScalar returns Nothing when the device has no tblHistoryMove rows, and then
            ' the s5 message is shown instead of the viewer.
            Dim cm As New OleDbCommand("SELECT fldKodMove FROM tblHistoryMove WHERE fldKodDevice=?", odc)
            cm.Parameters.AddWithValue("fldKodDevice", strKodDevice)
            odc.Open()
            Dim st_exp As Object = cm.ExecuteScalar
            odc.Close()
            If Not st_exp Is Nothing Then
                Dim ff As New frmShowHistoryMove
                ff.ShowDialog(Me)
            Else
                MsgBox(s5, MsgBoxStyle.Information, s2)
            End If
        End If
    End Sub

End Class
