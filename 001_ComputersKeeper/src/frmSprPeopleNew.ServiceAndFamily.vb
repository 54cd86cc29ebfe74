' Handlers on a people-directory form that link service people to the person selected in trv1 and
' keep that person's family records. Each handler picks the OleDb path when TypeOfVersion is "0"
' or the SqlClient path when it is "1", then builds its own commands or rewrites the SELECT text
' of a form-level adapter. New or changed rows pass through the shared DataSet ds and the helpers
' add_tmp, add_Row and update_table. Service-person nodes in trvPeopleService keep the link key in
' Tag and the service-person key in Kode, and family items in lsvFamily keep the family key in
' Tag. The editor fields txtDate, cmbRelation, txtNameF and txtNoteF are filled when a family item
' is selected and are read back by the add and save handlers.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Data

Partial Public Class frmSprPeopleNew
    Inherits parent

    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        ' A person node must be selected in trv1, and a node whose KodPeople is "xxx" is treated
        ' as not a person, so nothing is done for it.
        If trv1.SelectedNode Is Nothing = False Then
            Dim trv As MTr
            trv = trv1.SelectedNode
            If trv.KodPeople = "xxx" Then
                Exit Sub
            End If
            ' StrKodServicePeople is form-level state: it is set here from the highlighted service
            ' node, or to "xxx" when none is highlighted, and after the picker closes its value is
            ' used as the service-person key to link.
            If trvPeopleService.SelectedNode Is Nothing = False Then
                Dim t1 As tAdd
                t1 = trvPeopleService.SelectedNode
                StrKodServicePeople = t1.Kode
            Else
                StrKodServicePeople = "xxx"
            End If

            ' enable_SelectServicePeople is reset before the picker opens, and only a True value
            ' after it closes leads to an insert. EnableShowServicePeople is True only while the
            ' dialog is shown.
            enable_SelectServicePeople = False
            EnableShowServicePeople = True
            Dim fSel As New frmSprServicePeople
            fSel.ShowDialog(Me)
            EnableShowServicePeople = False
            If enable_SelectServicePeople = True Then
                Dim com As Object = Nothing
                ' com is declared as Object so that the late-bound code below serves both
                ' providers, and the placeholder query text is replaced before the command runs.
                If TypeOfVersion = "0" Then
                    com = New OleDbCommand("select * from tblPeopleServicePeople where fldKodServicePeople='xxx' ", New OleDbConnection(S_Con))
                End If
                If TypeOfVersion = "1" Then
                    com = New SqlCommand("select * from tblPeopleServicePeople where fldKodServicePeople='xxx' ", New SqlConnection(S_Con1))
                End If
                ' OleDb binds ? markers by position, so the parameters must be added in this
                ' order: service key first, then person key. SqlClient binds them by their @
                ' names.
                If TypeOfVersion = "0" Then
                    com.CommandText = "select * from tblPeopleServicePeople where fldKodServicePeople=? and fldKodpeople=? "
                Else
                    com.CommandText = "select * from tblPeopleServicePeople where fldKodServicePeople=@KodServicePeople and fldKodpeople=@KodPeople "
                End If
                com.Parameters.AddWithValue("@KodServicePeople", StrKodServicePeople)
                com.Parameters.AddWithValue("@KodPeople", trv.KodPeople)
                If com.Connection.State = ConnectionState.Closed Then
                    com.Connection.Open()
                End If
                Dim res As Object = Nothing
                Try
                    ' ExecuteScalar returns the first column of the first matching row, or Nothing
                    ' when the pair is not linked yet. The Finally block closes the connection
                    ' even if the query throws.
                    res = com.ExecuteScalar
                Finally
                    com.Connection.Close()
                End Try
                ' A new link is written only when the lookup found no row for this person and
                ' service-person pair; otherwise the user is told the person is already in the
                ' list.
                If res = "" Then

                    If TypeOfVersion = "0" Then
                        ' This query selects rows for person key "xxx", and the table is cleared
                        ' right after, so that tblPeopleServicePeople1 has its columns but holds
                        ' only the new row.
                        sdaService1.SelectCommand.CommandText = "select * from tblPeopleServicePeople where fldKodPeople='xxx' "
                        sdaService1.Fill(ds, "tblPeopleServicePeople1")
                    End If
                    If TypeOfVersion = "1" Then
                        sdaSQLService1.SelectCommand.CommandText = "select * from tblPeopleServicePeople where fldKodPeople='xxx' "
                        sdaSQLService1.Fill(ds, "tblPeopleServicePeople1")

                    End If
                    ' Any exception from Clear is caught and ignored.
                    Try
                        ds.Tables("tblPeopleServicePeople1").Clear()
                    Catch ex As Exception

                    End Try

                    Dim dr1 As DataRow = ds.Tables("tblPeopleServicePeople1").NewRow
                    ' add_tmp gets the key column name before the other fields are set, and the
                    ' key left in that column is what the join query below looks up.
                    add_tmp(dr1, "fldKodPeopleServicePeople")
                    dr1("fldKodServicePeople") = StrKodServicePeople
                    dr1("fldKodPeople") = trv.KodPeople

                    add_Row(ds, dr1, "tblPeopleServicePeople1", "fldKodPeopleServicePeople")
                    ' The OleDb call passes an extra True argument that the SqlClient call does
                    ' not.
                    If TypeOfVersion = "0" Then
                        update_table(ds, sdaService1, "tblPeopleServicePeople1", "fldKodPeopleServicePeople", dr1, True, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds, sdaSQLService1, "tblPeopleServicePeople1", "fldKodPeopleServicePeople", dr1, 1)
                    End If

                    ' The display table is emptied and then refilled with the new link alone, so
                    ' Rows(0) below is that link joined to its tblSprServicePeople entry and,
                    ' through that entry's fldKodPeople, to the person's tblSprPeople record.
                    Try
                        ds.Tables("tblPeopleServicePeople").Rows.Clear()
                    Catch ex As Exception

                    End Try
                    If TypeOfVersion = "0" Then
                        sdaService.SelectCommand.CommandText = "select tblPeopleServicePeople.*,tblSprServicePeople.*,tblSprPeople.* from tblPeopleServicePeople,tblSprServicePeople,tblSprPeople where tblPeopleServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblPeopleServicePeople.fldKodPeopleServicePeople='" + dr1("fldKodPeopleServicePeople") + "' "
                        sdaService.Fill(ds, "tblPeopleServicePeople")
                    End If
                    If TypeOfVersion = "1" Then
                        sdaSQLService.SelectCommand.CommandText = "select tblPeopleServicePeople.*,tblSprServicePeople.*,tblSprPeople.* from tblPeopleServicePeople,tblSprServicePeople,tblSprPeople where tblPeopleServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblPeopleServicePeople.fldKodPeopleServicePeople='" + dr1("fldKodPeopleServicePeople") + "' "
                        sdaSQLService.Fill(ds, "tblPeopleServicePeople")
                    End If
                    If ds.Tables("tblPeopleServicePeople").Rows.Count > 0 Then
                        Dim dr As DataRow = ds.Tables("tblPeopleServicePeople").Rows(0)
                        Dim t1 As New tAdd

                        ' The node caption joins four directory fields with ", ", for example "A,
                        ' B, C, D" from fldFio, fldDol, fldAdr and fldNetName.
                        t1.Text = dr("fldFio") + ", " + dr("fldDol") + ", " + dr("fldAdr") + ", " + dr("fldNetName")

                        t1.ImageIndex = 0
                        t1.SelectedImageIndex = 0
                        t1.Tag = dr("fldKodPeopleServicePeople")
                        ' The same service-person key column appears in two joined tables. The
                        ' OleDb result is read by the table-qualified column name and the
                        ' SqlClient result by the plain name.
                        If TypeOfVersion = "0" Then
                            t1.Kode = dr("tblPeopleServicePeople.fldKodServicePeople")
                        End If
                        If TypeOfVersion = "1" Then
                            t1.Kode = dr("fldKodServicePeople")
                        End If
                        trvPeopleService.Nodes.Add(t1)
                    End If
                Else
                    MsgBox("Этот сотрудник уже есть в списке.", MsgBoxStyle.Information, "Внимание ...")
                End If
            End If
        End If
    End Sub

    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        ' The node Tag holds the link key set when the node was added. The node leaves the tree
        ' only after ExecuteNonQuery returns; if the delete throws, the Finally block still closes
        ' the connection and the node stays.
        If trvPeopleService.SelectedNode Is Nothing = False Then
            If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание") = MsgBoxResult.Ok Then
                Dim com As Object = Nothing
                If TypeOfVersion = "0" Then
                    com = New OleDbCommand("delete from tblPeopleServicePeople where fldKodPeopleServicePeople=? ", New OleDbConnection(S_Con))
                End If
                If TypeOfVersion = "1" Then
                    com = New SqlCommand("delete from tblPeopleServicePeople where fldKodPeopleServicePeople=@KodPeopleServicePeople ", New SqlConnection(S_Con1))
                End If
                ' With a single parameter, the positional ? and the named @KodPeopleServicePeople
                ' bind the same way.
                com.Parameters.AddWithValue("@KodPeopleServicePeople", trvPeopleService.SelectedNode.Tag)

                If com.Connection.State = ConnectionState.Closed Then
                    com.Connection.Open()
                End If
                Try
                    com.ExecuteNonQuery()
                Finally
                    com.Connection.Close()
                End Try
                trvPeopleService.SelectedNode.Remove()

            End If
        Else
            MsgBox("Вы не выбрали сотрудника.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub

    Private Sub lsvFamily_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsvFamily.ColumnClick
        ' Each click installs a new comparer keyed on the clicked column index, and Mset_header
        ' gets the same index and the list.
        Me.lsvFamily.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub

    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        ' strKodPeople starts as "xxx", but a row is inserted only when the node key differs from
        ' "xxx", so the new row always gets a real person key.
        Dim strKodPeople As String = "xxx"
        If trv1.SelectedNode Is Nothing = False Then
            Dim trv As MTr
            trv = trv1.SelectedNode
            If trv.KodPeople <> "xxx" Then

                strKodPeople = trv.KodPeople
            End If
            If trv.KodPeople <> "xxx" Then
                If TypeOfVersion = "0" Then
                    ' The "xxx" key query gives tblFamily its columns, and the table is cleared
                    ' right after, so it holds only the new row that add_Row and update_table then
                    ' process.
                    daF.SelectCommand.CommandText = "select * from tblFamily where fldKodFamily='xxx' "
                    daF.Fill(ds, "tblFamily")
                End If
                If TypeOfVersion = "1" Then
                    daSQLF.SelectCommand.CommandText = "select * from tblFamily where fldKodFamily='xxx' "
                    daSQLF.Fill(ds, "tblFamily")
                End If
                Try
                    ds.Tables("tblFamily").Rows.Clear()
                Catch ex As Exception

                End Try
                ' dr is a form-level row that the save and selection handlers also assign, so at
                ' this point it is replaced by the new row.
                dr = ds.Tables("tblFamily").NewRow
                add_tmp(dr, "fldKodFamily")

                dr("fldDate") = Add_RecDate(txtDate)
                ' arrRelation is indexed in parallel with cmbRelation, so the selected position
                ' maps to the stored relation key. An item must be selected, because SelectedIndex
                ' is -1 otherwise.
                dr("fldKodRelation") = arrRelation(cmbRelation.SelectedIndex)
                dr("fldNameF") = txtNameF.Text
                dr("fldNoteF") = txtNoteF.Text
                dr("fldKodPeople") = strKodPeople
                add_Row(ds, dr, "tblFamily", "fldKodFamily")
                If TypeOfVersion = "0" Then
                    update_table(ds, daF, "tblFamily", "fldKodFamily", dr, True, 1)
                End If
                If TypeOfVersion = "1" Then
                    update_table(ds, daSQLF, "tblFamily", "fldKodFamily", dr, 1)
                End If
                ' The columns are date, relation text, name, note, fldChange, fldUser and
                ' fldOperator. The last three are read from dr after update_table, and the save
                ' handler relies on this same order for SubItems 0 to 6.
                Dim t() As String = New String() {Add_RecDate(txtDate), cmbRelation.SelectedItem, txtNameF.Text, txtNoteF.Text, dr("fldChange"), dr("fldUser"), dr("fldOperator")}
                Dim lst As New ListViewItem(t, 0)
                lst.Tag = dr("fldKodFamily")

                lsvFamily.Items.Add(lst)

                ' Selecting the new item raises SelectedIndexChanged, which reloads the editor
                ' from the stored row.
                lsvFamily.Items(lsvFamily.Items.Count - 1).Selected = True

                lsvFamily.Select()

            End If
        End If
    End Sub

    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        If trv1.SelectedNode Is Nothing = False AndAlso lsvFamily.SelectedItems.Count > 0 Then

            Dim trv As MTr = trv1.SelectedNode
            If trv.KodPeople <> "xxx" Then
                If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                    ' This handler uses the form connections c and cSQL instead of new ones, opens
                    ' the connection only if it is closed, and does not close it afterwards.
                    Dim com As Object = Nothing
                    If TypeOfVersion = "0" Then
                        com = New OleDbCommand("select * from tblFamily where fldKodFamily='xxx' ", c)
                    End If
                    If TypeOfVersion = "1" Then
                        com = New SqlCommand("select * from tblFamily where fldKodFamily='xxx' ", cSQL)
                    End If
                    ' An item whose Tag is "xxx" is never sent to the database and stays in the
                    ' list.
                    If lsvFamily.SelectedItems(0).Tag <> "xxx" Then
                        If TypeOfVersion = "0" Then
                            com.CommandText = "delete  from tblFamily where fldKodFamily=? "
                        Else
                            com.CommandText = "delete  from tblFamily where fldKodFamily=@KodFamily "
                        End If
                        com.Parameters.AddWithValue("@KodFamily", lsvFamily.SelectedItems(0).Tag)
                        If com.Connection.State = ConnectionState.Closed Then
                            com.Connection.Open()
                        End If
                        com.ExecuteNonQuery()
                        ' The selection moves to the item that now holds the removed index, or to
                        ' the last item if the removed one was last. For example, removing index 2
                        ' of three items leaves indices 0 to 1, so index 1 is selected; removing
                        ' index 0 selects the new index 0.
                        Dim index As Integer = lsvFamily.SelectedItems(0).Index
                        lsvFamily.SelectedItems(0).Remove()
                        If index <= lsvFamily.Items.Count - 1 Then
                            lsvFamily.Items(index).Selected = True
                        Else
                            If lsvFamily.Items.Count > 0 Then
                                lsvFamily.Items(lsvFamily.Items.Count - 1).Selected = True

                            End If
                        End If

                    End If

                End If
            End If
        End If
    End Sub

    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click
        If trv1.SelectedNode Is Nothing = False AndAlso lsvFamily.SelectedItems.Count > 0 Then
            Dim trv As MTr = trv1.SelectedNode
            If trv.KodPeople <> "xxx" Then

                ' The selected record is reloaded by its Tag key, so tblFamily holds only that row
                ' and update_table works on its current stored values.
                Try
                    ds.Tables("tblFamily").Rows.Clear()
                Catch ex As Exception

                End Try
                If TypeOfVersion = "0" Then
                    daF.SelectCommand.CommandText = "select * from tblFamily where fldKodFamily='" + lsvFamily.SelectedItems(0).Tag + "' "
                    daF.Fill(ds, "tblFamily")
                End If
                If TypeOfVersion = "1" Then
                    daSQLF.SelectCommand.CommandText = "select * from tblFamily where fldKodFamily='" + lsvFamily.SelectedItems(0).Tag + "' "
                    daSQLF.Fill(ds, "tblFamily")
                End If
                ' If the key no longer matches any row, the stale item is dropped from the list
                ' with the same selection shift as the delete handler.
                If ds.Tables("tblFamily").Rows.Count > 0 Then

                    If MsgBox("Вы хотите сохранить изменения?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                        ' Only the date, relation, name and note are overwritten, and fldKodPeople
                        ' and the key stay as stored.
                        dr = ds.Tables("tblFamily").Rows(0)
                        dr("fldDate") = Add_RecDate(txtDate)

                        dr("fldKodRelation") = arrRelation(cmbRelation.SelectedIndex)
                        dr("fldNameF") = txtNameF.Text
                        dr("fldNoteF") = txtNoteF.Text

                        If TypeOfVersion = "0" Then
                            update_table(ds, daF, "tblFamily", "fldKodFamily", dr, True, 1)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(ds, daSQLF, "tblFamily", "fldKodFamily", dr, 1)
                        End If
                        ' After update_table, SubItems 4 to 6 are refreshed from dr so that the
                        ' list shows the values the row now holds.
                        With lsvFamily.SelectedItems(0)
                            .SubItems(0).Text = Add_RecDate(txtDate)

                            .SubItems(1).Text = cmbRelation.SelectedItem
                            .SubItems(2).Text = txtNameF.Text
                            .SubItems(3).Text = txtNoteF.Text

                            .SubItems(4).Text = dr("fldChange")
                            .SubItems(5).Text = dr("fldUser")
                            .SubItems(6).Text = dr("fldOperator")

                        End With
                    End If
                Else
                    Dim index As Integer = lsvFamily.SelectedItems(0).Index

                    lsvFamily.SelectedItems(0).Remove()
                    If index <= lsvFamily.Items.Count - 1 Then
                        lsvFamily.Items(index).Selected = True
                    Else
                        If lsvFamily.Items.Count > 0 Then
                            lsvFamily.Items(lsvFamily.Items.Count - 1).Selected = True

                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub lsvFamily_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvFamily.SelectedIndexChanged
        If trv1.SelectedNode Is Nothing = False Then
            Dim trv As MTr = trv1.SelectedNode
            ' The editor is loaded only for a real person with at least one family item selected.
            ' Removing the selected item raises this event with nothing selected, and the guard
            ' stops that pass.
            If trv.KodPeople <> "xxx" AndAlso lsvFamily.SelectedItems.Count > 0 Then

                Try
                    ds.Tables("tblFamily").Rows.Clear()
                Catch ex As Exception

                End Try
                If TypeOfVersion = "0" Then
                    daF.SelectCommand.CommandText = "select * from tblFamily where fldKodFamily='" + lsvFamily.SelectedItems(0).Tag + "' "
                    daF.Fill(ds, "tblFamily")
                End If
                If TypeOfVersion = "1" Then
                    daSQLF.SelectCommand.CommandText = "select * from tblFamily where fldKodFamily='" + lsvFamily.SelectedItems(0).Tag + "' "
                    daSQLF.Fill(ds, "tblFamily")
                End If
                If ds.Tables("tblFamily").Rows.Count > 0 Then
                    dr = ds.Tables("tblFamily").Rows(0)
                    Set_RecDate(loadText(dr, "fldDate"), txtDate)
                    ' set_index receives the stored relation key, arrRelation and cmbRelation, so
                    ' the combo is set back to match the key.
                    set_index(arrRelation, dr("fldKodRelation"), cmbRelation)
                    txtNameF.Text = loadText(dr, "fldNameF")

                    txtNoteF.Text = loadText(dr, "fldNoteF")
                Else
                    ' When the record is gone, the editor is reset to an empty date, the first
                    ' relation and empty texts. The item is then removed, and selecting its
                    ' neighbour reruns this handler for that item.
                    Set_RecDate(EmptyString, txtDate)
                    If cmbRelation.Items.Count > 0 Then
                        cmbRelation.SelectedIndex = 0
                    End If
                    txtNameF.Text = EmptyString

                    txtNoteF.Text = EmptyString

                    Dim index As Integer = lsvFamily.SelectedItems(0).Index

                    lsvFamily.SelectedItems(0).Remove()
                    If index <= lsvFamily.Items.Count - 1 Then
                        lsvFamily.Items(index).Selected = True
                    Else
                        If lsvFamily.Items.Count > 0 Then
                            lsvFamily.Items(lsvFamily.Items.Count - 1).Selected = True

                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub lsvHoliday_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsvHoliday.ColumnClick
        ' The holiday list sorts the same way as the family list: a new comparer on the clicked
        ' column, then Mset_header with the same index.
        Me.lsvHoliday.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub

End Class
