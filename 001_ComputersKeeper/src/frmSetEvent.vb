''' <summary>
''' Edits two linked tables: file types in tblCfkEvent, listed in lsv1, and the events of the
''' selected file type in tblEvent, listed in lsv2 with one stored image per event. Each
''' ListViewItem's Tag holds its row key (fldKodCfkE or fldKodEvent), and the save, delete, image
''' and check handlers re-query the single row for that key before changing it and passing it to
''' update_table. TypeOfVersion picks the provider at each step: "0" uses the OleDb objects and
''' S_Con, "1" the SqlClient objects and S_Con1, so each data operation is written twice. init_comp
''' creates the adapters and the first dataset tables the handlers rely on. Selecting a file type
''' loads its fields into the edit boxes and, through fill_event, its events into lsv2.
''' </summary>
Public Class frmSetEvent
    Inherits parent

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' init_comp has to run after InitializeComponent, because it adds columns, items and images to
    ''' the controls the designer code creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        init_comp()
    End Sub

#End Region

#Region " Variables and defined objects "

    ''' <summary>
    ''' iml1 holds the single image shared by all lsv1 items. iml2 holds one image per lsv2 item, in
    ''' the same order as the items.
    ''' </summary>
    Private iml1 As ImageList
    Private iml2 As ImageList

    ''' <summary>
    ''' ds1 holds the one file-type row shown in the edit boxes. ds2 holds file-type rows for the
    ''' initial list, add, delete and save. ds3 holds one event row for add, edit, image, check and
    ''' delete. ds4 holds either the event list of a file type or the one selected event.
    ''' </summary>
    Private ds1 As DataSet
    Private ds2 As DataSet
    Private ds3 As DataSet
    Private ds4 As DataSet

    Private dr1 As DataRow
    Private dr2 As DataRow
    Private dr3 As DataRow
    Private dr4 As DataRow

    ''' <summary>
    ''' c1 serves only da1 and the event-count command in btnDel_Click. c2 is shared by da2, da3 and
    ''' da4. The SqlClient connections below are split the same way.
    ''' </summary>
    Private c1 As OleDb.OleDbConnection
    Private c2 As OleDb.OleDbConnection

    Private da1 As OleDb.OleDbDataAdapter
    Private da2 As OleDb.OleDbDataAdapter
    Private da3 As OleDb.OleDbDataAdapter
    Private da4 As OleDb.OleDbDataAdapter

    ''' <summary>
    ''' The command builders are never read again, but each stays attached to its adapter so that
    ''' the adapter has insert, update and delete commands generated from its select.
    ''' </summary>
    Private cb1 As OleDb.OleDbCommandBuilder
    Private cb2 As OleDb.OleDbCommandBuilder
    Private cb3 As OleDb.OleDbCommandBuilder
    Private cb4 As OleDb.OleDbCommandBuilder

    Private cSQL1 As SqlClient.SqlConnection
    Private cSQL2 As SqlClient.SqlConnection

    Private daSQL1 As SqlClient.SqlDataAdapter
    Private daSQL2 As SqlClient.SqlDataAdapter
    Private daSQL3 As SqlClient.SqlDataAdapter
    Private daSQL4 As SqlClient.SqlDataAdapter

    Private cbSQL1 As SqlClient.SqlCommandBuilder
    Private cbSQL2 As SqlClient.SqlCommandBuilder
    Private cbSQL3 As SqlClient.SqlCommandBuilder
    Private cbSQL4 As SqlClient.SqlCommandBuilder

    ' Declare res string 
    Private s1 As String = "Наименование"
    ''' <summary>
    ''' s1 to s4 are the lsv1 column headers, in the same order as the fldName, fldF, fldRasd1 and
    ''' fldCoding values placed in each lsv1 item.
    ''' </summary>
    Private s2 As String = "Файлы"
    Private s3 As String = "Признак группы"
    Private s4 As String = "Кодировка файла"
    ''' <summary>
    ''' Message text and caption shown when a file type cannot be deleted because tblEvent still has
    ''' rows for it.
    ''' </summary>
    Private s5 As String = "В таблице событий есть события." & vbCr & "Удалите сначала их."
    Private s6 As String = "Внимание ..."

    ''' <summary>
    ''' s7 to s12 are the lsv2 column headers, matching the order fldName, fldGr, fldPar, fldRazd,
    ''' fldT, fldV used to build each event item.
    ''' </summary>
    Private s7 As String = "Название"
    Private s8 As String = "Группа"
    Private s9 As String = "Параметр"
    Private s10 As String = "Разделитель"
    Private s11 As String = "Точность"
    Private s12 As String = "Значение"

#End Region

#Region " Initialization all components "

    ''' <summary>
    ''' Builds the adapters for the chosen provider, fills lsv1 from the whole of tblCfkEvent, and
    ''' sets up lsv2's columns. Both edit panels start cleared and disabled.
    ''' </summary>
    Private Sub init_comp()
        ' dataset
        ds1 = New DataSet
        ' Only "0" and "1" create objects. Each later handler tests the same value to pick the
        ' matching adapter.
        If TypeOfVersion = "0" Then
            c1 = New OleDb.OleDbConnection(S_Con)
            ' da1 is not filled here, so ds1 has no table until the first lsv1 selection. That is
            ' why its Rows.Clear calls are wrapped in Try.
            da1 = New OleDb.OleDbDataAdapter("Select * from tblCfkEvent", c1)
            cb1 = New OleDb.OleDbCommandBuilder(da1)
        End If
        If TypeOfVersion = "1" Then
            cSQL1 = New SqlClient.SqlConnection(S_Con1)
            daSQL1 = New SqlClient.SqlDataAdapter("Select * from tblCfkEvent", cSQL1)
            cbSQL1 = New SqlClient.SqlCommandBuilder(daSQL1)
        End If


        ' ds2 is filled with every file type right away, because the loop below reads
        ' ds2.Tables(0) to build the list.
        ds2 = New DataSet
        If TypeOfVersion = "0" Then
            c2 = New OleDb.OleDbConnection(S_Con)
            da2 = New OleDb.OleDbDataAdapter("Select * from tblCfkEvent", c2)
            cb2 = New OleDb.OleDbCommandBuilder(da2)
            da2.Fill(ds2)
        End If
        If TypeOfVersion = "1" Then
            cSQL2 = New SqlClient.SqlConnection(S_Con1)
            daSQL2 = New SqlClient.SqlDataAdapter("Select * from tblCfkEvent", cSQL2)
            cbSQL2 = New SqlClient.SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds2, "tblCfkEvent")
        End If

        ' The filter matches on a literal key so that ds3 gets a Tables(0) with tblEvent's
        ' columns. btn_Add_Click relies on that table existing when it calls NewRow.
        ds3 = New DataSet
        If TypeOfVersion = "0" Then
            da3 = New OleDb.OleDbDataAdapter("Select * from tblEvent where fldKodEvent='xxx' ", c2)
            cb3 = New OleDb.OleDbCommandBuilder(da3)
            da3.Fill(ds3)
        End If
        If TypeOfVersion = "1" Then
            daSQL3 = New SqlClient.SqlDataAdapter("Select * from tblEvent where fldKodEvent='xxx' ", cSQL2)
            cbSQL3 = New SqlClient.SqlCommandBuilder(daSQL3)
            daSQL3.Fill(ds3, "tblEvent")
        End If


        ' ds4 is left unfilled until fill_event or an lsv2 selection sets its query.
        ds4 = New DataSet
        If TypeOfVersion = "0" Then
            da4 = New OleDb.OleDbDataAdapter("Select * from tblEvent ", c2)
            cb4 = New OleDb.OleDbCommandBuilder(da4)
        End If
        If TypeOfVersion = "1" Then
            daSQL4 = New SqlClient.SqlDataAdapter("Select * from tblEvent ", cSQL2)
            cbSQL4 = New SqlClient.SqlCommandBuilder(daSQL4)
        End If

        ' Lsv1
        iml1 = New ImageList
        ' Every lsv1 item is created with image index 0, so this one image is all iml1 needs.
        iml1.Images.Add(p1.Image)
        lsv1.SmallImageList = iml1
        lsv1.View = View.Details
        lsv1.Columns.Add(s1, 140, HorizontalAlignment.Left)
        lsv1.Columns.Add(s2, 70, HorizontalAlignment.Left)
        lsv1.Columns.Add(s3, 250, HorizontalAlignment.Left)
        lsv1.Columns.Add(s4, 140, HorizontalAlignment.Left)

        ' cmb1's list is sccc1 to sccc5, starting on sccc1. btnAdd_Click uses the same sccc1 as a
        ' new row's default fldCoding, and lsv1_SelectedIndexChanged matches stored values against
        ' these items.
        cmb1.Items.Add(sccc1)
        cmb1.Items.Add(sccc2)
        cmb1.Items.Add(sccc3)
        cmb1.Items.Add(sccc4)
        cmb1.Items.Add(sccc5)
        cmb1.SelectedIndex = 0

        ' Fill lsv1
        Dim a(4) As String
        Dim elv1 As ListViewItem
        ' The sub-item order here (name, files, fldRasd1, coding) is the order btnOk_Click writes
        ' back into SubItems(0) to (3).
        For Each dr2 In ds2.Tables(0).Rows
            a(0) = dr2("fldName")
            a(1) = dr2("fldF")
            a(2) = dr2("fldRasd1")
            a(3) = dr2("fldCoding")
            elv1 = New ListViewItem(a, 0)
            ' The key kept in Tag is the only link from a list item back to its row. Every later
            ' query is built from it.
            elv1.Tag = dr2("fldKodCfkE")
            lsv1.Items.Add(elv1)
        Next
        lsv1.Select()
        ' Clears and disables the file-type edit boxes until an item is selected.
        cp1()


        ' Lsv2
        iml2 = New ImageList
        lsv2.SmallImageList = iml2
        lsv2.View = View.Details
        lsv2.Columns.Add(s7, 190, HorizontalAlignment.Left)
        lsv2.Columns.Add(s8, 130, HorizontalAlignment.Left)
        lsv2.Columns.Add(s9, 130, HorizontalAlignment.Left)
        lsv2.Columns.Add(s10, 130, HorizontalAlignment.Left)
        lsv2.Columns.Add(s11, 90, HorizontalAlignment.Left)
        lsv2.Columns.Add(s12, 130, HorizontalAlignment.Left)

        ' Event edit boxes likewise start empty and disabled.
        cp2()
    End Sub

#End Region

#Region " Lsv1 "

    ''' <summary>
    ''' Reloads the selected file type's row into ds1, fills the edit boxes and lists its events.
    ''' With no selection, or if the row no longer exists, the boxes are cleared by cp1.
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        If lsv1.SelectedItems.Count > 0 Then
            Dim i As Integer
            Try
                ' On the first selection ds1 has no table yet, so Tables(0) throws. The empty
                ' Catch lets that case fall through to the Fill below.
                ds1.Tables(0).Rows.Clear()
            Catch error1 As Exception
            End Try
            If TypeOfVersion = "0" Then
                ' Single quotes in the key are doubled so they stay inside the SQL string literal.
                da1.SelectCommand.CommandText = "select * from tblCfkEvent where fldKodCfkE='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                da1.Fill(ds1)
            End If
            If TypeOfVersion = "1" Then
                daSQL1.SelectCommand.CommandText = "select * from tblCfkEvent where fldKodCfkE='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                daSQL1.Fill(ds1, "tblCfkEvent")
            End If
            If ds1.Tables(0).Rows.Count > 0 Then
                tName.Text = ds1.Tables(0).Rows(0)("fldName")
                tRasd1.Text = ds1.Tables(0).Rows(0)("fldRasd1")
                tf.Text = ds1.Tables(0).Rows(0)("fldF")
                ' Selects the cmb1 entry equal to the trimmed stored coding. If nothing matches,
                ' cmb1 keeps whatever index it had before.
                For i = 0 To cmb1.Items.Count - 1
                    If cmb1.Items(i) = Trim(ds1.Tables(0).Rows(0)("fldCoding")) Then
                        cmb1.SelectedIndex = i
                        Exit For
                    End If
                Next
                tName.Enabled = True
                tRasd1.Enabled = True
                tf.Enabled = True
                cmb1.Enabled = True

                ' Fills lsv2 with this file type's events.
                fill_event(lsv1.SelectedItems(0).Tag)
            Else
                cp1()
            End If
        Else
            cp1()
        End If
    End Sub


    ''' <summary>
    ''' Inserts a placeholder file type with "?" fields and the default coding, saves it, then adds
    ''' and selects a matching lsv1 item. The selection event then loads the new row into the edit
    ''' boxes.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim elv1 As ListViewItem
        Dim a(4) As String

        Try
            ' Emptying ds2 first leaves the new row as the only one in the table when update_table
            ' is called.
            ds2.Tables(0).Rows.Clear()
        Catch error1 As Exception
        End Try

        ' add_tmp, test_key and add_Row1 are called with the key column name and the new row
        ' before it is saved.
        dr2 = ds2.Tables(0).NewRow
        add_tmp(dr2, "fldKodCfkE")
        dr2("fldName") = "?"
        dr2("fldRasd1") = "?"
        dr2("fldF") = "?"
        dr2("fldCoding") = sccc1
        test_key("tblCfkEvent", "fldKodCfkE", dr2("fldKodCfkE"), dr2)
        add_Row1(ds2, dr2, 0, "fldKodCfkE")

        ' The OleDb call passes two more arguments (False, 1) than the SqlClient call, which
        ' passes only 1.
        If TypeOfVersion = "0" Then
            update_table(ds2, da2, "tblCfkEvent", "fldKodCfkE", dr2, False, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds2, daSQL2, "tblCfkEvent", "fldKodCfkE", dr2, 1)
        End If

        ' The list item is built from the row after update_table, so the text and Tag match the
        ' saved values.
        a(0) = dr2("fldName")
        a(1) = dr2("fldF")
        a(2) = dr2("fldRasd1")
        a(3) = dr2("fldCoding")
        elv1 = New ListViewItem(a, 0)
        elv1.Tag = dr2("fldKodCfkE")
        lsv1.Items.Add(elv1)
        ' Selecting the new item raises lsv1_SelectedIndexChanged, which loads it into the edit
        ' boxes. EnsureVisible scrolls it into view at the end of the list.
        elv1.Selected = True
        lsv1.Select()
        lsv1.EnsureVisible(elv1.Index)
        lsv1.Select()

    End Sub

    ''' <summary>
    ''' Deletes the selected file type only after confirmation, and only if tblEvent has no rows for
    ''' it. Otherwise it shows s5.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "Внимание ...") = MsgBoxResult.OK Then
                Try
                    ds2.Tables(0).Rows.Clear()
                Catch error1 As Exception
                End Try

                If TypeOfVersion = "0" Then
                    ' Reloads just this file type's row into ds2, so that Delete below marks
                    ' exactly that row.
                    da2.SelectCommand.CommandText = "select * from tblCfkEvent where fldKodCfkE='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                    da2.Fill(ds2)
                End If
                If TypeOfVersion = "1" Then
                    daSQL2.SelectCommand.CommandText = "select * from tblCfkEvent where fldKodCfkE='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                    daSQL2.Fill(ds2, "tblCfkEvent")
                End If

                If ds2.Tables(0).Rows.Count > 0 Then
                    Dim cmd As Object
                    ' cmd is late-bound as Object, so the same Connection, ExecuteScalar and Close
                    ' calls below work for either command type.
                    If TypeOfVersion = "0" Then cmd = New OleDb.OleDbCommand("select * from tblEvent where fldKodCfkE='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' ", c1)
                    If TypeOfVersion = "1" Then cmd = New SqlClient.SqlCommand("select * from tblEvent where fldKodCfkE='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' ", cSQL1)
                    ' ExecuteScalar needs an open connection. The Finally closes it whether the
                    ' call succeeds or throws.
                    If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
                    Dim firstVal As Object
                    Try
                        firstVal = cmd.ExecuteScalar
                    Finally
                        cmd.Connection.Close()
                    End Try
                    ' ExecuteScalar returns Nothing when the query returns no rows, so Nothing
                    ' means the file type has no events and may be deleted.
                    If firstVal Is Nothing Then
                        dr2 = ds2.Tables(0).Rows(0)
                        dr2.Delete()
                        If TypeOfVersion = "0" Then update_table(ds2, da2, "tblCfkEvent", "fldKodCfkE")
                        If TypeOfVersion = "1" Then update_table(ds2, daSQL2, "tblCfkEvent", "fldKodCfkE")
                        ' The list item is removed only after update_table has been called for the
                        ' deleted row.
                        lsv1.SelectedItems(0).Remove()
                        lsv1.Select()
                    Else
                        MsgBox(s5, MsgBoxStyle.Exclamation, s6)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the edit boxes into the selected file type's row, then copies the same trimmed values
    ''' into the list item so the list matches without a reload.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If lsv1.SelectedItems.Count > 0 Then
            Try
                ds2.Tables(0).Rows.Clear()
            Catch error1 As Exception
            End Try

            If TypeOfVersion = "0" Then
                da2.SelectCommand.CommandText = "select * from tblCfkEvent where fldKodCfkE='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                da2.Fill(ds2)
            End If
            If TypeOfVersion = "1" Then
                daSQL2.SelectCommand.CommandText = "select * from tblCfkEvent where fldKodCfkE='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                daSQL2.Fill(ds2, "tblCfkEvent")
            End If

            If ds2.Tables(0).Rows.Count > 0 Then
                ' Values are trimmed before saving. The same trimmed text goes into the list item
                ' below, so the stored value and the display agree.
                ds2.Tables(0).Rows(0)("fldName") = tName.Text.Trim
                ds2.Tables(0).Rows(0)("fldRasd1") = tRasd1.Text.Trim
                ds2.Tables(0).Rows(0)("fldF") = tf.Text.Trim
                ' Stores the selected cmb1 item itself, which keeps fldCoding to one of the five
                ' entries.
                ds2.Tables(0).Rows(0)("fldCoding") = cmb1.Items(cmb1.SelectedIndex)
                If TypeOfVersion = "0" Then update_table(ds2, da2, "tblCfkEvent", "fldKodCfkE")
                If TypeOfVersion = "1" Then update_table(ds2, daSQL2, "tblCfkEvent", "fldKodCfkE")

                lsv1.SelectedItems(0).SubItems(0).Text = tName.Text.Trim
                lsv1.SelectedItems(0).SubItems(1).Text = tf.Text.Trim
                lsv1.SelectedItems(0).SubItems(2).Text = tRasd1.Text.Trim
                lsv1.SelectedItems(0).SubItems(3).Text = cmb1.Items(cmb1.SelectedIndex)
                lsv1.Select()
            End If
        End If
    End Sub

#End Region

#Region " Current parameters of file-type "

    ''' <summary>
    ''' Clears and disables the file-type edit boxes. It runs at startup and whenever no file-type
    ''' row is selected or found.
    ''' </summary>
    Private Sub cp1()
        tName.Text = ""
        tName.Enabled = False
        tRasd1.Text = ""
        tRasd1.Enabled = False
        tf.Text = ""
        tf.Enabled = False
        cmb1.Enabled = False
    End Sub

#End Region

#Region " Lsv2 "

    ' Fill event from db for current file-type
    Private Sub fill_event(ByVal kod As String)
        ' Clearing iml2 together with lsv2 restarts image indexes at 0, so each item's index below
        ' equals its row's position.
        iml2.Images.Clear()
        lsv2.Items.Clear()

        Try
            ds4.Tables(0).Rows.Clear()
        Catch error1 As Exception
        End Try

        If TypeOfVersion = "0" Then
            ' Loads every event whose fldKodCfkE equals the given file-type key. Example: three
            ' matching rows give three items with image indexes 0, 1 and 2.
            da4.SelectCommand.CommandText = " select * from tblEvent where fldKodCfkE='" + Replace(kod, "'", "''") + "' "
            da4.Fill(ds4)
        End If
        If TypeOfVersion = "1" Then
            daSQL4.SelectCommand.CommandText = " select * from tblEvent where fldKodCfkE='" + Replace(kod, "'", "''") + "' "
            daSQL4.Fill(ds4, "tblEvent")
        End If

        ' b is replaced by the array read from fldImage on each pass, so its declared size has no
        ' effect.
        Dim b(1500) As Byte
        Dim a(5) As String
        Dim elv2 As ListViewItem
        For Each dr4 In ds4.Tables(0).Rows
            a(0) = dr4("fldName")
            a(1) = dr4("fldGr")
            a(2) = dr4("fldPar")
            a(3) = dr4("fldRazd")
            a(4) = dr4("fldT")
            a(5) = dr4("fldV")

            ' The stored bytes are decoded into an Image through a MemoryStream, and that Image is
            ' added to iml2.
            b = dr4("fldImage")
            Dim ms As New IO.MemoryStream(b)
            iml2.Images.Add(Image.FromStream(ms))

            ' The image just added is the last one in iml2, so Count - 1 is its index.
            elv2 = New ListViewItem(a, iml2.Images.Count - 1)
            elv2.Tag = dr4("fldKodEvent")
            ' fldAct is shown as the item's check mark. lsv2_ItemCheck writes changes back.
            elv2.Checked = CBool(dr4("fldAct"))

            lsv2.Items.Add(elv2)
        Next
    End Sub

    ''' <summary>
    ''' Adds a placeholder event under the selected file type, using p2's image as its picture,
    ''' saves it, and appends and selects a matching lsv2 item.
    ''' </summary>
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        If lsv1.SelectedItems.Count > 0 Then
            Dim FN As String
            Dim fs As IO.FileStream

            Try
                ds3.Tables(0).Rows.Clear()
            Catch error1 As Exception
            End Try

            ' NewRow relies on ds3.Tables(0) having been created in init_comp or by an earlier
            ' fill.
            dr3 = ds3.Tables(0).NewRow
            add_tmp(dr3, "fldKodEvent")
            ' Ties the new event to the selected file type through that type's key.
            dr3("fldKodCfkE") = lsv1.SelectedItems(0).Tag
            dr3("fldName") = "?"
            dr3("fldGr") = "?"
            dr3("fldPar") = "?"
            dr3("fldRazd") = "?"
            dr3("fldT") = "="
            dr3("fldV") = " "
            dr3("fldAct") = False
            Dim b() As Byte
            ' The image is written to a temporary file so its encoded bytes can be read back for
            ' fldImage.
            FN = IO.Path.GetTempFileName
            p2.Image.Save(FN)
            ReDim b(1500)
            ' Reads the file into a 1501-element buffer. Element indexes run 0 to 1500.
            fs = New IO.FileStream(FN, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            fs.Read(b, 0, fs.Length)
            dr3("fldImage") = b

            ' Rewinds the same stream so Image.FromStream decodes from the start of the file. The
            ' file is deleted only after the stream is closed.
            fs.Position = 0
            iml2.Images.Add(Image.FromStream(fs))
            fs.Close()
            IO.File.Delete(FN)

            test_key("tblEvent", "fldKodEvent", dr3("fldKodEvent"), dr3)
            add_Row1(ds3, dr3, 0, "fldKodEvent")

            If TypeOfVersion = "0" Then update_table(ds3, da3, "tblEvent", "fldKodEvent")
            If TypeOfVersion = "1" Then update_table(ds3, daSQL3, "tblEvent", "fldKodEvent")

            Dim a(5) As String
            Dim elv2 As ListViewItem
            a(0) = dr3("fldName")
            a(1) = dr3("fldGr")
            a(2) = dr3("fldPar")
            a(3) = dr3("fldRazd")
            a(4) = dr3("fldT")
            a(5) = dr3("fldV")

            ' The image added above is the last in iml2, so Count - 1 pairs it with this item.
            elv2 = New ListViewItem(a, iml2.Images.Count - 1)
            elv2.Tag = dr3("fldKodEvent")
            elv2.Checked = CBool(dr3("fldAct"))
            elv2.Selected = True
            lsv2.Items.Add(elv2)
            lsv2.EnsureVisible(elv2.Index)
            lsv2.Select()
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a new image for the selected event through frmIcon. The bytes are saved
    ''' to fldImage and the list image is replaced in place.
    ''' </summary>
    Private Sub btn_Img_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Img.Click
        If lsv2.SelectedItems.Count > 0 Then
            ' enable_select is reset before the dialog, so the save below runs only if it is True
            ' once the dialog closes. It is reset again afterwards.
            enable_select = False
            Dim frmi As New frmIcon
            Dim it_img As Integer

            Try
                ds3.Tables(0).Rows.Clear()
            Catch error1 As Exception
            End Try

            If TypeOfVersion = "0" Then
                da3.SelectCommand.CommandText = " select * from tblEvent where fldKodEvent='" + Replace(CStr(lsv2.SelectedItems(0).Tag), "'", "''") + "' "
                da3.Fill(ds3)
            End If
            If TypeOfVersion = "1" Then
                daSQL3.SelectCommand.CommandText = " select * from tblEvent where fldKodEvent='" + Replace(CStr(lsv2.SelectedItems(0).Tag), "'", "''") + "' "
                daSQL3.Fill(ds3, "tblEvent")
            End If

            If ds3.Tables(0).Rows.Count > 0 Then
                ' selected_image is read below only when enable_select is True.
                frmi.ShowDialog(Me)
                If enable_select Then
                    ' Remembers the item's image index so the new image replaces that slot in iml2
                    ' and no other item changes.
                    it_img = lsv2.SelectedItems(0).ImageIndex
                    Dim b() As Byte
                    Dim FN As String = IO.Path.GetTempFileName
                    ' The picked image is saved in icon format to a temporary file, and its bytes
                    ' are read back for fldImage.
                    selected_image.Save(FN, System.Drawing.Imaging.ImageFormat.Icon)
                    Dim fs As New IO.FileStream(FN, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                    Try
                        ' Sizing the array to Length - 1 makes it exactly as long as the file.
                        ' Example: a file of 766 bytes gives indexes 0 to 765.
                        ReDim b(CInt(fs.Length) - 1)
                        fs.Read(b, 0, fs.Length)
                        ds3.Tables(0).Rows(0)("fldImage") = b
                    Finally
                        fs.Close()
                        IO.File.Delete(FN)
                    End Try

                    Dim ms As New IO.MemoryStream(b)
                    ' Decodes the same bytes that were stored, so the list shows what fldImage now
                    ' holds.
                    iml2.Images(it_img) = Image.FromStream(ms)

                    If TypeOfVersion = "0" Then update_table(ds3, da3, "tblEvent", "fldKodEvent")
                    If TypeOfVersion = "1" Then update_table(ds3, daSQL3, "tblEvent", "fldKodEvent")
                End If
                enable_select = False
            End If
            lsv2.Select()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the selected event into ds4 and fills and enables its edit boxes. With no selection
    ''' or no row found, cp2 clears them.
    ''' </summary>
    Private Sub lsv2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsv2.SelectedIndexChanged
        If lsv2.SelectedItems.Count > 0 Then
            Try
                ' ds4 is reused here and in fill_event. Rows.Clear makes sure Rows(0) is this
                ' event and not one left from the list fill.
                ds4.Tables(0).Rows.Clear()
            Catch error1 As Exception
            End Try

            If TypeOfVersion = "0" Then
                da4.SelectCommand.CommandText = " select * from tblEvent where fldKodEvent='" + Replace(CStr(lsv2.SelectedItems(0).Tag), "'", "''") + "' "
                da4.Fill(ds4)
            End If
            If TypeOfVersion = "1" Then
                daSQL4.SelectCommand.CommandText = " select * from tblEvent where fldKodEvent='" + Replace(CStr(lsv2.SelectedItems(0).Tag), "'", "''") + "' "
                daSQL4.Fill(ds4, "tblEvent")
            End If

            If ds4.Tables(0).Rows.Count > 0 Then
                t_Name.Text = ds4.Tables(0).Rows(0)("fldName")
                t_Name.Enabled = True
                t_Gr.Text = ds4.Tables(0).Rows(0)("fldGr")
                t_Gr.Enabled = True
                t_Par.Text = ds4.Tables(0).Rows(0)("fldPar")
                t_Par.Enabled = True
                t_Razd.Text = ds4.Tables(0).Rows(0)("fldRazd")
                t_Razd.Enabled = True
                t_T.Text = ds4.Tables(0).Rows(0)("fldT")
                t_T.Enabled = True
                t_V.Text = ds4.Tables(0).Rows(0)("fldV")
                t_V.Enabled = True
            Else
                cp2()
            End If
        Else
            cp2()
        End If
    End Sub

    ''' <summary>
    ''' Clears and disables the six event edit boxes. It runs at startup and whenever no event row
    ''' is selected or found.
    ''' </summary>
    Private Sub cp2()
        t_Name.Text = ""
        t_Name.Enabled = False
        t_Gr.Text = ""
        t_Gr.Enabled = False
        t_Par.Text = ""
        t_Par.Enabled = False
        t_Razd.Text = ""
        t_Razd.Enabled = False
        t_T.Text = ""
        t_T.Enabled = False
        t_V.Text = ""
        t_V.Enabled = False
    End Sub

    ''' <summary>
    ''' Saves the six trimmed event fields into the re-queried row, then mirrors them into
    ''' SubItems(0) to (5) in the same column order as fill_event.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        If lsv2.SelectedItems.Count > 0 Then
            Try
                ds3.Tables(0).Rows.Clear()
            Catch error1 As Exception
            End Try

            If TypeOfVersion = "0" Then
                da3.SelectCommand.CommandText = " select * from tblEvent where fldKodEvent='" + Replace(CStr(lsv2.SelectedItems(0).Tag), "'", "''") + "' "
                da3.Fill(ds3)
            End If
            If TypeOfVersion = "1" Then
                daSQL3.SelectCommand.CommandText = " select * from tblEvent where fldKodEvent='" + Replace(CStr(lsv2.SelectedItems(0).Tag), "'", "''") + "' "
                daSQL3.Fill(ds3, "tblEvent")
            End If

            If ds3.Tables(0).Rows.Count > 0 Then
                ds3.Tables(0).Rows(0)("fldName") = t_Name.Text.Trim
                ds3.Tables(0).Rows(0)("fldGr") = t_Gr.Text.Trim
                ds3.Tables(0).Rows(0)("fldPar") = t_Par.Text.Trim
                ds3.Tables(0).Rows(0)("fldRazd") = t_Razd.Text.Trim
                ds3.Tables(0).Rows(0)("fldT") = t_T.Text.Trim
                ds3.Tables(0).Rows(0)("fldV") = t_V.Text.Trim

                If TypeOfVersion = "0" Then update_table(ds3, da3, "tblEvent", "fldKodEvent")
                If TypeOfVersion = "1" Then update_table(ds3, daSQL3, "tblEvent", "fldKodEvent")

                ' The list is updated from the boxes, not from the dataset, and both hold the same
                ' trimmed text.
                lsv2.SelectedItems(0).SubItems(0).Text = t_Name.Text.Trim
                lsv2.SelectedItems(0).SubItems(1).Text = t_Gr.Text.Trim
                lsv2.SelectedItems(0).SubItems(2).Text = t_Par.Text.Trim
                lsv2.SelectedItems(0).SubItems(3).Text = t_Razd.Text.Trim
                lsv2.SelectedItems(0).SubItems(4).Text = t_T.Text.Trim
                lsv2.SelectedItems(0).SubItems(5).Text = t_V.Text.Trim
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected event after confirmation, by re-querying its row, marking it deleted
    ''' and calling update_table before removing the list item.
    ''' </summary>
    Private Sub btn_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Del.Click
        If lsv2.SelectedItems.Count > 0 Then
            If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "Внимание ...") = MsgBoxResult.OK Then
                Try
                    ds3.Tables(0).Rows.Clear()
                Catch error1 As Exception
                End Try

                If TypeOfVersion = "0" Then
                    da3.SelectCommand.CommandText = " select * from tblEvent where fldKodEvent='" + Replace(CStr(lsv2.SelectedItems(0).Tag), "'", "''") + "' "
                    da3.Fill(ds3)
                End If
                If TypeOfVersion = "1" Then
                    daSQL3.SelectCommand.CommandText = " select * from tblEvent where fldKodEvent='" + Replace(CStr(lsv2.SelectedItems(0).Tag), "'", "''") + "' "
                    daSQL3.Fill(ds3, "tblEvent")
                End If

                If ds3.Tables(0).Rows.Count > 0 Then
                    dr3 = ds3.Tables(0).Rows(0)
                    dr3.Delete()
                    If TypeOfVersion = "0" Then update_table(ds3, da3, "tblEvent", "fldKodEvent")
                    If TypeOfVersion = "1" Then update_table(ds3, daSQL3, "tblEvent", "fldKodEvent")
                    ' Removes only the list item. Its image stays in iml2, so the other items keep
                    ' their image indexes.
                    lsv2.SelectedItems(0).Remove()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves a check-mark change to fldAct at once. It works on the item at e.Index, which need not
    ''' be the selected item.
    ''' </summary>
    Private Sub lsv2_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lsv2.ItemCheck
        Try
            ds3.Tables(0).Rows.Clear()
        Catch error1 As Exception
        End Try

        If TypeOfVersion = "0" Then
            ' ItemCheck fires before the item's Checked value changes, so e.NewValue is the state
            ' being set.
            da3.SelectCommand.CommandText = " select * from tblEvent where fldKodEvent='" + Replace(CStr(lsv2.Items(e.Index).Tag), "'", "''") + "' "
            da3.Fill(ds3)
        End If
        If TypeOfVersion = "1" Then
            daSQL3.SelectCommand.CommandText = " select * from tblEvent where fldKodEvent='" + Replace(CStr(lsv2.Items(e.Index).Tag), "'", "''") + "' "
            daSQL3.Fill(ds3, "tblEvent")
        End If

        If ds3.Tables(0).Rows.Count > 0 Then
            ' Stores the new CheckState in fldAct. It is read back through CBool in fill_event.
            ds3.Tables(0).Rows(0)("fldAct") = e.NewValue
            If TypeOfVersion = "0" Then update_table(ds3, da3, "tblEvent", "fldKodEvent")
            If TypeOfVersion = "1" Then update_table(ds3, daSQL3, "tblEvent", "fldKodEvent")
        End If
    End Sub

#End Region

End Class
