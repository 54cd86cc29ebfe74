Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class frmMagazineImport
    Inherits parent

    ''' <summary>
    ''' Filled in init_comp with the images of p1 to p8, in that order. The icon index n chosen for
    ''' each list row below therefore picks one of these positions, 0 to 7.
    ''' </summary>
    Private iml As New ImageList
    ''' <summary>
    ''' These OleDb objects are created and used only when TypeOfVersion is "0". Each adapter gets a
    ''' command builder at construction.
    ''' </summary>
    Private c As OleDbConnection
    Private da As OleDbDataAdapter
    Private daPeople As OleDbDataAdapter
    Private daPlace As OleDbDataAdapter
    Private cm As OleDbCommandBuilder
    Private cmPeople As OleDbCommandBuilder
    Private cmPlace As OleDbCommandBuilder

    ''' <summary>
    ''' SqlClient counterparts, created and used only when TypeOfVersion is "1". Every data step
    ''' below is written once per branch, so a change to one branch has to be repeated in the other.
    ''' </summary>
    Private cSQL As SqlConnection
    Private daSQL As SqlDataAdapter
    Private daSQLPeople As SqlDataAdapter
    Private daSQLPlace As SqlDataAdapter
    Private cmSQL As SqlCommandBuilder
    Private cmSQLPeople As SqlCommandBuilder
    Private cmSQLPlace As SqlCommandBuilder

    ''' <summary>
    ''' Holds the tables tblImportMag, tblSprPeople and tblSprPlace by name. The two directory
    ''' tables are emptied and refilled for each log row, and the menu handlers replace
    ''' tblImportMag's rows with a single record.
    ''' </summary>
    Private ds As New DataSet
    ''' <summary>
    ''' Holds the last looked-up directory row; the place lookup and the people lookup both reuse
    ''' it.
    ''' </summary>
    Private dr As DataRow
    ''' <summary>
    ''' The filter fragment and both date bounds are copied from the shared values when the form is
    ''' created. Loading the list and the filtered delete in Button4_Click therefore use the same
    ''' filter, even if the shared values change later.
    ''' </summary>
    Private s_whereF As String = s_where
    Private d_x1F As String = d_x1
    Private d_x2F As String = d_x2

    Public Sub New()
        InitializeComponent()
        ' All loading happens here, in the constructor, so the list is filled before the form can
        ' be shown.
        init_comp()
    End Sub

    Private Sub init_comp()

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        iml.Images.Add(p1.Image)
        iml.Images.Add(p2.Image)

        iml.Images.Add(p3.Image)
        iml.Images.Add(p4.Image)
        iml.Images.Add(p5.Image)

        iml.Images.Add(p6.Image)
        iml.Images.Add(p7.Image)
        iml.Images.Add(p8.Image)

        ' Icons for the items come from iml by index; each item is shown with one text per column.
        lsv1.SmallImageList = iml
        lsv1.View = View.Details

        ' Six columns, matching str(0) to str(5) as filled per row below.
        lsv1.Columns.Add("Дата, время", 130, HorizontalAlignment.Center)
        lsv1.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("Оператор", 180, HorizontalAlignment.Left)
        lsv1.Columns.Add("Рабочее место/Сотрудник", 400, HorizontalAlignment.Left)
        lsv1.Columns.Add("Событие", 300, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дополнительно", 120, HorizontalAlignment.Left)

        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            ' The date range is half-open (>= start, < end). s_whereF is inserted after the date
            ' conditions and before ORDER BY, so it must continue the WHERE clause. Rows come back
            ' newest first.
            da = New OleDbDataAdapter("select * from tblImportMag where fldChange>=? and fldChange<? " & s_whereF & " order by fldChange desc ", c)
            cm = New OleDbCommandBuilder(da)
            ' OleDb binds "?" placeholders by position, so these Add calls must stay in
            ' placeholder order; the names only serve the Item lookups below.
            da.SelectCommand.Parameters.Add("fldChange", OleDbType.DBDate)
            da.SelectCommand.Parameters.Add("fldChange1", OleDbType.DBDate)
            ' A blank start date falls back to d_Def instead of passing an empty string to CDate.
            If d_x1F.Trim = "" Then
                da.SelectCommand.Parameters.Item("fldChange").Value = d_Def
            Else
                da.SelectCommand.Parameters.Item("fldChange").Value = CDate(d_x1F)
            End If
            ' The upper bound is the day after the end date, combined with strict <. A record at
            ' 23:59 on the end date is included, and one at 00:00 on the following day is not.
            da.SelectCommand.Parameters.Item("fldChange1").Value = CDate(d_x2F).AddDays(1)
            da.Fill(ds, "tblImportMag")

            'сотрудники
            daPeople = New OleDbDataAdapter("select tblSprFirm.*, tblSprShop.*, tblSite.*, tblSprPeople.* from tblSprFirm, tblSprShop, tblSite, tblSprPeople where tblSprFirm.fldKodFirm=tblSprPeople.fldKodFirm and tblSprShop.fldKodShop=tblSprPeople.fldKodShop and tblSite.fldKodSite=tblSprPeople.fldKodSite and tblSprPeople.fldKodPeople='xxx' ", c)
            cmPeople = New OleDbCommandBuilder(daPeople)
            ' The fill with code 'xxx' creates tblSprPeople in ds with the join's columns, so the
            ' loop's Rows.Clear and Fill find an existing table.
            daPeople.Fill(ds, "tblSprPeople")

            'Рабочее место
            daPlace = New OleDbDataAdapter("select tblSprFirm.*, tblSprShop.*, tblSite.*, tblSprPlace.* from tblSprFirm, tblSprShop, tblSite, tblSprPlace where tblSprFirm.fldKodFirm=tblSprPlace.fldKodFirm and tblSprShop.fldKodShop=tblSprPlace.fldKodShop and tblSite.fldKodSite=tblSprPlace.fldKodSite and tblSprPlace.fldKodPlace='xxx' ", c)
            cmPlace = New OleDbCommandBuilder(daPlace)
            ' Same role for tblSprPlace: the table must exist before the per-row lookups.
            daPlace.Fill(ds, "tblSprPlace")
        End If
        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            ' SQL Server path: the same query, but with named parameters, which are matched by
            ' name rather than by position.
            daSQL = New SqlDataAdapter("select * from tblImportMag where fldChange>=@fldChange and fldChange<@fldChange1 " & s_whereF & " order by fldChange desc ", cSQL)
            cmSQL = New SqlCommandBuilder(daSQL)
            daSQL.SelectCommand.Parameters.Add("@fldChange", SqlDbType.DateTime)
            daSQL.SelectCommand.Parameters.Add("@fldChange1", SqlDbType.DateTime)
            If d_x1F.Trim = "" Then
                daSQL.SelectCommand.Parameters.Item("@fldChange").Value = d_Def
            Else
                daSQL.SelectCommand.Parameters.Item("@fldChange").Value = CDate(d_x1F)
            End If
            daSQL.SelectCommand.Parameters.Item("@fldChange1").Value = CDate(d_x2F).AddDays(1)
            daSQL.Fill(ds, "tblImportMag")

            'сотрудники
            daSQLPeople = New SqlDataAdapter("select tblSprFirm.*, tblSprShop.*, tblSite.*, tblSprPeople.* from tblSprFirm, tblSprShop, tblSite, tblSprPeople where tblSprFirm.fldKodFirm=tblSprPeople.fldKodFirm and tblSprShop.fldKodShop=tblSprPeople.fldKodShop and tblSite.fldKodSite=tblSprPeople.fldKodSite and tblSprPeople.fldKodPeople='xxx' ", cSQL)
            cmSQLPeople = New SqlCommandBuilder(daSQLPeople)
            daSQLPeople.Fill(ds, "tblSprPeople")

            'Рабочее место
            daSQLPlace = New SqlDataAdapter("select tblSprFirm.*, tblSprShop.*, tblSite.*, tblSprPlace.* from tblSprFirm, tblSprShop, tblSite, tblSprPlace where tblSprFirm.fldKodFirm=tblSprPlace.fldKodFirm and tblSprShop.fldKodShop=tblSprPlace.fldKodShop and tblSite.fldKodSite=tblSprPlace.fldKodSite and tblSprPlace.fldKodPlace='xxx' ", cSQL)
            cmSQLPlace = New SqlCommandBuilder(daSQLPlace)
            daSQLPlace.Fill(ds, "tblSprPlace")
        End If


        ' One string per list column, indices 0 to 5. The same array is refilled for every row
        ' before an item is built from it.
        Dim str As String() = New String(5) {}
        Dim li As ListViewItem
        Dim n As Integer
        Dim x As Boolean = False
        ' For each log row: copy the text fields, resolve a place or employee description, pick an
        ' icon and label from the event code and flag, then add an item tagged with the row's key.
        For Each r As DataRow In ds.Tables("tblImportMag").Rows
            ' Starts as a single space, so column 3 shows blank when neither code resolves to a
            ' directory row.
            Dim mes As String = " "
            ' CStr throws on a DBNull value, so these three fields are expected to be filled.
            str(0) = CStr(r("fldChange"))
            str(1) = CStr(r("fldUser"))
            str(2) = CStr(r("fldOperator"))


            ' "xxx" serves as the "no place" marker; only a real code triggers the lookup.
            If r("fldKodPlace") <> "xxx" Then
                Try
                    ' Clearing first makes Rows(0) after the fill the match for this code, not a
                    ' row left over from an earlier log entry. Any exception from clearing is
                    ' ignored.
                    ds.Tables("tblSprPlace").Rows.Clear()
                Catch ere As Exception
                End Try

                If TypeOfVersion = "0" Then
                    ' The 'xxx' query is replaced with a parameterized one. Clearing the
                    ' parameters first leaves exactly one parameter for the single placeholder.
                    daPlace.SelectCommand.CommandText = "select tblSprFirm.*, tblSprShop.*, tblSite.*, tblSprPlace.* from tblSprFirm, tblSprShop, tblSite, tblSprPlace where tblSprFirm.fldKodFirm=tblSprPlace.fldKodFirm and tblSprShop.fldKodShop=tblSprPlace.fldKodShop and tblSite.fldKodSite=tblSprPlace.fldKodSite and tblSprPlace.fldKodPlace=? "
                    daPlace.SelectCommand.Parameters.Clear()
                    daPlace.SelectCommand.Parameters.AddWithValue("fldKodPlace", r("fldKodPlace"))
                    daPlace.Fill(ds, "tblSprPlace")
                End If
                If TypeOfVersion = "1" Then
                    daSQLPlace.SelectCommand.CommandText = "select tblSprFirm.*, tblSprShop.*, tblSite.*, tblSprPlace.* from tblSprFirm, tblSprShop, tblSite, tblSprPlace where tblSprFirm.fldKodFirm=tblSprPlace.fldKodFirm and tblSprShop.fldKodShop=tblSprPlace.fldKodShop and tblSite.fldKodSite=tblSprPlace.fldKodSite and tblSprPlace.fldKodPlace=@fldKodPlace "
                    daSQLPlace.SelectCommand.Parameters.Clear()
                    daSQLPlace.SelectCommand.Parameters.AddWithValue("@fldKodPlace", r("fldKodPlace"))
                    daSQLPlace.Fill(ds, "tblSprPlace")
                End If
                ' With no match, mes keeps its initial single space.
                If ds.Tables("tblSprPlace").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprPlace").Rows(0)
                    If TypeOfVersion = "0" Then
                        ' The join returns several fldName columns. The OleDb path reads them by
                        ' table-qualified name, while the SQL path relies on ADO.NET renaming
                        ' later duplicates with numeric suffixes, which gives fldName, fldName1
                        ' and fldName2.
                        mes = dr("tblSprFirm.fldName").ToString.Trim + " - " + dr("tblSprShop.fldName").ToString.Trim + " - " + dr("fldNameSite").ToString.Trim + ", Рабочее место: " + dr("tblSprPlace.fldName")
                    End If
                    If TypeOfVersion = "1" Then
                        mes = dr("fldName").ToString.Trim + " - " + dr("fldName1").ToString.Trim + " - " + dr("fldNameSite").ToString.Trim + ", Рабочее место: " + dr("fldName2")
                    End If
                End If
            End If

            ' This runs after the place lookup. When both codes are set, the employee description
            ' overwrites the place description in mes.
            If r("fldKodPeople") <> "xxx" Then
                Try
                    ' Same reason as for tblSprPlace: Rows(0) after the fill must belong to this
                    ' row's employee code.
                    ds.Tables("tblSprPeople").Rows.Clear()
                Catch erp As Exception
                End Try
                If TypeOfVersion = "0" Then
                    daPeople.SelectCommand.CommandText = "select tblSprFirm.*, tblSprShop.*, tblSite.*, tblSprPeople.* from tblSprFirm, tblSprShop, tblSite, tblSprPeople where tblSprFirm.fldKodFirm=tblSprPeople.fldKodFirm and tblSprShop.fldKodShop=tblSprPeople.fldKodShop and tblSite.fldKodSite=tblSprPeople.fldKodSite and tblSprPeople.fldKodPeople=? "
                    daPeople.SelectCommand.Parameters.Clear()
                    daPeople.SelectCommand.Parameters.AddWithValue("fldKodPeople", r("fldKodPeople"))
                    daPeople.Fill(ds, "tblSprPeople")
                End If
                If TypeOfVersion = "1" Then
                    daSQLPeople.SelectCommand.CommandText = "select tblSprFirm.*, tblSprShop.*, tblSite.*, tblSprPeople.* from tblSprFirm, tblSprShop, tblSite, tblSprPeople where tblSprFirm.fldKodFirm=tblSprPeople.fldKodFirm and tblSprShop.fldKodShop=tblSprPeople.fldKodShop and tblSite.fldKodSite=tblSprPeople.fldKodSite and tblSprPeople.fldKodPeople=@fldKodPeople "
                    daSQLPeople.SelectCommand.Parameters.Clear()
                    daSQLPeople.SelectCommand.Parameters.AddWithValue("@fldKodPeople", r("fldKodPeople"))
                    daSQLPeople.Fill(ds, "tblSprPeople")
                End If
                ' With no match, mes keeps whatever the place lookup produced, or the initial
                ' space.
                If ds.Tables("tblSprPeople").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprPeople").Rows(0)
                    If TypeOfVersion = "0" Then
                        mes = dr("tblSprFirm.fldName").ToString.Trim + " - " + dr("tblSprShop.fldName").ToString.Trim + " - " + dr("fldNameSite").ToString.Trim + ", Сотрудник: " + dr("fldFio")
                    End If
                    If TypeOfVersion = "1" Then
                        mes = dr("fldName").ToString.Trim + " - " + dr("fldName1").ToString.Trim + " - " + dr("fldNameSite").ToString.Trim + ", Сотрудник: " + dr("fldFio")
                    End If
                End If
            End If

            str(3) = mes

            str(4) = CStr(r("fldMgMessage"))
            ' The fldDo flag decides the icon and label for codes 00003 to 00010.
            x = CBool(r("fldDo"))


            ' Example: code "00004" with fldDo True gives the label "Удалены" and icon 5; with
            ' fldDo False it gives an empty label and icon 3. Code "00002" always gives icon 1.
            Select Case r("fldKodMgEvent").ToString
                Case "00001"
                    str(5) = ""
                    n = 0
                Case "00002"
                    str(5) = ""
                    n = 1
                Case "00003"
                    ' Codes 00003 to 00010 follow one rule. A true flag gives icon 5 plus a label,
                    ' "Добавлены" for the odd codes and "Удалены" for the even ones. A false flag
                    ' gives icon 3 and no label.
                    If x = True Then
                        str(5) = "Добавлены"
                        n = 5
                    Else
                        str(5) = ""
                        n = 3
                    End If
                Case "00004"
                    If x = True Then
                        str(5) = "Удалены"
                        n = 5
                    Else
                        str(5) = ""
                        n = 3
                    End If
                Case "00005"
                    If x = True Then
                        str(5) = "Добавлены"
                        n = 5
                    Else
                        str(5) = ""
                        n = 3
                    End If
                Case "00006"
                    If x = True Then
                        str(5) = "Удалены"
                        n = 5
                    Else
                        str(5) = ""
                        n = 3
                    End If
                Case "00007"
                    If x = True Then
                        str(5) = "Добавлены"
                        n = 5
                    Else
                        str(5) = ""
                        n = 3
                    End If
                Case "00008"
                    If x = True Then
                        str(5) = "Удалены"
                        n = 5
                    Else
                        str(5) = ""
                        n = 3
                    End If
                Case "00009"
                    If x = True Then
                        str(5) = "Добавлены"
                        n = 5
                    Else
                        str(5) = ""
                        n = 3
                    End If
                Case "00010"
                    If x = True Then
                        str(5) = "Удалены"
                        n = 5
                    Else
                        str(5) = ""
                        n = 3
                    End If
                ' Codes 00011 to 00014 and any unlisted code all get icon 4 with no label.
                Case "00011"
                    str(5) = ""
                    n = 4
                Case "00012"
                    str(5) = ""
                    n = 4
                Case "00013"
                    str(5) = ""
                    n = 4
                Case "00014"
                    str(5) = ""
                    n = 4
                Case Else
                    str(5) = ""
                    n = 4
            End Select

            ' n indexes into iml; only the indices 0, 1, 3, 4 and 5 are ever chosen.
            li = New ListViewItem(str, n)
            ' The log key is stored in Tag; both menu handlers reload the record by this value.
            li.Tag = r("fldKodImportMag")

            lsv1.Items.Add(li)
        Next
        Me.Cursor = System.Windows.Forms.Cursors.Default

        ' Outside the admin group, lacking either the modify or the delete permission disables
        ' both clear buttons. Members of the admin group keep both buttons.
        If NameGr <> Str_Name_Adm Then
            If PEnableMod = False Then
                Button1.Enabled = False
                Button4.Enabled = False
            End If
            If PEnableDele = False Then
                Button1.Enabled = False
                Button4.Enabled = False
            End If
        End If

    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' Sorts by the clicked column through MListViewItemComparer, then passes the column index
        ' and the list to Mset_header.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub


    ''' <summary>
    ''' Reloads the selected log record and opens frmSprPeopleNew for its place or, failing that,
    ''' its employee.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If lsv1.SelectedItems.Count > 0 Then
            Dim drImp As DataRow
            Dim dlg As frmSprPeopleNew
            ' Drops the rows loaded by date range so that Rows(0) becomes the selected record. The
            ' list view itself is unchanged.
            ds.Tables("tblImportMag").Rows.Clear()
            If TypeOfVersion = "0" Then

                ' Replaces the range query and its date parameters on da with a lookup by key, so
                ' the adapter no longer holds the range query.
                da.SelectCommand.CommandText = "select * from tblImportMag where fldKodImportMag=? "
                da.SelectCommand.Parameters.Clear()
                da.SelectCommand.Parameters.AddWithValue("fldKodImportMag", lsv1.SelectedItems(0).Tag)
                da.Fill(ds, "tblImportMag")
            End If
            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.CommandText = "select * from tblImportMag where fldKodImportMag=@fldKodImportMag "
                daSQL.SelectCommand.Parameters.Clear()
                daSQL.SelectCommand.Parameters.AddWithValue("@fldKodImportMag", lsv1.SelectedItems(0).Tag)
                daSQL.Fill(ds, "tblImportMag")
            End If
            If ds.Tables("tblImportMag").Rows.Count > 0 Then
                drImp = ds.Tables("tblImportMag").Rows(0)

                ' The place code wins: the employee code is checked only when the place code is
                ' "xxx".
                If drImp("fldKodPlace") <> "xxx" Then
                    strKodPlace = drImp("fldKodPlace")
                    ' The shared values are set before the dialog is created: the place code, the
                    ' place flag true, the other flags false, and the device code reset to "xxx".
                    PublicEnablePeople = False
                    PublicEnablePlace = True
                    PublicEnableDepot = False
                    PublicEnableTree = False
                    PublicEnableDevice = False
                    strKodDevice = "xxx"

                    dlg = New frmSprPeopleNew
                    dlg.ShowDialog(Me)
                ElseIf drImp("fldKodPeople") <> "xxx" Then
                    strKodPeople = drImp("fldKodPeople")
                    PublicEnablePeople = True
                    PublicEnablePlace = False
                    PublicEnableDepot = False
                    PublicEnableTree = False
                    PublicEnableDevice = False
                    strKodDevice = "xxx"

                    dlg = New frmSprPeopleNew
                    dlg.ShowDialog(Me)
                Else
                    ' Shown when the record has neither a place code nor an employee code.
                    MsgBox("Данных нет.", MsgBoxStyle.Information, "Внимание ...")
                End If

            Else
                MsgBox("Данных нет.", MsgBoxStyle.Information, "Внимание ...")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the selected record the same way as MenuItem1_Click, then opens frmShowDevProg for
    ''' it.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If lsv1.SelectedItems.Count > 0 Then
            Dim dlg2 As frmShowDevProg

            ds.Tables("tblImportMag").Rows.Clear()
            If TypeOfVersion = "0" Then
                da.SelectCommand.CommandText = "select * from tblImportMag where fldKodImportMag=? "
                da.SelectCommand.Parameters.Clear()
                da.SelectCommand.Parameters.AddWithValue("fldKodImportMag", lsv1.SelectedItems(0).Tag)
                da.Fill(ds, "tblImportMag")
            End If
            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.CommandText = "select * from tblImportMag where fldKodImportMag=@fldKodImportMag "
                daSQL.SelectCommand.Parameters.Clear()
                daSQL.SelectCommand.Parameters.AddWithValue("@fldKodImportMag", lsv1.SelectedItems(0).Tag)
                daSQL.Fill(ds, "tblImportMag")
            End If
            If ds.Tables("tblImportMag").Rows.Count > 0 Then
                Dim drImp As DataRow = ds.Tables("tblImportMag").Rows(0)

                ' A non-empty result from tblCommand1 is taken to mean that tblImportDevProg has
                ' rows linked to this key; the key is inserted into the text as a quoted literal.
                If tblCommand1("select * from tblImportDevProg where fldKodImportMag='" + drImp("fldKodImportMag") + "' ") <> "" Then
                    ' StrKodImportMag is set before the dialog is created.
                    StrKodImportMag = drImp("fldKodImportMag")

                    dlg2 = New frmShowDevProg
                    dlg2.ShowDialog(Me)
                Else
                    MsgBox("Данных нет.", MsgBoxStyle.Information, "Внимание ...")
                End If
            Else
                MsgBox("Данных нет.", MsgBoxStyle.Information, "Внимание ...")
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clears both tables completely, with no regard to the current filter, after an OK/Cancel
        ' confirmation.
        If MsgBox("Журнал импорта будет полностью очищен. Удалить все данные?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If TypeOfVersion = "0" Then
                ' The Access path uses "delete *" syntax and the SQL Server path uses TRUNCATE
                ' TABLE; in both paths tblImportMag and tblImportDevProg are emptied.
                tblCommand("delete * from tblImportMag ")
                tblCommand("delete * from tblImportDevProg ")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblImportMag ")
                tblCommand("TRUNCATE TABLE tblImportDevProg ")
            End If
            ' Two log entries are written with SDele after the deletes. Only the list view is
            ' cleared; ds keeps whatever rows it had.
            SetMagazine(SDele, "Журнал импорта", "")
            SetMagazine(SDele, "Список объектов импорта", "")
            lsv1.Items.Clear()
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Deletes only the records that match the form's date range and filter, together with their
    ''' linked tblImportDevProg rows.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If MsgBox("Журнал импорта будет очищен по " + Chr(13) + "установленному фильтру. Удалить данные?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Declared As Object so that one variable can hold either an OleDbCommand or a
            ' SqlCommand. Parameters, Connection, commandtext and ExecuteNonQuery are resolved at
            ' run time through late binding.
            Dim strSQL As Object = Nothing
            If TypeOfVersion = "0" Then
                If TypeOfVersion = "0" Then

                    ' The child rows go first: the EXISTS subquery finds them through the matching
                    ' tblImportMag rows, so deleting the parent rows first would leave the
                    ' children behind.
                    strSQL = New OleDb.OleDbCommand("DELETE  tblImportDevProg.*  FROM  tblImportDevProg WHERE exists (select * from  tblImportMag where  tblImportMag.fldKodImportMag=tblImportDevProg.fldKodImportMag and fldChange>=? and fldChange<? " & s_whereF & " ) ", New OleDb.OleDbConnection(S_Con))

                End If
                ' Added in placeholder order, because OleDb binds by position. The bound values
                ' follow the same rule as in init_comp.
                strSQL.Parameters.Add("fldChange", OleDb.OleDbType.DBDate)
                strSQL.Parameters.Add("fldChange1", OleDb.OleDbType.DBDate)
                If d_x1F.Trim = "" Then
                    strSQL.Parameters("fldChange").Value = d_Def
                Else
                    strSQL.Parameters("fldChange").Value = CDate(d_x1F)
                End If
                strSQL.Parameters("fldChange1").Value = CDate(d_x2F).AddDays(1)
            End If
            If TypeOfVersion = "1" Then

                strSQL = New SqlClient.SqlCommand("DELETE  FROM  tblImportDevProg WHERE exists (select * from  tblImportMag where  tblImportMag.fldKodImportMag=tblImportDevProg.fldKodImportMag and fldChange>=@fldChange and fldChange<@fldChange1 " & s_whereF & " ) ", New SqlClient.SqlConnection(S_Con1))

                ' Named SqlClient parameters carrying the same start fallback and next-day upper
                ' bound as the list query.
                strSQL.Parameters.Add("@fldChange", SqlDbType.DateTime)
                strSQL.Parameters.Add("@fldChange1", SqlDbType.DateTime)
                If d_x1F.Trim = "" Then
                    strSQL.Parameters("@fldChange").Value = d_Def
                Else
                    strSQL.Parameters("@fldChange").Value = CDate(d_x1F)
                End If
                strSQL.Parameters("@fldChange1").Value = CDate(d_x2F).AddDays(1)
            End If
            Try
                ' The connection is new, so it opens here.
                If strSQL.Connection.State = ConnectionState.Closed Then strSQL.Connection.Open()
                strSQL.ExecuteNonQuery()

                If TypeOfVersion = "0" Then
                    ' Reuses the same command and its two parameters. The new text has the same
                    ' placeholders in the same order, so the date values carry over unchanged.
                    strSQL.commandtext = "DELETE * FROM tblImportMag WHERE fldChange>=? and fldChange<? " & s_whereF
                End If
                If TypeOfVersion = "1" Then
                    strSQL.commandtext = "DELETE FROM tblImportMag WHERE fldChange>=@fldChange and fldChange<@fldChange1 " & s_whereF
                End If
                ' The connection is normally still open after the first statement, so this check
                ' usually does nothing.
                If strSQL.Connection.State = ConnectionState.Closed Then strSQL.Connection.Open()
                strSQL.ExecuteNonQuery()
            Finally
                ' Disposes the connection created for this command even if a statement fails;
                ' exceptions are not caught here and pass on to the caller.
                strSQL.Connection.Dispose()
            End Try

            ' Logs the deletion with SDele; as in Button1_Click, only the list view is cleared.
            SetMagazine(SDele, "Журнал регистрации", "")
            SetMagazine(SDele, "Список объектов импорта", "")
            lsv1.Items.Clear()
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

End Class
