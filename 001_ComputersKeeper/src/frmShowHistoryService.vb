' Shows a device's service history in a list view and lets the user add, edit and delete history
' records. The constructor's call to init_comp loads the history rows for strKodDevice and the
' service directory into Ds_ShowHistory1, fills the combo box with the parallel code array arr,
' and builds the list view. Each add, save or delete works on a single record through the second
' dataset Ds_ShowSeleHistory1 and sdaSeleHistory, and calls update_table only when fff is set.
' After a write, the affected row is read again through sdaHistory with a temporary extra filter,
' and its list view item is refreshed from it. Save depends on Modify having loaded the record
' first, and Save or Cancel returns the form from edit mode.
Imports system.Globalization

Partial Public Class frmShowHistoryService
    ''' <summary>
    ''' Service codes kept in the same order as the items of cmb, so cmb.SelectedIndex indexes the
    ''' matching code; slots past the directory size stay Nothing.
    ''' </summary>
    Dim arr(2000) As String
    Dim iml1 As ImageList
    ''' <summary>
    ''' Captions for the list columns and the delete prompt, replaced with the English texts in
    ''' init_comp when Lang is "2".
    ''' </summary>
    Dim s1 As String = "Начало работ"
    Dim s2 As String = "Окончание работ"
    Dim s3 As String = "Вид обслуживания"
    Dim s4 As String = "Описание работ"
    Dim s5 As String = "Исполнитель"
    Dim s6 As String = "Примечание"
    Dim s7 As String = "Внимание ..."
    Dim s8 As String = "Запись будет удалена. Вы уверены?"
    ''' <summary>
    ''' Result of Access for tblHistoryService; it sets the visibility of the editing buttons and
    ''' guards every update_table call.
    ''' </summary>
    Dim fff As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.init_comp()

    End Sub

    Private Sub init_comp()
        fff = Access("tblHistoryService")
        btnModify.Visible = fff
        btnSave.Visible = fff
        BtnCancel.Visible = fff
        btnAdd.Visible = fff
        btnDel.Visible = fff
        txtOperator.text = EmptyString
        txtHar.Text = EmptyString
        txtNote.Text = EmptyString
        AddHandler txtNote.Leave, AddressOf RefrTxt
        AddHandler txtOperator.Leave, AddressOf RefrTxt
        AddHandler txtHar.Leave, AddressOf RefrTxt
        If Lang = "2" Then
            s1 = "Beginning of works"
            s2 = "The end of works"
            s3 = "Kind of service"
            s4 = "Description of works"
            s5 = "The executive"
            s6 = "Note"
            s7 = "Attention ..."
            s8 = "The record will be removed. Are you sure?"

            Me.Text = "History of service"
            GroupBox1.Text = " Detail "
            Label1.Text = "Date started of works"
            Label2.Text = "Date of end of works"
            Label3.Text = "Kind of service"
            Label6.Text = "Note"
            Label5.Text = "The executive"
            Label4.Text = "Description of works"
            ToolTip1.SetToolTip(btnModify, "To edit")
            ToolTip1.SetToolTip(btnSave, "OK")
            ToolTip1.SetToolTip(BtnCancel, "Cancel")
            ToolTip1.SetToolTip(btnAdd, "Add record")
            ToolTip1.SetToolTip(btnDel, "Delete record")
        End If
        odc.ConnectionString = S_Con
        Ds_ShowHistory1.Clear()
        ' The history query is filtered by the device code, so this parameter has to be set before
        ' the Fill.
        sdaHistory.SelectCommand.Parameters("fldKodDevice").Value = strKodDevice
        sdaHistory.Fill(Ds_ShowHistory1)
        ' The service directory goes into the same dataset, and the loop below reads it from
        ' there.
        sdaSprService.Fill(Ds_ShowHistory1)
        Dim i As Integer
        If Ds_ShowHistory1.tblSprService.Count > 0 Then
            For i = 0 To Ds_ShowHistory1.tblSprService.Count - 1
                ' Names are trimmed for display, and arr(i) takes the code at the same index, so
                ' the third name's code is arr(2).
                cmb.Items.Add(Trim(Ds_ShowHistory1.tblSprService(i).fldNameService))
                arr(i) = Ds_ShowHistory1.tblSprService(i).fldKodService
            Next
            cmb.SelectedIndex = 0
        Else
            ' With an empty directory the combo stays disabled with no selection, which
            ' btnAdd_Click checks before adding.
            cmb.Enabled = False
        End If


        Dim m_lvi As ListViewItem
        Dim s(6) As String
        iml1 = New ImageList
        lsv1.SmallImageList = iml1
        lsv1.View = View.Details
        lsv1.Columns.Add(s1, 100, HorizontalAlignment.Center)
        lsv1.Columns.Add(s2, 100, HorizontalAlignment.Left)
        lsv1.Columns.Add(s3, 200, HorizontalAlignment.Left)
        lsv1.Columns.Add(s4, 250, HorizontalAlignment.Left)
        lsv1.Columns.Add(s5, 100, HorizontalAlignment.Left)
        lsv1.Columns.Add(s6, 150, HorizontalAlignment.Left)
        init_image()
        If Ds_ShowHistory1.tblHistoryService.Count > 0 Then
            For i = 0 To Ds_ShowHistory1.tblHistoryService.Count - 1
                ' s(0) to s(5) follow the order in which the six columns were added above.
                s(0) = Ds_ShowHistory1.tblHistoryService(i).fldD1
                s(1) = Ds_ShowHistory1.tblHistoryService(i).fldD2
                s(2) = Ds_ShowHistory1.tblHistoryService(i).fldNameService
                s(3) = Ds_ShowHistory1.tblHistoryService(i).fldHar
                s(4) = Ds_ShowHistory1.tblHistoryService(i).fldOperator
                s(5) = Ds_ShowHistory1.tblHistoryService(i).fldNote

                ' Image index 0 is the pct1 picture that init_image added, so init_image has to
                ' run before any item is built.
                m_lvi = New ListViewItem(s, 0)
                ' The Tag holds the record key that Modify and Delete use to fetch the row again.
                m_lvi.Tag = Ds_ShowHistory1.tblHistoryService(i).fldKodHistory
                lsv1.Items.Add(m_lvi)
            Next
            lsv1.items(0).Selected = True
        End If
        ' Save and Cancel are enabled only while a record is being edited after Modify.
        btnSave.Enabled = False
        BtnCancel.Enabled = False

    End Sub
    Private Sub init_image()
        ' Depends on iml1, which init_comp creates just before calling this.
        iml1.Images.Add(pct1.Image)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' With an empty service directory cmb has no selection, and there is no service to record.
        If cmb.SelectedIndex < 0 Then Exit Sub
        ' Builds the new record from the values in the editor controls, not from the selected list
        ' item.
        Ds_ShowSeleHistory1.Clear()
        Dim drw As DataRow
        drw = Ds_ShowSeleHistory1.Tables("tblHistoryService").NewRow
        ' add_tmp receives the row and its key column before any other field is filled.
        add_tmp(drw, "fldKodHistory")
        drw("fldD1") = Add_RecDate(txtD1)
        drw("fldD2") = Add_RecDate(txtD2)
        drw("fldKodService") = arr(cmb.SelectedIndex)
        ' An empty operator is stored as a single space.
        If txtOperator.Text = "" Then
            drw("fldOperator") = " "
        Else
            drw("fldOperator") = txtOperator.text
        End If
        drw("fldNote") = txtNote.Text
        drw("fldHar") = txtHar.Text
        drw("fldKodDevice") = strKodDevice
        add_Row(Ds_ShowSeleHistory1, drw, "tblHistoryService", "fldKodHistory")
        Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").EndCurrentEdit()
        ' The new row is written only when fff is set, and it is passed along with the dataset.
        If fff Then update_table(Ds_ShowSeleHistory1, sdaSeleHistory, "tblHistoryService", "fldKodHistory", drw)
        Dim i As Integer
        Dim m_lvi As ListViewItem
        Dim s(6) As String
        Dim strs As String
        Ds_ShowHistory1.tblHistoryService.Clear()
        ' The query text is saved, narrowed to the new key, used and then restored, and the extra
        ' parameter is removed, so later uses of sdaHistory run the original device query. OleDb
        ' binds ? placeholders by position, and the key parameter is appended after the device
        ' parameter to match the appended clause.
        strs = sdaHistory.SelectCommand.CommandText
        sdaHistory.SelectCommand.CommandText = sdaHistory.SelectCommand.CommandText + " and (tblHistoryService.fldKodHistory=?)"
        sdaHistory.SelectCommand.Parameters.Add("fldKodHistory", OleDb.OleDbType.VarWChar, 20).Value = Trim(drw("fldKodHistory"))
        sdaHistory.Fill(Ds_ShowHistory1)
        sdaHistory.SelectCommand.CommandText = strs
        sdaHistory.SelectCommand.Parameters.RemoveAt("fldKodHistory")
        Ds_ShowSeleHistory1.tblHistoryService.Clear()
        If Ds_ShowHistory1.tblHistoryService.Count > 0 Then
            ' i is never assigned in this method, so it is 0 and the first, and only, refetched
            ' row is read.
            s(0) = Ds_ShowHistory1.tblHistoryService(i).fldD1
            s(1) = Ds_ShowHistory1.tblHistoryService(i).fldD2
            s(2) = Ds_ShowHistory1.tblHistoryService(i).fldNameService
            s(3) = Ds_ShowHistory1.tblHistoryService(i).fldHar
            s(4) = Ds_ShowHistory1.tblHistoryService(i).fldOperator
            s(5) = Ds_ShowHistory1.tblHistoryService(i).fldNote

            m_lvi = New ListViewItem(s, 0)
            m_lvi.Tag = Ds_ShowHistory1.tblHistoryService(i).fldKodHistory

            lsv1.Items.Add(m_lvi)
            ' The new item is selected and scrolled into view.
            m_lvi.Selected = True
            lsv1.EnsureVisible(m_lvi.Index)
        End If
        lsv1.Select()

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox(s8, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s7) = MsgBoxResult.Ok Then
                Ds_ShowSeleHistory1.Clear()
                ' The record is fetched again by the key stored in the selected item's Tag.
                sdaSeleHistory.SelectCommand.Parameters("fldKodHistory").Value = lsv1.SelectedItems(0).Tag
                sdaSeleHistory.Fill(Ds_ShowSeleHistory1)
                If Ds_ShowSeleHistory1.tblHistoryService.Count > 0 Then
                    ' The row at the binding position of the freshly filled table is deleted, and
                    ' the deletion goes to the database only through update_table.
                    Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).Delete()
                    Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").EndCurrentEdit()
                    If fff Then update_table(Ds_ShowSeleHistory1, sdaSeleHistory, "tblHistoryService", "fldKodHistory")
                    Ds_ShowSeleHistory1.tblHistoryService.Clear()
                End If
                ' After the removal, the item now at the same index (the next one) is selected, or
                ' the new last item if the last one was removed. For example, with 5 items,
                ' deleting index 4 leaves 4 items, and index 3 is selected.
                Dim KK As Integer = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                If KK <= lsv1.Items.Count - 1 Then
                    lsv1.Items(KK).Selected = True
                Else
                    If lsv1.Items.Count > 0 Then
                        lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                End If
                lsv1.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected record into Ds_ShowSeleHistory1 and the editor controls. Btnsave_Click
    ''' later writes to that same loaded row.
    ''' </summary>
    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        If lsv1.SelectedItems.Count > 0 Then
            Ds_ShowSeleHistory1.Clear()
            sdaSeleHistory.SelectCommand.Parameters("fldKodHistory").Value = lsv1.SelectedItems(0).Tag
            sdaSeleHistory.Fill(Ds_ShowSeleHistory1)
            If Ds_ShowSeleHistory1.tblHistoryService.Count > 0 Then
                Set_RecDate(Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).fldD1, txtD1)
                Set_RecDate(Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).fldD2, txtD2)
                txtHar.Text = Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).fldHar
                txtNote.Text = Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).fldNote
                txtOperator.Text = Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).fldOperator
                ' Maps the stored service code back to a position in cmb through arr.
                set_index(arr, Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).fldKodService, cmb)
            End If
            btnSave.Enabled = True
            BtnCancel.Enabled = True
            ' The list and the other buttons stay locked until Save or Cancel, so the loaded
            ' record cannot change underneath the edit.
            btnAdd.Enabled = False
            btnDel.Enabled = False
            btnModify.Enabled = False
            lsv1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The search advances the index before comparing, so the first slot checked is m_s(1), and it
    ''' stops when it reaches a Nothing slot. When nothing matches it selects index 0, and so a code
    ''' stored at index 0 also ends at index 0.
    ''' </summary>
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim zapros As Integer = 0
        While Not (m_s(zapros) Is Nothing) And zapros <= m_s.Length - 1
            zapros = zapros + 1
            If m_s(zapros) = kod Then
                cmb.SelectedIndex = zapros
                Exit Sub
            End If
        End While
        cmb.SelectedIndex = 0
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim m_lvi As ListViewItem
        Dim strs As String
        ' Writes the editor values into the row that Modify loaded, at the binding position of
        ' Ds_ShowSeleHistory1.
        If lsv1.SelectedItems.Count > 0 Then
            Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).fldD1 = Add_RecDate(txtD1)
            Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).fldD2 = Add_RecDate(txtD2)
            Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).fldHar = txtHar.Text
            Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).fldNote = txtNote.Text
            ' The service code is taken from arr at the current combo position.
            Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).fldKodService = arr(cmb.SelectedIndex)
            If txtOperator.Text = "" Then
                Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).fldOperator = " "
            Else
                Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).fldOperator = txtOperator.Text
            End If

            Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").EndCurrentEdit()
            If fff Then update_table(Ds_ShowSeleHistory1, sdaSeleHistory, "tblHistoryService", "fldKodHistory")
            Ds_ShowHistory1.tblHistoryService.Clear()
            strs = sdaHistory.SelectCommand.CommandText
            sdaHistory.SelectCommand.CommandText = sdaHistory.SelectCommand.CommandText + " and (tblHistoryService.fldKodHistory=?)"
            ' The key comes from the edited record, so the refetch returns just that row with its
            ' service name.
            sdaHistory.SelectCommand.Parameters.Add("fldKodHistory", OleDb.OleDbType.VarWChar, 20).Value = Trim(Ds_ShowSeleHistory1.tblHistoryService(Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").Position).fldKodHistory)
            sdaHistory.Fill(Ds_ShowHistory1)
            sdaHistory.SelectCommand.CommandText = strs
            sdaHistory.SelectCommand.Parameters.RemoveAt("fldKodHistory")
            If Ds_ShowHistory1.tblHistoryService.Count > 0 Then
                For Each m_lvi In lsv1.SelectedItems

                    m_lvi.SubItems(0).Text = Add_RecDate(txtD1)
                    m_lvi.SubItems(1).Text = Add_RecDate(txtD2)
                    ' Only the service name comes from the refetched row; the other cells are
                    ' copied from the editor, with the dates formatted by Add_RecDate.
                    m_lvi.SubItems(2).Text = Ds_ShowHistory1.tblHistoryService(0).fldNameService
                    m_lvi.SubItems(3).Text = txtHar.Text
                    m_lvi.SubItems(4).Text = txtOperator.Text
                    m_lvi.SubItems(5).Text = txtNote.Text
                Next
            End If
            btnSave.Enabled = False
            BtnCancel.Enabled = False
            btnModify.Enabled = True
            btnAdd.Enabled = True
            btnDel.Enabled = True
            lsv1.Enabled = True
            ' Both tables are cleared, so the next Modify or Add starts from empty tables.
            Ds_ShowHistory1.tblHistoryService.Clear()
            Ds_ShowSeleHistory1.tblHistoryService.Clear()
            lsv1.Select()
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Leaves edit mode without writing anything; the text boxes keep whatever was typed.
        btnSave.Enabled = False
        BtnCancel.Enabled = False
        btnModify.Enabled = True
        btnAdd.Enabled = True
        btnDel.Enabled = True
        lsv1.Enabled = True
        lsv1.Select()
    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' A new comparer for the clicked column is set as the sorter, and Mset_header is given
        ' that column and the list.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub

    ''' <summary>
    ''' No Handles clause is attached in this code. For every row of tblDevice, it inserts one
    ''' history record built from the editor values, choosing the service by cycling through the
    ''' rows of tblSprService.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim sdaTable1 As OleDb.OleDbDataAdapter
        Dim sdaTable2 As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim row1 As DataRow
        Dim row2 As DataRow
        Dim row3 As DataRow
        Dim index As Integer

        ds = New DataSet
        sdaTable1 = New OleDb.OleDbDataAdapter("select * from tblDevice", odc)
        sdaTable1.Fill(ds, "tblDevice")
        sdaTable2 = New OleDb.OleDbDataAdapter("select * from tblSprService", odc)
        sdaTable2.Fill(ds, "tblSprService")

        index = 0

        For Each row1 In ds.Tables("tblDevice").Rows

            ' The index is advanced before use and wraps to 0 after the last row. With 3 services
            ' it gives 1, 2, 0, 1 and so on; with a single service it stays 0.
            If index < ds.Tables("tblSprService").Rows.Count - 1 Then
                index = index + 1
            Else
                index = 0
            End If

            row3 = ds.Tables("tblSprService").Rows(index)
            ' Ds_ShowSeleHistory1 is cleared on each pass, so each insert works with a table
            ' holding only the new row.
            Ds_ShowSeleHistory1.Clear()
            row2 = Ds_ShowSeleHistory1.Tables("tblHistoryService").NewRow
            add_tmp(row2, "fldKodHistory")
            row2("fldD1") = Add_RecDate(txtD1)
            row2("fldD2") = Add_RecDate(txtD2)
            row2("fldKodService") = row3("fldKodService")
            If txtOperator.Text = "" Then
                row2("fldOperator") = " "
            Else
                row2("fldOperator") = txtOperator.Text
            End If
            row2("fldNote") = txtNote.Text
            row2("fldHar") = txtHar.Text
            row2("fldKodDevice") = row1("fldKodDevice")
            add_Row(Ds_ShowSeleHistory1, row2, "tblHistoryService", "fldKodHistory")
            Me.BindingContext(Ds_ShowSeleHistory1, "tblHistoryService").EndCurrentEdit()
            If fff Then update_table(Ds_ShowSeleHistory1, sdaSeleHistory, "tblHistoryService", "fldKodHistory", row2)

        Next
    End Sub
End Class
