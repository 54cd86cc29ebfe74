' Saves the form's edits back to the database for the record behind the selected tree node. The
' click handler reads the node's key codes. For each code not equal to "xxx", it refetches that
' row into the shared DataSet, using the OLE DB adapters when TypeOfVersion is "0" or the
' SqlClient adapters when it is "1". It then overwrites the row's columns from the form controls
' and passes the row to update_table. SetKeyParameter binds the key for either provider, and
' setInfo1 fills the contact columns shared by firm, shop and site rows. The ds and dr fields
' carry each row from fill through update to the labels.
Imports System.Data.oledb
Imports System.Data.sqlclient
Partial Public Class frmSprPeopleNew
    Inherits parent

    ''' <summary>
    ''' The blocks run in a fixed order: firm, shop, site, people, place, depot. A node with several
    ''' codes set has each matching row saved in turn, and the first missing row stops the rest.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If trv1.SelectedNode Is Nothing Then Exit Sub
        If MsgBox("Вы хотите сохранить изменения данных?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
            Dim tr As MTr = trv1.SelectedNode
            Try
                ' Fill adds rows to tables that already exist, so clearing first makes Rows(0) the
                ' row fetched for this save rather than one left from an earlier save. Any
                ' exception from Clear is ignored.
                ds.Clear()
            Catch ex As Exception
            End Try
            ' "xxx" marks a level that does not apply to this node, so only levels holding a real
            ' code are reloaded and saved.
            If tr.KodFirm <> "xxx" Then
                If TypeOfVersion = "0" Then
                    da1.SelectCommand.CommandText = "select * from tblSprFirm where fldKodFirm=? "
                    SetKeyParameter(da1.SelectCommand, tr.KodFirm)
                    ' This fill passes no table name, and the check below reads ds.Tables(0) by
                    ' position, whereas every later block fills and reads its table by name.
                    da1.Fill(ds)
                End If
                If TypeOfVersion = "1" Then
                    daSQL1.SelectCommand.CommandText = "select * from tblSprFirm where fldKodFirm=@kod "
                    SetKeyParameter(daSQL1.SelectCommand, tr.KodFirm)
                    daSQL1.Fill(ds, "tblSprFirm")
                End If
                ' No row means the record no longer exists in the database, so the else branch
                ' drops the node instead of saving.
                If ds.Tables(0).Rows.Count > 0 Then
                    dr = ds.Tables(0).Rows(0)
                    setInfo1(dr)
                    dr("fldName") = txtName.Text
                    dr("fldinn") = txtInn.Text
                    dr("fldOkpo") = txtOKpo.Text
                    dr("fldOKOHX") = txtOKNX.Text
                    dr("fldKpp") = txtKPP.Text
                    dr("fldBank") = txtBank.Text
                    dr("fldRs") = txtRs.Text
                    dr("fldBik") = txtBik.Text
                    dr("fldKs") = txtKs.Text
                    dr("fldBux") = txtBux.Text
                    ' Going through ToShortDateString and CDate drops the time of day: a picker
                    ' value at 14:35 is stored as midnight of the same day. The text is parsed
                    ' back with the current culture.
                    dr("fldRegDate") = CDate(txtRegDate.Value.ToShortDateString)
                    dr("fldCount") = txtCount.Text

                    If TypeOfVersion = "0" Then
                        ' The OLE DB call passes an extra Boolean, False for firms and True for
                        ' every other table. The SqlClient call has no such argument.
                        update_table(ds, da1, "tblSprFirm", "fldKodFirm", dr, False, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds, daSQL1, "tblSprFirm", "fldKodFirm", dr, 1)
                    End If
                    ' Node text and the three audit labels are read from the row as it stands
                    ' after update_table returns.
                    tr.SetString(dr)
                    tUser.Text = dr("fldUser")
                    tChange.Text = dr("fldChange")
                    tOperator.Text = dr("fldOperator")
                Else
                    MsgBox("Организация не найдена, возможно, она была удалена другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    ' Removing the node stops the tree offering the vanished record. Exit Sub also
                    ' skips the later blocks and the final trv1.Select.
                    tr.Remove()
                    Exit Sub
                End If
            End If

            If tr.KodShop <> "xxx" Then
                If TypeOfVersion = "0" Then
                    da2.SelectCommand.CommandText = "select * from tblSprShop where fldKodShop=? "
                    SetKeyParameter(da2.SelectCommand, tr.KodShop)
                    da2.Fill(ds, "tblSprShop")
                End If
                If TypeOfVersion = "1" Then
                    daSQL2.SelectCommand.CommandText = "select * from tblSprShop where fldKodShop=@kod "
                    SetKeyParameter(daSQL2.SelectCommand, tr.KodShop)
                    daSQL2.Fill(ds, "tblSprShop")
                End If

                If ds.Tables("tblSprShop").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprShop").Rows(0)
                    ' Shop rows take the shared contact columns and the name, and no bank or
                    ' registration columns.
                    setInfo1(dr)
                    dr("fldName") = txtName.Text

                    If TypeOfVersion = "0" Then
                        update_table(ds, da2, "tblSprShop", "fldKodShop", dr, True, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds, daSQL2, "tblSprShop", "fldKodShop", dr, 1)
                    End If
                    tr.SetString(dr)
                    tUser.Text = dr("fldUser")
                    tChange.Text = dr("fldChange")
                    tOperator.Text = dr("fldOperator")
                Else
                    MsgBox("Подразделение не найдено, возможно, оно было удалено другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    tr.Remove()
                    Exit Sub
                End If
            End If

            If tr.KodSite <> "xxx" Then
                If TypeOfVersion = "0" Then
                    da3.SelectCommand.CommandText = "select * from tblSite where fldKodSite=? "
                    SetKeyParameter(da3.SelectCommand, tr.KodSite)
                    da3.Fill(ds, "tblSite")
                End If
                If TypeOfVersion = "1" Then
                    daSQL3.SelectCommand.CommandText = "select * from tblSite where fldKodSite=@kod "
                    SetKeyParameter(daSQL3.SelectCommand, tr.KodSite)
                    daSQL3.Fill(ds, "tblSite")
                End If
                If ds.Tables("tblSite").Rows.Count > 0 Then
                    dr = ds.Tables("tblSite").Rows(0)
                    setInfo1(dr)
                    ' The site table keeps its name in fldNameSite rather than fldName, though it
                    ' is fed from the same txtName box.
                    dr("fldNameSite") = txtName.Text

                    If TypeOfVersion = "0" Then
                        update_table(ds, da3, "tblSite", "fldKodSite", dr, True, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds, daSQL3, "tblSite", "fldKodSite", dr, 1)
                    End If
                    tr.SetString(dr)
                    tUser.Text = dr("fldUser")
                    tChange.Text = dr("fldChange")
                    tOperator.Text = dr("fldOperator")
                Else
                    MsgBox("Отдел не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    tr.Remove()
                    Exit Sub
                End If
            End If

            If tr.KodPeople <> "xxx" Then
                If TypeOfVersion = "0" Then
                    da4.SelectCommand.CommandText = "select * from tblSprPeople where fldKodPeople=? "
                    SetKeyParameter(da4.SelectCommand, tr.KodPeople)
                    da4.Fill(ds, "tblSprPeople")
                End If
                If TypeOfVersion = "1" Then
                    daSQL4.SelectCommand.CommandText = "select * from tblSprPeople where fldKodPeople=@kod "
                    SetKeyParameter(daSQL4.SelectCommand, tr.KodPeople)
                    daSQL4.Fill(ds, "tblSprPeople")
                End If
                If ds.Tables("tblSprPeople").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprPeople").Rows(0)
                    ' People rows are filled by setInfoPeople1 instead of setInfo1, and then get
                    ' five lookup codes from the combo boxes.
                    setInfoPeople1(dr)
                    ' Each lookup array must stay index-aligned with the items of its combo box.
                    ' A combo with nothing selected (its list is empty) stores "xxx", no entry.
                    dr("fldKodDomain") = If(cmbDomain.SelectedIndex < 0, "xxx", arrDomain(cmbDomain.SelectedIndex))
                    dr("fldKodNation") = If(cmbNation.SelectedIndex < 0, "xxx", arrNation(cmbNation.SelectedIndex))
                    dr("fldKodEducation") = If(cmbEducation.SelectedIndex < 0, "xxx", arrEducation(cmbEducation.SelectedIndex))
                    dr("fldKodNationality") = If(cmbNationality.SelectedIndex < 0, "xxx", arrNationality(cmbNationality.SelectedIndex))
                    dr("fldKodFamilyStatus") = If(cmbFamilyStatus.SelectedIndex < 0, "xxx", arrFamilyStatus(cmbFamilyStatus.SelectedIndex))
                    If TypeOfVersion = "0" Then
                        update_table(ds, da4, "tblSprPeople", "fldKodPeople", dr, True, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds, daSQL4, "tblSprPeople", "fldKodPeople", dr, 1)
                    End If
                    tr.SetString(dr)
                    tUser.Text = dr("fldUser")
                    tChange.Text = dr("fldChange")
                    tOperator.Text = dr("fldOperator")
                Else
                    MsgBox("Сотрудник не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    tr.Remove()
                    Exit Sub
                End If
            End If

            If tr.KodPlace <> "xxx" Then
                If TypeOfVersion = "0" Then
                    da5.SelectCommand.CommandText = "select * from tblSprPlace where fldKodPlace=? "
                    SetKeyParameter(da5.SelectCommand, tr.KodPlace)
                    da5.Fill(ds, "tblSprPlace")
                End If
                If TypeOfVersion = "1" Then
                    daSQL5.SelectCommand.CommandText = "select * from tblSprPlace where fldKodPlace=@kod "
                    SetKeyParameter(daSQL5.SelectCommand, tr.KodPlace)
                    daSQL5.Fill(ds, "tblSprPlace")
                End If
                If ds.Tables("tblSprPlace").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprPlace").Rows(0)
                    setInfoPlace1(dr)
                    ' Place rows store a single lookup code, taken from cmbDomainP and arrDomainP.
                    ' These are separate from the cmbDomain and arrDomain pair used for people.
                    dr("fldKodDomain") = If(cmbDomainP.SelectedIndex < 0, "xxx", arrDomainP(cmbDomainP.SelectedIndex))
                    If TypeOfVersion = "0" Then
                        update_table(ds, da5, "tblSprPlace", "fldKodPlace", dr, True, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds, daSQL5, "tblSprPlace", "fldKodPlace", dr, 1)
                    End If
                    tr.SetString(dr)
                    tUser.Text = dr("fldUser")
                    tChange.Text = dr("fldChange")
                    tOperator.Text = dr("fldOperator")
                Else
                    MsgBox("Рабочее место не найдено, возможно, оно было удалено другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    tr.Remove()
                    Exit Sub
                End If
            End If

            If tr.KodDepot <> "xxx" Then
                If TypeOfVersion = "0" Then
                    da8.SelectCommand.CommandText = "select * from tblSprDepot where fldKodDepot=? "
                    SetKeyParameter(da8.SelectCommand, tr.KodDepot)
                    da8.Fill(ds, "tblSprDepot")
                End If
                If TypeOfVersion = "1" Then
                    daSQL8.SelectCommand.CommandText = "select * from tblSprDepot where fldKodDepot=@kod "
                    SetKeyParameter(daSQL8.SelectCommand, tr.KodDepot)
                    daSQL8.Fill(ds, "tblSprDepot")
                End If
                If ds.Tables("tblSprDepot").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprDepot").Rows(0)
                    ' Depot rows bypass setInfo1 and the main name box. They are filled only from
                    ' the controls whose names end in D.
                    dr("fldName") = txtNameD.Text
                    dr("fldAdr") = txtAdrD.Text
                    dr("fldFio") = txtFioD.Text
                    dr("fldNote") = txtNoteD.Text
                    If TypeOfVersion = "0" Then
                        update_table(ds, da8, "tblSprDepot", "fldKodDepot", dr, True, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds, daSQL8, "tblSprDepot", "fldKodDepot", dr, 1)
                    End If
                    tr.SetString(dr)
                    tUser.Text = dr("fldUser")
                    tChange.Text = dr("fldChange")
                    tOperator.Text = dr("fldOperator")
                Else
                    MsgBox("Склад не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    tr.Remove()
                    Exit Sub
                End If
            End If
        End If
        ' Focus returns to the tree after a completed or cancelled save. A missing record exits
        ' before reaching this line.
        trv1.Select()
    End Sub

    ''' <summary>
    ''' OLE DB binds parameters by position to the "?" placeholder, so the name given here has no
    ''' effect. Clearing first keeps exactly one parameter on a command that the adapter reuses on
    ''' every save.
    ''' </summary>
    Private Sub SetKeyParameter(ByVal cmd As OleDbCommand, ByVal value As Object)
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@kod", value)
    End Sub

    Private Sub SetKeyParameter(ByVal cmd As SqlCommand, ByVal value As Object)
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@kod", value)
    End Sub

    ''' <summary>
    ''' Copies nine contact and file-name columns from the form. Every row passed in must have all
    ''' nine columns, because the DataRow indexer throws on an unknown column name.
    ''' </summary>
    Private Sub setInfo1(ByRef dr As DataRow)
        dr("fldKodBoss") = tXtBoss.Text
        dr("fldFax") = TxtFax.Text
        dr("fldUAdr") = txtUAdr.Text
        dr("fldPhone") = txtPhone.Text
        dr("fldNote") = txtNote.Text
        dr("fldAdr") = txtAdr.Text
        dr("fldEmail") = txtEmail.Text
        dr("fldNFile1") = txtNFile1.Text
        dr("fldNFile2") = txtNFile2.Text
    End Sub
    ''' <summary>
    ''' Writes the same columns as the first seven assignments of setInfo1, leaving fldNFile1 and
    ''' fldNFile2 untouched.
    ''' </summary>
    Private Sub setDr(ByRef dr As DataRow)
        dr("fldKodBoss") = tXtBoss.Text
        dr("fldFax") = TxtFax.Text
        dr("fldUAdr") = txtUAdr.Text
        dr("fldPhone") = txtPhone.Text
        dr("fldNote") = txtNote.Text
        dr("fldAdr") = txtAdr.Text
        dr("fldEmail") = txtEmail.Text
    End Sub

End Class
