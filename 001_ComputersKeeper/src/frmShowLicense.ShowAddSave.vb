' Edits license records for a form whose list view lsv1 holds one row per license, with each
' item's Tag carrying the record key. Selecting an item loads that record into the editor controls
' and sets Save and Delete from the user's rights. btnAdd_Click builds and writes a new record,
' and btnSave_Click re-reads the selected record and writes the edited values back. All three
' reuse the dataset table "tblL", clearing and refilling it on each call. TypeOfVersion picks the
' backend: "0" uses the OleDb adapter with a positional ? parameter, and "1" uses the SqlClient
' adapter with the named @kod. Combo boxes map to stored codes through parallel arrays such as
' arrSupp, where combo index i corresponds to array slot i.
Partial Public Class frmShowLicense : Inherits parent


    ''' <summary>
    ''' Only its image count is read here; new list items take the last image in the list.
    ''' </summary>
    Dim iml1 As System.Windows.Forms.ImageList
    Friend WithEvents cmbSupp As System.Windows.Forms.ComboBox
    Friend WithEvents txtSum As System.Windows.Forms.TextBox
    Friend WithEvents txtCourseU As System.Windows.Forms.TextBox
    Friend WithEvents txtPayDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtWayBillDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtBillDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents txtPayNom As System.Windows.Forms.TextBox
    Friend WithEvents txtWayBillNom As System.Windows.Forms.TextBox
    Friend WithEvents txtBillNom As System.Windows.Forms.TextBox
    Friend WithEvents cmbAdd As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' One adapter per backend, and only the one matching TypeOfVersion is used. Each shared
    ''' SelectCommand gets its text and parameter set just before Fill and its parameters cleared
    ''' afterwards.
    ''' </summary>
    Private daL As System.Data.OleDb.OleDbDataAdapter, daSQLL As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Permission flags, of which only slot 1 (Delete button) and slot 3 (Save button) are read in
    ''' this file.
    ''' </summary>
    Private ArrGlF1() As Boolean



    ''' <summary>
    ''' Does nothing when no item is selected. Otherwise it loads the record whose key is the first
    ''' selected item's Tag, filling every editor control from that single row.
    ''' </summary>
    Private Sub Lsv1SelIndexChange()
        Dim commLnd As String
        If Me.lsv1.SelectedItems.Count > 0 Then
            Try
                ' Any exception from Clear is swallowed, so a missing or empty "tblL" does not
                ' stop the fill that follows.
                ds.Tables("tblL").Clear()
            Catch ex As Exception
            End Try
            If TypeOfVersion = "0" Then
                daL.SelectCommand.CommandText = "SELECT * FROM tblLicense WHERE tblLicense.fldKodLicense=?"
                daL.SelectCommand.Parameters.Clear()
                daL.SelectCommand.Parameters.AddWithValue("@kod", CStr(Me.lsv1.SelectedItems(0).Tag))
                daL.Fill(ds, "tblL")
                ' Clearing the parameters after Fill leaves the shared command empty for the next
                ' caller, which adds its own @kod.
                daL.SelectCommand.Parameters.Clear()
            End If
            If TypeOfVersion = "1" Then
                daSQLL.SelectCommand.CommandText = "SELECT * FROM tblLicense WHERE tblLicense.fldKodLicense=@kod"
                daSQLL.SelectCommand.Parameters.Clear()
                daSQLL.SelectCommand.Parameters.AddWithValue("@kod", CStr(Me.lsv1.SelectedItems(0).Tag))
                daSQLL.Fill(ds, "tblL")
                daSQLL.SelectCommand.Parameters.Clear()
            End If
            If ds.Tables("tblL").Rows.Count > 0 Then
                Dim dr As DataRow = ds.Tables("tblL").Rows(0)
                txtMol.Tag = dr.Item("fldKodMol")
                ' The MOL code is embedded in the SQL literal, so QuoteText must double its
                ' quotes. When the lookup returns an empty string, the field is blanked and its
                ' Tag becomes "xxx", and btnAdd_Click and btnSave_Click later store that Tag as
                ' fldKodMol.
                commLnd = ret_NameSelect(" FROM tblSprPeople, tblSprMolPeople WHERE tblSprMolPeople.fldKodMol='" + QuoteText(txtMol.Tag) + "' AND tblSprMolPeople.fldKodPeople=tblSprPeople.fldKodPeople ")
                If commLnd <> "" Then
                    txtMol.Text = commLnd
                Else
                    txtMol.Text = EmptyString
                    txtMol.Tag = "xxx"
                End If
                ' Unlike the four dates passed through Set_RecDate further down, these are
                ' assigned straight from the row. A DBNull in any of these columns therefore fails
                ' the conversion to a DateTimePicker value.
                Me.txtDateLicense.Value = dr.Item("fldDateLicense")
                Me.txtDatePlacing.Value = dr.Item("fldDatePlacing")
                Me.txtDateR.Value = dr.Item("fldDateR")
                Me.txtDateKey.Value = dr.Item("fldDateKey")
                Me.txtNameL.Text = loadText(dr, "fldNameL")
                Me.txtKeyL.Text = loadText(dr, "fldKeyL")
                Me.txtNameP.Text = loadText(dr, "fldNameP")
                Me.txtNLicense.Text = loadText(dr, "fldNLicense")
                Me.txtInvNom.Text = loadText(dr, "fldInvNom")
                Me.txtBuyVer.Text = loadText(dr, "fldBuyVer")
                Me.txtCurVer.Text = loadText(dr, "fldCurVer")
                Me.txtBillNom.Text = loadText(dr, "fldBillNom")
                Me.txtWayBillNom.Text = loadText(dr, "fldWayBillNom")
                Me.txtPayNom.Text = loadText(dr, "fldPayNom")
                Me.txtOName.Text = loadText(dr, "fldOName")
                Me.txtONDog.Text = loadText(dr, "fldONDog")
                Me.txtOBillNom.Text = loadText(dr, "fldOBillNom")
                Me.txtNote.Text = loadText(dr, "fldNote")

                Me.txtODateDog.Value = dr.Item("fldODateDog")
                Me.txtOBillDate.Value = dr.Item("fldOBillDate")


                Me.txtQ.Text = loadInt(dr, "fldQ")
                Me.txtQUsers.Text = loadInt(dr, "fldQUsers")
                Me.txtSum.Text = loadInt(dr, "fldSum")
                Me.txtSum1.Text = loadInt(dr, "fldSum1")
                Me.txtCourseU.Text = loadInt(dr, "fldCourseU")
                Me.txtSumU.Text = loadInt(dr, "fldSumU")

                ' Each stored code is turned back into a combo position by set_index, and an
                ' unknown code selects entry 0.
                Me.set_index(arrSupp, dr.Item("fldKodSupplier"), Me.cmbSupp)
                Me.set_index(arrType, dr.Item("fldKodTypeProgram"), Me.cmbType)
                Me.set_index(arrFirm1, dr.Item("fldKodFirm1"), Me.cmbFirm1)
                Me.set_index(arrPlacing, dr.Item("fldKodPlacing"), Me.cmbPlacing)
                Me.set_index(arrState, dr.Item("fldKodState"), Me.cmbState)
                Me.set_index(arrCorp, dr.Item("fldKodCorp"), Me.cmbCorp)
                Me.set_index(arrAdd, dr.Item("fldKodAdd"), Me.cmbAdd)
                Me.set_index(arrPayer, dr.Item("fldKodFirm"), Me.cmbPayer)
                Me.set_index(arrLiquidate, dr.Item("fldKodLiquidate"), Me.cmbLiquidate)

                Set_RecDate(dr.Item("fldWayBillDate"), Me.txtWayBillDate)
                Set_RecDate(dr.Item("fldLiquidate"), Me.txtLiquidate)
                Set_RecDate(dr.Item("fldBillDate"), Me.txtBillDate)
                Set_RecDate(dr.Item("fldPayDate"), Me.txtPayDate)

                Me.checkAct.Checked = dr.Item("fldAct")
                Me.checkHasp.Checked = dr.Item("fldHasp")
                Me.checkBindHard.Checked = dr.Item("fldBindHard")

                Me.tChange.Text = loadText(dr, "fldChange")
                Me.tUser.Text = loadText(dr, "fldUser")
                Me.tOperator.Text = loadText(dr, "fldOperator")
                ' Administrators and the user named in fldUser (compared trimmed and
                ' case-insensitively) get Save and Delete straight from ArrGlF1. Everyone else
                ' also needs PEnableMod or PEnableDele, otherwise the matching button is disabled.
                If NameGr <> Str_Name_Adm Then
                    If dr.Item("fldUser").ToString.ToUpper.Trim <> UsName.ToUpper.Trim Then
                        If Not PEnableMod Then
                            Me.btnSave.Enabled = False
                        Else
                            Me.btnSave.Enabled = ArrGlF1(3)
                        End If
                        If Not PEnableDele Then
                            Me.btnDel.Enabled = False
                        Else
                            Me.btnDel.Enabled = ArrGlF1(1)
                        End If
                    Else
                        Me.btnSave.Enabled = ArrGlF1(3)
                        Me.btnDel.Enabled = ArrGlF1(1)
                    End If
                Else
                    Me.btnSave.Enabled = ArrGlF1(3)
                    Me.btnDel.Enabled = ArrGlF1(1)
                End If
            Else
                MsgBox("Запись не найдена.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Внимание ...")
                ' The key no longer matches any row, so its list item is dropped to keep the list
                ' in step with the table.
                lsv1.SelectedItems(0).Remove()
                Me.btnSave.Enabled = ArrGlF1(3)
                Me.btnDel.Enabled = ArrGlF1(1)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a '...' SQL literal; for example, O'Neil
    ''' becomes O''Neil. Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Shared Function QuoteText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function


    ''' <summary>
    ''' Selects the combo entry whose array slot equals kod, or entry 0 if none does. Slot 0 is
    ''' never compared, because a is incremented before the test, so it serves as the fallback. The
    ''' loop stops at the last slot or at the first Nothing slot. For example, with m_s = {"", "A",
    ''' "B"} and kod "B", the test fails at a=1 and matches at a=2, so index 2 is selected. With an
    ''' empty array, Length-1 is -1 and entry 0 is chosen at once.
    ''' </summary>
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim a As Integer = 0
        Do Until (a >= m_s.Length - 1) OrElse (m_s(a) Is Nothing)
            a = a + 1
            If m_s(a) = kod Then
                cmb.SelectedIndex = a
                Exit Sub
            End If
        Loop
        cmb.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Builds a new row from the editor controls, writes it through the active adapter, and appends
    ''' a matching item to lsv1 with that item selected and scrolled into view.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim drNew As DataRow
        Try
            ds.Tables("tblL").Clear()
        Catch ex As Exception
        End Try
        ' NewRow only builds a row with the table's schema, and the row is not part of the table
        ' until add_Row is called.
        drNew = ds.Tables("tblL").NewRow()
        add_tmp(drNew, "fldKodLicense")
        drNew.Item("fldKodMol") = txtMol.Tag
        drNew.Item("fldDateLicense") = Add_RecDate(txtDateLicense)
        drNew.Item("fldDatePlacing") = Add_RecDate(txtDatePlacing)
        drNew.Item("fldDateR") = Add_RecDate(txtDateR)
        drNew.Item("fldDateKey") = Add_RecDate(txtDateKey)
        drNew.Item("fldNameL") = txtNameL.Text
        drNew.Item("fldKeyL") = txtKeyL.Text
        drNew.Item("fldNameP") = txtNameP.Text
        drNew.Item("fldNLicense") = txtNLicense.Text
        drNew.Item("fldInvNom") = txtInvNom.Text
        drNew.Item("fldBuyVer") = txtBuyVer.Text
        drNew.Item("fldCurVer") = txtCurVer.Text
        drNew.Item("fldBillNom") = txtBillNom.Text
        drNew.Item("fldWayBillNom") = txtWayBillNom.Text
        drNew.Item("fldPayNom") = txtPayNom.Text
        drNew.Item("fldOName") = txtOName.Text
        drNew.Item("fldONDog") = txtONDog.Text
        drNew.Item("fldOBillNom") = txtOBillNom.Text
        drNew.Item("fldNote") = txtNote.Text

        drNew.Item("fldODateDog") = Add_RecDate(txtODateDog)
        drNew.Item("fldOBillDate") = Add_RecDate(txtOBillDate)

        drNew.Item("fldQ") = txtQ.Text
        drNew.Item("fldQUsers") = txtQUsers.Text
        drNew.Item("fldSum") = txtSum.Text
        drNew.Item("fldSum1") = txtSum1.Text
        drNew.Item("fldCourseU") = txtCourseU.Text
        drNew.Item("fldSumU") = txtSumU.Text
        ' Text values are multiplied through late binding, so non-numeric quantities raise a cast
        ' error. For example, Q "2" and QUsers "5" give a rest of 10. A new license has no
        ' installed programs, so nothing is subtracted here, unlike in btnSave_Click.
        drNew.Item("fldRest") = drNew.Item("fldQ") * drNew.Item("fldQUsers")

        ' Each combo must have a selection, because SelectedIndex -1 would index outside the code
        ' arrays.
        drNew.Item("fldKodSupplier") = arrSupp(Me.cmbSupp.SelectedIndex)
        drNew.Item("fldKodTypeProgram") = arrType(Me.cmbType.SelectedIndex)
        drNew.Item("fldKodFirm1") = arrFirm1(Me.cmbFirm1.SelectedIndex)
        drNew.Item("fldKodPlacing") = arrPlacing(Me.cmbPlacing.SelectedIndex)
        drNew.Item("fldKodState") = arrState(Me.cmbState.SelectedIndex)
        drNew.Item("fldKodCorp") = arrCorp(Me.cmbCorp.SelectedIndex)
        drNew.Item("fldKodAdd") = arrAdd(Me.cmbAdd.SelectedIndex)
        drNew.Item("fldKodFirm") = arrPayer(Me.cmbPayer.SelectedIndex)
        drNew.Item("fldKodLiquidate") = arrLiquidate(Me.cmbLiquidate.SelectedIndex)
        drNew.Item("fldWayBillDate") = Add_RecDate(txtWayBillDate)
        drNew.Item("fldLiquidate") = Add_RecDate(txtLiquidate)
        drNew.Item("fldBillDate") = Add_RecDate(txtBillDate)
        drNew.Item("fldPayDate") = Add_RecDate(txtPayDate)
        drNew.Item("fldAct") = checkAct.Checked
        drNew.Item("fldHasp") = checkHasp.Checked
        drNew.Item("fldBindHard") = checkBindHard.Checked
        add_Row(ds, drNew, "tblL", "fldKodLicense")
        If TypeOfVersion = "0" Then update_table(ds, daL, "tblL", "fldKodLicense", drNew, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, daSQLL, "tblL", "fldKodLicense", drNew, 1)
        ' The twelve entries (0 to 11) follow the list view's column order, and btnSave_Click
        ' writes to the same positions.
        Dim a(11) As String
        a(0) = drNew.Item("fldNameL")
        a(1) = drNew.Item("fldNameP")
        a(2) = drNew.Item("fldBuyVer")
        a(3) = drNew.Item("fldInvNom")
        a(4) = drNew.Item("fldDateLicense")
        a(5) = drNew.Item("fldQ")
        a(6) = drNew.Item("fldQUsers")
        a(7) = drNew.Item("fldRest")
        a(8) = drNew.Item("fldSum")

        a(9) = cmbSupp.SelectedItem
        a(10) = cmbFirm1.SelectedItem
        a(11) = cmbAdd.SelectedItem
        Dim lvi As ListViewItem
        lvi = New ListViewItem(a, iml1.Images.Count - 1)
        ' The Tag takes the key the row holds after add_Row and update_table, and later selection
        ' loads and saves query by this Tag.
        lvi.Tag = drNew.Item("fldKodLicense")
        lsv1.Items.Add(lvi)
        lvi.Selected() = True
        lsv1.Select()
        lsv1.EnsureVisible(lvi.Index)
    End Sub

    ''' <summary>
    ''' Checks that the license capacity still covers the programs already linked to it. After the
    ''' user confirms, it re-reads the record and overwrites it with the editor values, then
    ''' refreshes the selected list item.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim commlnd As String, rep As Double = 0
        If Me.lsv1.SelectedItems.Count > 0 Then
            ' Counts the programs linked to this license through tblSprProgramms. Because of GROUP
            ' BY, a license with no links returns no row, and the empty result leaves rep at 0.
            commlnd = tblCommand1("SELECT COUNT(tblProgramms.fldKodProg) AS q FROM tblProgramms, tblSprProgramms WHERE tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm AND tblSprProgramms.fldKodLicense='" + QuoteText(lsv1.SelectedItems(0).Tag) + "' GROUP BY tblSprProgramms.fldKodLicense")
            If commlnd <> "" Then
                rep = commlnd
            End If
            ' Capacity is licenses times users. For example, 3 licenses for 2 users allow 6
            ' installations, so 7 linked programs block the save and show the message below.
            If (txtQ.Text.Trim * txtQUsers.Text.Trim) >= rep Then
                If (MsgBox("Вы хотите сохранить изменения данных?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok) Then
                    Dim dr As DataRow
                    Try
                        ds.Tables("tblL").Clear()
                    Catch ex As Exception
                    End Try
                    ' The row is fetched again instead of reusing the one loaded on selection, so
                    ' a record deleted by another network user since then reaches the not-found
                    ' branch.
                    If TypeOfVersion = "0" Then
                        daL.SelectCommand.CommandText = "SELECT * FROM tblLicense WHERE fldKodLicense=? "
                        daL.SelectCommand.Parameters.Clear()
                        daL.SelectCommand.Parameters.AddWithValue("@kod", CStr(lsv1.SelectedItems(0).Tag))
                        daL.Fill(ds, "tblL")
                        daL.SelectCommand.Parameters.Clear()
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLL.SelectCommand.CommandText = "SELECT * FROM tblLicense WHERE fldKodLicense=@kod "
                        daSQLL.SelectCommand.Parameters.Clear()
                        daSQLL.SelectCommand.Parameters.AddWithValue("@kod", CStr(lsv1.SelectedItems(0).Tag))
                        daSQLL.Fill(ds, "tblL")
                        daSQLL.SelectCommand.Parameters.Clear()
                    End If
                    If ds.Tables("tblL").Rows.Count > 0 Then
                        dr = ds.Tables("tblL").Rows(0)
                        dr.Item("fldKodMol") = txtMol.Tag
                        dr.Item("fldDateLicense") = Add_RecDate(txtDateLicense)
                        dr.Item("fldDatePlacing") = Add_RecDate(txtDatePlacing)
                        dr.Item("fldDateR") = Add_RecDate(txtDateR)
                        dr.Item("fldDateKey") = Add_RecDate(txtDateKey)
                        dr.Item("fldNameL") = txtNameL.Text
                        dr.Item("fldKeyL") = txtKeyL.Text
                        dr.Item("fldNameP") = txtNameP.Text
                        dr.Item("fldNLicense") = txtNLicense.Text
                        dr.Item("fldInvNom") = txtInvNom.Text
                        dr.Item("fldBuyVer") = txtBuyVer.Text
                        dr.Item("fldCurVer") = txtCurVer.Text
                        dr.Item("fldBillNom") = txtBillNom.Text
                        dr.Item("fldWayBillNom") = txtWayBillNom.Text
                        dr.Item("fldPayNom") = txtPayNom.Text
                        dr.Item("fldOName") = txtOName.Text
                        dr.Item("fldONDog") = txtONDog.Text
                        dr.Item("fldOBillNom") = txtOBillNom.Text
                        dr.Item("fldNote") = txtNote.Text

                        dr.Item("fldODateDog") = Add_RecDate(txtODateDog)
                        dr.Item("fldOBillDate") = Add_RecDate(txtOBillDate)

                        dr.Item("fldQ") = txtQ.Text
                        dr.Item("fldQUsers") = txtQUsers.Text
                        dr.Item("fldSum") = txtSum.Text
                        dr.Item("fldSum1") = txtSum1.Text
                        dr.Item("fldCourseU") = txtCourseU.Text
                        dr.Item("fldSumU") = txtSumU.Text
                        ' The remaining count subtracts installations already in use; for example,
                        ' with 6 allowed and 4 linked, fldRest becomes 2.
                        dr.Item("fldRest") = dr.Item("fldQ") * dr.Item("fldQUsers") - rep
                        dr.Item("fldKodSupplier") = arrSupp(Me.cmbSupp.SelectedIndex)
                        dr.Item("fldKodTypeProgram") = arrType(Me.cmbType.SelectedIndex)
                        dr.Item("fldKodFirm1") = arrFirm1(Me.cmbFirm1.SelectedIndex)
                        dr.Item("fldKodPlacing") = arrPlacing(Me.cmbPlacing.SelectedIndex)
                        dr.Item("fldKodState") = arrState(Me.cmbState.SelectedIndex)
                        dr.Item("fldKodCorp") = arrCorp(Me.cmbCorp.SelectedIndex)
                        dr.Item("fldKodAdd") = arrAdd(Me.cmbAdd.SelectedIndex)
                        dr.Item("fldKodFirm") = arrPayer(Me.cmbPayer.SelectedIndex)
                        dr.Item("fldKodLiquidate") = arrLiquidate(Me.cmbLiquidate.SelectedIndex)
                        dr.Item("fldWayBillDate") = Add_RecDate(txtWayBillDate)
                        dr.Item("fldLiquidate") = Add_RecDate(txtLiquidate)
                        dr.Item("fldBillDate") = Add_RecDate(txtBillDate)
                        dr.Item("fldPayDate") = Add_RecDate(txtPayDate)
                        dr.Item("fldAct") = checkAct.Checked
                        dr.Item("fldHasp") = checkHasp.Checked
                        dr.Item("fldBindHard") = checkBindHard.Checked
                        If typeOfVersion = "0" Then update_table(ds, daL, "tblL", "fldKodLicense", dr, True, 1)
                        If typeOfVersion = "1" Then update_table(ds, daSQLL, "tblL", "fldKodLicense", dr, 1)
                        Dim strLstSel As ListViewItem
                        ' Every selected item is updated, although the row that was written comes
                        ' only from the first selected item's Tag.
                        For Each strLstSel In lsv1.SelectedItems
                            strLstSel.SubItems(0).Text = dr.Item("fldNameL")
                            strLstSel.SubItems(1).Text = dr.Item("fldNameP")
                            strLstSel.SubItems(2).Text = dr.Item("fldBuyVer")
                            strLstSel.SubItems(3).Text = dr.Item("fldInvNom")
                            strLstSel.SubItems(4).Text = dr.Item("fldDateLicense")
                            strLstSel.SubItems(5).Text = dr.Item("fldQ")
                            strLstSel.SubItems(6).Text = dr.Item("fldQUsers")
                            strLstSel.SubItems(7).Text = dr.Item("fldRest")
                            strLstSel.SubItems(8).Text = dr.Item("fldSum")
                            strLstSel.SubItems(9).Text = cmbSupp.SelectedItem
                            strLstSel.SubItems(10).Text = cmbFirm1.SelectedItem
                            strLstSel.SubItems(11).Text = cmbAdd.SelectedItem
                        Next
                        ' These audit fields are read from the row after update_table has run, so
                        ' they show what the row holds after the write.
                        tUser.Text = loadText(dr, "fldUser")
                        tChange.Text = loadText(dr, "fldChange")
                        tOperator.Text = loadText(dr, "fldOperator")
                    Else
                        MsgBox("Запись не найдена, возможно, она была удалена другим пользователем по сети.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Внимание ...")
                        lsv1.SelectedItems(0).Remove()
                    End If
                    lsv1.Select()
                End If
            Else
                ' Str puts a leading space before positive numbers, and Trim removes it before the
                ' number goes into the message.
                MsgBox("Число возможных инсталляций определяемое как произведение" & vbCr & "(количество лицензий * количество пользователей) не может быть меньше " & Str(rep).Trim, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Внимание ...")
            End If
        End If
    End Sub

End Class
