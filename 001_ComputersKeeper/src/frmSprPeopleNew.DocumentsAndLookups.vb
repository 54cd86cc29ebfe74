' Serves the people tab of the form: it loads lookup tables into combo boxes and lets the user
' add, view, save and delete identity documents of the person picked in the tree trv1. initPeople
' fills nine lookup tables into the shared DataSet ds, choosing OleDb adapters when TypeOfVersion
' is "0" and SqlClient ones when it is "1", then setCmb copies each table's names into a combo and
' its codes into a parallel array, so a combo's SelectedIndex picks the code. The document
' handlers act only when the selected MTr node has a KodPeople other than "xxx". They reload
' single tblDocuments rows into ds by the key kept in each ListViewItem.Tag, write changes back
' through update_table, and keep lsvDocuments in step with the database.
Imports System.DirectoryServices
Imports Microsoft.Win32

Partial Public Class frmSprPeopleNew
    Inherits parent

    '================== разделы вкладки people
    Private Sub setCmb(ByVal nametable As String, ByRef cmb As ComboBox, ByRef arr() As String, ByVal name As String, ByVal kod As String)
        ' i is the shared position for the combo item and the array slot, so combo item i always
        ' pairs with arr(i). arr is not resized here: it must already hold at least as many slots
        ' as the table has rows. If it does not, the exception is swallowed below and the
        ' remaining rows never reach the combo.
        Dim i As Integer = 0, dr As DataRow
        Try
            If ds.Tables(nametable).Rows.Count > 0 Then

                For Each dr In ds.Tables(nametable).Rows
                    cmb.Items.Add(dr(name))
                    arr(i) = dr(kod)
                    i = i + 1
                Next
            Else
                ' With an empty lookup table the combo stays empty and is disabled, so the
                ' handlers that index arr by SelectedIndex cannot be reached through it.
                cmb.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button79.Click
        ' Each of these buttons passes ShowSprX a lookup table name, its key and name columns, the
        ' form, and the combo and code array that setCmb filled for that table. Button81 and
        ' Button86 both use tblDomain but target different combos and arrays.
        ShowSprX("tblSprNationality", "fldKodNationality", "fldName", Me, cmbNationality, arrNationality)
    End Sub

    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button80.Click
        ShowSprX("tblSprFamilyStatus", "fldKodFamilyStatus", "fldName", Me, cmbFamilyStatus, arrFamilyStatus)
    End Sub
    Private Sub Button81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button81.Click
        ShowSprX("tblDomain", "fldKodDomain", "fldName", Me, cmbDomain, arrDomain)
    End Sub

    Private Sub Button82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button82.Click
        ShowSprX("tblSprRelation", "fldKodRelation", "fldName", Me, cmbRelation, arrRelation)
    End Sub

    Private Sub Button83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button83.Click
        ShowSprX("tblSprTypeHoliday", "fldKodTypeHoliday", "fldName", Me, cmbTypeHoliday, arrTypeHoliday)
    End Sub

    Private Sub Button84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button84.Click
        ShowSprX("tblSprTypeTraining", "fldKodTypeTraining", "fldName", Me, cmbTypeTraining, arrTypeTraining)
    End Sub

    Private Sub Button85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button85.Click
        ShowSprX("tblSprPost", "fldKodPost", "fldName", Me, cmbPost, arrPost)
    End Sub

    Private Sub Button86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button86.Click
        ShowSprX("tblDomain", "fldKodDomain", "fldName", Me, cmbDomainP, arrDomainP)
    End Sub

    Private Sub Button77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button77.Click
        ShowSprX("tblSprDocuments", "fldKodDocument", "fldName", Me, cmbDocuments, arrDocuments)
    End Sub

    Private Sub Button74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button74.Click
        ' str starts as "xxx" and takes the node's KodPeople, so the new row is tied to the person
        ' selected in the tree.
        Dim MyNode As MTr, str As String = "xxx"
        If Not trv1.SelectedNode Is Nothing Then
            MyNode = trv1.SelectedNode
            If MyNode.KodPeople <> "xxx" Then
                str = MyNode.KodPeople
            End If

            If MyNode.KodPeople <> "xxx" Then

                ' The new row needs a document type code from arrDocuments, so an unselected combo
                ' (index -1) stops here with a warning.
                If cmbDocuments.SelectedIndex < 0 Then
                    MsgBox("Выберите тип документа.", MsgBoxStyle.Exclamation, "Внимание ...")
                    Exit Sub
                End If
                ' Filling with the key 'xxx' makes sure tblDocuments exists in ds with its columns
                ' before NewRow is called at 87. The row clear that follows leaves the table
                ' holding only the row being added.
                If TypeOfVersion = "0" Then
                    daDoc.SelectCommand.CommandText = "select * from tblDocuments where fldKodDocuments='xxx' "
                    daDoc.Fill(ds, "tblDocuments")
                End If
                If TypeOfVersion = "1" Then
                    daSQLDoc.SelectCommand.CommandText = "select * from tblDocuments where fldKodDocuments='xxx' "
                    daSQLDoc.Fill(ds, "tblDocuments")
                End If
                Try
                    ds.Tables("tblDocuments").Rows.Clear()
                Catch ex As Exception
                End Try
                dr = ds.Tables("tblDocuments").NewRow

                add_tmp(dr, "fldKodDocuments")

                dr("fldSerDoc") = txtSerP.Text
                dr("fldNDoc") = txtNP.Text
                dr("fldKodDocument") = arrDocuments(cmbDocuments.SelectedIndex)
                dr("fldNVDoc") = txtNv.Text
                dr("fldDateVDoc") = Add_RecDate(txtDateV)
                dr("fldNote") = TextBox5.Text
                dr("fldKodPeople") = str
                ' The OleDb and SqlClient branches call update_table with different argument
                ' lists, so changing one branch does not carry over to the other.
                add_Row(ds, dr, "tblDocuments", "fldKodDocuments")
                If TypeOfVersion = "0" Then
                    update_table(ds, daDoc, "tblDocuments", "fldKodDocuments", dr, True, 1)
                End If
                If TypeOfVersion = "1" Then
                    update_table(ds, daSQLDoc, "tblDocuments", "fldKodDocuments", dr, 1)
                End If

                ' sss(8) gives nine cells, one per list column, in the same order Button75
                ' rewrites them. The last three are read from dr after update_table, so they show
                ' whatever the row holds at that point.
                Dim lvi As ListViewItem, sss(8) As String
                sss(0) = cmbDocuments.SelectedItem
                sss(1) = txtSerP.Text
                sss(2) = txtNP.Text
                sss(3) = Add_RecDate(txtDateV)
                sss(4) = txtNv.Text
                sss(5) = TextBox5.Text
                sss(6) = dr("fldChange")
                sss(7) = dr("fldUser")
                sss(8) = dr("fldOperator")
                lvi = New ListViewItem(sss, 0)
                ' The Tag keeps the document's fldKodDocuments key. Selecting, saving and deleting
                ' all reload or remove the row through this value.
                lvi.Tag = dr("fldKodDocuments")
                lsvDocuments.Items.Add(lvi)
                lsvDocuments.Items(lsvDocuments.Items.Count - 1).Selected = True
                lsvDocuments.Select()

            End If
        End If

    End Sub


    Private Sub lsvDocuments_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsvDocuments.ColumnClick
        ' A new comparer is attached on each click, so the list is re-sorted by the column just
        ' clicked.
        Me.lsvDocuments.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub

    Private Sub lsvDocuments_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvDocuments.SelectedIndexChanged
        If Not trv1.SelectedNode Is Nothing Then

            Dim MyNode As MTr, ind As Integer
            MyNode = trv1.SelectedNode
            If MyNode.KodPeople <> "xxx" Then

                If lsvDocuments.SelectedItems.Count > 0 Then
                    Try
                        ' ds keeps a single tblDocuments table that each handler empties and
                        ' refills, so Rows(0) below is always the row for the selected item.
                        ds.Tables("tblDocuments").Rows.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        ' The Tag is doubled on apostrophes before it goes into the quoted
                        ' literal. For example, a key of ab'c becomes 'ab''c' in the WHERE clause.
                        daDoc.SelectCommand.CommandText = "select * from tblDocuments where fldKodDocuments='" & Replace(CStr(lsvDocuments.SelectedItems(0).Tag), "'", "''") & "' "
                        daDoc.Fill(ds, "tblDocuments")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLDoc.SelectCommand.CommandText = "select * from tblDocuments where fldKodDocuments='" & Replace(CStr(lsvDocuments.SelectedItems(0).Tag), "'", "''") & "' "
                        daSQLDoc.Fill(ds, "tblDocuments")
                    End If

                    If ds.Tables("tblDocuments").Rows.Count > 0 Then

                        dr = ds.Tables("tblDocuments").Rows(0)
                        txtSerP.Text = loadText(dr, "fldSerDoc")
                        txtNP.Text = loadText(dr, "fldNDoc")
                        txtNv.Text = loadText(dr, "fldNVDoc")
                        set_index(arrDocuments, dr("fldKodDocument"), cmbDocuments)
                        Set_RecDate(loadText(dr, "fldDateVDoc"), txtDateV)
                        TextBox5.Text = loadText(dr, "fldNote")

                    Else
                        ' No row came back, so the list item points to a document that is no
                        ' longer in the database. The editor is reset to defaults and the stale
                        ' item is removed.
                        txtSerP.Text = EmptyString
                        txtNP.Text = EmptyString
                        txtNv.Text = EmptyString
                        If cmbDocuments.Items.Count > 0 Then
                            cmbDocuments.SelectedIndex = 0
                        End If
                        TextBox5.Text = EmptyString
                        txtDateV.Value = Today.ToShortDateString
                        ind = lsvDocuments.SelectedItems(0).Index
                        lsvDocuments.SelectedItems(0).Remove()
                        ' After removal, the item that moved into the old index is selected, or
                        ' the last item if the removed one was last. For example, with five items
                        ' and index 4 removed, four remain, 4 > 3, so index 3 is selected. That
                        ' selection raises this event again and loads the row.
                        If ind <= lsvDocuments.Items.Count - 1 Then
                            lsvDocuments.Items(ind).Selected = True
                        Else
                            If lsvDocuments.Items.Count > 0 Then
                                lsvDocuments.Items(lsvDocuments.Items.Count - 1).Selected = True
                            End If
                        End If
                    End If
                End If 'lsvDocuments.SelectedItems.Count > 0
            End If 'mynode.kodPeople
        End If

    End Sub

    Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button73.Click
        If Not trv1.SelectedNode Is Nothing Then

            If lsvDocuments.SelectedItems.Count > 0 Then
                Dim MyNode As MTr, ind As Integer
                MyNode = trv1.SelectedNode
                If MyNode.KodPeople <> "xxx" Then

                    If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                        ' динамическое задание объявления переменного
                        Dim comm = Nothing

                        ' динамический выбор версии использования базы
                        If TypeOfVersion = "0" Then
                            comm = New OleDb.OleDbCommand("select * from tblDocuments where fldKodDocuments='xxx' ", c)
                        End If
                        If TypeOfVersion = "1" Then
                            comm = New SqlClient.SqlCommand("select * from tblDocuments where fldKodDocuments='xxx' ", cSQL)
                        End If

                        ' A Tag of "xxx" marks an item with no stored key, so the delete statement
                        ' is skipped for it.
                        If lsvDocuments.SelectedItems(0).Tag <> "xxx" Then
                            comm.CommandText = "delete  from tblDocuments where fldKodDocuments='" & Replace(CStr(lsvDocuments.SelectedItems(0).Tag), "'", "''") & "' " ' в одну строку

                            ' проверка состояния подключения к базе  и последующее автоматичекое подключение
                            If comm.Connection.State = ConnectionState.Closed Then
                                comm.Connection.Open()
                            End If
                            comm.ExecuteNonQuery()
                            ' The list item is removed only after ExecuteNonQuery returns. The
                            ' next item is then reselected with the same index rule used in
                            ' lsvDocuments_SelectedIndexChanged.
                            ind = lsvDocuments.SelectedItems(0).Index
                            lsvDocuments.SelectedItems(0).Remove()
                            If ind <= lsvDocuments.Items.Count - 1 Then
                                lsvDocuments.Items(ind).Selected = True
                            Else
                                If lsvDocuments.Items.Count > 0 Then
                                    lsvDocuments.Items(lsvDocuments.Items.Count - 1).Selected = True
                                End If
                            End If

                        End If 'lsvDocuments.SelectedItems(0).Tag
                    End If 'msgbox
                End If 'mynode.kodPeople
            End If 'selectItems

        End If 'trv.selectedNode

    End Sub

    Private Sub Button75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button75.Click
        If Not trv1.SelectedNode Is Nothing Then

            If lsvDocuments.SelectedItems.Count > 0 Then
                Dim MyNode As MTr, ind As Integer
                MyNode = trv1.SelectedNode
                If MyNode.KodPeople <> "xxx" Then

                    Try
                        ds.Tables("tblDocuments").Rows.Clear()
                    Catch ex As Exception
                    End Try

                    If TypeOfVersion = "0" Then
                        ' The stored row is re-read by the item's key just before saving, so the
                        ' edits land on the current database row and not on an older copy.
                        daDoc.SelectCommand.CommandText = "select * from tblDocuments where fldKodDocuments='" & Replace(CStr(lsvDocuments.SelectedItems(0).Tag), "'", "''") & "' "
                        daDoc.Fill(ds, "tblDocuments")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLDoc.SelectCommand.CommandText = "select * from tblDocuments where fldKodDocuments='" & Replace(CStr(lsvDocuments.SelectedItems(0).Tag), "'", "''") & "' "
                        daSQLDoc.Fill(ds, "tblDocuments")
                    End If

                    If ds.Tables("tblDocuments").Rows.Count > 0 Then

                        ' Cancelling here discards the edits in the text boxes without touching
                        ' the database or the list item.
                        If MsgBox("Вы хотите сохранить изменения?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then

                            dr = ds.Tables("tblDocuments").Rows(0)
                            dr("fldSerDoc") = txtSerP.Text
                            dr("fldNDoc") = txtNP.Text
                            ' The document type code comes from arrDocuments at the combo's
                            ' current index, the same pairing setCmb set up.
                            dr("fldKodDocument") = arrDocuments(cmbDocuments.SelectedIndex)
                            dr("fldDateVDoc") = Add_RecDate(txtDateV)
                            dr("fldNVDoc") = txtNv.Text
                            dr("fldNote") = TextBox5.Text
                            If TypeOfVersion = "0" Then
                                update_table(ds, daDoc, "tblDocuments", "fldKodDocuments", dr, True, 1)
                            End If
                            If TypeOfVersion = "1" Then
                                update_table(ds, daSQLDoc, "tblDocuments", "fldKodDocuments", dr, 1)
                            End If

                            Dim itm As ListViewItem
                            itm = lsvDocuments.SelectedItems(0)
                            ' The selected list item is updated in place, with the same nine
                            ' columns and order used when items are added in Button74.
                            itm.SubItems(0).Text = cmbDocuments.SelectedItem
                            itm.SubItems(1).Text = txtSerP.Text
                            itm.SubItems(2).Text = txtNP.Text
                            itm.SubItems(3).Text = Add_RecDate(txtDateV)
                            itm.SubItems(4).Text = txtNv.Text
                            itm.SubItems(5).Text = TextBox5.Text
                            itm.SubItems(6).Text = dr("fldChange")
                            itm.SubItems(7).Text = dr("fldUser")
                            itm.SubItems(8).Text = dr("fldOperator")
                        End If

                    Else
                        ' The row vanished between listing and saving, so the stale item is
                        ' dropped instead of saved, with the same reselection rule.
                        ind = lsvDocuments.SelectedItems(0).Index
                        lsvDocuments.SelectedItems(0).Remove()
                        If ind <= lsvDocuments.Items.Count - 1 Then
                            lsvDocuments.Items(ind).Selected = True
                        Else
                            If lsvDocuments.Items.Count > 0 Then
                                lsvDocuments.Items(lsvDocuments.Items.Count - 1).Selected = True
                            End If
                        End If
                    End If
                End If 'mynode.kodPeople
            End If 'lsvDocuments.SelectedItems.Count > 0
        End If

    End Sub

    Private Sub initPeople()

        ' Only the adapter set matching TypeOfVersion is used. Any other value fills no tables,
        ' and each setCmb call then finds no table (its exception is swallowed), leaving the
        ' combos empty.
        If TypeOfVersion = "0" Then

            daNat.Fill(ds, "tblSprNation")
            daEducation.Fill(ds, "tblSprEducation")
            daNationality.Fill(ds, "tblSprNationality")
            daFamilyStatus.Fill(ds, "tblSprFamilyStatus")
            daRelation.Fill(ds, "tblSprRelation")
            daTypeHoliday.Fill(ds, "tblSprTypeHoliday")
            daTypeTraining.Fill(ds, "tblSprTypeTraining")
            daPost.Fill(ds, "tblSprPost")
            daDocuments.Fill(ds, "tblSprDocuments")

        End If
        If TypeOfVersion = "1" Then

            daSQLNat.Fill(ds, "tblSprNation")
            daSQLEducation.Fill(ds, "tblSprEducation")
            daSQLNationality.Fill(ds, "tblSprNationality")
            daSQLFamilyStatus.Fill(ds, "tblSprFamilyStatus")
            daSQLRelation.Fill(ds, "tblSprRelation")
            daSQLTypeHoliday.Fill(ds, "tblSprTypeHoliday")
            daSQLTypeTraining.Fill(ds, "tblSprTypeTraining")
            daSQLPost.Fill(ds, "tblSprPost")
            daSQLDocuments.Fill(ds, "tblSprDocuments")

        End If

        ' setCmb adds items without clearing the combos, so each call of initPeople appends
        ' another copy of every lookup entry. Each array passed here must already be sized for its
        ' table's row count.
        setCmb("tblSprFamilyStatus", cmbFamilyStatus, arrFamilyStatus, "fldName", "fldKodFamilyStatus")
        setCmb("tblSprNationality", cmbNationality, arrNationality, "fldName", "fldKodNationality")
        setCmb("tblSprEducation", cmbEducation, arrEducation, "fldName", "fldKodEducation")
        setCmb("tblSprNation", cmbNation, arrNation, "fldName", "fldKodNation")
        setCmb("tblSprRelation", cmbRelation, arrRelation, "fldName", "fldKodRelation")
        setCmb("tblSprTypeHoliday", cmbTypeHoliday, arrTypeHoliday, "fldName", "fldKodTypeHoliday")
        setCmb("tblSprTypeTraining", cmbTypeTraining, arrTypeTraining, "fldName", "fldKodTypeTraining")
        setCmb("tblSprPost", cmbPost, arrPost, "fldName", "fldKodPost")
        setCmb("tblSprDocuments", cmbDocuments, arrDocuments, "fldName", "fldKodDocument")

    End Sub

    Private Sub Button87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button87.Click
        ' The post lookup is passed the current text of txtDol, not a combo and array as with the
        ' ShowSprX buttons.
        ShowSprXX("tblSprPost", "fldKodPost", "fldName", Me, txtDol.Text)
    End Sub
    Private Sub Button88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button88.Click
        show_html(instr_filePlace)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' Both search buttons reuse seek_InTrv with their own text box, tree and check box: one
        ' for the people tree trv1, one for trv1dev.
        seek_InTrv(TextBoxName, trv1, CheckBox3)
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        seek_InTrv(TextBox6, trv1dev, CheckBox4)
    End Sub

End Class
