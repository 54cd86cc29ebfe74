' Holiday and training records of the person chosen in the tree trv1 are listed, loaded, added,
' edited and deleted by two parallel sets of handlers that differ only in table, adapter and
' control names. Each handler first needs a selected tree node whose KodPeople is not "xxx", then
' picks its data path from TypeOfVersion: "0" uses the OleDb adapters daH and daT with connection
' c, and "1" uses the SqlClient adapters daSQLH and daSQLT with cSQL. Selecting a list item reads
' that one row back by its Tag code into the shared DataSet ds and copies it into the editing
' controls; add and edit write the controls into a row, save it through update_table and mirror it
' into the item's seven columns. The form-level row variable dr is overwritten by every handler,
' so it holds only the row of the last action. When a listed code has no row left in the database,
' the item is dropped and the selection moves to a neighbour.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmSprPeopleNew
    Inherits parent

    'ваш провайдер
    'и источник(файл базы данных)


#Region "Holiday"


#End Region

#Region "Training"
#End Region

    ''' <summary>
    ''' Loads the selected holiday into the editing controls. The table is emptied before the fill,
    ''' so afterwards Rows(0) can only be the record whose fldKodHoliday equals the item's Tag.
    ''' </summary>
    Private Sub lsvHoliday_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvHoliday.SelectedIndexChanged
        If Not (trv1.SelectedNode Is Nothing) Then
            Dim inn As Integer
            Dim trv As MTr = CType(trv1.SelectedNode, MTr)
            ' "xxx" marks a tree node that carries no person; for such a node the controls are
            ' left as they are.
            If trv.KodPeople <> "xxx" Then
                ' Removing the selected item, as done further down, raises this event again with
                ' nothing selected, and this check turns that call into a no-op.
                If lsvHoliday.SelectedItems.Count > 0 Then
                    Try
                        ' tblHoliday does not exist in ds before its first fill, so the clear can
                        ' throw; the empty Catch lets the first load go on.
                        ds.Tables("tblHoliday").Rows.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        ' Quotes in the Tag are doubled so the code stays inside the SQL string
                        ' literal, e.g. a'b becomes 'a''b'.
                        daH.SelectCommand.CommandText = "select * from tblHoliday where fldKodHoliday='" + Replace(CStr(lsvHoliday.SelectedItems(0).Tag), "'", "''") + "' "
                        daH.Fill(ds, "tblHoliday")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLH.SelectCommand.CommandText = "select * from tblHoliday where fldKodHoliday='" + Replace(CStr(lsvHoliday.SelectedItems(0).Tag), "'", "''") + "' "
                        daSQLH.Fill(ds, "tblHoliday")
                    End If



                    ' No row means the listed code is no longer in the database, so the controls
                    ' are reset and the item is dropped instead of being shown.
                    If ds.Tables("tblHoliday").Rows.Count > 0 Then
                        dr = ds.Tables("tblHoliday").Rows(0)

                        Set_RecDate(loadText(dr, "fldDate1"), txtD1H)
                        Set_RecDate(loadText(dr, "fldDate2"), txtD2H)
                        set_index(arrTypeHoliday, dr("fldKodTypeHoliday"), cmbTypeHoliday)

                        txtNoteH.Text = loadText(dr, "fldNoteH")
                    Else

                        Set_RecDate(EmptyString, txtD1H)
                        Set_RecDate(EmptyString, txtD2H)
                        If cmbTypeHoliday.Items.Count > 0 Then cmbTypeHoliday.SelectedIndex = 0

                        txtNoteH.Text = EmptyString
                        ' The index is taken before Remove because the removed item no longer has
                        ' one.
                        inn = lsvHoliday.SelectedItems(0).Index
                        lsvHoliday.SelectedItems(0).Remove()
                        ' Worked case with 5 items: removing index 4 leaves indexes 0 to 3, so 4 >
                        ' 3 and the new last item (index 3) is selected; removing index 2 selects
                        ' index 2, the item that moved up from 3. An emptied list gets no
                        ' selection.
                        If inn <= lsvHoliday.Items.Count - 1 Then
                            ' Setting Selected raises this handler again, so the neighbour's
                            ' record is loaded and, if it is gone too, removed in turn.
                            lsvHoliday.Items.Item(inn).Selected = True
                        Else
                            If lsvHoliday.Items.Count > 0 Then
                                lsvHoliday.Items.Item(lsvHoliday.Items.Count - 1).Selected = True
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a new holiday row for the node's person from the editing controls, saves it and
    ''' appends a matching list item.
    ''' </summary>
    Private Sub Button52_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button52.Click
        'Добавление выходных
        Dim trv As MTr
        Dim KodPeople As String = "xxx"
        If Not (trv1.SelectedNode Is Nothing) Then
            trv = CType(trv1.SelectedNode, MTr)
            ' KodPeople is only set from the node here, and the test below repeats the same
            ' condition, so any row built below carries the node's own code, never "xxx".
            If trv.KodPeople <> "xxx" Then KodPeople = trv.KodPeople

            If trv.KodPeople <> "xxx" Then

                If TypeOfVersion = "0" Then
                    ' The 'xxx' filter is used only so the fill creates tblHoliday with its
                    ' columns; whatever rows it returns are cleared next, leaving an empty table
                    ' for NewRow.
                    daH.SelectCommand.CommandText = "select * from tblHoliday where fldKodHoliday='xxx' "
                    daH.Fill(ds, "tblHoliday")
                End If
                If TypeOfVersion = "1" Then
                    daSQLH.SelectCommand.CommandText = "select * from tblHoliday where fldKodHoliday='xxx' "
                    daSQLH.Fill(ds, "tblHoliday")
                End If

                Try
                    ds.Tables("tblHoliday").Rows.Clear()
                Catch ex As Exception
                End Try

                If cmbTypeHoliday.SelectedIndex < 0 Then Exit Sub
                ' NewRow only shapes a detached row with the table's columns; it joins the table
                ' later through add_Row.
                dr = ds.Tables("tblHoliday").NewRow

                ' add_tmp is given the key column before the other fields are set; the value it
                ' leaves in fldKodHoliday is later used as the list item's Tag.
                add_tmp(dr, "fldKodHoliday")
                dr("fldDate1") = Add_RecDate(txtD1H)
                dr("fldDate2") = Add_RecDate(txtD2H)

                ' arrTypeHoliday holds the type codes in combo item order, the same mapping
                ' set_index uses when loading. With no type chosen nothing is saved.
                dr("fldKodTypeHoliday") = arrTypeHoliday(cmbTypeHoliday.SelectedIndex)
                dr("fldNoteH") = txtNoteH.Text

                dr("fldKodPeople") = KodPeople

                add_Row(ds, dr, "tblHoliday", "fldKodHoliday")


                If TypeOfVersion = "0" Then
                    ' The OleDb call passes an extra True argument that the SqlClient call below
                    ' does not.
                    update_table(ds, daH, "tblHoliday", "fldKodHoliday", dr, True, 1)
                End If
                If TypeOfVersion = "1" Then
                    update_table(ds, daSQLH, "tblHoliday", "fldKodHoliday", dr, 1)
                End If


                Dim lvi As ListViewItem

                ' strmas(6) has seven elements, indexes 0 to 6, one per list column, in the same
                ' order the edit handler later writes SubItems 0 to 6.
                Dim strmas(6) As String


                strmas(0) = Add_RecDate(txtD1H)
                strmas(1) = Add_RecDate(txtD2H)

                strmas(2) = cmbTypeHoliday.SelectedItem

                strmas(3) = txtNoteH.Text
                ' The last three columns are read from the row after update_table, so they show
                ' what the row holds once it has been saved.
                strmas(4) = dr("fldChange")
                strmas(5) = dr("fldUser")
                strmas(6) = dr("fldOperator")
                lvi = New ListViewItem(strmas, 0)
                ' The Tag keeps the record key; every other holiday handler reads the record back
                ' from the database by this Tag.
                lvi.Tag = dr("fldKodHoliday")

                lsvHoliday.Items.Add(lvi)

                ' Selecting the last item raises SelectedIndexChanged, which reads that item's
                ' record from the database into the controls; [Select] then moves focus to the
                ' list.
                lsvHoliday.Items.Item(lsvHoliday.Items.Count - 1).Selected = True

                lsvHoliday.[Select]()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected holiday from the database after a confirmation dialog, then removes its
    ''' list item.
    ''' </summary>
    Private Sub Button51_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button51.Click
        'Удаление выходных
        If Not (trv1.SelectedNode Is Nothing) Then
            If lsvHoliday.SelectedItems.Count > 0 Then
                Dim inn As Integer
                Dim trv As MTr = CType(trv1.SelectedNode, MTr)
                If trv.KodPeople <> "xxx" Then
                    If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                        ' cmd is typed Object so the late-bound lines below work for either
                        ' OleDbCommand or SqlCommand; its select text only ties the command to a
                        ' connection and is replaced before it runs.
                        Dim cmd As Object = Nothing
                        If TypeOfVersion = "0" Then
                            cmd = New OleDbCommand("select * from tblHoliday where fldKodHoliday='xxx' ", c)
                        End If
                        If TypeOfVersion = "1" Then
                            cmd = New SqlCommand("select * from tblHoliday where fldKodHoliday='xxx' ", cSQL)
                        End If

                        ' An item whose Tag is "xxx" is neither deleted in the database nor
                        ' removed from the list.
                        If lsvHoliday.SelectedItems(0).Tag <> "xxx" Then
                            cmd.CommandText = "delete  from tblHoliday where fldKodHoliday='" + Replace(CStr(lsvHoliday.SelectedItems(0).Tag), "'", "''") + "' "
                            If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
                            Dim b As Boolean
                            ' ExecuteNonQuery returns the affected row count, which is stored as a
                            ' Boolean (nonzero gives True); the list item is removed whatever that
                            ' count is.
                            b = cmd.ExecuteNonQuery()


                            ' The selection moves the same way as in
                            ' lsvHoliday_SelectedIndexChanged, and selecting the neighbour loads
                            ' its record through that handler.
                            inn = lsvHoliday.SelectedItems(0).Index
                            lsvHoliday.SelectedItems(0).Remove()
                            If inn <= lsvHoliday.Items.Count - 1 Then
                                lsvHoliday.Items.Item(inn).Selected = True
                            Else
                                If lsvHoliday.Items.Count > 0 Then
                                    lsvHoliday.Items.Item(lsvHoliday.Items.Count - 1).Selected = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the editing controls back into the selected holiday. The row is first read fresh from
    ''' the database by the item's Tag, so the update starts from the stored values rather than an
    ''' older copy in ds.
    ''' </summary>
    Private Sub Button53_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button53.Click

        If Not (trv1.SelectedNode Is Nothing) Then
            If lsvHoliday.SelectedItems.Count > 0 Then
                Dim inn As Integer
                Dim trv As MTr = CType(trv1.SelectedNode, MTr)
                If trv.KodPeople <> "xxx" Then
                    Try
                        ds.Tables("tblHoliday").Rows.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        daH.SelectCommand.CommandText = "select * from tblHoliday where fldKodHoliday='" + Replace(CStr(lsvHoliday.SelectedItems(0).Tag), "'", "''") + "' "
                        daH.Fill(ds, "tblHoliday")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLH.SelectCommand.CommandText = "select * from tblHoliday where fldKodHoliday='" + Replace(CStr(lsvHoliday.SelectedItems(0).Tag), "'", "''") + "' "
                        daSQLH.Fill(ds, "tblHoliday")
                    End If


                    If ds.Tables("tblHoliday").Rows.Count > 0 Then
                        ' Cancel leaves both the database row and the list item unchanged,
                        ' although the fresh row stays in ds.
                        If MsgBox("Вы хотите сохранить изменения?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then

                            dr = ds.Tables("tblHoliday").Rows(0)

                            ' Only dates, type and note are overwritten; fldKodPeople and the key
                            ' keep their stored values.
                            dr("fldDate1") = Add_RecDate(txtD1H)
                            dr("fldDate2") = Add_RecDate(txtD2H)

                            dr("fldKodTypeHoliday") = arrTypeHoliday(cmbTypeHoliday.SelectedIndex)
                            dr("fldNoteH") = txtNoteH.Text

                            If TypeOfVersion = "0" Then
                                update_table(ds, daH, "tblHoliday", "fldKodHoliday", dr, True, 1)
                            End If
                            If TypeOfVersion = "1" Then
                                update_table(ds, daSQLH, "tblHoliday", "fldKodHoliday", dr, 1)
                            End If

                            ' Columns follow the order set when the item was added: 0 and 1 the
                            ' dates, 2 the type text, 3 the note, 4 to 6 taken from the saved row.
                            With lsvHoliday.SelectedItems(0)
                                .SubItems(0).Text = Add_RecDate(txtD1H)
                                .SubItems(1).Text = Add_RecDate(txtD2H)

                                .SubItems(2).Text = cmbTypeHoliday.SelectedItem

                                .SubItems(3).Text = txtNoteH.Text

                                .SubItems(4).Text = dr("fldChange")
                                .SubItems(5).Text = dr("fldUser")
                                .SubItems(6).Text = dr("fldOperator")

                            End With
                        End If
                    Else
                        ' The record was deleted elsewhere, so nothing is saved and the stale item
                        ' is dropped, with the selection moving as in the other handlers.
                        inn = lsvHoliday.SelectedItems(0).Index
                        lsvHoliday.SelectedItems(0).Remove()
                        If inn <= lsvHoliday.Items.Count - 1 Then
                            lsvHoliday.Items.Item(inn).Selected = True
                        Else
                            If lsvHoliday.Items.Count > 0 Then
                                lsvHoliday.Items.Item(lsvHoliday.Items.Count - 1).Selected = True
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub
    '-----------------------------------------------
    Private Sub Button64_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button64.Click
        'Добавление обучения

        Dim trv As MTr
        ' Adding training follows the same steps as Button52, using tblTraining, daT or daSQLT and
        ' the T controls; "xxx" again means the node has no person.
        Dim KodPeople As String = "xxx"
        If Not (trv1.SelectedNode Is Nothing) Then
            trv = CType(trv1.SelectedNode, MTr)
            If trv.KodPeople <> "xxx" Then KodPeople = trv.KodPeople

            If trv.KodPeople <> "xxx" Then

                If TypeOfVersion = "0" Then
                    ' The fill with the 'xxx' filter only creates tblTraining with its columns in
                    ' ds; the clear below then empties it before NewRow.
                    daT.SelectCommand.CommandText = "select * from tblTraining where fldKodTraining='xxx' "
                    daT.Fill(ds, "tblTraining")
                End If
                If TypeOfVersion = "1" Then
                    daSQLT.SelectCommand.CommandText = "select * from tblTraining where fldKodTraining='xxx' "
                    daSQLT.Fill(ds, "tblTraining")
                End If

                Try
                    ds.Tables("tblTraining").Rows.Clear()
                Catch ex As Exception
                End Try

                If cmbTypeTraining.SelectedIndex < 0 Then Exit Sub
                dr = ds.Tables("tblTraining").NewRow

                ' The key placed in fldKodTraining by add_tmp becomes the new list item's Tag
                ' below.
                add_tmp(dr, "fldKodTraining")
                dr("fldDate1") = Add_RecDate(txtD1T)
                dr("fldDate2") = Add_RecDate(txtD2T)

                ' arrTypeTraining must follow the combo item order. With no type chosen nothing
                ' is saved.
                dr("fldKodTypeTraining") = arrTypeTraining(cmbTypeTraining.SelectedIndex)
                dr("fldNoteT") = txtNoteT.Text

                dr("fldKodPeople") = KodPeople

                add_Row(ds, dr, "tblTraining", "fldKodTraining")


                If TypeOfVersion = "0" Then
                    ' As for holidays, the OleDb path passes an extra True argument to
                    ' update_table.
                    update_table(ds, daT, "tblTraining", "fldKodTraining", dr, True, 1)
                End If
                If TypeOfVersion = "1" Then
                    update_table(ds, daSQLT, "tblTraining", "fldKodTraining", dr, 1)
                End If

                Dim lvi As ListViewItem

                Dim strmas(6) As String


                strmas(0) = Add_RecDate(txtD1T)
                strmas(1) = Add_RecDate(txtD2T)

                strmas(2) = cmbTypeTraining.SelectedItem

                strmas(3) = txtNoteT.Text
                ' Columns 4 to 6 come from the row after saving, matching what the edit handler
                ' writes into the same columns.
                strmas(4) = dr("fldChange")
                strmas(5) = dr("fldUser")
                strmas(6) = dr("fldOperator")
                lvi = New ListViewItem(strmas, 0)
                lvi.Tag = dr("fldKodTraining")

                lsvTraining.Items.Add(lvi)

                ' Selecting the last item makes lsvTraining_SelectedIndexChanged read its record
                ' from the database into the controls.
                lsvTraining.Items.Item(lsvTraining.Items.Count - 1).Selected = True

                lsvTraining.[Select]()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Deletes the selected training after confirmation; the late-bound cmd, the "xxx" skip and the
    ''' selection move work as in Button51.
    ''' </summary>
    Private Sub Button63_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button63.Click
        'Удаление обучения
        If Not (trv1.SelectedNode Is Nothing) Then
            If lsvTraining.SelectedItems.Count > 0 Then
                Dim inn As Integer
                Dim trv As MTr = CType(trv1.SelectedNode, MTr)
                If trv.KodPeople <> "xxx" Then

                    If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then

                        Dim cmd As Object = Nothing
                        If TypeOfVersion = "0" Then
                            cmd = New OleDbCommand("select * from tblTraining where fldKodTraining='xxx' ", c)
                        End If
                        If TypeOfVersion = "1" Then
                            cmd = New SqlCommand("select * from tblTraining where fldKodTraining='xxx' ", cSQL)
                        End If


                        If lsvTraining.SelectedItems(0).Tag <> "xxx" Then
                            cmd.CommandText = "delete  from tblTraining where fldKodTraining='" + Replace(CStr(lsvTraining.SelectedItems(0).Tag), "'", "''") + "' "
                            If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
                            Dim b As Boolean
                            ' The affected row count becomes a Boolean and does not decide whether
                            ' the item is removed.
                            b = cmd.ExecuteNonQuery()


                            ' Index kept before Remove so the item now at that place, or the new
                            ' last item, can be selected.
                            inn = lsvTraining.SelectedItems(0).Index
                            lsvTraining.SelectedItems(0).Remove()
                            If inn <= lsvTraining.Items.Count - 1 Then
                                lsvTraining.Items.Item(inn).Selected = True
                            Else
                                If lsvTraining.Items.Count > 0 Then
                                    lsvTraining.Items.Item(lsvTraining.Items.Count - 1).Selected = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the selected training fresh by its Tag, then on confirmation saves the controls into
    ''' it, or drops the item if the row is gone.
    ''' </summary>
    Private Sub Button65_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button65.Click
        'Изменение обучения
        If Not (trv1.SelectedNode Is Nothing) Then
            If lsvTraining.SelectedItems.Count > 0 Then
                Dim inn As Integer
                Dim trv As MTr = CType(trv1.SelectedNode, MTr)
                If trv.KodPeople <> "xxx" Then
                    Try
                        ds.Tables("tblTraining").Rows.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        daT.SelectCommand.CommandText = "select * from tblTraining where fldKodTraining='" + Replace(CStr(lsvTraining.SelectedItems(0).Tag), "'", "''") + "' "
                        daT.Fill(ds, "tblTraining")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLT.SelectCommand.CommandText = "select * from tblTraining where fldKodTraining='" + Replace(CStr(lsvTraining.SelectedItems(0).Tag), "'", "''") + "' "
                        daSQLT.Fill(ds, "tblTraining")
                    End If

                    If ds.Tables("tblTraining").Rows.Count > 0 Then
                        If MsgBox("Вы хотите сохранить изменения?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then

                            dr = ds.Tables("tblTraining").Rows(0)

                            ' Only dates, type code and note are replaced; the person code and key
                            ' stay as stored.
                            dr("fldDate1") = Add_RecDate(txtD1T)
                            dr("fldDate2") = Add_RecDate(txtD2T)

                            dr("fldKodTypeTraining") = arrTypeTraining(cmbTypeTraining.SelectedIndex)
                            dr("fldNoteT") = txtNoteT.Text

                            If TypeOfVersion = "0" Then
                                update_table(ds, daT, "tblTraining", "fldKodTraining", dr, True, 1)
                            End If
                            If TypeOfVersion = "1" Then
                                update_table(ds, daSQLT, "tblTraining", "fldKodTraining", dr, 1)
                            End If


                            ' SubItems 0 to 6 follow the strmas order used when the item was added
                            ' in Button64.
                            With lsvTraining.SelectedItems(0)
                                .SubItems(0).Text = Add_RecDate(txtD1T)
                                .SubItems(1).Text = Add_RecDate(txtD2T)

                                .SubItems(2).Text = cmbTypeTraining.SelectedItem

                                .SubItems(3).Text = txtNoteT.Text

                                .SubItems(4).Text = dr("fldChange")
                                .SubItems(5).Text = dr("fldUser")
                                .SubItems(6).Text = dr("fldOperator")

                            End With
                        End If
                    Else
                        ' No row was found for the Tag, so nothing is saved and the item leaves
                        ' the list.
                        inn = lsvTraining.SelectedItems(0).Index
                        lsvTraining.SelectedItems(0).Remove()
                        If inn <= lsvTraining.Items.Count - 1 Then
                            lsvTraining.Items.Item(inn).Selected = True
                        Else
                            If lsvTraining.Items.Count > 0 Then
                                lsvTraining.Items.Item(lsvTraining.Items.Count - 1).Selected = True
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each click replaces the sorter with a new MListViewItemComparer built from the clicked
    ''' column index, and Mset_header gets the same index and the list.
    ''' </summary>
    Private Sub lsvTraining_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsvTraining.ColumnClick
        lsvTraining.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub

    ''' <summary>
    ''' Loads the selected training into the editing controls, following the same steps as the
    ''' holiday handler.
    ''' </summary>
    Private Sub lsvTraining_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvTraining.SelectedIndexChanged

        If Not (trv1.SelectedNode Is Nothing) Then
            Dim inn As Integer
            Dim trv As MTr = CType(trv1.SelectedNode, MTr)
            If trv.KodPeople <> "xxx" Then
                If lsvTraining.SelectedItems.Count > 0 Then
                    Try
                        ' Clearing before the fill leaves only the selected record in tblTraining;
                        ' the Catch covers the table not yet existing in ds.
                        ds.Tables("tblTraining").Rows.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        daT.SelectCommand.CommandText = "select * from tblTraining where fldKodTraining='" + Replace(CStr(lsvTraining.SelectedItems(0).Tag), "'", "''") + "' "
                        daT.Fill(ds, "tblTraining")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLT.SelectCommand.CommandText = "select * from tblTraining where fldKodTraining='" + Replace(CStr(lsvTraining.SelectedItems(0).Tag), "'", "''") + "' "
                        daSQLT.Fill(ds, "tblTraining")
                    End If


                    ' A found row fills both date boxes, the type combo through arrTypeTraining
                    ' and the note.
                    If ds.Tables("tblTraining").Rows.Count > 0 Then
                        dr = ds.Tables("tblTraining").Rows(0)
                        Set_RecDate(loadText(dr, "fldDate1"), txtD1T)
                        Set_RecDate(loadText(dr, "fldDate2"), txtD2T)
                        set_index(arrTypeTraining, dr("fldKodTypeTraining"), cmbTypeTraining)
                        txtNoteT.Text = loadText(dr, "fldNoteT")
                    Else
                        ' The code is gone from the database, so the controls are reset and the
                        ' first type, if any, is selected.
                        Set_RecDate(EmptyString, txtD1T)
                        Set_RecDate(EmptyString, txtD2T)
                        If cmbTypeTraining.Items.Count > 0 Then cmbTypeTraining.SelectedIndex = 0

                        txtNoteT.Text = EmptyString
                        inn = lsvTraining.SelectedItems(0).Index
                        lsvTraining.SelectedItems(0).Remove()
                        ' Selecting the neighbour runs this handler again, so a run of stale items
                        ' is removed one after another.
                        If inn <= lsvTraining.Items.Count - 1 Then
                            lsvTraining.Items.Item(inn).Selected = True
                        Else
                            If lsvTraining.Items.Count > 0 Then
                                lsvTraining.Items.Item(lsvTraining.Items.Count - 1).Selected = True
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub
End Class
