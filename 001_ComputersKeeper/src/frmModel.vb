' A form that lists the records of tblModel belonging to one query code, each with its device type
' name and icon, and lets the user add, edit and delete them. Every database step runs through
' OleDb objects when TypeOfVersion is "0" and through the matching SqlClient objects when it is
' "1". Both sets fill one shared DataSet: tblModel holds the joined list rows, tblModel1 holds one
' editable record, and tblSprType holds the device types. Each handler clears that DataSet,
' rewrites an adapter's SelectCommand and refills it. The list ties back to the database through
' each item's Tag, which holds fldKodQModel.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class frmModel
    Inherits Computers_Keeper.parent

    'объявление объектов доступа к базе
    Private c As OleDbConnection
    Private da As OleDbDataAdapter
    Private da1 As OleDbDataAdapter
    Private da2 As OleDbDataAdapter
    Private cm As OleDbCommandBuilder
    Private cm1 As OleDbCommandBuilder
    Private cm2 As OleDbCommandBuilder
    Private ds As New DataSet
    Private dr As DataRow
    Private dr1 As DataRow

    'объявление объектов запросов к базе SQL
    Private cSQL As SqlConnection
    Private daSQL As SqlDataAdapter
    Private daSQL1 As SqlDataAdapter
    Private daSQL2 As SqlDataAdapter
    Private cmSQL As SqlCommandBuilder
    Private cmSQL1 As SqlCommandBuilder
    Private cmSQL2 As SqlCommandBuilder

    Private iml1 As New ImageList

    ''' <summary>
    ''' Four permission flags from GlobAccess: index 0 allows the list to load, 1 shows Delete, 2
    ''' shows Add and 3 shows Save.
    ''' </summary>
    Private ArrGlF1(3) As Boolean

    ''' <summary>
    ''' Read once when the form is built; every list query filters on this code, and each added
    ''' record is stamped with it.
    ''' </summary>
    Dim StrKodQueryF As String = Computers_Keeper.Module_main.strKodQuery

    ''' <summary>
    ''' Holds the fldKodType codes in the same order that type names are added to cmbType, so a
    ''' combo index picks its code directly.
    ''' </summary>
    Dim ArrType(500000) As String

    Sub New()
        InitializeComponent()
        init_comp()
    End Sub
    Private Sub init_comp()
        txtCapacity1.Text = 0
        txtCapacity2.Text = 0
        txtNote.Text = EmptyString
        AddHandler txtNote.Leave, AddressOf Computers_Keeper.Module_main.RefrTxt

        ' Must run before the buttons and the list are set up, because those steps read the flags
        ' it returns.
        ArrGlF1 = GlobAccess("tblModel")

        If TypeOfVersion = "0" Then
            'определяем первый объект доступа к локальной базе
            c = New OleDbConnection(S_Con)
            ' The join loads only this query code's models, sorted by type name, and adds the
            ' type's name and icon bytes to each row.
            da = New OleDbDataAdapter("select tblModel.*, tblSprType.fldNameType, tblSprType.fldIcoType from tblModel, tblSprType where tblModel.fldKodType=tblSprType.fldKodType and tblModel.fldKodQuery='" & Replace(StrKodQueryF, "'", "''") & "' order by tblSprType.fldNameType ", c)
            cm = New OleDbCommandBuilder(da)
            da.Fill(ds, "tblModel")

            ' The query matches only rows whose key is literally 'xxx'. Its main use is to create
            ' tblModel1 with tblModel's columns, so NewRow in btnAdd_Click has a schema to copy.
            da1 = New OleDbDataAdapter("select * from tblModel where fldKodQModel='xxx' ", c)
            cm1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblModel1")

            ' The device-type list feeds cmbType and ArrType below, in fldNameType order.
            da2 = New OleDbDataAdapter("select * from tblSprType order by fldNameType", c)
            cm2 = New OleDbCommandBuilder(da2)
            da2.Fill(ds, "tblSprType")
        End If

        If TypeOfVersion = "1" Then
            'определяем первый объект доступа к базе SQL
            cSQL = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select tblModel.*, tblSprType.fldNameType, tblSprType.fldIcoType from tblModel, tblSprType where tblModel.fldKodType=tblSprType.fldKodType and tblModel.fldKodQuery='" & Replace(StrKodQueryF, "'", "''") & "' order by tblSprType.fldNameType ", cSQL)
            cmSQL = New SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblModel")

            daSQL1 = New SqlDataAdapter("select * from tblModel where fldKodQModel='xxx' ", cSQL)
            cmSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblModel1")

            daSQL2 = New SqlDataAdapter("select * from tblSprType order by fldNameType", cSQL)
            cmSQL2 = New SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds, "tblSprType")
        End If

        lsv1.SmallImageList = iml1
        lsv1.View = View.Details
        lsv1.Columns.Add("Тип устройства", 200, HorizontalAlignment.Center)
        lsv1.Columns.Add("Значение 1", 100, HorizontalAlignment.Center)
        lsv1.Columns.Add("Значение 2", 100, HorizontalAlignment.Center)
        lsv1.Columns.Add("Примечание", 200, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дата модификации", 120, HorizontalAlignment.Center)
        lsv1.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("Оператор", 120, HorizontalAlignment.Left)

        ' Button visibility follows the flag order noted on ArrGlF1, which differs from the button
        ' order in this block.
        btnAdd.Visible = ArrGlF1(2)
        btnSave.Visible = ArrGlF1(3)
        btnDele.Visible = ArrGlF1(1)

        Dim i As Integer = 0
        Dim it As ListViewItem

        ' With no types, cmbType stays empty and keeps SelectedIndex -1; btnAdd_Click checks
        ' Items.Count so it never indexes ArrType with that value.
        If ds.Tables("tblSprType").Rows.Count > 0 Then
            For Each dr In ds.Tables("tblSprType").Rows
                cmbType.Items.Add(dr("fldNameType"))
                ' For example, the third type by name goes to combo position 2 and ArrType(2), so
                ' ArrType(cmbType.SelectedIndex) yields its code.
                ArrType(i) = dr("fldKodType")
                i = i + 1
            Next
            cmbType.SelectedIndex = 0
        End If

        Dim st(6) As String

        ' When flag 0 is False, the list stays empty, but the types and combo are still loaded.
        If ArrGlF1(0) Then
            For Each dr In ds.Tables("tblModel").Rows
                st(0) = loadText(dr, "fldNameType")
                st(1) = loadText(dr, "fldCapacity1")
                st(2) = loadText(dr, "fldCapacity2")
                st(3) = loadText(dr, "fldNote")
                st(4) = loadText(dr, "fldChange")
                st(5) = loadText(dr, "fldUser")
                st(6) = loadText(dr, "fldOperator")

                ' A new image is decoded from fldIcoType for every row, even when rows share a
                ' type, so each item owns one image slot.
                iml1.Images.Add(Image.FromStream(New IO.MemoryStream(CType(dr("fldIcoType"), Byte()))))

                ' Images.Count - 1 is the slot just added; btnSave_Click later overwrites this
                ' same slot when the type changes.
                it = New ListViewItem(st, iml1.Images.Count - 1)
                ' The Tag key is what the select, save and delete handlers use to find the record
                ' again.
                it.Tag = dr("fldKodQModel")
                lsv1.Items.Add(it)

            Next
        End If

        If lsv1.Items.Count > 0 Then
            lsv1.Items(0).Selected = True
            lsv1.Select()
        End If


    End Sub

    Private Sub txtCapacity1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCapacity1.Leave
        test_int(txtCapacity1)
    End Sub

    Private Sub txtCapacity2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCapacity2.Leave
        test_int(txtCapacity2)
    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' Установить ListViewItemSorter для сортировки в ListView
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        If cmbType.Items.Count > 0 Then

            Dim KodQModel As String

            Try
                ' Fill adds rows to what a table already holds, so every table is emptied first.
                ' That way Rows(0) later is the row just queried. Any error from Clear is ignored.
                ds.Clear()
            Catch
            End Try

            ' Built from tblModel1, which the 'xxx' query created with tblModel's columns.
            dr = ds.Tables("tblModel1").NewRow

            add_tmp(dr, "fldKodQModel")
            dr("fldKodQuery") = StrKodQueryF
            ' Uses the ArrType index mapping, so the stored code follows the type name shown in
            ' the combo.
            dr("fldKodType") = ArrType(cmbType.SelectedIndex)
            ' fldKodModel gets the constant "xxx" here and again in btnSave_Click.
            dr("fldKodModel") = "xxx"
            dr("fldCapacity1") = txtCapacity1.Text
            dr("fldCapacity2") = txtCapacity2.Text
            dr("fldNote") = txtNote.Text

            add_Row(ds, dr, "tblModel1", "fldKodQModel")

            If TypeOfVersion = "0" Then
                ' The OleDb and SqlClient calls pass different argument lists to update_table;
                ' each branch uses its own adapter for tblModel1.
                update_table(ds, da1, "tblModel1", "fldKodQModel", dr, True, 1)
            End If

            If TypeOfVersion = "1" Then
                update_table(ds, daSQL1, "tblModel1", "fldKodQModel", dr, 1)
            End If

            ' These three fields are read back from the row after update_table returns and shown
            ' in the read-only boxes.
            tUser.Text = dr("fldUser")
            tOperator.Text = dr("fldOperator")
            tChange.Text = dr("fldChange")

            ' The key is taken from the row after saving and is used below to fetch the joined row
            ' with the type icon.
            KodQModel = dr("fldKodQModel")

            Dim it As ListViewItem

            Try
                ds.Clear()
            Catch
            End Try

            If TypeOfVersion = "0" Then
                ' The list query is narrowed to the one new key, so tblModel gets at most that
                ' record plus its type name and icon.
                da.SelectCommand.CommandText = "select tblModel.*, tblSprType.fldNameType, tblSprType.fldIcoType from tblModel, tblSprType where tblModel.fldKodType=tblSprType.fldKodType and tblModel.fldKodQuery='" & Replace(StrKodQueryF, "'", "''") & "' and tblModel.fldKodQModel='" & Replace(KodQModel, "'", "''") & "' "
                da.Fill(ds, "tblModel")
            End If

            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.CommandText = "select tblModel.*, tblSprType.fldNameType, tblSprType.fldIcoType from tblModel, tblSprType where tblModel.fldKodType=tblSprType.fldKodType and tblModel.fldKodQuery='" & Replace(StrKodQueryF, "'", "''") & "' and tblModel.fldKodQModel='" & Replace(KodQModel, "'", "''") & "' "
                daSQL.Fill(ds, "tblModel")
            End If

            ' If the joined row is not found, nothing is added to the list, although the insert
            ' above has already run.
            If ds.Tables("tblModel").Rows.Count > 0 Then
                dr = ds.Tables("tblModel").Rows(0)
                Dim st(6) As String
                ' The list text comes from the form's inputs; the re-queried row supplies only the
                ' icon and the key.
                st(0) = cmbType.Items(cmbType.SelectedIndex)
                st(1) = txtCapacity1.Text
                st(2) = txtCapacity2.Text
                st(3) = txtNote.Text
                st(4) = tChange.Text
                st(5) = tUser.Text
                st(6) = tOperator.Text

                iml1.Images.Add(Image.FromStream(New IO.MemoryStream(CType(dr("fldIcoType"), Byte()))))

                it = New ListViewItem(st, iml1.Images.Count - 1)
                it.Tag = dr("fldKodQModel")
                lsv1.Items.Add(it)
                it.Selected = True
                lsv1.Select()
                lsv1.EnsureVisible(it.Index)
            End If

        Else
            ' Style 64 is the information icon with an OK button.
            MsgBox("В справочнике типов устройств нет записей.", 64, "Внимание ...")
        End If


    End Sub

    Private Sub btnDele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDele.Click
        If lsv1.SelectedItems.Count > 0 Then

            ' Style 33 is OK/Cancel with a question icon; only OK goes on to delete.
            If MsgBox("Запись будет удалена. Вы уверены?", 33, "Внимание ...") = MsgBoxResult.Ok Then

                ' The Tag key is quote-doubled, so a value like a'b becomes a''b inside the SQL
                ' literal.
                tblCommand("delete from tblModel where fldKodQModel='" & Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") & "' ")

                setMagazineDele("tblModel", Nothing, lsv1.SelectedItems(0).Tag)

                Dim sll As Integer

                ' The position is saved before Remove so a neighbour can be selected afterwards.
                sll = lsv1.SelectedItems(0).Index

                lsv1.SelectedItems(0).Remove()

                ' For example, removing position 2 of 5 leaves 4 items, so the new position 2 is
                ' selected. Removing position 2 of 3 leaves 2 items, so the last one, position 1,
                ' is selected. Selecting it raises lsv1_SelectedIndexChanged, which reloads the
                ' editor.
                If sll <= lsv1.Items.Count - 1 Then
                    lsv1.Items(sll).Selected = True
                Else
                    If lsv1.Items.Count > 0 Then
                        lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                End If

                ' With nothing left to select, the editor fields are reset by hand, because no
                ' selection event will fill them.
                If lsv1.Items.Count = 0 Then
                    set_index(ArrType, "xxx", cmbType)
                    txtCapacity1.Text = 0
                    txtCapacity2.Text = 0
                    tUser.Text = ""
                    tOperator.Text = ""
                    tChange.Text = ""
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' The record is re-read from the database by its Tag key instead of from the list's text, so
    ''' the editor shows stored values.
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        If lsv1.SelectedItems.Count > 0 Then

            Try
                ds.Clear()
            Catch
            End Try

            If TypeOfVersion = "0" Then
                da1.SelectCommand.CommandText = "select * from tblModel where fldKodQModel='" & Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") & "' "
                da1.Fill(ds, "tblModel1")
            End If

            If TypeOfVersion = "1" Then
                daSQL1.SelectCommand.CommandText = "select * from tblModel where fldKodQModel='" & Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") & "' "
                daSQL1.Fill(ds, "tblModel1")
            End If

            If ds.Tables("tblModel1").Rows.Count > 0 Then
                dr = ds.Tables("tblModel1").Rows(0)

                ' Maps the stored type code back to a combo position through ArrType.
                set_index(ArrType, dr("fldKodType"), cmbType)
                txtCapacity1.Text = dr("fldCapacity1")
                txtCapacity2.Text = dr("fldCapacity2")
                txtNote.Text = loadText(dr, "fldNote")
                tUser.Text = loadText(dr, "fldUser")
                tOperator.Text = loadText(dr, "fldOperator")
                tChange.Text = dr("fldChange")
            Else
                ' The row is gone from the database, so the item is removed and the same neighbour
                ' selection as in btnDele_Click follows.
                MsgBox("Запись не найдена, возможно, она была удалена другим сотрудником по сети.", 64, "Внимание...")

                Dim sll As Integer

                sll = lsv1.SelectedItems(0).Index

                lsv1.SelectedItems(0).Remove()

                If sll <= lsv1.Items.Count - 1 Then
                    lsv1.Items(sll).Selected = True
                Else
                    If lsv1.Items.Count > 0 Then
                        lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                End If

            End If

        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Вы хотите сохранить изменения данных?", 33, "Внимание ...") = MsgBoxResult.Ok Then

                Dim kod As String

                Try
                    ds.Clear()
                Catch
                End Try

                If TypeOfVersion = "0" Then
                    ' The record is re-read first so changes are written onto the current database
                    ' row. If it no longer exists, the else branch drops the item.
                    da1.SelectCommand.CommandText = "select * from tblModel where fldKodQModel='" & Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") & "' "
                    da1.Fill(ds, "tblModel1")
                End If

                If TypeOfVersion = "1" Then
                    daSQL1.SelectCommand.CommandText = "select * from tblModel where fldKodQModel='" & Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") & "' "
                    daSQL1.Fill(ds, "tblModel1")
                End If

                If ds.Tables("tblModel1").Rows.Count > 0 Then

                    dr = ds.Tables("tblModel1").Rows(0)

                    ' Only the type, capacities and note come from the form; the key and query
                    ' code stay as stored.
                    dr("fldKodType") = ArrType(cmbType.SelectedIndex)
                    dr("fldKodModel") = "xxx"
                    dr("fldCapacity1") = txtCapacity1.Text
                    dr("fldCapacity2") = txtCapacity2.Text
                    dr("fldNote") = txtNote.Text

                    If TypeOfVersion = "0" Then
                        update_table(ds, da1, "tblModel1", "fldKodQModel", dr, True, 1)
                    End If

                    If TypeOfVersion = "1" Then
                        update_table(ds, daSQL1, "tblModel1", "fldKodQModel", dr, 1)
                    End If

                    tUser.Text = dr("fldUser")
                    tOperator.Text = dr("fldOperator")
                    tChange.Text = dr("fldChange")

                    kod = dr("fldKodQModel")

                    Dim it As ListViewItem

                    Try
                        ds.Clear()
                    Catch
                    End Try

                    If TypeOfVersion = "0" Then
                        ' The joined query is re-run for the saved key to get the icon of the
                        ' possibly changed type.
                        da.SelectCommand.CommandText = "select tblModel.*, tblSprType.fldNameType, tblSprType.fldIcoType from tblModel, tblSprType where tblModel.fldKodType=tblSprType.fldKodType and tblModel.fldKodQuery='" & Replace(StrKodQueryF, "'", "''") & "' and tblModel.fldKodQModel='" & Replace(kod, "'", "''") & "' "
                        da.Fill(ds, "tblModel")
                    End If

                    If TypeOfVersion = "1" Then
                        daSQL.SelectCommand.CommandText = "select tblModel.*, tblSprType.fldNameType, tblSprType.fldIcoType from tblModel, tblSprType where tblModel.fldKodType=tblSprType.fldKodType and tblModel.fldKodQuery='" & Replace(StrKodQueryF, "'", "''") & "' and tblModel.fldKodQModel='" & Replace(kod, "'", "''") & "' "
                        daSQL.Fill(ds, "tblModel")
                    End If

                    If ds.Tables("tblModel").Rows.Count > 0 Then
                        dr = ds.Tables("tblModel").Rows(0)

                        ' The item's existing image slot is overwritten instead of adding a new
                        ' image; Refresh repaints the list with it.
                        iml1.Images.Item(lsv1.SelectedItems(0).ImageIndex) = Image.FromStream(New IO.MemoryStream(CType(dr("fldIcoType"), Byte())))
                        lsv1.Refresh()

                    End If

                    it = lsv1.SelectedItems(0)

                    ' SubItems(0) is the item's main text, which shows the type name; the other
                    ' subitems follow the column order set in init_comp.
                    it.SubItems(0).Text = cmbType.Items(cmbType.SelectedIndex)
                    it.SubItems(1).Text = txtCapacity1.Text
                    it.SubItems(2).Text = txtCapacity2.Text
                    it.SubItems(3).Text = txtNote.Text
                    it.SubItems(4).Text = tChange.Text
                    it.SubItems(5).Text = tUser.Text
                    it.SubItems(6).Text = tOperator.Text

                Else
                    MsgBox("Запись не найдена, возможно, она была удалена другим сотрудником по сети.", 64, "Внимание...")

                    Dim sll As Integer

                    sll = lsv1.SelectedItems(0).Index

                    lsv1.SelectedItems(0).Remove()

                    If sll <= lsv1.Items.Count - 1 Then
                        lsv1.Items(sll).Selected = True
                    Else
                        If lsv1.Items.Count > 0 Then
                            lsv1.Items(lsv1.Items.Count - 1).Selected = True
                        End If
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks the code array m_s while its entries are not Nothing. If an entry equals kod, that
    ''' index is selected in cmb. If the walk ends without a match, the first combo item is
    ''' selected, and an empty combo is left unchanged.
    ''' </summary>
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim i As Integer

        If cmb.Items.Count > 0 Then
            i = 0

            While m_s(i) IsNot Nothing And i <= m_s.Length - 1
                i = i + 1

                If m_s(i) = kod Then
                    cmb.SelectedIndex = i
                    Exit Sub
                End If
            End While
            cmb.SelectedIndex = 0
        End If
    End Sub


End Class
