' Edits a list of named IP ranges stored in table tblIP, where each list item's Tag holds the row
' key fldKodIP. Selecting an item loads its row into eight octet boxes and a checkbox. Saving
' re-reads that row, writes the boxes back through update_table and refreshes the item's columns,
' while deleting issues a DELETE and moves the selection on. TypeOfVersion "0" or "1" picks
' adapter da or daSQL, and both fill the shared ds and dr. A timer stops the scan thread and
' raises Complete1 if the scan has not ended.
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Management

Partial Public Class frmScan
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' Orders list items by the text of subitem col using String.Compare, which is
    ''' culture-sensitive and case-sensitive, so both items need at least col+1 subitems.
    ''' </summary>
    Public Class ListViewItemComparer
        Implements IComparer
        Public col As Integer
        Public Sub New()
            col = 0
        End Sub
        Public Sub New(ByVal column As Integer)
            col = column
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Compare = String.Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
        End Function
    End Class

    Public Delegate Sub Complete1EventHandler(ByVal n_F As String, ByVal kk1 As Integer)
    Public Delegate Sub Complete2EventHandler(ByVal s As String, ByVal kk1 As Integer)
    Public Delegate Sub Complete3EventHandler(ByVal kk1 As Integer)
    Public Delegate Sub CompleteEventHandler(ByVal Arr(,) As String, ByVal i_d As Integer, ByVal i_c As Integer)
    Public Delegate Sub JHandler(ByVal arr(,) As String, ByVal i_d As Integer, ByVal i_c As Integer)
    Public Delegate Sub JHandler1(ByVal n_F As String, ByVal kk1 As Integer)
    Public Delegate Sub JHandler2(ByVal s As String, ByVal kk1 As Integer)
    Public Delegate Sub JHandler3(ByVal kk1 As Integer)

    Private Sub lsv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsv1.SelectedIndexChanged
        If lsv1.SelectedItems.Count > 0 Then
            Dim item_n As Integer
            Try
                ' Clearing first means Rows(0) below is the selected record rather than a leftover
                ' row. The Try lets a failed clear pass without stopping the reload.
                ds.Clear()
            Catch ex As Exception

            End Try
            If TypeOfVersion = "0" Then
                ' Single quotes in the Tag are doubled so the key stays inside the SQL literal; a
                ' Tag of O'B becomes 'O''B'.
                da.SelectCommand.CommandText = "select * from tblIP where fldKodIP='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "

                da.Fill(ds, "tblIP")
            End If

            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.CommandText = "select * from tblIP where fldKodIP='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                daSQL.Fill(ds, "tblIP")
            End If
            If ds.Tables("tblIP").Rows.Count > 0 Then

                dr = ds.Tables("tblIP").Rows(0)

                txtNameIP.Text = loadText(dr, "fldNameIP")
                txtIP1.Text = loadText(dr, "fldIP1")
                txtIP2.Text = loadText(dr, "fldIP2")
                txtIP3.Text = loadText(dr, "fldIP3")
                txtIP4.Text = loadText(dr, "fldIP4")


                txtIP5.Text = loadText(dr, "fldIP5")
                txtIP6.Text = loadText(dr, "fldIP6")
                txtIP7.Text = loadText(dr, "fldIP7")
                txtIP8.Text = loadText(dr, "fldIP8")

                checkIP.Checked = dr("fldIP")

            Else
                ' The row no longer exists, so the item is dropped and the item now at the same
                ' index is selected. For example, removing index 2 of 3 leaves Count 2, the test 2
                ' <= 1 fails, and index 1 is selected. Selecting it raises this handler again,
                ' which loads that row.
                item_n = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                If item_n <= lsv1.Items.Count - 1 Then
                    lsv1.Items(item_n).Selected = True
                ElseIf lsv1.Items.Count > 0 Then
                    lsv1.Items(lsv1.Items.Count - 1).Selected = True
                End If
            End If


        End If

    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' A new comparer for the clicked column replaces the sorter on every click, which re-sorts
        ' the list by that column.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)

        Mset_header(e.Column, CType(sender, ListView))

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then


                ' The database row is deleted before the list item is removed, so the item's Tag
                ' is still readable here.
                tblCommand("delete from tblIP where fldKodIP='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' ")
                Dim item_n As Integer
                item_n = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                If item_n <= lsv1.Items.Count - 1 Then
                    lsv1.Items(item_n).Selected = True
                ElseIf lsv1.Items.Count > 0 Then
                    lsv1.Items(lsv1.Items.Count - 1).Selected = True
                End If
                ' clearIml1 runs only when the last remaining item has been removed.
                If lsv1.Items.Count = 0 Then


                    clearIml1()
                End If
            End If
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Вы хотите сохранить изменения данных?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                Dim item_n As Integer
                ' The row is fetched again rather than reusing the dr from selection, so the edits
                ' are applied to the row as it currently is in the database.
                Try
                    ds.Clear()
                Catch ex As Exception

                End Try

                If TypeOfVersion = "0" Then
                    da.SelectCommand.CommandText = "select * from tblIP where fldKodIP='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                    da.Fill(ds, "tblIP")
                End If

                If TypeOfVersion = "1" Then
                    daSQL.SelectCommand.CommandText = "select * from tblIP where fldKodIP='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                    daSQL.Fill(ds, "tblIP")
                End If

                ' With no row found, nothing is written, and the item is removed exactly as in the
                ' selection handler.
                If ds.Tables("tblIP").Rows.Count > 0 Then
                    dr = ds.Tables("tblIP").Rows(0)
                    dr("fldNameIP") = txtNameIP.Text.Trim

                    dr("fldIP1") = txtIP1.Text.Trim
                    dr("fldIP2") = txtIP2.Text.Trim
                    dr("fldIP3") = txtIP3.Text.Trim
                    dr("fldIP4") = txtIP4.Text.Trim

                    dr("fldIP5") = txtIP5.Text.Trim
                    dr("fldIP6") = txtIP6.Text.Trim
                    dr("fldIP7") = txtIP7.Text.Trim
                    dr("fldIP8") = txtIP8.Text.Trim


                    dr("fldIP") = checkIP.Checked
                    If TypeOfVersion = "0" Then
                        ' The two back ends call different update_table overloads; only the first
                        ' passes True.
                        update_table(ds, da, "tblIP", "fldKodIP", dr, True, 1)

                    End If

                    If TypeOfVersion = "1" Then
                        update_table(ds, daSQL, "tblIP", "fldKodIP", dr, 1)

                    End If

                    With lsv1.SelectedItems(0)

                        .SubItems(0).Text = loadText(dr, "fldNameIP")
                        ' Column 1 joins the first four octet fields with dots, so 192, 168, 0 and
                        ' 1 show as 192.168.0.1. Column 2 does the same with the second four.
                        .SubItems(1).Text = loadText(dr, "fldIP1").ToString.Trim + "." + loadText(dr, "fldIP2").ToString.Trim + "." + loadText(dr, "fldIP3").ToString.Trim + "." + loadText(dr, "fldIP4").ToString.Trim
                        .SubItems(2).Text = loadText(dr, "fldIP5").ToString.Trim + "." + loadText(dr, "fldIP6").ToString.Trim + "." + loadText(dr, "fldIP7").ToString.Trim + "." + loadText(dr, "fldIP8").ToString.Trim

                        ' The boolean fldIP is shown as Да or Нет.
                        .SubItems(3).Text = IIf(dr("fldIP") = True, "Да", "Нет")

                        ' Columns 4 to 6 come from the reloaded row, not from the form, because
                        ' these fields are not edited here.
                        .SubItems(4).Text = dr("fldChange")
                        .SubItems(5).Text = dr("fldUser")
                        .SubItems(6).Text = dr("fldOperator")


                    End With
                Else
                    MsgBox("Запись не найдена, возможно, её удалил другой пользователь по сети. ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Внимание ...")
                    item_n = lsv1.SelectedItems(0).Index
                    lsv1.SelectedItems(0).Remove()
                    If item_n <= lsv1.Items.Count - 1 Then
                        lsv1.Items(item_n).Selected = True
                    ElseIf lsv1.Items.Count > 0 Then
                        lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub checkIPFix_CheckedChanged(sender As Object, e As EventArgs) Handles checkIPFix.CheckedChanged
        set_EventValue(name162, PcIPFix, checkIPFix.Checked)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        show_html(instr_fileConf)

    End Sub

    Private Sub nup2_ValueChanged(sender As Object, e As EventArgs) Handles nup2.ValueChanged


        ' The value is persisted through SaveSetting on every change, under the name168 key in
        ' MyName/MySection.
        SaveSetting(MyName, MySection, name168, nup2.Value.ToString)

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' If a second scan thread exists, it is aborted each time the timer fires.
        If Not (Thread2 Is Nothing) Then
            Thread2.Abort()
        End If

        ' Complete1 is raised with an empty string and 0 only while End_Scan is still False.
        If Not End_Scan Then
            RaiseEvent Complete1("", 0)
        End If


    End Sub

End Class
