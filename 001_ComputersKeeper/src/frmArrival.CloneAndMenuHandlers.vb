' Runs the context-menu actions for the device tree on the arrival form, including cloning device
' records in the database. Each handler reads the selected node's Tag as a device code and stores
' it in a shared field such as strKodDevice. It then opens a dialog or closes the form, so the
' next form can read that field. Cloning starts at a top-level node: add_record copies one
' tblDevice row under a new code, and clone_Device repeats this for the child nodes, passing down
' the new parent code so the copied subtree keeps its parent links.
Partial Public Class frmArrival
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' Reloads one device by code and sets its person to kodPeople and its depot and place to
    ''' "xxx". It edits the row at the binding context's current position, not always row 0.
    ''' EndCurrentEdit commits the binding edit before the optional write-back, which runs only when
    ''' fff is True.
    ''' </summary>
    Private Sub updateTblPeople(ByVal kodDevice As String, ByVal kodPeople As String)
        Me.Ds_SelectDevice1.tblDevice.Clear()
        Me.sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = kodDevice
        Me.sdaSelectDevice.Fill(Me.Ds_SelectDevice1)
        If Me.Ds_SelectDevice1.tblDevice.Count > 0 Then
            Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodPeople = kodPeople
            Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodDepot = "xxx"
            Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodPlace = "xxx"
            Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").EndCurrentEdit()
            If fff = True Then
                update_table(Me.Ds_SelectDevice1, Me.sdaSelectDevice, "tblDevice", "fldKodDevice")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Accepts the selected device only when its fldRas flag is True. In that case it sets
    ''' enable_DeviceDepot and strKodDevice and closes the form, so the calling code can read them.
    ''' If no row matches the code, nothing happens.
    ''' </summary>
    Private Sub itemSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemSelect.Click

        If trv1.SelectedNode Is Nothing Then Exit Sub
        Me.Ds_SelectDevice1.tblDevice.Clear()
        ' The Tag is trimmed here and again when it is stored in strKodDevice, so the query and
        ' the stored code use the same value.
        Me.sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = Trim(trv1.SelectedNode.Tag)
        Me.sdaSelectDevice.Fill(Me.Ds_SelectDevice1)
        If Me.Ds_SelectDevice1.tblDevice.Count > 0 Then
            If Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldRas = True Then
                enable_DeviceDepot = True
                strKodDevice = Trim(trv1.SelectedNode.Tag)
                Me.Close()

            Else
                MsgBox(s9, MsgBoxStyle.Exclamation, s6)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Sets the shared mode fields and clears the three other codes to "xxx" before filtering
    ''' outlay motions by the selected device.
    ''' </summary>
    Private Sub item_showOutlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_showOutlay.Click
        If trv1.SelectedNode Is Nothing Then Exit Sub
        kod_show = 3
        type_Move = 6
        strKodDevice = trv1.SelectedNode.Tag
        strKodPeople = "xxx"
        strKodPlace = "xxx"
        strKodDepot = "xxx"

        Ds_ShowOutlayDepotDevice1.Clear()
        Dim dd As String
        ' Saves the designer command text so the WHERE clause appended next can be removed
        ' afterwards. Without this, each click would append another WHERE to the same command.
        dd = Me.sdaMotion.SelectCommand.CommandText
        ' Quotes in the code are doubled for the SQL literal, for example O'1 becomes O''1.
        Me.sdaMotion.SelectCommand.CommandText += " WHERE tblMotionOutlay.fldKodDevice='" & Replace(Trim(strKodDevice), "'", "''") & "'"

        Me.sdaMotion.Fill(Me.Ds_ShowOutlayDepotDevice1)
        If Ds_ShowOutlayDepotDevice1.tblMotionOutlay.Count = 0 Then
            MsgBox(s10, MsgBoxStyle.Exclamation, s6)
        Else
            Dim frmShow1 As New frmShow
            frmShow1.ShowDialog(Me)
            frmShow1.Dispose()
            ' kod_show goes back to 0 only after the dialog is shown. When no motions are found it
            ' stays at 3.
            kod_show = 0
        End If
        Me.sdaMotion.SelectCommand.CommandText = dd
        Ds_ShowOutlayDepotDevice1.Clear()

    End Sub

    ''' <summary>
    ''' Loads service history for the selected device. When none exists, the user can still open the
    ''' history form by pressing OK. The dataset is cleared afterwards in both cases.
    ''' </summary>
    Private Sub itemHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemHistory.Click
        If trv1.SelectedNode Is Nothing Then Exit Sub
        strKodDevice = trv1.SelectedNode.Tag

        Ds_HistoryDepot1.Clear()
        Me.sdaHistory.SelectCommand.Parameters("fldKodDevice").Value = strKodDevice

        Me.sdaHistory.Fill(Ds_HistoryDepot1)
        If Ds_HistoryDepot1.tblHistoryService.Count = 0 Then
            If MsgBox(s11, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s6) = MsgBoxResult.Ok Then
                Dim frmShow1 As New frmShowHistoryService
                frmShow1.ShowDialog(Me)
                frmShow1.Dispose()
            End If
        Else
            Dim frmShow1 As New frmShowHistoryService
            frmShow1.ShowDialog(Me)
            frmShow1.Dispose()
        End If
        Ds_HistoryDepot1.Clear()
    End Sub

    Private Sub itemHistoryMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemHistoryMove.Click
        If trv1.SelectedNode Is Nothing Then Exit Sub
        ' Any non-empty result from tblCommand1 counts as proof that at least one move record
        ' exists for this device.
        If tblCommand1("select top 1 fldKodMove FROM tblHistoryMove where fldKodDevice='" & Replace(CStr(trv1.SelectedNode.Tag), "'", "''") & "' ") <> "" Then
            strKodDevice = trv1.SelectedNode.Tag
            Dim frmShowHistoryMove1 As New frmShowHistoryMove
            frmShowHistoryMove1.ShowDialog(Me)
            frmShowHistoryMove1.Dispose()
        Else
            MsgBox(s12, MsgBoxStyle.Information, s6)
        End If

    End Sub

    ''' <summary>
    ''' Clones are allowed only for top-level nodes. If the node's code is no longer in tblDevice,
    ''' the stale node is removed instead.
    ''' </summary>
    Private Sub item_clone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_clone.Click
        Dim K1, K2 As Integer
        Dim t1, t2 As TreeNode

        If trv1.SelectedNode Is Nothing Then
            Exit Sub
        End If

        t1 = trv1.SelectedNode
        If trv1.SelectedNode.Parent Is Nothing Then
            If tblCommand1("select fldKodDevice from tblDevice where fldKodDevice='" & Replace(CStr(t1.Tag), "'", "''") & "' ") <> "" Then
                ' enable_Clone is reset first, so it is True afterwards only if frmCopysOfClone
                ' set it, together with n_Copy.
                enable_Clone = False
                Dim frmCopysOfClone1 As New frmCopysOfClone
                frmCopysOfClone1.ShowDialog(Me)
                frmCopysOfClone1.Dispose()
            Else
                t1.Remove()
                Exit Sub
            End If

            If enable_Clone = True Then

                ' Only copy counts from 1 to 10 are accepted.
                If (n_Copy > 0) And (n_Copy <= 10) Then


                    ' Each pass clones the original t1, not the previous copy. The new node is
                    ' inserted at t1's current index, which pushes t1 down. Example: with t1 at
                    ' index 2 and n_Copy = 3, the copies land at 2, 3 and 4 in creation order, and
                    ' t1 ends at 5.
                    For K1 = 1 To n_Copy
                        t2 = t1.Clone
                        clone_Device(t2, "xxx")
                        K2 = t1.Index
                        trv1.Nodes.Insert(K2, t2)
                        trv1.SelectedNode = trv1.Nodes(K2)
                    Next
                Else
                    MsgBox(s13, MsgBoxStyle.Exclamation, s6)
                End If
                ' Both flags are cleared on the accepted path and on the rejected path, so the
                ' next clone starts fresh.
                enable_Clone = False
                n_Copy = 0
            End If
        Else
            MsgBox(s14, MsgBoxStyle.Exclamation, s6)
        End If
    End Sub

    ''' <summary>
    ''' Inserts a database copy of the node's device with kod1 as its parent code, retags the node,
    ''' then recurses into the children with the new code. The top call passes "xxx" as the parent.
    ''' When add_record returns "xxx", the children are skipped and keep their old tags.
    ''' </summary>
    Private Sub clone_Device(ByRef t_clone As TreeNode, ByVal kod1 As String)
        Dim t_clone2 As TreeNode

        Dim Kod_Device As String

        Kod_Device = add_record(t_clone, kod1)
        If Kod_Device <> "xxx" Then
            For Each t_clone2 In t_clone.Nodes
                clone_Device(t_clone2, Kod_Device)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Copies a device row through ItemArray under a new code from add_tmp, keeps the source code
    ''' in fldKodDeviceOld, and retags the node.
    ''' </summary>
    Private Sub add_rec(ByRef t1 As TreeNode)

        Dim kod2 As String
        Dim K1 As Integer

        Dim dr1 As DataRow

        kod2 = t1.Tag

        Me.Ds_SelectDevice1.tblDevice.Clear()
        Me.sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = kod2

        Me.sdaSelectDevice.Fill(Me.Ds_SelectDevice1)
        If Me.Ds_SelectDevice1.tblDevice.Count > 0 Then
            dr1 = Me.Ds_SelectDevice1.Tables("tblDevice").NewRow
            dr1.ItemArray = Me.Ds_SelectDevice1.Tables("tblDevice").Rows(0).ItemArray
            dr1.Item("fldKodDeviceOld") = dr1.Item("fldKodDevice")

            add_tmp(dr1, "fldKodDevice")

            t1.Tag = dr1.Item("fldKodDevice")
            ' When the copied row has a parent code, it looks up rows whose old code equals that
            ' parent, so the copy can point at the parent's copy. If several rows match, the last
            ' one wins.
            If Trim(dr1.Item("fldKodDevice1")) <> "xxx" Then
                Me.Ds_OldKodDevice1.Clear()
                Me.sdaOld.SelectCommand.Parameters("fldKodDeviceOld").Value = dr1.Item("fldKodDevice1")
                Me.sdaOld.Fill(Me.Ds_OldKodDevice1)
                If Me.Ds_OldKodDevice1.tblDevice.Count > 0 Then
                    For K1 = 0 To Me.Ds_OldKodDevice1.tblDevice.Count - 1
                        dr1.Item("fldKodDevice1") = Me.Ds_OldKodDevice1.tblDevice(K1).fldKodDevice
                    Next
                End If
                Me.Ds_OldKodDevice1.Clear()

            End If

            ' Rows are removed so that only dr1 is added and written back.
            Me.Ds_SelectDevice1.tblDevice.Rows.Clear()

            add_Row(Me.Ds_SelectDevice1, dr1, "tblDevice", "fldKodDevice")
            Me.BindingContext(Ds_SelectDevice1, "tblDevice").EndCurrentEdit()

            If fff = True Then
                update_table(Me.Ds_SelectDevice1, Me.sdaSelectDevice, "tblDevice", "fldKodDevice", dr1)
            End If

        End If
        Me.Ds_SelectDevice1.tblDevice.Clear()
    End Sub

    ''' <summary>
    ''' Returns the new device code after inserting and saving a copy of the row tagged on t, or
    ''' "xxx" when the source row is not found.
    ''' </summary>
    Private Function add_record(ByRef t As TreeNode, ByVal kod1 As String) As String
        Dim dr_add As DataRow
        Dim dr_node As DataRow
        ' Errors from clearing the dataset are ignored so the copy can continue.
        Try
            dsDev.Clear()
        Catch exp As Exception
        End Try

        da2Dev.SelectCommand.CommandText = "select tblDevice.* from tblDevice WHERE tblDevice.fldKodDevice='" & Replace(CStr(t.Tag), "'", "''") & "' "

        ' The source row is filled into tblDevice1, which keeps it apart from tblDevice, where the
        ' new row is added and saved.
        da2Dev.Fill(dsDev, "tblDevice1")

        If dsDev.Tables("tblDevice1").Rows.Count > 0 Then
            dr_node = dsDev.Tables("tblDevice1").Rows(0)
            dr_add = dsDev.Tables("tblDevice").NewRow
            add_tmp(dr_add, "fldKodDevice")

            dr_add.Item("fldKodModel") = dr_node.Item("fldKodModel")
            dr_add.Item("fldKodType") = dr_node.Item("fldKodType")
            dr_add.Item("fldKodPlace") = dr_node.Item("fldKodPlace")
            dr_add.Item("fldKodPeople") = dr_node.Item("fldKodPeople")
            dr_add.Item("fldKodDepot") = dr_node.Item("fldKodDepot")
            dr_add.Item("fldKodSupplier") = dr_node.Item("fldKodSupplier")
            dr_add.Item("fldSerNom") = dr_node.Item("fldSerNom")
            dr_add.Item("fldInvNom") = dr_node.Item("fldInvNom")
            dr_add.Item("fldWayBillNom") = dr_node.Item("fldWayBillNom")
            dr_add.Item("fldWayBillDate") = dr_node.Item("fldWayBillDate")
            dr_add.Item("fldBillNom") = dr_node.Item("fldBillNom")
            dr_add.Item("fldBillDate") = dr_node.Item("fldBillDate")
            dr_add.Item("fldDatePost") = dr_node.Item("fldDatePost")
            dr_add.Item("fldPayNom") = dr_node.Item("fldPayNom")
            dr_add.Item("fldPayDate") = dr_node.Item("fldPayDate")
            dr_add.Item("fldGarNom") = dr_node.Item("fldGarNom")
            dr_add.Item("fldGarDate") = dr_node.Item("fldGarDate")
            dr_add.Item("fldGarPeriod") = dr_node.Item("fldGarPeriod")
            dr_add.Item("fldGarTo") = dr_node.Item("fldGarTo")
            dr_add.Item("fldPrice") = dr_node.Item("fldPrice")
            dr_add.Item("fldKodState") = dr_node.Item("fldKodState")
            dr_add.Item("fldKodDriver") = dr_node.Item("fldKodDriver")
            dr_add.Item("fldMakeDate") = dr_node.Item("fldMakeDate")
            dr_add.Item("fldLiquidate") = dr_node.Item("fldLiquidate")
            dr_add.Item("fldKodLiquidate") = dr_node.Item("fldKodLiquidate")
            dr_add.Item("fldKompl") = dr_node.Item("fldKompl")
            dr_add.Item("fldDatePlacing") = dr_node.Item("fldDatePlacing")
            dr_add.Item("fldFioPlacing") = dr_node.Item("fldFioPlacing")
            dr_add.Item("fldKodPlacing") = dr_node.Item("fldKodPlacing")
            dr_add.Item("fldProf") = dr_node.Item("fldProf")
            dr_add.Item("fldHistoryProf") = dr_node.Item("fldHistoryProf")
            dr_add.Item("fldHistoryMove") = dr_node.Item("fldHistoryMove")
            ' The parent link is the code passed by the caller, not the source's own parent. The
            ' source code itself is kept in fldKodDeviceOld, and fldOperator records user_fio.
            dr_add.Item("fldKodDevice1") = kod1
            dr_add.Item("fldNote") = dr_node.Item("fldNote")
            dr_add.Item("fldRas") = dr_node.Item("fldRas")
            dr_add.Item("fldKodDeviceOld") = dr_node.Item("fldKodDevice")
            dr_add.Item("fldCourseU") = dr_node.Item("fldCourseU")
            dr_add.Item("fldPriceU") = dr_node.Item("fldPriceU")
            dr_add.Item("fldKodPayer") = dr_node.Item("fldKodPayer")
            dr_add.Item("fldKodAdd") = dr_node.Item("fldKodAdd")
            dr_add.Item("fldOperator") = user_fio

            add_Row(dsDev, dr_add, "tblDevice", "fldKodDevice")
            update_table(dsDev, daDev, "tblDevice", "fldKodDevice", dr_add, True, 1)
            ' The node now carries the new code, so the caller's recursion sees the copied
            ' subtree.
            t.Tag = dr_add.Item("fldKodDevice")
            add_record = t.Tag

        Else
            add_record = "xxx"
        End If
    End Function

    ''' <summary>
    ''' Passes the selected device code to the report dialog through strKodDevice.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        If trv1.SelectedNode Is Nothing Then Exit Sub
        strKodDevice = trv1.SelectedNode.Tag
        Dim frmRepo_SelectDepotDevice1 As New repo_SeleDevice

        frmRepo_SelectDepotDevice1.ShowDialog(Me)
        frmRepo_SelectDepotDevice1.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the Tag of each top-level node into Arr_Motion, because GetNodeCount(False) counts
    ''' only root nodes. It then sets K_Motion, Kod_S and Kod_Form before opening frmYourSelect.
    ''' Arr_Motion must have at least K_Motion slots.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        Dim K As Integer
        K_Motion = trv1.GetNodeCount(False)
        For K = 0 To K_Motion - 1
            Arr_Motion(K) = trv1.Nodes.Item(K).Tag
        Next
        Kod_S = "1"
        Kod_Form = "2"
        Dim frmYourSelect1 As New frmYourSelect
        frmYourSelect1.ShowDialog(Me)
        frmYourSelect1.Dispose()

    End Sub

    ''' <summary>
    ''' Does the same as MenuItem10_Click, with the same shared fields and dialog.
    ''' </summary>
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        Dim K As Integer
        K_Motion = trv1.GetNodeCount(False)
        For K = 0 To K_Motion - 1
            Arr_Motion(K) = trv1.Nodes.Item(K).Tag
        Next
        Kod_S = "1"
        Kod_Form = "2"
        Dim frmYourSelect1 As New frmYourSelect
        frmYourSelect1.ShowDialog(Me)
        frmYourSelect1.Dispose()

    End Sub

End Class
