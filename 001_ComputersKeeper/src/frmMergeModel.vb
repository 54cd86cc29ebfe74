' Lets the user merge several models of one device type into a single model. On construction the
' form loads types, models, manufacturers and units into one shared DataSet, through OleDb or
' SqlClient adapters chosen by TypeOfVersion. It then fills the type list, the two combo boxes and
' the parallel code arrays. Selecting a type reloads its models into the tree, and selecting a
' model copies its fields into the edit boxes. The merge button moves devices from every other
' checked model to the selected one, deletes those models, saves the edited fields on the kept
' model and reloads the model table.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class frmMergeModel

    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows.
        InitializeComponent()
        ' init_comp runs after InitializeComponent because it fills lsv1, trv1, the combo boxes
        ' and the text boxes, which exist only once that call has created them.
        init_comp()
        'Добавьте код инициализации после вызова InitializeComponent
    End Sub

    ''' <summary>
    ''' OleDb connection, adapters and command builders, used only when TypeOfVersion is "0"; each
    ''' builder generates the insert, update and delete commands for its own adapter's select.
    ''' </summary>
    Private c As OleDbConnection
    Private daT, daM, daC, daE As OleDbDataAdapter
    Private cbT, cbM, cbC, cbE As OleDbCommandBuilder
    ''' <summary>
    ''' One DataSet shared by every method, holding tblSprType, tblSprModel, tblSprCorp and
    ''' tblEdizm; tblSprModel is refilled whenever the selected type changes.
    ''' </summary>
    Private ds As New DataSet
    ''' <summary>
    ''' Module-level rows reused as loop variables by init_comp, refr_trv and the handlers.
    ''' </summary>
    Private dr, dr1 As DataRow

    ''' <summary>
    ''' SqlClient counterparts of the OleDb objects above, used only when TypeOfVersion is "1".
    ''' </summary>
    Private cSQL As SqlConnection
    Private daSQLT, daSQLM, daSQLC, daSQLE As SqlDataAdapter
    Private cbSQLT, cbSQLM, cbSQLC, cbSQLE As SqlCommandBuilder

    ''' <summary>
    ''' iml1 holds one icon per type item in lsv1, and iml2 holds one icon per model node in trv1;
    ''' item and node image indexes point into these lists.
    ''' </summary>
    Private iml1 As New ImageList
    Private iml2 As New ImageList
    ''' <summary>
    ''' arrCorp(i) is the manufacturer code for cmbCorp item i, and arrEdizm works the same way for
    ''' cmbEdizm. Slots past the last loaded row stay Nothing, and set_index treats that as the end
    ''' of the list.
    ''' </summary>
    Private arrCorp(200000) As String
    Private arrEdizm(200000) As String
    ''' <summary>
    ''' Node found under the mouse at the last press on trv1.
    ''' </summary>
    Private mySelectedNode As TreeNode = Nothing

    Private Sub init_comp()

        ' Each table is filled through the provider chosen by TypeOfVersion, and both branches use
        ' the same SELECT text and the same DataSet table names.
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            daT = New OleDbDataAdapter("select * from tblSprType order by fldNameType", c)
            cbT = New OleDbCommandBuilder(daT)
            daT.Fill(ds, "tblSprType")
            daM = New OleDbDataAdapter("select * from tblSprModel order by fldNameModel", c)
            cbM = New OleDbCommandBuilder(daM)
            daM.Fill(ds, "tblSprModel")
            daC = New OleDbDataAdapter("select * from tblSprCorp order by fldName", c)
            cbC = New OleDbCommandBuilder(daC)
            daC.Fill(ds, "tblSprCorp")
            daE = New OleDbDataAdapter("select * from tblEdizm order by fldName", c)
            cbE = New OleDbCommandBuilder(daE)
            daE.Fill(ds, "tblEdizm")
        End If

        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            daSQLT = New SqlDataAdapter("select * from tblSprType order by fldNameType", cSQL)
            cbSQLT = New SqlCommandBuilder(daSQLT)
            daSQLT.Fill(ds, "tblSprType")
            daSQLM = New SqlDataAdapter("select * from tblSprModel order by fldNameModel", cSQL)
            cbSQLM = New SqlCommandBuilder(daSQLM)
            daSQLM.Fill(ds, "tblSprModel")
            daSQLC = New SqlDataAdapter("select * from tblSprCorp order by fldName", cSQL)
            cbSQLC = New SqlCommandBuilder(daSQLC)
            daSQLC.Fill(ds, "tblSprCorp")
            daSQLE = New SqlDataAdapter("select * from tblEdizm order by fldName", cSQL)
            cbSQLE = New SqlCommandBuilder(daSQLE)
            daSQLE.Fill(ds, "tblEdizm")
        End If

        trv1.ImageList = iml2
        lsv1.SmallImageList = iml1

        lsv1.View = View.Details
        lsv1.Columns.Add("Наименование типа", 200, HorizontalAlignment.Center)
        lsv1.Columns.Add("Примечание", 250, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дата модификации", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("Оператор", 120, HorizontalAlignment.Left)

        Dim i As Integer
        Dim s_item(4) As String
        Dim m As MemoryStream
        Dim lvitm As ListViewItem

        For Each dr In ds.Tables("tblSprType").Rows
            ' The icon bytes are decoded and added before the item is built, so Images.Count - 1
            ' is the index of this row's icon.
            m = New MemoryStream(CType(dr("fldIcoType"), Byte()))
            iml1.Images.Add(Image.FromStream(m))
            s_item(0) = loadText(dr, "fldNameType")
            s_item(1) = loadText(dr, "fldNote")
            s_item(2) = loadText(dr, "fldChange")
            s_item(3) = loadText(dr, "fldUser")
            s_item(4) = loadText(dr, "fldOperator")
            lvitm = New ListViewItem(s_item, iml1.Images.Count - 1)
            ' The type code kept in Tag is what refr_trv, trv1_AfterSelect and Button1_Click put
            ' into their queries.
            lvitm.Tag = dr("fldKodType")
            lsv1.Items.Add(lvitm)
        Next

        i = 0
        ' The combo items and arrCorp are filled in the same order, so a combo index is also the
        ' array index of its code.
        For Each dr In ds.Tables("tblSprCorp").Rows
            cmbCorp.Items.Add(dr("fldName"))
            arrCorp(i) = CStr(dr("fldKodCorp"))
            i = i + 1
        Next
        If cmbCorp.Items.Count > 0 Then
            cmbCorp.SelectedIndex = 0
        End If

        i = 0
        For Each dr In ds.Tables("tblEdizm").Rows
            cmbEdizm.Items.Add(dr("fldName"))
            arrEdizm(i) = CStr(dr("fldKodEdizm"))
            i = i + 1
        Next
        If cmbEdizm.Items.Count > 0 Then cmbEdizm.SelectedIndex = 0

        txtNameModel.Text = EmptyString      ' наименование модели
        txtNoteModel.Text = EmptyString      ' описание
        txtNFile.Text = EmptyString          ' имя файла рисунка
        txtCapacity.Text = CStr(0)

        ' RefrTxt is attached to the Leave event of the three text boxes.
        AddHandler txtNameModel.Leave, AddressOf RefrTxt
        AddHandler txtNoteModel.Leave, AddressOf RefrTxt
        AddHandler txtNFile.Leave, AddressOf RefrTxt

        ' The first type is selected up front so the form opens with a type already chosen.
        If lsv1.Items.Count > 0 Then
            lsv1.Items(0).Selected = True
            lsv1.Select()
        End If

    End Sub

    Private Sub txtCapacity_Leave(ByVal sender As Object, _
               ByVal e As System.EventArgs) Handles txtCapacity.Leave
        ' The capacity box is passed to test_int whenever it loses focus.
        test_int(txtCapacity)
    End Sub

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        open_NfileDO(txtNFile, ImageDevices)
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        txtNFile.Text = EmptyString
    End Sub

    Private Sub btnShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Dim fname As String
        Dim frm_pic As frmPict
        ' The picture path is ImageDevices plus a backslash plus the trimmed file name from
        ' txtNFile.
        fname = ImageDevices + "\" + txtNFile.Text.Trim
        If File.Exists(fname) Then
            Try
                ' ShowPicture holds the path only while the picture dialog is open, and it is
                ' reset to "" after the dialog closes.
                ShowPicture = fname
                frm_pic = New frmPict()
                frm_pic.ShowDialog(Me)
                ShowPicture = ""
            Catch excpt As Exception
            End Try
        Else
            MsgBox("Файл не найден.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub

    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        refr_trv()
    End Sub

    ''' <summary>
    ''' Rebuilds the model tree for the selected type. It clears the tree, the icons and the model
    ''' rows, refills tblSprModel with only that type's models, and adds one node per row tagged
    ''' with its model code. It does nothing when no type is selected.
    ''' </summary>
    Private Sub refr_trv()

        Dim im As MemoryStream
        Dim node As TreeNode

        If lsv1.SelectedItems.Count > 0 Then
            trv1.Nodes.Clear()
            iml2.Images.Clear()
            ' Fill adds rows to the existing table, so the rows are cleared first to leave only
            ' the current type's models.
            ds.Tables("tblSprModel").Rows.Clear()
            If TypeOfVersion = "0" Then
                daM.SelectCommand.CommandText = "select * from tblSprModel where fldKodType='" + sqlValue(lsv1.SelectedItems(0).Tag) + "' order by fldNameModel"
                daM.Fill(ds, "tblSprModel")
            End If
            If TypeOfVersion = "1" Then
                daSQLM.SelectCommand.CommandText = "select * from tblSprModel where fldKodType='" + sqlValue(lsv1.SelectedItems(0).Tag) + "' order by fldNameModel"
                daSQLM.Fill(ds, "tblSprModel")
            End If
            For Each dr In ds.Tables("tblSprModel").Rows
                im = New MemoryStream(CType(dr("fldIcoModel"), Byte()))
                iml2.Images.Add(Image.FromStream(im))
                node = New TreeNode(CStr(dr("fldNameModel")), iml2.Images.Count - 1, iml2.Images.Count - 1)
                node.Tag = dr("fldKodModel")
                trv1.Nodes.Add(node)
            Next
            If trv1.GetNodeCount(False) > 0 Then
                ' Setting SelectedNode raises AfterSelect, which loads the first model into the
                ' edit boxes. Focus then returns to the type list.
                trv1.SelectedNode = trv1.Nodes(0)
                trv1.Select()
                lsv1.Select()
            End If
        End If
    End Sub

    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        ' A press on any mouse button selects the node under the pointer, making it the merge
        ' target; GetNodeAt returns Nothing over empty space, and the selection is then left as it
        ' was.
        mySelectedNode = trv1.GetNodeAt(e.X, e.Y)
        If mySelectedNode IsNot Nothing Then
            trv1.SelectedNode = mySelectedNode
            trv1.Select()
        End If
    End Sub

    Private Sub trv1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv1.AfterSelect
        If Not trv1.SelectedNode Is Nothing AndAlso lsv1.SelectedItems.Count > 0 Then
            Dim str_sql As String
            Dim rc() As DataRow
            Dim rowdata As DataRow
            Dim str_sort As String

            ' This filter uses DataTable expression syntax, where quotes are doubled by sqlValue
            ' just as in the SQL text. It matches at most the row of the selected model within the
            ' selected type.
            str_sql = "fldKodType = '" + sqlValue(lsv1.SelectedItems(0).Tag) + "' and fldKodModel='" + sqlValue(trv1.SelectedNode.Tag) + "' "
            str_sort = "fldNameModel"

            rc = ds.Tables("tblSprModel").Select(str_sql, str_sort, DataViewRowState.CurrentRows)

            If rc.Length > 0 Then
                rowdata = rc(0)
                txtNameModel.Text = loadText(rowdata, "fldNameModel")
                txtNoteModel.Text = loadText(rowdata, "fldNote")
                txtCapacity.Text = CStr(rowdata("fldCapacity"))
                txtNFile.Text = loadText(rowdata, "fldNFile")
                set_index(arrCorp, CStr(rowdata.Item("fldKodCorp")), cmbCorp)
                set_index(arrEdizm, CStr(rowdata.Item("fldKodEdizm")), cmbEdizm)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Selects the combo item whose code equals kod by scanning the parallel array until the first
    ''' Nothing slot. For example, with codes "A", "B", "C" loaded, kod "B" selects index 1, while
    ''' kod "Z" stops at the empty slot 3 and falls back to item 0.
    ''' </summary>
    Private Sub set_index(ByVal m_s() As String, _
                          ByVal kod As String, _
                          ByRef cmb As System.Windows.Forms.ComboBox)
        Dim i As Integer = 0
        While i <= m_s.Length - 1 AndAlso Not m_s(i) Is Nothing
            If m_s(i) = kod Then
                cmb.SelectedIndex = i
                Exit Sub
            End If
            i = i + 1
        End While
        If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
    End Sub

    ' Значение для вставки в текст запроса в одинарных кавычках
    Private Function sqlValue(ByVal value As Object) As String
        ' Doubling each apostrophe keeps the value inside a single-quoted literal, so O'Neil
        ' becomes O''Neil.
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Merges models. It requires a selected type and a selected node that is also checked, and the
    ''' selected node is the model that survives.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If lsv1.SelectedItems.Count > 0 AndAlso Not trv1.SelectedNode Is Nothing AndAlso trv1.SelectedNode.Checked Then

            Me.Cursor = Cursors.WaitCursor

            Dim col As Integer = 0
            Dim dr As DataRow

            ' The selected node is among the checked nodes, so a count of 2 or more means at least
            ' one other model to absorb. For example, with A, B and C checked and B selected, A
            ' and C are merged into B.
            For Each n As TreeNode In trv1.Nodes
                If n.Checked Then col = col + 1
            Next

            If col > 1 Then
                Dim n_on As TreeNode = trv1.SelectedNode

                For Each n_off As TreeNode In trv1.Nodes
                    If n_off.Checked And n_off IsNot n_on Then
                        ' Devices of each absorbed model are repointed to the kept model before
                        ' that model's row is deleted. Both statements are restricted to the
                        ' selected type.
                        tblCommand("update tblDevice set fldKodModel='" + sqlValue(n_on.Tag) + "' where fldKodModel='" + sqlValue(n_off.Tag) + "' and fldKodType='" + sqlValue(lsv1.SelectedItems(0).Tag) + "' ")
                        tblCommand("delete from tblSprModel where fldKodType='" + sqlValue(lsv1.SelectedItems(0).Tag) + "' and fldKodModel='" + sqlValue(n_off.Tag) + "' ")
                    End If
                Next

                ' перезапись в таблицу tblSprModel

                ds.Clear()

                ' After ds.Clear, this Fill leaves tblSprModel holding only the kept model's row
                ' for the selected type.
                If TypeOfVersion = "0" Then
                    daM.SelectCommand.CommandText = "select * from tblSprModel where fldKodModel='" + sqlValue(n_on.Tag) + "' and fldKodType='" + sqlValue(lsv1.SelectedItems(0).Tag) + "' "
                    daM.Fill(ds, "tblSprModel")
                End If
                If TypeOfVersion = "1" Then
                    daSQLM.SelectCommand.CommandText = "select * from tblSprModel where fldKodModel='" + sqlValue(n_on.Tag) + "' and fldKodType='" + sqlValue(lsv1.SelectedItems(0).Tag) + "' "
                    daSQLM.Fill(ds, "tblSprModel")
                End If

                If ds.Tables("tblSprModel").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprModel").Rows(0)
                    ' The kept row takes the current edit box values, and the manufacturer and
                    ' unit codes are looked up through the arrays by the combo indexes.
                    dr("fldNameModel") = txtNameModel.Text
                    dr("fldNote") = txtNoteModel.Text
                    dr("fldNFile") = txtNFile.Text
                    dr("fldCapacity") = txtCapacity.Text
                    dr("fldKodCorp") = arrCorp(cmbCorp.SelectedIndex)
                    dr("fldKodEdizm") = arrEdizm(cmbEdizm.SelectedIndex)
                    If TypeOfVersion = "0" Then
                        ' The changed row is saved through the adapter of the active provider.
                        update_table(ds, daM, "tblSprModel", "fldKodModel", dr, True, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds, daSQLM, "tblSprModel", "fldKodModel", dr, 1)
                    End If
                End If

                Dim nde_next As TreeNode
                Dim nde As TreeNode = trv1.Nodes(0)
                While Not nde Is Nothing

                    ' NextNode is read before Remove because a removed node no longer links to its
                    ' siblings.
                    nde_next = nde.NextNode

                    ' удаление объединённых моделей
                    If nde.Checked And nde IsNot n_on Then nde.Remove()

                    nde = nde_next
                End While

                ' перечитывание таблицы tblSprModel

                If lsv1.SelectedItems.Count > 0 Then

                    ' The model table is reloaded for the type, while the tree keeps only the
                    ' surviving nodes without being rebuilt.
                    ds.Tables("tblSprModel").Rows.Clear()

                    If TypeOfVersion = "0" Then
                        daM.SelectCommand.CommandText = "select * from tblSprModel where fldKodType='" + sqlValue(lsv1.SelectedItems(0).Tag) + "' order by fldNameModel"
                        daM.Fill(ds, "tblSprModel")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLM.SelectCommand.CommandText = "select * from tblSprModel where fldKodType='" + sqlValue(lsv1.SelectedItems(0).Tag) + "' order by fldNameModel"
                        daSQLM.Fill(ds, "tblSprModel")
                    End If

                End If

                Me.Cursor = Cursors.Default

            Else
                Me.Cursor = Cursors.Default
                MsgBox("Для объединения должны быть отмечены несколько моделей устройств.", MsgBoxStyle.Information, "Внимание ...")
            End If

        Else
            MsgBox("Вы не выбрали модель устройства для объединения.", MsgBoxStyle.Information, "Внимание ...")
        End If

    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick

        ' Задание сортировки для ListView
        Me.lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        ' Настройка заголовка
        Mset_header(e.Column, sender)

    End Sub

End Class
