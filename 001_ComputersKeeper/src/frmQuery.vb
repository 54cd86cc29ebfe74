' Maintains saved search queries and launches them against the device list. At construction the
' form picks an OLE DB or SQL Server connection from TypeOfVersion and fills the list view from
' tblQuery. Selecting an item reloads that one record into the edit fields, and the save, add and
' delete buttons write back through the adapter for the active version. The shared DataSet ds is
' cleared and refilled with only the selected record before each operation, so Rows(0) is the
' record being worked on. The two menu items hand the selected key to other forms through the
' global strKodQuery.
Option Strict Off
Option Explicit On 
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Management.ManagementObjectSearcher
Imports System.Management


Public Class frmQuery
    Inherits Computers_Keeper.parent

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Dim c As OleDbConnection
    Dim da As OleDbDataAdapter, da1 As OleDbDataAdapter
    Dim cm As OleDbCommandBuilder, cm1 As OleDbCommandBuilder
    ''' <summary>
    ''' Shared by every handler; each one clears it before its own Fill, so its rows last only until
    ''' the next operation.
    ''' </summary>
    Dim ds As New DataSet
    Dim dr As DataRow
    Dim cSQL As SqlConnection
    Dim daSQL As SqlDataAdapter, daSQL1 As SqlDataAdapter
    Dim cmSQL As SqlCommandBuilder, cmSQL1 As SqlCommandBuilder
    Dim iml1 As New ImageList()
    ''' <summary>
    ''' Permission flags from GlobAccess, read by position: 0 shows the list, 1 the delete button, 2
    ''' the add button and 3 the save button.
    ''' </summary>
    Dim ArrGlF1(3) As Boolean
    Private Sub init_comp()
        cAnd.Checked = False
        txtName.Text = EmptyString
        txtNote.Text = EmptyString
        AddHandler txtName.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt
        ArrGlF1 = GlobAccess("tblQuery")
        ' "0" selects the OLE DB adapters and "1" the SQL Server ones; every data call below
        ' branches on the same value.
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select * from tblQuery order by fldNameQuery ", c)
            ' The command builder produces the insert and update commands that update_table relies
            ' on; the select text is later swapped for a filtered query on the same adapter.
            cm = New OleDbCommandBuilder(da)
            da.Fill(ds, "tblQuery")
            ' Not filled here; MenuItem2 sets its filtered select and fills it on demand.
            da1 = New OleDbDataAdapter("select * from tblModel order by fldKodQuery, fldKodType ", c)
            cm1 = New OleDbCommandBuilder(da1)
        End If
        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select * from tblQuery order by fldNameQuery ", cSQL)
            cmSQL = New SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblQuery")
            daSQL1 = New SqlDataAdapter("select * from tblModel order by fldKodQuery, fldKodType ", cSQL)
            cmSQL1 = New SqlCommandBuilder(daSQL1)
        End If

        ' The list holds one image, so every item uses index 0.
        iml1.Images.Add(pctSeek.Image)
        lsv1.SmallImageList = iml1
        lsv1.View = View.Details
        ' The column order matches strx indices 0 to 5 and the SubItems indices written in btnSave
        ' and btnAdd.
        lsv1.Columns.Add("Наименование поиска", 200, HorizontalAlignment.Center)
        lsv1.Columns.Add("Совпадение", 80, HorizontalAlignment.Left)
        lsv1.Columns.Add("Примечание", 200, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дата модификации", 120, HorizontalAlignment.Center)
        lsv1.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("Оператор", 120, HorizontalAlignment.Left)

        btnAdd.Visible = ArrGlF1(2)
        btnSave.Visible = ArrGlF1(3)
        btnDele.Visible = ArrGlF1(1)

        If ArrGlF1(0) Then
            Dim litem As ListViewItem, strx(5) As String
            For Each dr In ds.Tables("tblQuery").Rows
                strx(0) = loadText(dr, "fldNameQuery")
                strx(1) = dr("fldAnd").ToString
                strx(2) = loadText(dr, "fldNote")
                strx(3) = loadText(dr, "fldChange")
                strx(4) = loadText(dr, "fldUser")
                strx(5) = loadText(dr, "fldOperator")
                litem = New ListViewItem(strx, 0)
                ' The key kept in Tag is what every later query, delete and menu action uses to
                ' find the record.
                litem.Tag = dr("fldKodQuery")
                lsv1.Items.Add(litem)
            Next
        End If
        ' Selecting the first item raises SelectedIndexChanged, which loads it into the edit
        ' fields.
        If lsv1.Items.Count > 0 Then
            lsv1.Items(0).Selected = True
            lsv1.Select()
        End If
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Вы хотите сохранить изменения данных?", MsgBoxStyle.OKCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                ' Clearing first makes the filtered fill below leave only the selected record in
                ' the table.
                Try : ds.Clear() : Catch ex As Exception : End Try
                If TypeOfVersion = "0" Then
                    ' Doubling single quotes keeps the key inside the SQL literal; a key O'K
                    ' becomes 'O''K'.
                    da.SelectCommand.CommandText = "select * from tblQuery where fldKodQuery='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                    da.Fill(ds, "tblQuery")
                End If
                If TypeOfVersion = "1" Then
                    daSQL.SelectCommand.CommandText = "select * from tblQuery where fldKodQuery='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                    daSQL.Fill(ds, "tblQuery")
                End If

                ' No row means the record disappeared since it was listed, so the stale item is
                ' dropped instead.
                If ds.Tables("tblQuery").Rows.Count > 0 Then
                    dr = ds.Tables("tblQuery").Rows(0)
                    dr("fldNameQuery") = txtName.Text
                    dr("fldAnd") = cAnd.Checked
                    dr("fldNote") = txtNote.Text
                    If TypeOfVersion = "0" Then update_table(ds, da, "tblQuery", "fldKodQuery", dr, True, 1)
                    If TypeOfVersion = "1" Then update_table(ds, daSQL, "tblQuery", "fldKodQuery", dr, 1)
                    With lsv1.SelectedItems(0)
                        .SubItems(0).Text = txtName.Text
                        .SubItems(1).Text = cAnd.Checked.ToString
                        .SubItems(2).Text = txtNote.Text
                        ' These three values are read back from dr after update_table, and the
                        ' list item and labels then show them.
                        .SubItems(3).Text = dr("fldChange")
                        .SubItems(4).Text = dr("fldUser")
                        .SubItems(5).Text = dr("fldOperator")
                    End With
                    tUser.Text = dr("fldUser")
                    tOperator.Text = dr("fldOperator")
                    tChange.Text = dr("fldChange")
                Else
                    MsgBox("Запись не найдена, возможно, она была удалена другим сотрудником по сети.", MsgBoxStyle.Information, "Внимание...")
                    ' The same index is selected again so the selection stays in place; with 3
                    ' items and index 2 removed, the count becomes 2, z=2 is past the end, and the
                    ' last item (index 1) is selected.
                    Dim z As Integer = lsv1.SelectedItems(0).Index
                    lsv1.SelectedItems(0).Remove()
                    If z <= lsv1.Items.Count - 1 Then
                        lsv1.Items(z).Selected = True
                    Else
                        If lsv1.Items.Count > 0 Then lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' The table must be empty so the new row is the only one update_table sends.
        Try : ds.Clear() : Catch ex As Exception : End Try
        dr = ds.Tables("tblQuery").NewRow
        ' add_tmp sets the key column before the row is added and saved.
        add_tmp(dr, "fldKodQuery")
        dr("fldNameQuery") = txtName.Text
        dr("fldNote") = txtNote.Text
        dr("fldAnd") = cAnd.Checked
        add_Row(ds, dr, "tblQuery", "fldKodQuery")
        If TypeOfVersion = "0" Then update_table(ds, da, "tblQuery", "fldKodQuery", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, daSQL, "tblQuery", "fldKodQuery", dr, 1)
        tUser.Text = dr("fldUser")
        tOperator.Text = dr("fldOperator")
        tChange.Text = dr("fldChange")
        Dim strx(5) As String
        strx(0) = txtName.Text
        strx(1) = cAnd.Checked.ToString
        strx(2) = txtNote.Text
        strx(3) = tChange.Text
        strx(4) = tUser.Text
        strx(5) = tOperator.Text
        Dim litem As ListViewItem = New ListViewItem(strx, 0)
        litem.Tag = dr("fldKodQuery")
        lsv1.Items.Add(litem)
        ' Selecting the new item raises SelectedIndexChanged, which reloads it from the database.
        litem.Selected = True
        lsv1.Select()
        lsv1.EnsureVisible(litem.Index)
    End Sub

    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        ' The event also fires when the selection is cleared; with no item selected there is
        ' nothing to load.
        If lsv1.SelectedItems.Count > 0 Then
            Try : ds.Clear() : Catch ex As Exception : End Try
            If TypeOfVersion = "0" Then
                da.SelectCommand.CommandText = "select * from tblQuery where fldKodQuery='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                da.Fill(ds, "tblQuery")
            End If
            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.CommandText = "select * from tblQuery where fldKodQuery='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                daSQL.Fill(ds, "tblQuery")
            End If
            If ds.Tables("tblQuery").Rows.Count > 0 Then
                dr = ds.Tables("tblQuery").Rows(0)
                txtName.Text = loadText(dr, "fldNameQuery")
                ' fldAnd is stored as a value that converts to Boolean for the match-all check
                ' box.
                cAnd.Checked = CBool(dr("fldAnd"))
                txtNote.Text = loadText(dr, "fldNote")
                tUser.Text = loadText(dr, "fldUser")
                tOperator.Text = loadText(dr, "fldOperator")
                tChange.Text = loadText(dr, "fldChange")
            Else
                MsgBox("Запись не найдена, возможно, она была удалена другим сотрудником по сети.", MsgBoxStyle.Information, "Внимание...")
                Dim z As Integer = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                If z <= lsv1.Items.Count - 1 Then
                    lsv1.Items(z).Selected = True
                Else
                    If lsv1.Items.Count > 0 Then lsv1.Items(lsv1.Items.Count - 1).Selected = True
                End If
            End If
        End If
    End Sub

    Private Sub btnDele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDele.Click
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OKCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                ' The query's tblModel criteria rows are deleted together with it, using the same
                ' escaped key.
                tblCommand("delete from tblQuery where fldKodQuery='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' ")
                tblCommand("delete from tblModel where fldKodQuery='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' ")
                setMagazineDele("tblQuery", Nothing, CStr(lsv1.SelectedItems(0).Tag))
                Dim z As Integer = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                If z <= lsv1.Items.Count - 1 Then
                    lsv1.Items(z).Selected = True
                Else
                    If lsv1.Items.Count > 0 Then lsv1.Items(lsv1.Items.Count - 1).Selected = True
                End If
                ' With the list empty no selection event fires, so the edit fields and labels are
                ' cleared here.
                If lsv1.Items.Count = 0 Then
                    txtName.Text = EmptyString
                    txtNote.Text = EmptyString
                    cAnd.Checked = False
                    tUser.Text = "" : tOperator.Text = "" : tChange.Text = ""
                End If
            End If
        End If
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If lsv1.SelectedItems.Count > 0 Then
            ' strKodQuery passes the selected key to frmModel. ShowDialog blocks until that form
            ' closes, and the global is then reset to "xxx".
            strKodQuery = lsv1.SelectedItems(0).Tag
            Dim frmModel As New frmModel
            frmModel.ShowDialog(Me)
            strKodQuery = "xxx"
        End If
    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' Sorting uses the clicked column index, and Mset_header updates that header.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If lsv1.SelectedItems.Count > 0 Then
            Try : ds.Clear() : Catch ex As Exception : End Try
            If TypeOfVersion = "0" Then
                ' Only the criteria rows of the selected query are loaded, ordered by type.
                da1.SelectCommand.CommandText = "select * from tblModel where fldKodQuery='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' order by fldKodType"
                da1.Fill(ds, "tblModel")
            End If
            If TypeOfVersion = "1" Then
                daSQL1.SelectCommand.CommandText = "select * from tblModel where fldKodQuery='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' order by fldKodType"
                daSQL1.Fill(ds, "tblModel")
            End If
            ' A query with no criteria rows opens nothing.
            If ds.Tables("tblModel").Rows.Count > 0 Then
                ' The date ranges are reset to run from d_Def to today, and the four filter
                ' strings are emptied before being rebuilt.
                d_x1 = d_Def
                d_x2 = Today
                d_x1_r = d_Def
                d_x2_r = Today
                EnGar = False
                s_where = "" : s_where1 = "" : s_where2 = "" : s_where3 = ""
                ' Each criteria row adds a type-and-capacity clause, joined by OR. For rows (A, 1,
                ' 4) and (B, 8, 16) the result is " and ( ( ... fldKodType='A' and ...
                ' fldCapacity>=1 and ... fldCapacity<=4 ) or ( ... 'B' ... >=8 ... <=16 ) ) ".
                For Each dr In ds.Tables("tblModel").Rows
                    s_where1 = s_where1 + IIf(s_where1 <> "", " or ", "") _
                           + " ( tblDevice.fldKodType='" + dr("fldKodType") + "' and tblSprModel.fldCapacity>=" + dr("fldCapacity1").ToString + " and tblSprModel.fldCapacity<=" + dr("fldCapacity2").ToString + " ) "
                Next
                s_where1 = " and ( " + s_where1 + " ) "
                ' All four WHERE fragments receive the same condition.
                s_where = s_where1 : s_where2 = s_where1 : s_where3 = s_where1
                Try
                    ' PListAnd comes from the stored fldAnd flag; if the read fails it falls back
                    ' to False.
                    PListAnd = tblCommand1("select fldAnd from tblQuery where fldKodQuery='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' ")
                Catch ex As Exception
                    PListAnd = False
                End Try
                ' Unlike MenuItem1, strKodQuery is left set to this key after the list opens.
                strKodQuery = CStr(lsv1.SelectedItems(0).Tag)
                PbMol = False : PbService = False
                Dim list As New frmList
                list.MdiParent = Me.ParentForm
                ' Show does not wait for the list form to close, unlike ShowDialog in MenuItem1,
                ' so PListAnd is reset as soon as Show returns.
                list.Show()
                PListAnd = False
            End If
        End If
    End Sub

End Class
