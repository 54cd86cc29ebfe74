' Loads the device chosen in the tree view into the form's controls, and opens searches and
' reports for that device. A load clears three tables of the typed dataset and fills the device
' table, using the node's Tag as the key. It then uses the device's model and type codes to fill
' the two lookup tables. Finally it copies each column into a text box, check box, date box
' (through Set_RecDate) or combo box (through set_index). The other handlers assign outer
' variables such as strKodDevice, the date bounds and the where fragments, and then open a modal
' dialog. Option Strict Off lets text and numbers mix without casts, which the currency
' calculation depends on.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class frmArrival
    Inherits Computers_Keeper.parent


    ''' <summary>
    ''' Performs the same load as trv1_AfterSelect, but first calls control with False. It does not
    ''' fill the rate, foreign price, payer or add fields, so those keep whatever values they held
    ''' before.
    ''' </summary>
    Private Sub m()

        ' With no node selected the sub does nothing, so the controls keep their old values.
        If (Me.trv1.SelectedNode Is Nothing) = False Then

            Call control(False)

            ' DataAdapter.Fill adds rows to the ones already in a table. Clearing the device and
            ' both lookup tables first means the count tests and the binding positions below see
            ' only the rows for this selection, not rows left from the previous device.
            Me.Ds_SelectDevice1.tblDevice.Clear()
            Me.Ds_SelectDevice1.tblSprModel.Clear()
            Me.Ds_SelectDevice1.tblSprType.Clear()

            ' The node's Tag carries the device key. It is trimmed before it becomes the query
            ' parameter, so padding in the stored key does not stop a match.
            Me.sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = Trim(CType(Me.trv1.SelectedNode.Tag, String))

            Me.sdaSelectDevice.Fill(Me.Ds_SelectDevice1)

            ' When the key finds no row, the user only gets the s5 message with caption s2, and
            ' the controls are not refreshed.
            If Me.Ds_SelectDevice1.tblDevice.Count > 0 Then

                ' Each value is read from the row at the form's current binding position for
                ' tblDevice, not from a fixed index. The type and model codes are kept in the Tag
                ' of their text boxes, because the two lookup queries below are driven from those
                ' Tags.
                Me.txtType.Tag = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodType
                Me.txtModel.Tag = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodModel

                ' Both parameters must be set before either Fill runs. The model and type adapters
                ' write into the same dataset that was just cleared.
                Me.sdaSelectModel.SelectCommand.Parameters("fldKodModel").Value = Me.txtModel.Tag
                Me.sdaSelectType.SelectCommand.Parameters("fldKodtype").Value = Me.txtType.Tag


                Me.sdaSelectModel.Fill(Me.Ds_SelectDevice1)
                Me.sdaSelectType.Fill(Me.Ds_SelectDevice1)


                ' When the model code has no entry in tblSprModel, the box shows sx instead of a
                ' name. The type name on the following lines is handled the same way.
                If Me.Ds_SelectDevice1.tblSprModel.Count > 0 Then
                    Me.txtModel.Text = Me.Ds_SelectDevice1.tblSprModel(Me.BindingContext(Me.Ds_SelectDevice1, "tblSprModel").Position).fldNameModel
                Else
                    Me.txtModel.Text = sx
                End If


                If Me.Ds_SelectDevice1.tblSprType.Count > 0 Then
                    Me.txtType.Text = Me.Ds_SelectDevice1.tblSprType(Me.BindingContext(Me.Ds_SelectDevice1, "tblSprType").Position).fldNameType
                Else
                    Me.txtType.Text = sx
                End If

                ' Coded columns are shown through set_index. Each call pairs an array, the row's
                ' code for that subject and the combo box of the same subject, here the supplier.
                ' The same pattern is used below for state, driver, liquidation, placing and
                ' depot.
                Call set_index( _
                Me.arrSupp, _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodSupplier, _
                Me.cmbSupp _
                )

                Me.txtSerNom.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldSerNom
                Me.txtInvNom.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldInvNom



                Me.txtWayBillNom.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldWayBillNom
                ' Date columns are not assigned directly. Each one is passed with its text box to
                ' Set_RecDate, which fills the box.
                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldWayBillDate, _
                Me.txtWayBillDate _
                )


                Me.txtBillNom.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldBillNom
                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldBillDate, _
                Me.txtBillDate _
                )

                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldDatePost, _
                Me.txtDatePost _
                )

                Me.txtPayNom.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldPayNom
                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldPayDate, _
                Me.txtPayDate _
                )

                Me.txtGarNom.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldGarNom
                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldGarDate, _
                Me.txtGarDate _
                )

                Me.txtGarPeriod.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldGarPeriod
                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldGarTo, _
                Me.txtGarTo _
                )

                ' The price is assigned to Text without a cast, relying on Option Strict Off.
                ' txtCourseU_Leave later divides this text by the rate.
                Me.txtPrice.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldPrice

                Call set_index( _
                Me.arrState, _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodState, _
                Me.cmbState _
                )

                Call set_index( _
                Me.arrDriver, _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodDriver, _
                Me.cmbDriver _
                )

                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldMakeDate, _
                Me.txtMakeDate _
                )

                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldLiquidate, _
                Me.txtLiquidate _
                )

                Call set_index( _
                Me.arrLiquidate, _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodLiquidate, _
                Me.cmbLiquidate _
                )

                ' The completeness, profile history, move history and ras flags are boolean
                ' columns copied straight into check boxes.
                Me.ckbKompl.Checked = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKompl

                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldDatePlacing, _
                Me.txtDatePlacing _
                )
                Me.txtFioPlacing.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldFioPlacing

                Call set_index( _
                Me.arrPlacing, _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodPlacing, _
                Me.cmbPlacing _
                )

                Me.txtProf.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldProf
                Me.ckbProf.Checked = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldHistoryProf
                Me.ckbMove.Checked = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldHistoryMove

                Call set_index( _
                Me.arrDepot, _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodDepot, _
                Me.cmbDepot _
                )
                Me.txtNote.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldNote
                Me.ckbRas.Checked = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldRas
            Else
                ' Reached only when the device query returned no rows for the selected key.
                MsgBox(Me.s5, MsgBoxStyle.Exclamation, Me.s2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every node selection. It performs the full load, including the rate, foreign price,
    ''' payer and add fields that m leaves out. Unlike m, it does not call control first.
    ''' </summary>
    Private Sub trv1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv1.AfterSelect
        If (Me.trv1.SelectedNode Is Nothing) = False Then

            ' Cleared for the same reason as in m: Fill would otherwise add this device's rows to
            ' the previous one's.
            Me.Ds_SelectDevice1.tblDevice.Clear()
            Me.Ds_SelectDevice1.tblSprModel.Clear()
            Me.Ds_SelectDevice1.tblSprType.Clear()

            Me.sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = Trim(CType(Me.trv1.SelectedNode.Tag, String))
            Me.sdaSelectDevice.Fill(Me.Ds_SelectDevice1)

            If Me.Ds_SelectDevice1.tblDevice.Count > 0 Then

                ' As in m, the codes go into the text box Tags first, so the two lookup fills can
                ' take their parameters from there.
                Me.txtType.Tag = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodType
                Me.txtModel.Tag = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodModel

                Me.sdaSelectModel.SelectCommand.Parameters("fldKodModel").Value = Me.txtModel.Tag
                Me.sdaSelectType.SelectCommand.Parameters("fldKodtype").Value = Me.txtType.Tag

                ' Both lookups run only after a device row exists. Without a device row there is
                ' no model or type code to look up.
                Me.sdaSelectModel.Fill(Me.Ds_SelectDevice1)
                Me.sdaSelectType.Fill(Me.Ds_SelectDevice1)

                If Me.Ds_SelectDevice1.tblSprModel.Count > 0 Then
                    Me.txtModel.Text = Me.Ds_SelectDevice1.tblSprModel(Me.BindingContext(Me.Ds_SelectDevice1, "tblSprModel").Position).fldNameModel
                Else
                    Me.txtModel.Text = sx
                End If


                If Me.Ds_SelectDevice1.tblSprType.Count > 0 Then
                    Me.txtType.Text = Me.Ds_SelectDevice1.tblSprType(Me.BindingContext(Me.Ds_SelectDevice1, "tblSprType").Position).fldNameType
                Else
                    Me.txtType.Text = sx
                End If

                Call set_index( _
                Me.arrSupp, _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodSupplier, _
                Me.cmbSupp _
                )

                Me.txtSerNom.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldSerNom
                Me.txtInvNom.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldInvNom


                Me.txtWayBillNom.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldWayBillNom
                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldWayBillDate, _
                Me.txtWayBillDate _
                )

                Me.txtBillNom.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldBillNom
                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldBillDate, _
                Me.txtBillDate _
                )

                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldDatePost, _
                Me.txtDatePost _
                )

                Me.txtPayNom.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldPayNom
                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldPayDate, _
                Me.txtPayDate _
                )

                Me.txtGarNom.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldGarNom
                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldGarDate, _
                Me.txtGarDate _
                )

                Me.txtGarPeriod.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldGarPeriod
                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldGarTo, _
                Me.txtGarTo _
                )

                Me.txtPrice.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldPrice

                Call set_index( _
                Me.arrState, _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodState, _
                Me.cmbState _
                )

                Call set_index( _
                Me.arrDriver, _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodDriver, _
                Me.cmbDriver _
                )

                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldMakeDate, _
                Me.txtMakeDate _
                )

                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldLiquidate, _
                Me.txtLiquidate _
                )


                Call set_index( _
                Me.arrLiquidate, _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodLiquidate, _
                Me.cmbLiquidate _
                )

                Me.ckbKompl.Checked = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKompl

                Call Set_RecDate( _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldDatePlacing, _
                Me.txtDatePlacing _
                )
                Me.txtFioPlacing.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldFioPlacing

                Call set_index( _
                Me.arrPlacing, _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodPlacing, _
                Me.cmbPlacing _
                )


                Me.txtProf.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldProf
                Me.ckbProf.Checked = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldHistoryProf
                Me.ckbMove.Checked = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldHistoryMove

                Call set_index( _
                Me.arrDepot, _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodDepot, _
                Me.cmbDepot _
                )
                Me.txtNote.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldNote
                Me.ckbRas.Checked = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldRas
                ' The exchange rate and the foreign price are loaded as stored. They are not
                ' recalculated here, only when the user leaves the rate box.
                Me.txtCourseU.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldCourseU
                Me.txtPriceU.Text = Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldPriceU

                ' The payer and add combos are positioned in the same way as the other coded
                ' fields.
                Call set_index( _
                Me.arrPayer, _
                Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodPayer, _
                Me.cmbPayer _
                )
                Call set_index( _
                 Me.arrAdd, _
                 Me.Ds_SelectDevice1.tblDevice(Me.BindingContext(Me.Ds_SelectDevice1, "tblDevice").Position).fldKodAdd, _
                 Me.cmbAdd _
                 )
            Else
                ' Same message as in m when the key matches no device row.
                MsgBox(Me.s5, MsgBoxStyle.Exclamation, Me.s2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recalculates the foreign price from the local price and the rate, but only if test_int
    ''' accepts the rate text. For example, a price of 1000 and a rate of 27.5 give 1000 / 27.5 =
    ''' 36.3636…, shown as 36.36.
    ''' </summary>
    Private Sub txtCourseU_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCourseU.Leave
        If test_int(Me.txtCourseU) Then
            ' Under Option Strict Off the text is compared as a number. A rate of zero skips the
            ' division, so the foreign price keeps its previous value instead of taking an
            ' infinite result.
            If Me.txtCourseU.Text <> 0 Then
                ' Both Text values are converted to Double for the division. Math.Round with two
                ' digits rounds to even at a midpoint by default.
                Me.txtPriceU.Text = Math.Round(Me.txtPrice.Text / Me.txtCourseU.Text, 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaving the foreign price box only runs the test_int check on it. Nothing is recalculated in
    ''' either direction.
    ''' </summary>
    Private Sub txtPriceU_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPriceU.Leave
        Call test_int(Me.txtPriceU)
    End Sub

    ''' <summary>
    ''' Opens a report dialog for the selected device. With no node selected, nothing happens.
    ''' </summary>
    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        If (Me.trv1.SelectedNode Is Nothing) = False Then
            ' The raw Tag is stored in strKodDevice before the dialog opens. Unlike the load query
            ' parameter, it is not trimmed.
            strKodDevice = CType(Me.trv1.SelectedNode.Tag, String)
            ' ShowDialog blocks until the report window closes. A form shown modally is not
            ' disposed when it closes, so Dispose is called explicitly afterwards.
            With New repo_SeleCertificateInput1
                .ShowDialog(Me)
                .Dispose()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Searches by the serial number in txtSerNom. It resets both date ranges to run from d_Def
    ''' through today, sets three where fragments, and then opens frmList modally.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        d_x1 = d_Def
        d_x2 = Today
        d_x1_r = d_Def
        d_x2_r = Today
        ' Each single quote in the number is doubled so it stays inside the SQL string literal.
        ' For example, AB'12 becomes AB''12. Surrounding spaces are trimmed first, so only an
        ' exact serial number matches.
        s_where1 = " and tbldevice.fldsernom='" & Me.txtSerNom.Text.Trim.Replace("'", "''") & "' "
        s_where2 = " and tbldevice.fldsernom='" & Me.txtSerNom.Text.Trim.Replace("'", "''") & "' "
        s_where3 = " and tbldevice.fldsernom='" & Me.txtSerNom.Text.Trim.Replace("'", "''") & "' "
        ' frmList is shown modally and disposed once it closes, like the report dialogs.
        With New frmList
            .ShowDialog(Me)
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Same search as Button1_Click, but it filters on the inventory number from txtInvNom instead
    ''' of the serial number.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        d_x1 = d_Def
        d_x2 = Today
        d_x1_r = d_Def
        d_x2_r = Today
        ' Quotes are doubled and spaces trimmed here as in the serial search, and all three
        ' fragments carry the same condition.
        s_where1 = " and tbldevice.fldinvnom='" & Me.txtInvNom.Text.Trim.Replace("'", "''") & "' "
        s_where2 = " and tbldevice.fldinvnom='" & Me.txtInvNom.Text.Trim.Replace("'", "''") & "' "
        s_where3 = " and tbldevice.fldinvnom='" & Me.txtInvNom.Text.Trim.Replace("'", "''") & "' "
        With New frmList
            .ShowDialog(Me)
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Opens the deactivation report for the selected device. strKodDevice is set from the node Tag
    ''' before the dialog is shown, as in MenuItem12_Click.
    ''' </summary>
    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        If (Me.trv1.SelectedNode Is Nothing) = False Then
            strKodDevice = CType(Me.trv1.SelectedNode.Tag, String)
            ' The dialog is modal and is disposed as soon as it closes.
            With New repo_SeleDeactivating
                .ShowDialog(Me)
                .Dispose()
            End With
        End If
    End Sub
End Class
