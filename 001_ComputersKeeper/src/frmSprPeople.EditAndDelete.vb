' Edits a directory of people. When the list selection changes, unsaved text edits are stamped
' with the operator and saved through updatePeople, and then the selected person's row is fetched
' into Ds_selectPeople11 and their place into Ds_selectPlace11. TypeOfVersion picks the data path:
' "0" fills the preset adapters after setting their parameter values, and "1" rebuilds SQL text
' and named parameters on each call. Every handler finds the current row through the
' BindingContext Position of tblSprPeople, and selInd keeps the list index whose text must match
' that row. Deleting is refused while tblDevice or tblMotionOutlay still refers to the person, and
' the icon, domain and place handlers save the current row as soon as they change it.
Imports System.IO
Imports System.ComponentModel
Imports System.Data.SqlClient

Partial Public Class frmSprPeople
    Inherits Computers_Keeper.parent

#Region "Объявление переменных"

#End Region

    ''' <summary>
    ''' A ListView raises this event both when an item is deselected and when another is selected,
    ''' so it runs with SelectedItems empty (the Else branch) as well as with a new item (the first
    ''' branch).
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        If lsv1.SelectedItems.Count > 0 Then
            ' Edits are saved before the row set is cleared, because the Clear below would
            ' otherwise discard them; the list text is written to selInd, which still holds the
            ' previously shown item at this point.
            If txtFio.Modified Or txtNetName.Modified Or txtNote.Modified Or txtDol.Modified Or txtAdr.Modified Or txtTn.Modified Or txtPhone.Modified Then
                Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).fldoperator = user_fio
                updatePeople()
                Dim s3, s4, s5, s6 As String
                s3 = Trim(txtFio.Text)
                s4 = Trim(txtDol.Text)
                s5 = Trim(txtAdr.Text)
                s6 = Trim(txtPhone.Text)
                ' Empty parts are skipped with their comma; for example Fio "Name", Dol "", Adr
                ' "Room 5" and Phone "123" give "Name, Room 5, 123".
                s3 = s3 + IIf(Len(s4) > 0, ", " + s4, "")
                s3 = s3 + IIf(Len(s5) > 0, ", " + s5, "")
                s3 = s3 + IIf(Len(s6) > 0, ", " + s6, "")
                lsv1.Items(selInd).Text = s3
            End If
            ' Clearing first leaves only the newly selected person's row in the table, so Position
            ' refers to it after the fill.
            Ds_selectPeople11.tblSprPeople.Clear()
            If TypeOfVersion = "0" Then
                ' arrFirm, arrShop and arrSite are read at the combo's SelectedIndex, so each
                ' array must stay in step with the items of its combo.
                sdaSelectPeople.SelectCommand.Parameters("fldKodFirm").Value = Trim(arrFirm(cmbFirm.SelectedIndex))
                sdaSelectPeople.SelectCommand.Parameters("fldKodShop").Value = Trim(arrShop(cmbShop.SelectedIndex))
                sdaSelectPeople.SelectCommand.Parameters("fldKodSite").Value = Trim(arrSite(cmbSite.SelectedIndex))
                sdaSelectPeople.SelectCommand.Parameters("fldKodPeople").Value = lsv1.SelectedItems(0).Tag
                sdaSelectPeople.Fill(Ds_selectPeople11)
            End If
            If TypeOfVersion = "1" Then
                sdaSQlSelectPeople.SelectCommand.CommandText = "SELECT fldAdr, fldDol, fldFio, fldIco, fldKodDomain, fldKodFirm, fldKodPeople, fldKodPlace, fldKodShop, fldKodSite, fldNetName, fldNote, fldOperator, fldPhone, fldTn " + _
                                                               "FROM tblSprPeople WHERE fldKodFirm=@fldKodFirm" + _
                                                               " AND fldKodShop=@fldKodShop" + _
                                                               " AND fldKodSite=@fldKodSite" + _
                                                               " AND fldKodPeople=@fldKodPeople "
                ' The parameter list is cleared before adding, so each fill carries exactly one
                ' value for each placeholder in the rebuilt text.
                sdaSQlSelectPeople.SelectCommand.Parameters.Clear()
                sdaSQlSelectPeople.SelectCommand.Parameters.AddWithValue("@fldKodFirm", Trim(arrFirm(cmbFirm.SelectedIndex)))
                sdaSQlSelectPeople.SelectCommand.Parameters.AddWithValue("@fldKodShop", Trim(arrShop(cmbShop.SelectedIndex)))
                sdaSQlSelectPeople.SelectCommand.Parameters.AddWithValue("@fldKodSite", Trim(arrSite(cmbSite.SelectedIndex)))
                sdaSQlSelectPeople.SelectCommand.Parameters.AddWithValue("@fldKodPeople", Convert.ToString(lsv1.SelectedItems(0).Tag))
                sdaSQlSelectPeople.Fill(Ds_selectPeople11, "tblSprPeople")
            End If
            ' selInd is set only after the fetch, so it names the list item whose data now fills
            ' the fields, for the next save and for the Else branch.
            selInd = lsv1.SelectedItems(0).Index
            ' If no row matches the selected code, the fields are disabled and the warning in s7
            ' is shown instead of place data.
            If Ds_selectPeople11.tblSprPeople.Count > 0 Then
                controltxt(True)
                ' The code "xxx" means no place is assigned (btnNone_Click writes it), so no place
                ' query runs and both place boxes show sx.
                If Trim(Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).fldKodPlace) <> "xxx" Then
                    Ds_selectPlace11.Clear()
                    If TypeOfVersion = "0" Then
                        sdaSelectPlace.SelectCommand.Parameters("fldKodPlace").Value = Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).fldKodPlace
                        sdaSelectPlace.Fill(Ds_selectPlace11)
                    End If
                    If TypeOfVersion = "1" Then
                        sdaSQLSelectPlace.SelectCommand.CommandText = "SELECT fldAdr, fldHar, fldIconPlace, fldKodDomain, fldKodFirm, fldKodPeople, fldKodPlace, fldKodShop, fldKodSite, fldName, fldNetName, fldNote, fldOperator " + _
                            "FROM tblSprPlace WHERE fldKodPlace=@fldKodPlace "
                        sdaSQLSelectPlace.SelectCommand.Parameters.Clear()
                        sdaSQLSelectPlace.SelectCommand.Parameters.AddWithValue("@fldKodPlace", Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).fldKodPlace)
                        sdaSQLSelectPlace.Fill(Ds_selectPlace11, "tblSprPlace")
                    End If
                    ' A place code with no matching row in tblSprPlace gets the same sx text as a
                    ' missing place.
                    If Ds_selectPlace11.tblSprPlace.Count > 0 Then
                        txtPlace.Text = Trim(Ds_selectPlace11.tblSprPlace(Me.BindingContext(Ds_selectPlace11, "tblSprPlace").Position).fldName)
                        TxtHar.Text = Trim(Ds_selectPlace11.tblSprPlace(Me.BindingContext(Ds_selectPlace11, "tblSprPlace").Position).fldHar)
                    Else
                        txtPlace.Text = sx
                        TxtHar.Text = sx
                    End If
                Else
                    txtPlace.Text = sx
                    TxtHar.Text = sx
                End If
            Else
                controltxt(False)
                MsgBox(s7, MsgBoxStyle.Exclamation, s2)
            End If
        Else
            ' Selection was cleared, so any loaded row is saved first, and the previously shown
            ' item (selInd) is refetched so its list text reflects what was stored.
            If Ds_selectPeople11.tblSprPeople.Count > 0 Then
                updatePeople()
            End If
            Ds_selectPeople11.tblSprPeople.Clear()
            ' After btnDel removes an item, selInd can point past the end of the list; nothing is
            ' reloaded then.
            If selInd >= lsv1.Items.Count Then
                Exit Sub
            End If
            If TypeOfVersion = "0" Then
                sdaSelectPeople.SelectCommand.Parameters("fldKodFirm").Value = Trim(arrFirm(cmbFirm.SelectedIndex))
                sdaSelectPeople.SelectCommand.Parameters("fldKodShop").Value = Trim(arrShop(cmbShop.SelectedIndex))
                sdaSelectPeople.SelectCommand.Parameters("fldKodSite").Value = Trim(arrSite(cmbSite.SelectedIndex))
                sdaSelectPeople.SelectCommand.Parameters("fldKodPeople").Value = lsv1.Items(selInd).Tag
                sdaSelectPeople.Fill(Ds_selectPeople11)
            End If
            If TypeOfVersion = "1" Then
                sdaSQlSelectPeople.SelectCommand.CommandText = "SELECT fldAdr, fldDol, fldFio, fldIco, fldKodDomain, fldKodFirm, fldKodPeople, fldKodPlace, fldKodShop, fldKodSite, fldNetName, fldNote, fldOperator, fldPhone, fldTn " + _
                                                               "FROM tblSprPeople WHERE fldKodFirm=@fldKodFirm" + _
                                                               " AND fldKodShop=@fldKodShop" + _
                                                               " AND fldKodSite=@fldKodSite" + _
                                                               " AND fldKodPeople=@fldKodPeople "
                sdaSQlSelectPeople.SelectCommand.Parameters.Clear()
                sdaSQlSelectPeople.SelectCommand.Parameters.AddWithValue("@fldKodFirm", Trim(arrFirm(cmbFirm.SelectedIndex)))
                sdaSQlSelectPeople.SelectCommand.Parameters.AddWithValue("@fldKodShop", Trim(arrShop(cmbShop.SelectedIndex)))
                sdaSQlSelectPeople.SelectCommand.Parameters.AddWithValue("@fldKodSite", Trim(arrSite(cmbSite.SelectedIndex)))
                sdaSQlSelectPeople.SelectCommand.Parameters.AddWithValue("@fldKodPeople", Convert.ToString(lsv1.Items(selInd).Tag))
                sdaSQlSelectPeople.Fill(Ds_selectPeople11, "tblSprPeople")
            End If
            ' The list text is rebuilt from the stored values with the same comma format as the
            ' edit branch, so both branches produce identical text for the same data.
            If Ds_selectPeople11.tblSprPeople.Count > 0 Then
                Dim s3, s4, s5, s6 As String
                s3 = Trim(Ds_selectPeople11.tblSprPeople(0).fldFio)
                s4 = Trim(Ds_selectPeople11.tblSprPeople(0).fldDol)
                s5 = Trim(Ds_selectPeople11.tblSprPeople(0).fldAdr)
                s6 = Trim(Ds_selectPeople11.tblSprPeople(0).fldPhone)
                s3 = s3 + IIf(Len(s4) > 0, ", " + s4, "")
                s3 = s3 + IIf(Len(s5) > 0, ", " + s5, "")
                s3 = s3 + IIf(Len(s6) > 0, ", " + s6, "")
                lsv1.Items(selInd).Text = s3
            End If
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim s As String
        ' The "0" path replaces scm's text with the tblMotionOutlay query, so the original text is
        ' kept here and restored at the end, letting the next delete start with the first check
        ' again.
        s = scm.CommandText
        Dim x As Integer
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox(s11, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s10) = MsgBoxResult.Ok Then
                If TypeOfVersion = "0" Then
                    ' The person code is taken from the current bound row, not from the list
                    ' item's Tag.
                    scm.Parameters("fldKodPeople").Value = Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).fldKodPeople
                    If scm.Connection.State = ConnectionState.Closed Then
                        scm.Connection.Open()
                    End If
                    ' ExecuteScalar gives Nothing only when the query returns no rows, so any row
                    ' found means the person is still referenced, and the warning in s9 is shown
                    ' without deleting.
                    If Not scm.ExecuteScalar Is Nothing Then
                        MsgBox(s9, MsgBoxStyle.Exclamation, s6)

                    Else
                        ' The positional parameter keeps the fldKodPeople value set above, so the
                        ' second check concerns the same person.
                        scm.CommandText = " SELECT * FROM tblMotionOutlay WHERE fldKodPeople=? "
                        If scm.Connection.State = ConnectionState.Closed Then
                            scm.Connection.Open()
                        End If
                        If Not scm.ExecuteScalar Is Nothing Then
                            MsgBox(s8, MsgBoxStyle.Exclamation, s6)

                        Else
                            ' Only when neither table has a row for this person is the bound row
                            ' marked deleted and updatePeople called, before the list item is
                            ' removed.
                            Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).Delete()
                            updatePeople()
                            ' The index is read before Remove; the previous item is then selected,
                            ' or the new first item when the first was deleted (removing index 3
                            ' of 5 selects 2; removing index 0 of 3 selects the new index 0), and
                            ' that selection reloads the fields through lsv1_SelectedIndexChanged.
                            x = lsv1.SelectedItems(0).Index
                            lsv1.SelectedItems(0).Remove()
                            If lsv1.Items.Count > 0 Then
                                If x > 0 Then
                                    lsv1.Items(x - 1).Selected = True
                                Else
                                    lsv1.Items(x).Selected = True
                                End If
                                lsv1.Select()
                            Else
                                ' With no items left there is no row to edit, so the fields are
                                ' disabled.
                                controltxt(False)
                            End If
                        End If
                    End If
                End If
                If TypeOfVersion = "1" Then
                    Dim cmd As SqlClient.SqlCommand
                    ' The "1" path uses its own command on odc1 and leaves scm untouched; only its
                    ' CommandText changes for the second check, and the @fldKodPeople value stays
                    ' the same.
                    cmd = New SqlClient.SqlCommand("SELECT * FROM tblDevice WHERE fldKodPeople=@fldKodPeople ", odc1)
                    cmd.Parameters.AddWithValue("@fldKodPeople", Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).fldKodPeople)
                    If cmd.Connection.State = ConnectionState.Closed Then
                        cmd.Connection.Open()
                    End If
                    If Not cmd.ExecuteScalar Is Nothing Then
                        MsgBox(s9, MsgBoxStyle.Exclamation, s6)

                    Else
                        cmd.CommandText = " SELECT * FROM tblMotionOutlay WHERE fldKodPeople=@fldKodPeople "
                        If cmd.Connection.State = ConnectionState.Closed Then
                            cmd.Connection.Open()
                        End If
                        If Not cmd.ExecuteScalar Is Nothing Then
                            MsgBox(s8, MsgBoxStyle.Exclamation, s6)

                        Else
                            ' Same deletion and reselection steps as the "0" path.
                            Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).Delete()
                            updatePeople()
                            x = lsv1.SelectedItems(0).Index
                            lsv1.SelectedItems(0).Remove()
                            If lsv1.Items.Count > 0 Then
                                If x > 0 Then
                                    lsv1.Items(x - 1).Selected = True
                                Else
                                    lsv1.Items(x).Selected = True
                                End If
                                lsv1.Select()
                            Else
                                controltxt(False)
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Runs whether or not anything was deleted, so scm always leaves with the text it had on
        ' entry.
        scm.CommandText = s
    End Sub


    Private Sub frmSprPeople_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Saves the current row on close, so changes made in the last shown record are kept.
        updatePeople()
    End Sub


    ''' <summary>
    ''' The frmIcon dialog reports its result through enable_select and selected_image, which are
    ''' read after it closes.
    ''' </summary>
    Private Sub btnImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim j As Integer
        Using simg As New frmIcon
            simg.ShowDialog(Me)
        End Using
        If enable_select = True Then
            ' j is the selected item's image slot in il; that slot is replaced so the list shows
            ' the new icon without being reloaded.
            j = lsv1.SelectedItems(0).ImageIndex
            Dim filebyte() As Byte
            Dim fls As FileStream

            Dim tempfile As String

            ' The chosen image is written to a temp file in icon format to obtain its bytes; the
            ' Finally block closes and deletes that file even if reading or assigning fails.
            tempfile = System.IO.Path.GetTempFileName
            selected_image.Save(tempfile, System.Drawing.Imaging.ImageFormat.Icon)
            fls = New FileStream(tempfile, FileMode.OpenOrCreate, FileAccess.Read)
            Try
                ' The buffer is sized to the saved icon file, so fldIco gets exactly its bytes.
                ReDim filebyte(CInt(fls.Length) - 1)
                fls.Read(filebyte, 0, fls.Length)
                Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).fldoperator = user_fio
                Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).fldIco = filebyte
                ' The displayed image is built from the same bytes that were stored in fldIco, so
                ' the list and the saved record match.
                il.Images(j) = Image.FromStream(New MemoryStream(filebyte, 0, CInt(fls.Length)))
            Finally
                fls.Close()
                File.Delete(tempfile)
            End Try
            updatePeople()
            lsv1.Refresh()
        End If
        ' The flag is reset on every path, so a later dialog closed without a choice does not
        ' reapply an old image.
        enable_select = False
    End Sub

    Private Sub cmbDomain_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDomain.SelectedValueChanged
        ' arrDomain is read at the combo's SelectedIndex and must stay aligned with its items;
        ' each change is stamped with user_fio and saved immediately.
        Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).fldKodDomain = arrDomain(cmbDomain.SelectedIndex)
        Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprpeople").Position).fldoperator = user_fio
        updatePeople()
    End Sub

    Private Sub btnPlace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlace.Click
        ' strKodPlace is set to the current place before the dialog opens, and enable_SelectPlace
        ' is cleared, so that if the dialog closes without setting it the row stays unchanged.
        strKodPlace = Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).fldKodPlace
        enable_SelectPlace = False
        strTextPlace = ""
        Me.Cursor = Cursors.WaitCursor
        Using ssp As New frmShowPlace
            ssp.ShowDialog(Me)
        End Using
        Me.Cursor = Cursors.Default
        If enable_SelectPlace = True Then
            ' The code left in strKodPlace by the dialog becomes the person's place, stamped with
            ' the operator.
            Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).fldKodPlace = strKodPlace
            Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).fldoperator = user_fio
            Ds_selectPlace11.Clear()
            ' For "xxx" no place lookup runs; the place table is still cleared, so it no longer
            ' holds the previous place.
            If Not (strKodPlace = "xxx") Then
                If TypeOfVersion = "0" Then
                    sdaSelectPlace.SelectCommand.Parameters("fldKodPlace").Value = strKodPlace
                    sdaSelectPlace.Fill(Ds_selectPlace11)
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLSelectPlace.SelectCommand.CommandText = "SELECT fldAdr, fldHar, fldIconPlace, fldKodDomain, fldKodFirm, fldKodPeople, fldKodPlace, fldKodShop, fldKodSite, fldName, fldNetName, fldNote, fldOperator " + _
                                                                  "FROM tblSprPlace WHERE fldKodPlace=@fldKodPlace"
                    sdaSQLSelectPlace.SelectCommand.Parameters.Clear()
                    sdaSQLSelectPlace.SelectCommand.Parameters.AddWithValue("@fldKodPlace", Convert.ToString(strKodPlace))
                    sdaSQLSelectPlace.Fill(Ds_selectPlace11, "tblSprPlace")
                End If
                ' A code with no matching place row shows sx, as in the selection handler.
                If Ds_selectPlace11.tblSprPlace.Count > 0 Then
                    txtPlace.Text = Trim(Ds_selectPlace11.tblSprPlace(Me.BindingContext(Ds_selectPlace11, "tblSprPlace").Position).fldName)
                    TxtHar.Text = Trim(Ds_selectPlace11.tblSprPlace(Me.BindingContext(Ds_selectPlace11, "tblSprPlace").Position).fldHar)
                Else
                    txtPlace.Text = sx
                    TxtHar.Text = sx
                End If
            End If
            updatePeople()
        End If
        ' The flag is reset and focus returns to the list so the next dialog starts in the same
        ' state.
        enable_SelectPlace = False
        lsv1.Select()
    End Sub

    Private Sub btnNone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNone.Click
        ' Writes the same "xxx" value that the load and place handlers treat as no place, clears
        ' the loaded place and shows sx, then saves at once.
        Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).fldKodPlace = "xxx"
        Ds_selectPeople11.tblSprPeople(Me.BindingContext(Ds_selectPeople11, "tblSprPeople").Position).fldoperator = user_fio
        Ds_selectPlace11.Clear()
        txtPlace.Text = sx
        TxtHar.Text = sx
        updatePeople()
    End Sub

End Class
