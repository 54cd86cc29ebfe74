' Maintains the supplier directory table tblSprSupplier: a list view shows each supplier the user
' may see, and text boxes hold the full record of the selected one. The constructor calls
' init_comp, which picks OleDb or SqlClient from TypeOfVersion, builds the adapter the later
' handlers reuse, fills the list and applies the flags returned by GlobAccess. The single DataSet
' ds is shared: the handlers that use it clear it and refill it with either one row fetched by the
' key in a list item's Tag or the whole filtered list, so Tables(0) holds only what the last
' action loaded. Save, add and delete write to the database and then patch the list view in place
' instead of reloading it. In selection mode a double click passes the chosen key back through
' PSprKod.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class frmSprSupplierNew
    Inherits Computers_Keeper.parent
    ''' <summary>
    ''' OleDb objects, created only when TypeOfVersion is "0"; the command builder lets the adapter
    ''' generate the write commands used when rows are sent back.
    ''' </summary>
    Private c As OleDbConnection
    Private da As OleDbDataAdapter
    Private cm As OleDbCommandBuilder

    ''' <summary>
    ''' SqlClient counterparts, created only when TypeOfVersion is "1"; the handlers branch on the
    ''' same value to pick one set.
    ''' </summary>
    Private cSQL As SqlConnection
    Private daSQL As SqlDataAdapter
    Private cmSQL As SqlCommandBuilder

    ''' <summary>
    ''' Shared by every handler; cleared and refilled each time, so never assume it holds more than
    ''' the last query returned.
    ''' </summary>
    Private ds As New DataSet
    Private iml1 As ImageList
    ''' <summary>
    ''' Current row; init_comp also uses it as the For Each variable, so afterwards it holds the
    ''' last loaded row.
    ''' </summary>
    Private dr As DataRow
    ''' <summary>
    ''' Flags from GlobAccess: index 0 decides whether the list is loaded at all, and indexes 1, 2
    ''' and 3 set the visibility of Button2, Button3 and Button1.
    ''' </summary>
    Private ArrGlF(3) As Boolean
    ''' <summary>
    ''' Index of the preselected item in selection mode; stays -1 otherwise, and the Load handler
    ''' scrolls to it only when it is above 0.
    ''' </summary>
    Private kItemShow As Integer = -1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil; Nothing and DBNull give an empty string.
    ''' </summary>
    Private Function QuoteSql(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return Replace(CStr(value), "'", "''")
    End Function

    Private Sub init_comp()
        clearText()
        AddHandler txtName.Leave, AddressOf RefrTxt
        AddHandler txtAdr.Leave, AddressOf RefrTxt
        AddHandler txtUAdr.Leave, AddressOf RefrTxt
        AddHandler txtPhone.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt
        AddHandler txtInn.Leave, AddressOf RefrTxt
        AddHandler txtOKNX.Leave, AddressOf RefrTxt
        AddHandler txtOKpo.Leave, AddressOf RefrTxt
        AddHandler txtKPP.Leave, AddressOf RefrTxt
        AddHandler txtBank.Leave, AddressOf RefrTxt
        AddHandler txtBik.Leave, AddressOf RefrTxt
        AddHandler txtRs.Leave, AddressOf RefrTxt
        AddHandler txtKs.Leave, AddressOf RefrTxt
        AddHandler txtEMail.Leave, AddressOf RefrTxt
        AddHandler txtBoss.Leave, AddressOf RefrTxt
        AddHandler txtBux.Leave, AddressOf RefrTxt

        Dim flt As String

        flt = ""
        ' Users outside the admin group who also lack PEnableShow see only rows whose fldUser is
        ' their own name.
        If (NameGr <> Str_Name_Adm) And _
           (Not PEnableShow) Then flt = " where fldUser='" & QuoteSql(UsName) & "' "

        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            ' The OleDb fill uses the default table name and the SqlClient fill uses
            ' "tblSprSupplier", but both land in Tables(0), which is all the rest of the code
            ' reads.
            da = New OleDbDataAdapter("select * from tblSprSupplier " & flt & " order by fldName", c)
            cm = New OleDbCommandBuilder(da)
            da.Fill(ds)
        End If
        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select * from tblSprSupplier " & flt & " order by fldName", cSQL)
            cmSQL = New SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblSprSupplier")
        End If
        If PEnableSprSele Then Me.Text = Me.Text & " / Выбор строки - двойным щелчком левой кнопкой мыши /"

        iml1 = New ImageList()
        iml1.Images.Add(p1.Image)
        lsv1.SmallImageList = iml1

        lsv1.View = View.Details
        lsv1.Columns.Add("Наименование", 230, HorizontalAlignment.Left)
        lsv1.Columns.Add("Почтовый адрес", 200, HorizontalAlignment.Left)
        lsv1.Columns.Add("Юридический адрес", 200, HorizontalAlignment.Left)
        lsv1.Columns.Add("Телефон", 90, HorizontalAlignment.Left)
        lsv1.Columns.Add("E-Mail", 100, HorizontalAlignment.Left)
        lsv1.Columns.Add("Примечание", 200, HorizontalAlignment.Left)
        lsv1.Columns.Add("Руководитель", 150, HorizontalAlignment.Left)
        lsv1.Columns.Add("ИНН", 120, HorizontalAlignment.Left)

        ' s holds the eight visible columns in the same order as the headers above; image index 0
        ' is the icon added to iml1.
        Dim s(7) As String, l As ListViewItem, i As Integer
        ArrGlF = GlobAccess("tblSprSupplier")
        ' When flag 0 is false, the list stays empty and focus goes to Button3 below.
        If ArrGlF(0) Then
            For Each dr In ds.Tables(0).Rows
                s(0) = loadText(dr, "fldName")
                s(1) = loadText(dr, "fldAdr")
                s(2) = loadText(dr, "fldUAdr")
                s(3) = loadText(dr, "fldPhone")
                s(4) = loadText(dr, "fldEMailSu")
                s(5) = loadText(dr, "fldNote")
                s(6) = loadText(dr, "fldKodBoss")
                s(7) = loadText(dr, "fldInn")
                l = New ListViewItem(s, 0)
                ' The supplier key is kept in Tag; every later lookup, update and delete finds the
                ' database row through it.
                l.Tag = dr("fldKodSupplier")
                lsv1.Items.Add(l)
                ' In selection mode remember the index of the item whose name equals PSprName; if
                ' several match the last wins, and if none matches i keeps its default 0.
                If PEnableSprSele Then
                    If l.SubItems.Item(0).Text = PSprName Then
                        i = l.Index
                    End If
                End If
            Next
            setMagazineRead("tblSprSupplier")
        End If

        If (lsv1.Items.Count > 0) Then
            If PEnableSprSele Then
                ' i is always an index of an added item here, so this branch runs; with no name
                ' match it selects item 0 and sets kItemShow to 0, which the Load handler ignores.
                If i <= lsv1.Items.Count - 1 Then
                    kItemShow = i
                    lsv1.Items(i).Selected = True
                    lsv1.Select()
                Else
                    lsv1.Items(0).Selected = True
                    lsv1.Select()
                End If
            Else
                lsv1.Items(0).Selected = True
                lsv1.Select()
            End If
        Else
            Button3.Select()
        End If
        Button2.Visible = ArrGlF(1)
        Button3.Visible = ArrGlF(2)
        Button1.Visible = ArrGlF(3)
    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' A new comparer for the clicked column is assigned each time, which also re-sorts the
        ' list immediately.
        lsv1.ListViewItemSorter = New Module_main.MListViewItemComparer(e.Column)
        Call Mset_header(e.Column, CType(sender, ListView))
    End Sub

    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        ' Re-reads the selected supplier from the database by its key rather than trusting the
        ' list text, so edits made elsewhere show up.
        If lsv1.SelectedItems.Count > 0 Then
            Dim i As Integer
            Try
                ' Clear removes rows but keeps the table schema, which Button3 relies on for
                ' NewRow.
                ds.Clear()
            Catch ex As Exception
            End Try
            If TypeOfVersion = "0" Then
                da.SelectCommand.CommandText = "select * from tblSprSupplier where fldKodSupplier='" & QuoteSql(lsv1.SelectedItems(0).Tag) & "' "
                da.Fill(ds)
            End If
            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.CommandText = "select * from tblSprSupplier where fldKodSupplier='" & QuoteSql(lsv1.SelectedItems(0).Tag) & "' "
                daSQL.Fill(ds, "tblSprSupplier")
            End If

            ' Zero rows means the supplier no longer exists in the database; the Else branch drops
            ' it from the list.
            If ds.Tables(0).Rows.Count > 0 Then
                dr = ds.Tables(0).Rows(0)
                txtName.Text = loadText(dr, "fldName")
                txtAdr.Text = loadText(dr, "fldAdr")
                txtUAdr.Text = loadText(dr, "fldUAdr")
                txtPhone.Text = loadText(dr, "fldPhone")
                txtEMail.Text = loadText(dr, "fldEmailSu")
                txtNote.Text = loadText(dr, "fldNote")
                txtBoss.Text = loadText(dr, "fldKodBoss")
                txtInn.Text = loadText(dr, "fldInn")

                txtOKNX.Text = loadText(dr, "fldOknx")
                txtOKpo.Text = loadText(dr, "fldOkpo")
                txtKPP.Text = loadText(dr, "fldKpp")
                txtBank.Text = loadText(dr, "fldBank")
                txtBik.Text = loadText(dr, "fldBik")
                txtRs.Text = loadText(dr, "fldRs")
                txtKs.Text = loadText(dr, "fldKs")
                txtBux.Text = loadText(dr, "fldBux")

                tUser.Text = loadText(dr, "fldUser")
                tOperator.Text = loadText(dr, "fldOperator")
                ' ToString turns a DBNull change stamp into an empty string instead of failing.
                tChange.Text = dr("fldChange").ToString
                ' Admins and the row's owner (fldUser compared trimmed and case-insensitively) may
                ' both save and delete; others get Button1 from PEnableMod and Button2 from
                ' PEnableDele.
                If (NameGr = Str_Name_Adm) Or _
                   (loadText(dr, "fldUser").ToString.ToUpper.Trim = UsName.ToUpper.Trim) Then
                    Button1.Enabled = True
                    Button2.Enabled = True
                Else
                    If Not PEnableMod Then Button1.Enabled = False Else Button1.Enabled = True
                    If Not PEnableDele Then Button2.Enabled = False Else Button2.Enabled = True
                End If
            Else
                Button1.Enabled = True
                Button2.Enabled = True
                ' Selects the neighbour: the item that moved into the same index, or the new last
                ' one, e.g. removing index 4 of 5 leaves 4 items, 4 > 3, so index 3 is selected;
                ' selecting raises this handler again for that item.
                i = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                If i <= lsv1.Items.Count - 1 Then
                    lsv1.Items.Item(i).Selected = True
                Else
                    If lsv1.Items.Count > 0 Then lsv1.Items.Item(lsv1.Items.Count - 1).Selected = True
                End If
            End If
        Else
            ' With nothing selected both buttons are re-enabled so their visibility flags alone
            ' govern them.
            Button1.Enabled = True
            Button2.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer
        ' Saves the text boxes into the selected supplier after confirmation.
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Вы хотите сохранить изменения данных?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                Try
                    ds.Clear()
                Catch ex As Exception
                End Try
                ' The row is fetched fresh so the edit is applied to the current database state,
                ' not to a stale copy.
                If TypeOfVersion = "0" Then
                    da.SelectCommand.CommandText = "select * from tblSprSupplier where fldKodSupplier='" & QuoteSql(lsv1.SelectedItems(0).Tag) & "' "
                    da.Fill(ds)
                End If
                If TypeOfVersion = "1" Then
                    daSQL.SelectCommand.CommandText = "select * from tblSprSupplier where fldKodSupplier='" & QuoteSql(lsv1.SelectedItems(0).Tag) & "' "
                    daSQL.Fill(ds, "tblSprSupplier")
                End If
                If ds.Tables(0).Rows.Count > 0 Then
                    dr = ds.Tables(0).Rows(0)
                    dr("fldName") = txtName.Text
                    dr("fldAdr") = txtAdr.Text
                    dr("fldUAdr") = txtUAdr.Text
                    dr("fldPhone") = txtPhone.Text
                    dr("fldEMailSu") = txtEMail.Text
                    dr("fldNote") = txtNote.Text
                    dr("fldKodBoss") = txtBoss.Text
                    dr("fldInn") = txtInn.Text
                    dr("fldOknx") = txtOKNX.Text
                    dr("fldOkpo") = txtOKpo.Text
                    dr("fldKpp") = txtKPP.Text
                    dr("fldBank") = txtBank.Text
                    dr("fldBik") = txtBik.Text
                    dr("fldRs") = txtRs.Text
                    dr("fldKs") = txtKs.Text
                    dr("fldBux") = txtBux.Text

                    ' The OleDb overload takes an extra False argument; both pass the key column
                    ' name and the edited row.
                    If TypeOfVersion = "0" Then update_table(ds, da, "tblSprSupplier", "fldKodSupplier", dr, False, 1)
                    If TypeOfVersion = "1" Then update_table(ds, daSQL, "tblSprSupplier", "fldKodSupplier", dr, 1)

                    ' The list item is patched from the saved row so the list matches the database
                    ' without a reload.
                    With lsv1.SelectedItems(0)
                        .SubItems(0).Text = loadText(dr, "fldName")
                        .SubItems(1).Text = loadText(dr, "fldAdr")
                        .SubItems(2).Text = loadText(dr, "fldUAdr")
                        .SubItems(3).Text = loadText(dr, "fldPhone")
                        .SubItems(4).Text = loadText(dr, "fldEmailSu")
                        .SubItems(5).Text = loadText(dr, "fldNote")
                        .SubItems(6).Text = loadText(dr, "fldKodBoss")
                        .SubItems(7).Text = loadText(dr, "fldInn")
                    End With

                    ' Audit labels are read from the row after update_table has run; these lines
                    ' have no DBNull guard, unlike loadText.
                    tUser.Text = dr("fldUser")
                    tOperator.Text = dr("fldOperator")
                    tChange.Text = dr("fldChange")

                Else
                    ' Same recovery as in the selection handler: drop the vanished supplier and
                    ' select its neighbour.
                    MsgBox("Запись не найдена, возможно, её удалил другой пользователь по сети. ", MsgBoxStyle.Information, "Внимание ...")
                    i = lsv1.SelectedItems(0).Index
                    lsv1.SelectedItems(0).Remove()
                    If i <= lsv1.Items.Count - 1 Then
                        lsv1.Items.Item(i).Selected = True
                    Else
                        If lsv1.Items.Count > 0 Then lsv1.Items.Item(lsv1.Items.Count - 1).Selected = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected supplier only when it is not the last one and no device or arrival
    ''' record refers to its key.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim cOut, cOut1 As Boolean
        cOut = False
        cOut1 = False
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                Dim csb As Object, iii As Integer
                ' Refuses when the total supplier count is exactly 1.
                If tblCommand1("select count(fldKodSupplier) as k from tblSprSupplier ") = 1 Then
                    MsgBox("Запись не удалена, т.к. в базе должен быть, по крайней мере, один поставщик.", MsgBoxStyle.Information, "Внимание ...")
                Else
                    If TypeOfVersion = "0" Then
                        ' The initial command text is a placeholder; it is replaced before each
                        ' execution, and only the command's connection matters here.
                        csb = New OleDb.OleDbCommand("select * from tblSprSupplier where fldKodSupplier='xxx' ", New OleDb.OleDbConnection(S_Con))
                    End If
                    If TypeOfVersion = "1" Then
                        csb = New System.Data.SqlClient.SqlCommand("select * from tblSprSupplier where fldKodSupplier='xxx' ", New System.Data.SqlClient.SqlConnection(S_Con1))
                    End If
                    ' Connections are opened lazily before each execute, since the command was
                    ' created with a closed one.
                    csb.CommandText = "select * from tblDevice where fldKodSupplier='" & QuoteSql(lsv1.SelectedItems(0).Tag) & "' "
                    If csb.Connection.State = ConnectionState.Closed Then csb.Connection.Open()
                    ' ExecuteScalar gives the first column of the first matching row, or Nothing
                    ' when none matches; Nothing compares equal to "" in Visual Basic, so only a
                    ' match reaches the message.
                    If csb.ExecuteScalar <> "" Then
                        MsgBox("Запись не может быть удалена, т.к. поставщик есть в базе устройств.", MsgBoxStyle.Information, " Внимание ...")
                    Else
                        csb.CommandText = "select * from tblArrivalOutlay where fldKodSupplier='" & QuoteSql(lsv1.SelectedItems(0).Tag) & "' "
                        If csb.Connection.State = ConnectionState.Closed Then csb.Connection.Open()
                        If csb.ExecuteScalar <> "" Then
                            MsgBox("Запись не может быть удалена, т.к. поставщик есть в картотеке поступлений товаров.", MsgBoxStyle.Information, " Внимание ...")
                        Else
                            ' Called with the key before the delete statement runs, while the row
                            ' still exists.
                            setMagazineDele("tblSprSupplier", Nothing, lsv1.SelectedItems(0).Tag)
                            csb.CommandText = "delete from tblSprSupplier where fldKodSupplier='" & QuoteSql(lsv1.SelectedItems(0).Tag) & "' "
                            If csb.Connection.State = ConnectionState.Closed Then csb.Connection.Open()
                            Dim nR As Boolean = csb.ExecuteNonQuery
                            ' Neighbour selection as in the other handlers; the text boxes are
                            ' cleared only when the list becomes empty.
                            iii = lsv1.SelectedItems(0).Index
                            lsv1.SelectedItems(0).Remove()
                            If iii <= lsv1.Items.Count - 1 Then
                                lsv1.Items.Item(iii).Selected = True
                            Else
                                If lsv1.Items.Count > 0 Then lsv1.Items.Item(lsv1.Items.Count - 1).Selected = True
                            End If
                            If lsv1.Items.Count = 0 Then
                                clearText()
                            End If
                        End If
                    End If
                    ' Reached after every check or delete in this branch, so the command's
                    ' connection is disposed in all of them.
                    csb.Connection.Dispose()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Empties every detail field and audit label; used at startup and after the last list item is
    ''' deleted.
    ''' </summary>
    Private Sub clearText()
        tUser.Text = EmptyString
        tOperator.Text = EmptyString
        tChange.Text = EmptyString
        txtName.Text = EmptyString
        txtAdr.Text = EmptyString
        txtUAdr.Text = EmptyString
        txtPhone.Text = EmptyString
        txtNote.Text = EmptyString
        txtInn.Text = EmptyString
        txtOKNX.Text = EmptyString
        txtOKpo.Text = EmptyString
        txtKPP.Text = EmptyString
        txtBank.Text = EmptyString
        txtBik.Text = EmptyString
        txtRs.Text = EmptyString
        txtKs.Text = EmptyString
        txtEMail.Text = EmptyString
        txtBoss.Text = EmptyString
        txtBux.Text = EmptyString
    End Sub

    ''' <summary>
    ''' Inserts a new supplier built from the current text boxes and appends it to the list.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            ds.Clear()
        Catch ex As Exception
        End Try
        dr = ds.Tables(0).NewRow
        ' add_tmp receives the new row and the key column name before any field is set; the key is
        ' read back from dr for the list item's Tag.
        add_tmp(dr, "fldKodSupplier")
        dr("fldName") = txtName.Text
        dr("fldAdr") = txtAdr.Text
        dr("fldUAdr") = txtUAdr.Text
        dr("fldPhone") = txtPhone.Text
        dr("fldEMailSu") = txtEMail.Text
        dr("fldNote") = txtNote.Text
        dr("fldKodBoss") = txtBoss.Text
        dr("fldInn") = txtInn.Text

        dr("fldOknx") = txtOKNX.Text
        dr("fldOkpo") = txtOKpo.Text
        dr("fldKpp") = txtKPP.Text
        dr("fldBank") = txtBank.Text
        dr("fldBik") = txtBik.Text
        dr("fldRs") = txtRs.Text
        dr("fldKs") = txtKs.Text
        dr("fldBux") = txtBux.Text

        ' add_Row1 gets the dataset, the row, table index 0 and the key column before update_table
        ' sends it to the database.
        add_Row1(ds, dr, 0, "fldKodSupplier")
        If TypeOfVersion = "0" Then
            update_table(ds, da, "tblSprSupplier", "fldKodSupplier", dr, False, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, daSQL, "tblSprSupplier", "fldKodSuplier", dr, 1)
        End If
        ' Audit labels come from the row after update_table, so they reflect whatever it stored
        ' there.
        tUser.Text = dr("fldUser")
        tOperator.Text = dr("fldOperator")
        tChange.Text = dr("fldChange")
        ' The new list item is built from the text boxes, not from the saved row, in the same
        ' column order as init_comp.
        Dim buf(7) As String
        buf(0) = txtName.Text
        buf(1) = txtAdr.Text
        buf(2) = txtUAdr.Text
        buf(3) = txtPhone.Text
        buf(4) = txtEMail.Text
        buf(5) = txtNote.Text
        buf(6) = txtBoss.Text
        buf(7) = txtInn.Text

        Dim l As New ListViewItem(buf, 0)
        l.Tag = dr("fldKodSupplier")
        lsv1.Items.Add(l)
        ' Selecting the new item raises SelectedIndexChanged, which re-reads it by key and sets
        ' the buttons.
        lsv1.Items.Item(lsv1.Items.Count - 1).Selected = True
        lsv1.Select()
        lsv1.EnsureVisible(l.Index)
    End Sub

    ''' <summary>
    ''' Reloads the whole visible list into ds and exports it; ds is left holding the full list
    ''' until the next handler clears it.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ds.Clear()
        Catch ex As Exception
        End Try
        Cursor = Cursors.WaitCursor
        ' As in the list, users who are neither in the admin group nor granted PEnableShow export
        ' only their own suppliers.
        Dim flt As String = ""
        If (NameGr <> Str_Name_Adm) And (Not PEnableShow) Then flt = " where fldUser='" & QuoteSql(UsName) & "' "
        If TypeOfVersion = "0" Then
            da.SelectCommand.CommandText = "select * from tblSprSupplier " & flt & " order by fldName "
            da.Fill(ds)
        End If
        If TypeOfVersion = "1" Then
            daSQL.SelectCommand.CommandText = "select * from tblSprSupplier " & flt & " order by fldName "
            daSQL.Fill(ds, "tblSprSupplier")
        End If
        ' The template file and sheet name are passed with numeric layout arguments that
        ' Export_At_Excel interprets.
        Export_At_Excel("SprSupplier.xlt", "Supplier", ds, 0, 10, 7, True, False)
        Cursor = Cursors.Default
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Opens the help page named by instr_fileSpr.
        show_html(instr_fileSpr)
    End Sub

    ''' <summary>
    ''' Only in selection mode: stores the chosen supplier's key in PSprKod for the caller and
    ''' closes the form.
    ''' </summary>
    Private Sub lsv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.DoubleClick
        If PEnableSprSele Then
            If lsv1.SelectedItems.Count > 0 Then
                PSprKod = lsv1.SelectedItems.Item(0).Tag
                Me.Close()
            End If
        End If
    End Sub

    Private Sub frmSprSupplierNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Item 0 is visible already, so only a later preselected item needs scrolling into view
        ' once the form loads.
        If kItemShow > 0 Then
            lsv1.EnsureVisible(kItemShow)
        End If
    End Sub
End Class
