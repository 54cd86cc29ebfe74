' Maintains the divisions of one company at a time: the combo lists companies from tblSprFirm, the
' list view shows that company's tblSprShop rows, and the text boxes edit the single row held in
' Ds_SprShopSelect1. Every read and write branches on TypeOfVersion: "0" uses the designer
' adapters and commands, and "1" uses SqlClient adapters over odc1 that init_comp builds together
' with command builders. Control runs from init_comp, which fills the company list, to
' cmbFirm_SelectedValueChanged, which fills the list view, to lsv1_SelectedIndexChanged, which
' loads the row to edit. Pending edits go through update_shop before the company changes, before a
' row is added, when the selection leaves an item and when the form closes.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.ComponentModel

Public Class frmSprShop
    ''' <summary>
    ''' Holds fldKodFirm for each company in the same order as cmbFirm.Items, so
    ''' cmbFirm.SelectedIndex serves directly as an index into this array.
    ''' </summary>
    Private arrShop(2000) As String                 ' Список кодов организаций
    Private il As New ImageList()
    ''' <summary>
    ''' Placeholder written into every text column of a newly added row.
    ''' </summary>
    Private sx As String = "?"                      ' к вводу
    Private s1 As String = "Организация не определена."
    Private s2 As String = "Ошибка ..."
    Private s3 As String = "Подразделение содержит участки," _
        & vbCr + "удалите сначала их."
    Private s4 As String = "Форма устарела, необходимо её обновить."
    Private s5 As String = "Подразделения"
    Private s6 As String = "Внимание ..."
    Private s7 As String = "Вы действительно хотите удалить запись."
    ''' <summary>
    ''' Lets the deselect pass of lsv1_SelectedIndexChanged find the item that was just left, since
    ''' no item is selected at that moment.
    ''' </summary>
    Private cur_index As Integer = 0                ' Текущий индекс в lsv1 при Click
    ''' <summary>
    ''' Set from Access("tblSprShop"); it hides the add and delete buttons and decides whether
    ''' update_shop and btnAdd_Click write anything to the database.
    ''' </summary>
    Private fff As Boolean                          ' Доступ
    Private odc1 As SqlClient.SqlConnection
    Private sdaSQL As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Reads the division list for the chosen company; its query text is replaced with a filtered
    ''' one on every company change.
    ''' </summary>
    Private sdaSQLShop As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Reads and writes the one row being edited; its WHERE clause is rebuilt for each selection.
    ''' </summary>
    Private sdaSQLSelect As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Each command builder supplies the insert, update and delete commands for its adapter,
    ''' derived from that adapter's SELECT.
    ''' </summary>
    Private cb1 As SqlClient.SqlCommandBuilder
    Private cb2 As SqlClient.SqlCommandBuilder
    Private cb3 As SqlClient.SqlCommandBuilder

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Private Sub init_comp()
        fff = Access("tblSprShop")
        btnAdd.Visible = fff
        btnDel.Visible = fff
        txtName.Text = EmptyString
        txtAdr.Text = EmptyString
        txtPhone.Text = EmptyString
        txtNote.Text = EmptyString
        ' All four text boxes share one Leave handler.
        AddHandler txtName.Leave, AddressOf RefrTxt
        AddHandler txtAdr.Leave, AddressOf RefrTxt
        AddHandler txtPhone.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt
        ' English texts replace the Russian defaults; this must run before the list view column is
        ' created, because its header uses s5.
        If Lang = "2" Then                          ' Eng
            sx = "?"
            s1 = "Company is not determined."
            s2 = "Mistake ..."
            s3 = "The division contains subdivisions," _
                & vbCr + "delete at first them."
            s4 = "Update the form."
            s5 = "Divisions"
            s6 = "Attention ..."
            s7 = "The record will be deleted. Are you sure?"
            Me.Text = "List of divisions of company"
            GroupBox1.Text = " Detailed information "
            Label6.Text = "Company"
            Label1.Text = "Name"
            Label2.Text = "Address"
            Label3.Text = "Phone"
            Label5.Text = "Note"
            ToolTip1.SetToolTip(btnAdd, "Add record")
            ToolTip1.SetToolTip(btnDel, "Delete record")
        End If
        ' Добавляем список кодов организации в комбо бокс
        odc.ConnectionString = S_Con
        If TypeOfVersion = "0" Then
            sdaSprFirm.Fill(Ds_SprShop1)
        End If
        If TypeOfVersion = "1" Then             ' Если sql
            odc1 = New SqlClient.SqlConnection(S_Con1)
            ' The SQL branch reuses the designer adapter's query text, so both versions read the
            ' same company columns.
            sdaSQL = New SqlClient.SqlDataAdapter(sdaSprFirm.SelectCommand.CommandText, odc1)
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQL)

            ' The table name is given so that the rows land in the typed tblSprFirm table read
            ' below.
            sdaSQL.Fill(Ds_SprShop1, "tblSprFirm")

            sdaSQLShop = New SqlClient.SqlDataAdapter( _
            "SELECT fldAdr, fldEmail, fldIcoShop, fldKodFirm, fldKodShop, fldName, fldNote, " _
            & "fldOperator, fldPhone FROM tblSprShop ORDER BY fldName", odc1)
            cb2 = New SqlClient.SqlCommandBuilder(sdaSQLShop)

            sdaSQLSelect = New SqlClient.SqlDataAdapter( _
            "SELECT fldAdr, fldEmail, fldIcoShop, fldKodFirm, fldKodShop, fldName, fldNote, " _
            & "fldOperator, fldPhone FROM tblSprShop ", odc1)
            cb3 = New SqlClient.SqlCommandBuilder(sdaSQLSelect)

        End If
        ' Готовим ListView
        lsv1.View = View.Details
        lsv1.Columns.Add(s5, CInt(lsv1.Width * 1.5), HorizontalAlignment.Center)
        ' arrShop and cmbFirm are filled in one loop, which keeps their indexes aligned.
        If Ds_SprShop1.tblSprFirm.Count > 0 Then
            For i As Integer = 0 To Ds_SprShop1.tblSprFirm.Count - 1
                arrShop(i) = Ds_SprShop1.tblSprFirm(i).fldKodFirm
                cmbFirm.Items.Add(Ds_SprShop1.tblSprFirm(i).fldName)
            Next
        Else
            ' Отсутствует хотя бы одна организация
            MsgBox(s1, MsgBoxStyle.Exclamation, s2)
            ' With no company to show, the form closes itself as soon as it loads.
            AddHandler Me.Load, AddressOf close_on_load
        End If
        ' Setting the index raises SelectedValueChanged, which fills the list view for the first
        ' company. The items it creates use image index 0, and that image is added just below.
        If cmbFirm.Items.Count > 0 Then cmbFirm.SelectedIndex = 0
        lsv1.SmallImageList = il
        ' Включаем в ImageList объявленную картинку
        il.Images.Add(pct1.Image)
        ' btnImg_Click acts only if this flag is True after the icon dialog closes.
        enable_select = False
    End Sub
    Private Sub close_on_load(ByVal sender As Object, ByVal e As System.EventArgs)
        Close()
    End Sub
    ''' <summary>
    ''' Text boxes are enabled opposite to the buttons, combo and list, so editing and navigation
    ''' are never both enabled.
    ''' </summary>
    Private Sub control(ByVal l As Boolean)
        txtName.Enabled = l
        txtAdr.Enabled = l
        txtPhone.Enabled = l
        txtNote.Enabled = l
        btnAdd.Enabled = Not l
        btnDel.Enabled = Not l
        cmbFirm.Enabled = Not l
        lsv1.Enabled = Not l
    End Sub
    Private Sub disenable()
        control(False)
    End Sub
    Private Sub enable()
        control(True)
    End Sub
    ' Open dialog which send back image
    Private Sub btnImg_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Does nothing unless an item is selected.
        If lsv1.SelectedItems.Count > 0 Then
            Dim ofi As New frmIcon
            ofi.ShowDialog(Me)
            If enable_select Then
                Dim indx As Integer = lsv1.SelectedItems(0).ImageIndex
                ' Сохраняем во временный файл выбранную картинку
                Dim fls As String = IO.Path.GetTempFileName
                Module_main.selected_image.Save(fls, Imaging.ImageFormat.Icon)
                Dim fs As New IO.FileStream(fls, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                Try
                    ' The array is sized to the saved icon file and stored whole in fldIcoShop.
                    Dim arrFoto(CInt(fs.Length) - 1) As Byte
                    fs.Read(arrFoto, 0, CInt(fs.Length))
                    ' The binding position points into Ds_SprShopSelect1, which holds only the
                    ' selected division's row.
                    Ds_SprShopSelect1.tblSprShop.Item(BindingContext(Ds_SprShopSelect1, "tblSprShop").Position).fldIcoShop = arrFoto
                Finally
                    fs.Close()
                    IO.File.Delete(fls)
                End Try
                ' Update
                update_shop()
                ' обновляем ImageList из временного файла
                il.Images.Add(Module_main.selected_image)
                lsv1.SelectedItems(0).ImageIndex = il.Images.Count - 1
                lsv1.Refresh()
                lsv1.Select()
            End If
            ' The flag is reset and the dialog disposed whether or not an image was chosen.
            enable_select = False
            ofi.Dispose()
        End If
    End Sub

    Private Sub cmbFirm_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFirm.SelectedValueChanged
        ' The row still being edited is saved before the clear below would discard it.
        If Ds_SprShopSelect1.tblSprShop.Count > 0 Then update_shop()
        Ds_SprShopSelect1.Clear()
        lsv1.Items.Clear()
        ' Fill appends, so the previous company's divisions are cleared first.
        Ds_SprShop1.tblSprShop.Clear()
        If TypeOfVersion = "0" Then
            sdaSprShop.SelectCommand.Parameters("fldKodFirm").Value = Trim(arrShop(cmbFirm.SelectedIndex))
            sdaSprShop.Fill(Ds_SprShop1)
        End If
        If TypeOfVersion = "1" Then             ' Если sql
            sdaSQLShop.SelectCommand.CommandText = _
            "SELECT fldAdr, fldEmail, fldIcoShop, fldKodFirm, fldKodShop, fldName, fldNote, " _
            & "fldOperator, fldPhone FROM tblSprShop WHERE fldKodFirm=@fldKodFirm" _
            & " ORDER BY fldName"
            ' The same command is reused on every change, so the old parameter is removed before
            ' @fldKodFirm is added again.
            sdaSQLShop.SelectCommand.Parameters.Clear()
            sdaSQLShop.SelectCommand.Parameters.AddWithValue("@fldKodFirm", Trim(arrShop(cmbFirm.SelectedIndex)))
            sdaSQLShop.Fill(Ds_SprShop1, "tblSprShop")
        End If
        For i As Integer = 0 To Ds_SprShop1.tblSprShop.Count - 1
            Dim sTxt As String = Trim(Ds_SprShop1.tblSprShop(i).fldName)
            Dim sTxt1 As String = Trim(Ds_SprShop1.tblSprShop(i).fldAdr)
            ' The item text is "name, address". For example, "Store" and "Main St" give "Store,
            ' Main St", and an empty address leaves just "Store".
            sTxt += IIf(sTxt1 <> "", ", " + sTxt1, "")
            Dim lv1 As New ListViewItem(sTxt, 0)
            ' The Tag carries fldKodShop, which the selection and delete handlers use to find the
            ' row in the database.
            lv1.Tag = Ds_SprShop1.tblSprShop(i).fldKodShop
            lsv1.Items.Add(lv1)
        Next
        ' Selecting the first item loads its row for editing; with no divisions, the text boxes
        ' are disabled.
        If Ds_SprShop1.tblSprShop.Count > 0 Then
            lsv1.Items(0).Selected = True
            lsv1.Select()
            cont(True)
        Else : cont(False)
        End If
    End Sub
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If cmbFirm.Items.Count > 0 Then
            If Ds_SprShopSelect1.tblSprShop.Count > 0 Then update_shop()
            ' The new row must be the only one in the table so that the binding position refers to
            ' it.
            Ds_SprShopSelect1.tblSprShop.Rows.Clear()
            Dim r1 As DataRow = Ds_SprShopSelect1.Tables("tblSprShop").NewRow()
            add_tmp(r1, "fldKodShop")
            r1("fldName") = sx
            r1("fldAdr") = sx
            r1("fldPhone") = sx
            r1("fldEmail") = sx
            r1("fldNote") = sx
            r1("fldKodFirm") = arrShop(cmbFirm.SelectedIndex)
            r1("fldOperator") = user_fio
            ' Both name and address are the placeholder, so the new item first reads "?, ?".
            Dim sTxt As String = r1("fldName")
            Dim sTxt1 As String = r1("fldAdr")
            sTxt += IIf(sTxt1 <> "", ", " + sTxt1, "")
            Dim lv1 As New ListViewItem(sTxt, 0)
            lv1.Tag = r1("fldKodShop")
            lsv1.Items.Add(lv1)
            ' The row is added to Ds_SprShopSelect1 here; the list item was already built from its
            ' values above.
            add_Row(Ds_SprShopSelect1, r1, "tblSprShop", "fldKodShop")
            BindingContext(Ds_SprShopSelect1, "tblSprShop").EndCurrentEdit()
            ' The new row is written at once only with fff set.
            If fff Then If TypeOfVersion = "0" Then update_table(Ds_SprShopSelect1, _
                sdaSelect, "tblSprShop", "fldKodShop", r1)
            If fff Then If TypeOfVersion = "1" Then sdaSQLSelect.Update(Ds_SprShopSelect1, "tblSprShop")
            ' The row is cleared after the write. Selecting the new item then reloads it from the
            ' database through lsv1_SelectedIndexChanged.
            Ds_SprShopSelect1.Clear()
            lv1.Selected = True
            lsv1.EnsureVisible(lv1.Index)
            lsv1.Select()
            cont(True)
        End If
    End Sub
    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox(s7, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s6) _
                = MsgBoxResult.Ok Then
                Dim indx As Integer = lsv1.SelectedItems(0).Index
                If TypeOfVersion = "0" Then
                    scmSelect.Parameters("fldKodFirm").Value = Trim(arrShop(cmbFirm.SelectedIndex))
                    scmSelect.Parameters("fldKodShop").Value = lsv1.SelectedItems(0).Tag
                    If Me.scmSelect.Connection.State = ConnectionState.Closed _
                        Then Me.scmSelect.Connection.Open()
                    ' ExecuteScalar returns Nothing when no matching row exists, and Len(Nothing)
                    ' is 0. So a division is deleted only when the child-table query returns no
                    ' row.
                    If Len(scmSelect.ExecuteScalar()) = 0 Then
                        Ds_SprShopSelect1.tblSprShop.Item(BindingContext( _
                            Ds_SprShopSelect1, "tblSprShop").Position).Delete()
                        ' The deleted row is sent to the database by update_shop, then the item is
                        ' removed from the list.
                        update_shop()
                        lsv1.SelectedItems(0).Remove()
                    Else
                        MsgBox(s3, MsgBoxStyle.Exclamation, s2)
                    End If
                End If
                If TypeOfVersion = "1" Then             ' Если sql
                    ' Проверяем наличие участков в БД
                    Dim cm1 As New SqlClient.SqlCommand("SELECT * FROM tblSite WHERE fldKodFirm=@fldKodFirm" _
                    & " AND fldKodShop=@fldKodShop ", odc1)
                    cm1.Parameters.AddWithValue("@fldKodFirm", Trim(arrShop(cmbFirm.SelectedIndex)))
                    ' A Nothing Tag is sent as an empty string.
                    cm1.Parameters.AddWithValue("@fldKodShop", If(lsv1.SelectedItems(0).Tag, ""))
                    If cm1.Connection.State = ConnectionState.Closed _
                        Then cm1.Connection.Open()
                    If Len(cm1.ExecuteScalar()) = 0 Then
                        Ds_SprShopSelect1.tblSprShop.Item(BindingContext( _
                            Ds_SprShopSelect1, "tblSprShop").Position).Delete()
                        update_shop()
                        lsv1.SelectedItems(0).Remove()
                    Else
                        MsgBox(s3, MsgBoxStyle.Exclamation, s2)
                    End If
                    ' odc1 is closed after the check, whether or not the row was deleted.
                    cm1.Connection.Close()
                End If
                ' Selection stays at the same index, or moves to the last item if the index is now
                ' past the end. For example, deleting index 4 of five items leaves four, so index
                ' 3 is selected.
                If indx <= lsv1.Items.Count - 1 Then lsv1.Items(indx).Selected = True
                If indx > lsv1.Items.Count - 1 And lsv1.Items.Count > 0 Then lsv1.Items(lsv1.Items.Count - 1).Selected = True
                lsv1.Select()
                ' With the list empty, the text boxes are disabled.
                If lsv1.Items.Count = 0 Then
                    cont(False)
                End If
            End If
        Else
            Err()
            lsv1.Select()
        End If
    End Sub

    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        ' Changing the selection in a ListView raises this event for the deselection and again for
        ' the new selection. The first branch handles an item becoming selected.
        If lsv1.SelectedItems.Count > 0 Then
            Ds_SprShopSelect1.Clear()
            If TypeOfVersion = "0" Then
                sdaSelect.SelectCommand.Parameters("fldKodFirm").Value = arrShop(cmbFirm.SelectedIndex)
                sdaSelect.SelectCommand.Parameters("fldKodShop").Value = lsv1.SelectedItems(0).Tag
                ' Необходимо делать выборку, т.к. изменения внесенные подразделениями могут
                ' быть с описанием которого еще нет в вытянутом DS в начале
                sdaSelect.Fill(Ds_SprShopSelect1)
            End If
            If TypeOfVersion = "1" Then             ' Если sql
                sdaSQLSelect.SelectCommand.CommandText = _
                "SELECT fldAdr, fldEmail, fldIcoShop, fldKodFirm, fldKodShop, fldName, fldNote, " _
                & "fldOperator, fldPhone FROM tblSprShop WHERE fldKodFirm=@fldKodFirm " _
                & " AND fldKodShop =@fldKodShop "
                sdaSQLSelect.SelectCommand.Parameters.Clear()
                sdaSQLSelect.SelectCommand.Parameters.AddWithValue("@fldKodFirm", If(arrShop(cmbFirm.SelectedIndex), ""))
                sdaSQLSelect.SelectCommand.Parameters.AddWithValue("@fldKodShop", If(lsv1.SelectedItems(0).Tag, ""))
                sdaSQLSelect.Fill(Ds_SprShopSelect1, "tblSprShop")
            End If
            ' If the selected division's row is no longer found, the form shows s4 and closes.
            If Ds_SprShopSelect1.tblSprShop.Count = 0 Then
                MsgBox(s4, MsgBoxStyle.Exclamation, s2)
                Close()
            End If
            ' Запоминаем последний активный индекс
            cur_index = lsv1.SelectedItems(0).Index
        Else
            ' Deselection pass: the row of the item just left (cur_index) is saved, then fetched
            ' again by its Tag.
            If Ds_SprShopSelect1.tblSprShop.Count > 0 Then update_shop()
            Ds_SprShopSelect1.Clear()
            If TypeOfVersion = "0" Then
                sdaSelect.SelectCommand.Parameters("fldKodFirm").Value = arrShop(cmbFirm.SelectedIndex)
                sdaSelect.SelectCommand.Parameters("fldKodShop").Value = lsv1.Items(cur_index).Tag
                sdaSelect.Fill(Ds_SprShopSelect1)
            End If
            If TypeOfVersion = "1" Then             ' Если sql
                sdaSQLSelect.SelectCommand.CommandText = _
                "SELECT fldAdr, fldEmail, fldIcoShop, fldKodFirm, fldKodShop, fldName, fldNote, " _
                & "fldOperator, fldPhone FROM tblSprShop WHERE fldKodFirm=@fldKodFirm " _
                & " AND fldKodShop =@fldKodShop "
                sdaSQLSelect.SelectCommand.Parameters.Clear()
                sdaSQLSelect.SelectCommand.Parameters.AddWithValue("@fldKodFirm", If(arrShop(cmbFirm.SelectedIndex), ""))
                sdaSQLSelect.SelectCommand.Parameters.AddWithValue("@fldKodShop", If(lsv1.Items(cur_index).Tag, ""))
                sdaSQLSelect.Fill(Ds_SprShopSelect1, "tblSprShop")
            End If
            ' Обновляем текст для последнего неактивного элемента lsv1
            If Ds_SprShopSelect1.tblSprShop.Count > 0 Then
                Dim sTxt As String = Trim(Ds_SprShopSelect1.tblSprShop(0).fldName)
                Dim sTxt1 As String = Trim(Ds_SprShopSelect1.tblSprShop(0).fldAdr)
                sTxt += IIf(sTxt1 <> "", ", " + sTxt1, "")
                ' Обновляем текст
                lsv1.Items(cur_index).Text = sTxt
            End If
        End If
    End Sub
    ''' <summary>
    ''' EndCurrentEdit pushes the text box values into the bound row; the row is written only with
    ''' fff set.
    ''' </summary>
    Private Sub update_shop()
        BindingContext(Ds_SprShopSelect1, "tblSprShop").EndCurrentEdit()
        If fff Then If TypeOfVersion = "0" Then update_table( _
            Ds_SprShopSelect1, sdaSelect, "tblSprShop", "fldKodShop")
        ' Update sends an insert, update or delete for each changed row, according to its row
        ' state, through the commands built by cb3.
        If fff Then If TypeOfVersion = "1" Then sdaSQLSelect.Update(Ds_SprShopSelect1, "tblSprShop")
    End Sub
    ''' <summary>
    ''' Unlike control, this toggles only the text boxes and leaves the buttons, combo and list as
    ''' they are.
    ''' </summary>
    Private Sub cont(ByVal l As Boolean)
        txtName.Enabled = l
        txtAdr.Enabled = l
        txtPhone.Enabled = l
        txtNote.Enabled = l
    End Sub

    ''' <summary>
    ''' Closing always goes through update_shop, including when close_on_load or the s4 message
    ''' closes the form.
    ''' </summary>
    Private Sub frmSprShop_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        update_shop()
    End Sub

End Class
