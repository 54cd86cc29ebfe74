' Keeps a person's work history and the service people linked to a place, writing through OLE DB
' objects when TypeOfVersion is "0" and through SQL Server objects when it is "1". The node
' selected in trv1 supplies the owner key (KodPeople or KodPlace). The work-history handlers write
' tblWorkBook and mirror each change in lsvWorkBook, whose item Tags hold the row keys; selecting
' an item reloads its row into txtD1W, txtD2W, cmbPost, txtCompany and txtNoteW. The dataset ds
' and the form field dr are shared: each handler clears its table in ds before refilling it, so ds
' holds only the row currently being worked on. The place handlers add and remove
' tblPlaceServicePeople links shown as tAdd nodes in trvPlaceService, and the remaining buttons
' expand or collapse trees and open directories.
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Public Class frmSprPeopleNew
    Inherits parent

#Region " Windows Form Designer generated code "

#End Region


    ''' <summary>
    ''' Adds a work-history row for the person selected in trv1 and appends a matching item to
    ''' lsvWorkBook. s starts as "xxx" and takes the node's KodPeople, which is stored as
    ''' fldKodPeople of the new row.
    ''' </summary>
    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click
        Dim s As String = "xxx"
        If Not trv1.SelectedNode Is Nothing Then
            Dim r As MTr = trv1.SelectedNode
            If r.KodPeople <> "xxx" Then
                s = r.KodPeople
            End If
            If r.KodPeople <> "xxx" Then


                ' The query matches the key "xxx", so its use here is to make sure ds has a
                ' tblWorkBook table with the database's columns. Any rows it brings are cleared
                ' next, so NewRow and the update work on a table that holds only the new record.
                If TypeOfVersion = "0" Then
                    daW.SelectCommand.CommandText = "select * from tblWorkBook where fldKodWorkBook='xxx' "
                    daW.Fill(ds, "tblWorkBook")
                End If

                If TypeOfVersion = "1" Then
                    daSQLW.SelectCommand.CommandText = "select * from tblWorkBook where fldKodWorkBook='xxx' "
                    daSQLW.Fill(ds, "tblWorkBook")
                End If
                ' ds.Tables returns Nothing when no Fill ran because TypeOfVersion was neither "0"
                ' nor "1"; the resulting exception is swallowed here.
                Try
                    ds.Tables("tblWorkBook").Rows.Clear()
                Catch ex As Exception

                End Try

                ' This check comes after the clear, so an early exit leaves tblWorkBook empty in
                ' ds but leaves the list view untouched.
                If cmbPost.SelectedIndex < 0 Then Exit Sub
                ' dr is the form-level field that the edit and selection handlers also use; it
                ' holds the new row until the list item is built below. add_tmp gets the key
                ' column name before any other field is set, and add_Row gets the same key column.
                dr = ds.Tables("tblWorkBook").NewRow
                add_tmp(dr, "fldKodWorkBook")
                dr("fldDate1") = Add_RecDate(txtD1W)
                dr("fldDate2") = Add_RecDate(txtD2W)
                ' With nothing selected in cmbPost, SelectedIndex is -1, so nothing is saved.
                dr("fldKodPost") = arrPost(cmbPost.SelectedIndex)
                dr("fldNoteW") = txtNoteW.Text
                dr("fldCompany") = txtCompany.Text
                dr("fldKodPeople") = s
                add_Row(ds, dr, "tblWorkBook", "fldKodWorkBook")
                ' Only one of the two update_table calls runs, and the OleDb form passes an extra
                ' True argument before the final 1.
                If TypeOfVersion = "0" Then
                    update_table(ds, daW, "tblWorkBook", "fldKodWorkBook", dr, True, 1)
                End If

                If TypeOfVersion = "1" Then
                    update_table(ds, daSQLW, "tblWorkBook", "fldKodWorkBook", dr, 1)
                End If


                ' Column order is start date, end date, post, company, note, then fldChange,
                ' fldUser and fldOperator; Button57 relies on this order when it rewrites SubItems
                ' 0 to 7. The last three are read from dr after the save, so they show whatever
                ' the save calls left in the row.
                Dim lviNewMemberW As ListViewItem = New ListViewItem(New String() {Add_RecDate(txtD1W), Add_RecDate(txtD2W), _
                cmbPost.SelectedItem, txtCompany.Text, txtNoteW.Text, dr("fldChange"), dr("fldUser"), dr("fldOperator")}, 0)
                ' The Tag keeps fldKodWorkBook, which the delete, edit and selection handlers use
                ' as the key in their SQL.
                lviNewMemberW.Tag = dr("fldKodWorkBook")
                lsvWorkBook.Items.Add(lviNewMemberW)
                ' Selecting the new item raises lsvWorkBook.SelectedIndexChanged, which reads the
                ' saved row back from the database into the editing controls.
                lviNewMemberW.Selected = True
                lsvWorkBook.Select()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes the work-history row behind the selected list item after an OK/Cancel confirmation,
    ''' then removes the item and moves the selection to a neighbour.
    ''' </summary>
    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click
        If Not trv1.SelectedNode Is Nothing Then
            If lsvWorkBook.SelectedItems.Count > 0 Then
                Dim r As MTr = trv1.SelectedNode
                If r.KodPeople <> "xxx" Then
                    If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                        ' cmdW is a late-bound Object, so one code path serves both OleDbCommand
                        ' and SqlCommand; the select text is replaced before execution. The
                        ' command runs on the form's shared connection c or cSQL, which is opened
                        ' on demand and left open.
                        Dim cmdW As Object = Nothing
                        If TypeOfVersion = "0" Then
                            cmdW = New OleDbCommand("select * from tblWorkBook where fldKodWorkBook='xxx' ", c)
                        End If

                        If TypeOfVersion = "1" Then
                            cmdW = New SqlCommand("select * from tblWorkBook where fldKodWorkBook='xxx' ", cSQL)
                        End If
                        ' Items whose Tag equals "xxx" are left untouched.
                        If lsvWorkBook.SelectedItems(0).Tag <> "xxx" Then
                            ' Single quotes in the key are doubled so the value stays inside the
                            ' SQL string literal.
                            cmdW.CommandText = "delete  from tblWorkBook where fldKodWorkBook='" + Replace(CStr(lsvWorkBook.SelectedItems(0).Tag), "'", "''") + "' "
                            If cmdW.Connection.State = ConnectionState.Closed Then
                                cmdW.Connection.Open()
                            End If
                            cmdW.ExecuteNonQuery()
                            ' Worked example: with 5 items, removing index 2 leaves 4, so the
                            ' former next item, now at index 2, is selected. Removing index 4
                            ' leaves 4 items, i=4 is past the last index 3, so item 3 is selected.
                            ' Removing the only item selects nothing.
                            Dim i As Integer = lsvWorkBook.SelectedItems(0).Index
                            lsvWorkBook.SelectedItems(0).Remove()
                            If i <= lsvWorkBook.Items.Count - 1 Then
                                lsvWorkBook.Items(i).Selected = True
                            Else
                                If lsvWorkBook.Items.Count > 0 Then
                                    lsvWorkBook.Items(lsvWorkBook.Items.Count - 1).Selected = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Saves the editing controls back into the selected work-history row. The row is first re-read
    ''' by its Tag key; if it no longer exists in the database, the stale list item is removed
    ''' instead, using the same neighbour-selection rule as the delete handler.
    ''' </summary>
    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click
        If Not trv1.SelectedNode Is Nothing Then
            If lsvWorkBook.SelectedItems.Count > 0 Then
                Dim r As MTr = trv1.SelectedNode
                If r.KodPeople <> "xxx" Then
                    Try
                        ds.Tables("tblWorkBook").Rows.Clear()
                    Catch ex As Exception

                    End Try
                    If TypeOfVersion = "0" Then
                        daW.SelectCommand.CommandText = "select * from tblWorkBook where fldKodWorkBook='" + Replace(CStr(lsvWorkBook.SelectedItems(0).Tag), "'", "''") + "' "
                        daW.Fill(ds, "tblWorkBook")
                    End If

                    If TypeOfVersion = "1" Then
                        daSQLW.SelectCommand.CommandText = "select * from tblWorkBook where fldKodWorkBook='" + Replace(CStr(lsvWorkBook.SelectedItems(0).Tag), "'", "''") + "' "
                        daSQLW.Fill(ds, "tblWorkBook")
                    End If

                    If ds.Tables("tblWorkBook").Rows.Count > 0 Then

                        If MsgBox("Вы хотите сохранить изменения?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then

                            ' Only the editable fields are overwritten, so fldKodPeople and the
                            ' key keep their stored values. cmbPost.SelectedIndex indexes arrPost,
                            ' so cmbPost items and arrPost entries must line up position by
                            ' position.
                            dr = ds.Tables("tblWorkBook").Rows(0)
                            dr("fldDate1") = Add_RecDate(txtD1W)
                            dr("fldDate2") = Add_RecDate(txtD2W)
                            dr("fldKodPost") = arrPost(cmbPost.SelectedIndex)
                            dr("fldCompany") = txtCompany.Text
                            dr("fldNoteW") = txtNoteW.Text
                            If TypeOfVersion = "0" Then
                                update_table(ds, daW, "tblWorkBook", "fldKodWorkBook", dr, True, 1)
                            End If

                            If TypeOfVersion = "1" Then
                                update_table(ds, daSQLW, "tblWorkBook", "fldKodWorkBook", dr, 1)
                            End If


                            ' The item is updated in place rather than rebuilt, so its Tag and
                            ' position stay the same; SubItems(0) is the item's own text.
                            Dim lviNewMemberW As ListViewItem = lsvWorkBook.SelectedItems(0)
                            lviNewMemberW.SubItems(0).Text = Add_RecDate(txtD1W)
                            lviNewMemberW.SubItems(1).Text = Add_RecDate(txtD2W)
                            lviNewMemberW.SubItems(2).Text = cmbPost.SelectedItem
                            lviNewMemberW.SubItems(3).Text = txtCompany.Text
                            lviNewMemberW.SubItems(4).Text = txtNoteW.Text
                            lviNewMemberW.SubItems(5).Text = dr("fldChange")
                            lviNewMemberW.SubItems(6).Text = dr("fldUser")
                            lviNewMemberW.SubItems(7).Text = dr("fldOperator")
                        End If

                    Else
                        Dim i As Integer = lsvWorkBook.SelectedItems(0).Index
                        lsvWorkBook.SelectedItems(0).Remove()
                        If i <= lsvWorkBook.Items.Count - 1 Then
                            lsvWorkBook.Items(i).Selected = True
                        Else
                            If lsvWorkBook.Items.Count > 0 Then
                                lsvWorkBook.Items(lsvWorkBook.Items.Count - 1).Selected = True
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each click sorts by the clicked column index through a new MListViewItemComparer; assigning
    ''' ListViewItemSorter re-sorts the items at once.
    ''' </summary>
    Private Sub lsvWorkBook_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsvWorkBook.ColumnClick
        lsvWorkBook.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub

    ''' <summary>
    ''' Loads the row of the newly selected work-history item into the editing controls. It also
    ''' runs when other handlers change the selection, so each selection change costs one database
    ''' read and replaces both the tblWorkBook contents in ds and the dr field.
    ''' </summary>
    Private Sub lsvWorkBook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvWorkBook.SelectedIndexChanged
        If Not trv1.SelectedNode Is Nothing Then
            Dim r As MTr = trv1.SelectedNode
            If r.KodPeople <> "xxx" Then
                If lsvWorkBook.SelectedItems.Count > 0 Then
                    Try
                        ds.Tables("tblWorkBook").Rows.Clear()
                    Catch ex As Exception

                    End Try
                    If TypeOfVersion = "0" Then
                        daW.SelectCommand.CommandText = "select * from tblWorkBook where fldKodWorkBook='" + Replace(CStr(lsvWorkBook.SelectedItems(0).Tag), "'", "''") + "' "
                        daW.Fill(ds, "tblWorkBook")
                    End If

                    If TypeOfVersion = "1" Then
                        daSQLW.SelectCommand.CommandText = "select * from tblWorkBook where fldKodWorkBook='" + Replace(CStr(lsvWorkBook.SelectedItems(0).Tag), "'", "''") + "' "
                        daSQLW.Fill(ds, "tblWorkBook")
                    End If

                    If ds.Tables("tblWorkBook").Rows.Count > 0 Then
                        dr = ds.Tables("tblWorkBook").Rows(0)
                        Set_RecDate(loadText(dr, "fldDate1"), txtD1W)
                        Set_RecDate(loadText(dr, "fldDate2"), txtD2W)
                        ' set_index receives arrPost and the stored fldKodPost, which pairs with
                        ' the arrPost(cmbPost.SelectedIndex) lookup used when saving.
                        set_index(arrPost, loadText(dr, "fldKodPost"), Me.cmbPost)
                        txtCompany.Text = loadText(dr, "fldCompany")
                        txtNoteW.Text = loadText(dr, "fldNoteW")
                    Else
                        Set_RecDate(EmptyString, txtD1W)
                        Set_RecDate(EmptyString, txtD2W)
                        ' The guard is needed because setting SelectedIndex to 0 on an empty combo
                        ' throws.
                        If cmbPost.Items.Count > 0 Then
                            cmbPost.SelectedIndex = 0
                        End If
                        txtNoteW.Text = EmptyString
                        txtCompany.Text = EmptyString
                        Dim i As Integer = lsvWorkBook.SelectedItems(0).Index
                        lsvWorkBook.SelectedItems(0).Remove()
                        If i <= lsvWorkBook.Items.Count - 1 Then
                            lsvWorkBook.Items(i).Selected = True
                        Else
                            If lsvWorkBook.Items.Count > 0 Then
                                lsvWorkBook.Items(lsvWorkBook.Items.Count - 1).Selected = True
                            End If
                        End If

                    End If
                End If
            End If
        End If

    End Sub



    ''' <summary>
    ''' Links a service person picked in frmSprServicePeople to the place selected in trv1, then
    ''' adds a node for the link to trvPlaceService.
    ''' </summary>
    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button68.Click
        If Not trv1.SelectedNode Is Nothing Then
            Dim Mtr1 As MTr = trv1.SelectedNode
            If Mtr1.KodPlace <> "xxx" Then
                Dim Ttr1 As tAdd
                ' Before the dialog opens, StrKodServicePeople gets the Kode of the selected
                ' trvPlaceService node, or "xxx" when none is selected; the same shared variable
                ' is read afterwards as the chosen person.
                If Not trvPlaceService.SelectedNode Is Nothing Then
                    Ttr1 = trvPlaceService.SelectedNode
                    StrKodServicePeople = Ttr1.Kode
                Else
                    StrKodServicePeople = "xxx"
                End If

                ' enable_SelectServicePeople is reset to False, so the insert below runs only if
                ' it is True once the modal dialog closes. EnableShowServicePeople is True only
                ' while the dialog is open.
                enable_SelectServicePeople = False
                EnableShowServicePeople = True
                Dim f As New frmSprServicePeople
                f.ShowDialog(Me)
                EnableShowServicePeople = False
                If enable_SelectServicePeople = True Then

                    ' This check builds a fresh connection from S_Con or S_Con1 and disposes it
                    ' right after ExecuteScalar.
                    Dim cmd As Object = Nothing
                    If TypeOfVersion = "0" Then
                        cmd = New OleDbCommand("select * from tblPlaceServicePeople where fldKodServicePeople='xxx' ", New OleDbConnection(S_Con))
                    End If

                    If TypeOfVersion = "1" Then
                        cmd = New SqlCommand("select * from tblPlaceServicePeople where fldKodServicePeople='xxx' ", New SqlConnection(S_Con1))
                    End If

                    cmd.CommandText = "select * from tblPlaceServicePeople where fldKodServicePeople='" + Replace(StrKodServicePeople, "'", "''") + "' and fldKodPlace='" + Replace(Mtr1.KodPlace, "'", "''") + "' "
                    If cmd.Connection.State = ConnectionState.Closed Then
                        cmd.Connection.Open()
                    End If
                    ' ExecuteScalar returns the first column of the first matching row, or Nothing
                    ' when this person is not yet linked to this place. VB's late-bound comparison
                    ' treats Nothing as equal to "", so the insert path runs only in that case.
                    Dim found As Object = cmd.ExecuteScalar
                    cmd.Connection.Dispose()
                    If found = "" Then
                        ' This uses the same schema-loading pattern as the work-history insert: a
                        ' Fill with key "xxx" to obtain the table, then Clear. The insert goes
                        ' through the separate dataset table tblPlaceServicePeople1, so the joined
                        ' display table tblPlaceServicePeople keeps its own column set.
                        If TypeOfVersion = "0" Then
                            sdaPlaceService1.SelectCommand.CommandText = "select * from tblPlaceServicePeople where fldKodPlace='xxx' "
                            sdaPlaceService1.Fill(ds, "tblPlaceServicePeople1")
                        End If

                        If TypeOfVersion = "1" Then
                            sdaSQLPlaceService1.SelectCommand.CommandText = "select * from tblPlaceServicePeople where fldKodPlace='xxx' "
                            sdaSQLPlaceService1.Fill(ds, "tblPlaceServicePeople1")
                        End If
                        Try
                            ds.Tables("tblPlaceServicePeople1").Clear()
                        Catch ex As Exception

                        End Try


                        Dim NewMember As DataRow
                        NewMember = ds.Tables("tblPlaceServicePeople1").NewRow
                        add_tmp(NewMember, "fldKodPlaceServicePeople")

                        NewMember("fldKodServicePeople") = StrKodServicePeople

                        NewMember("fldKodPlace") = Mtr1.KodPlace

                        add_Row(ds, NewMember, "tblPlaceServicePeople1", "fldKodPlaceServicePeople")
                        If TypeOfVersion = "0" Then
                            update_table(ds, sdaPlaceService1, "tblPlaceServicePeople1", "fldKodPlaceServicePeople", NewMember, True, 1)
                        End If

                        If TypeOfVersion = "1" Then
                            update_table(ds, sdaSQLPlaceService1, "tblPlaceServicePeople1", "fldKodPlaceServicePeople", NewMember, 1)
                        End If

                        Try
                            ds.Tables("tblPlaceServicePeople").Rows.Clear()
                        Catch ex As Exception

                        End Try
                        ' Re-reads the new link, joined with tblSprServicePeople and tblSprPeople,
                        ' by the key just saved, to get fldFio, fldDol, fldAdr and fldNetName for
                        ' the node text.
                        If TypeOfVersion = "0" Then
                            sdaPlaceService.SelectCommand.CommandText = "select tblPlaceServicePeople.*,tblSprServicePeople.*,tblSprPeople.* from tblPlaceServicePeople,tblSprServicePeople,tblSprPeople where tblPlaceServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblPlaceServicePeople.fldKodPlaceServicePeople='" + Replace(CStr(NewMember("fldKodPlaceServicePeople")), "'", "''") + "' "
                            sdaPlaceService.Fill(ds, "tblPlaceServicePeople")
                        End If

                        If TypeOfVersion = "1" Then
                            sdaSQLPlaceService.SelectCommand.CommandText = "select tblPlaceServicePeople.*,tblSprServicePeople.*,tblSprPeople.* from tblPlaceServicePeople,tblSprServicePeople,tblSprPeople where tblPlaceServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblPlaceServicePeople.fldKodPlaceServicePeople='" + Replace(CStr(NewMember("fldKodPlaceServicePeople")), "'", "''") + "' "
                            sdaSQLPlaceService.Fill(ds, "tblPlaceServicePeople")
                        End If

                        If ds.Tables("tblPlaceServicePeople").Rows.Count > 0 Then
                            Dim dr As DataRow = ds.Tables("tblPlaceServicePeople").Rows(0)

                            ' The node text joins the four fields with ", ". Tag holds the link
                            ' key used by the delete handler, and Kode holds the service person
                            ' key, which the next add reads back as the dialog's initial value.
                            Dim trN As New tAdd
                            trN.Text = dr("fldFio") + ", " + dr("fldDol") + ", " + dr("fldAdr") + ", " + dr("fldNetName")

                            trN.ImageIndex = 0
                            trN.SelectedImageIndex = 0
                            trN.Tag = dr("fldKodPlaceServicePeople")
                            ' The same column is read under different names: with the OleDb
                            ' adapter the join exposes it table-qualified, while with the SQL
                            ' adapter it has its plain name.
                            If TypeOfVersion = "0" Then
                                trN.Kode = dr("tblPlaceServicePeople.fldKodServicePeople")
                            End If

                            If TypeOfVersion = "1" Then
                                trN.Kode = dr("fldKodServicePeople")
                            End If


                            trvPlaceService.Nodes.Add(trN)


                        End If
                    Else
                        MsgBox("Этот сотрудник уже есть в списке.", MsgBoxStyle.Information, "Внимание ...")
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the link behind the selected trvPlaceService node after confirmation, using a fresh
    ''' connection that is disposed after the delete. The node is removed only after ExecuteNonQuery
    ''' returns, so an exception from the delete leaves the tree unchanged.
    ''' </summary>
    Private Sub Button67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button67.Click
        If Not trvPlaceService.SelectedNode Is Nothing Then
            If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание") = MsgBoxResult.Ok Then
                Dim cmd As Object = Nothing
                If TypeOfVersion = "0" Then
                    cmd = New OleDbCommand("delete from tblPlaceServicePeople where fldKodPlaceServicePeople='" + Replace(CStr(trvPlaceService.SelectedNode.Tag), "'", "''") + "' ", New OleDbConnection(S_Con))
                End If

                If TypeOfVersion = "1" Then
                    cmd = New SqlCommand("delete from tblPlaceServicePeople where fldKodPlaceServicePeople='" + Replace(CStr(trvPlaceService.SelectedNode.Tag), "'", "''") + "' ", New SqlConnection(S_Con1))
                End If

                If cmd.Connection.State = ConnectionState.Closed Then
                    cmd.Connection.Open()
                End If
                cmd.ExecuteNonQuery()
                cmd.Connection.Dispose()
                trvPlaceService.SelectedNode.Remove()
            End If
        Else
            MsgBox("Вы не выбрали сотрудника.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub

    ''' <summary>
    ''' Button69 and Button70 expand and collapse every level of trv1; Button72 and Button71 do the
    ''' same for trv1dev.
    ''' </summary>
    Private Sub Button69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button69.Click

        Me.trv1.ExpandAll()
    End Sub

    Private Sub Button70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button70.Click

        Me.trv1.CollapseAll()
    End Sub


    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click

        Me.trv1dev.ExpandAll()
    End Sub

    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click

        Me.trv1dev.CollapseAll()
    End Sub

    ''' <summary>
    ''' ShowSprX receives a directory's table, key column and name column together with the owner
    ''' form, the combo and its key array, the same combo-and-array pairing used for cmbPost and
    ''' arrPost.
    ''' </summary>
    Private Sub Button76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button76.Click
        ShowSprX("tblSprEducation", "fldKodEducation", "fldName", Me, Me.cmbEducation, arrEducation)
    End Sub
    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button78.Click
        ShowSprX("tblSprNation", "fldKodNation", "fldName", Me, Me.cmbNation, arrNation)
    End Sub
End Class
