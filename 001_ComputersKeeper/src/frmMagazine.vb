Imports System.ComponentModel
Imports System.Resources

''' <summary>
''' Form that lists rows of tblMagazine in lsv1. It reads them through OleDb when TypeOfVersion is
''' "0" and through SqlClient when it is "1", filtered by the period in d_x1F and d_x2F plus the
''' extra clause s_whereF. It can refresh the list by hand or on a timer, and can delete either the
''' filtered rows or the whole table.
''' </summary>
Public Class frmMagazine
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' OleDb connection, adapter and builder, used only when TypeOfVersion is "0"; init_comp
    ''' creates them and refrlist1 reuses the adapter.
    ''' </summary>
    Private c1 As System.Data.OleDb.OleDbConnection
    Private da1 As System.Data.OleDb.OleDbDataAdapter
    Private cm1 As System.Data.OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' SqlClient counterparts, used only when TypeOfVersion is "1".
    ''' </summary>
    Private cSQL1 As System.Data.SqlClient.SqlConnection
    Private daSQL1 As System.Data.SqlClient.SqlDataAdapter
    Private cmSQL1 As System.Data.SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' Shared by init_comp and refrlist1; the rows always go into the table named "tblMagazine".
    ''' </summary>
    Private ds As New DataSet
    Private iml1 As ImageList
    Private dr As DataRow

    ''' <summary>
    ''' Field initializers copy the shared filter values when the form is created, so later changes
    ''' to s_where, d_x1 or d_x2 do not affect this form's queries or deletes.
    ''' </summary>
    Private s_whereF As String = s_where
    Private d_x1F As String = d_x1
    Private d_x2F As String = d_x2

    ''' <summary>
    ''' Overwritten by GlobAccess in init_comp: element 0 gates listing and refreshing, element 1
    ''' gates the delete buttons.
    ''' </summary>
    Private ArrGlF1(3) As Boolean

    Public Sub New()

        MyBase.New()

        '
        ' Windows Form Designer support
        '
        InitializeComponent()

        ' Must follow InitializeComponent, because init_comp uses lsv1, pct1, Up, Timer-related
        ' controls and the buttons that the designer creates.
        init_comp()
    End Sub

    Private Sub init_comp()

        ArrGlF1 = GlobAccess("tblMagazine")

        Dim dr1 As DataRow

        '
        If Not TypeShowJur Then
            ' The title shows the trimmed period bounds in normal mode, or an active-users suffix
            ' when TypeShowJur is set.
            Me.Text &= " за период с " & d_x1F.Trim & " по " & d_x2F.Trim
        Else
            Me.Text &= " - Активные пользователи"
        End If

        '
        If TypeOfVersion = "0" Then
            c1 = New OleDb.OleDbConnection(S_Con)
            ' The upper bound is strict and is set to the end date plus one day. For an end date D
            ' the bound is midnight of D+1, so an entry at 23:59 on D is still included.
            da1 = New OleDb.OleDbDataAdapter("select * from tblMagazine where fldChange>=? and fldChange<? " & s_whereF & " order by fldChange desc ", c1)
            cm1 = New OleDb.OleDbCommandBuilder(da1)

            If Not TypeShowJur Then
                ' OleDb binds "?" placeholders by position, so the start parameter must be added
                ' before the end parameter; both values are replaced just below.
                da1.SelectCommand.Parameters.AddWithValue("fldChange", OleDb.OleDbType.DBDate)
                da1.SelectCommand.Parameters.AddWithValue("fldChange1", OleDb.OleDbType.DBDate)
                ' An empty start date falls back to d_Def instead of passing an empty string to
                ' CDate.
                If d_x1F.Trim = "" Then
                    da1.SelectCommand.Parameters("fldChange").Value = d_Def
                Else
                    da1.SelectCommand.Parameters("fldChange").Value = CDate(d_x1F)
                End If
                da1.SelectCommand.Parameters("fldChange1").Value = CDate(d_x2F).AddDays(1)
            Else
                ' Active-user mode swaps in a join with no placeholders, so no parameters are
                ' added. A row is kept when its user and operator match an active entry and its
                ' time is at or after that entry's fldChange.
                da1.SelectCommand.CommandText = "select tblMagazine.* from tblMagazine, tblActiveUsers where tblMagazine.fldUser=tblActiveUsers.fldUser and tblMagazine.fldOperator=tblActiveUsers.fldOperator and tblMagazine.fldChange>=tblActiveUsers.fldChange order by tblMagazine.fldChange desc "
            End If

            ' The data adapter opens and closes the connection itself when it is closed.
            da1.Fill(ds, "tblMagazine")

        End If

        If TypeOfVersion = "1" Then
            cSQL1 = New SqlClient.SqlConnection(S_Con1)
            ' Same query as the OleDb branch, but with named parameters; the end bound again uses
            ' AddDays(1).
            daSQL1 = New SqlClient.SqlDataAdapter("select * from tblMagazine where fldChange>=@fldChange and fldChange<@fldChange1 " & s_whereF & " order by fldChange desc ", cSQL1)
            cmSQL1 = New SqlClient.SqlCommandBuilder(daSQL1)

            If Not TypeShowJur Then
                daSQL1.SelectCommand.Parameters.AddWithValue("@fldChange", SqlDbType.DateTime)
                daSQL1.SelectCommand.Parameters.AddWithValue("@fldChange1", SqlDbType.DateTime)
                If d_x1F.Trim = "" Then
                    daSQL1.SelectCommand.Parameters("@fldChange").Value = d_Def
                Else
                    daSQL1.SelectCommand.Parameters("@fldChange").Value = CDate(d_x1F)
                End If
                daSQL1.SelectCommand.Parameters("@fldChange1").Value = CDate(d_x2F).AddDays(1)
            Else
                daSQL1.SelectCommand.CommandText = "select tblMagazine.* from tblMagazine, tblActiveUsers where tblMagazine.fldUser=tblActiveUsers.fldUser and tblMagazine.fldOperator=tblActiveUsers.fldOperator and tblMagazine.fldChange>=tblActiveUsers.fldChange order by tblMagazine.fldChange desc "
            End If

            daSQL1.Fill(ds, "tblMagazine")

        End If

        '
        iml1 = New ImageList
        ' Image index 0, the picture from pct1, is the icon every list item is created with below.
        iml1.Images.Add(pct1.Image)
        lsv1.SmallImageList = iml1
        lsv1.View = View.Details
        '
        lsv1.Columns.Add("Пользователь", 90, HorizontalAlignment.Left)
        lsv1.Columns.Add("Оператор", 130, HorizontalAlignment.Left)

        lsv1.Columns.Add("Дата, время события", 130, HorizontalAlignment.Center)
        lsv1.Columns.Add("Событие", 170, HorizontalAlignment.Left)
        lsv1.Columns.Add("Объект системы", 300, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дополнительная информация", 400, HorizontalAlignment.Left)

        '
        Dim Arr1(5) As String
        ' Rows are put into the list only when the access array allows viewing; otherwise the list
        ' keeps its headers and stays empty.
        If ArrGlF1(0) = True Then
            For Each dr1 In ds.Tables("tblMagazine").Rows
                Arr1(0) = dr1("fldUser")
                Arr1(1) = dr1("fldOperator")

                Arr1(2) = dr1("fldChange").ToString
                Arr1(3) = dr1("fldEvent")
                Arr1(4) = dr1("fldObject")
                Arr1(5) = dr1("fldAddition")
                '
                Dim m_lst As New System.Windows.Forms.ListViewItem(Arr1, 0)
                '
                m_lst.Tag = dr1("fldKodMagazine")
                lsv1.Items.Add(m_lst)

            Next
        End If

        '
        Up.Items.Add(0.5)
        Up.Items.Add(0.75)
        For i As Integer = 1 To 30
            Up.Items.Add(i)
        Next
        Up.SelectedIndex = 0

        '
        Me.Button3.Visible = ArrGlF1(0)
        Me.cAuto.Visible = ArrGlF1(0)
        Me.Up.Visible = ArrGlF1(0)
        '
        Me.Button4.Visible = ArrGlF1(1)
        Me.Button1.Visible = ArrGlF1(1)

        ' In active-user mode the delete buttons are always hidden, whatever the rights allow.
        If TypeShowJur = True Then

            Button4.Visible = False
            Button1.Visible = False

        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' MsgBox returns 1 for OK; Cancel or closing the box leaves the table untouched.
        If MsgBox("Журнал регистрации будет полностью очищен. Удалить все данные?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") <> 1 Then
            Exit Sub
        End If
        '
        Me.Cursor = Cursors.WaitCursor
        '
        Dim Comm1 As Object = Nothing

        '
        If TypeOfVersion = "0" Then
            ' This initial text is replaced by the provider-specific statement set just below.
            Comm1 = New OleDb.OleDbCommand("delete from tblMagazine where fldKodMagazine='xxx' ", New OleDb.OleDbConnection(S_Con))
        End If
        If TypeOfVersion = "1" Then
            Comm1 = New SqlClient.SqlCommand("delete from tblMagazine where fldKodMagazine='xxx' ", New SqlClient.SqlConnection(S_Con1))
        End If
        '
        If TypeOfVersion = "0" Then
            ' Access takes "delete * from"; for SQL Server the table is emptied with TRUNCATE
            ' TABLE instead.
            Comm1.CommandText = "delete * from tblMagazine "
        End If
        If TypeOfVersion = "1" Then
            Comm1.CommandText = "TRUNCATE TABLE tblMagazine "
        End If

        Try
            ' The Finally disposes the connection created just for this command, whether or not
            ' the statement succeeds.
            If Comm1.Connection.State = ConnectionState.Closed Then Comm1.Connection.Open()
            Dim bl As Boolean = Comm1.ExecuteNonQuery()
        Finally
            Comm1.Connection.Dispose()
        End Try

        '
        SetMagazine(SDele, "Журнал регистрации", "")
        '
        lsv1.Items.Clear()

        '
        Me.Cursor = Cursors.Default
        '
    End Sub

    ''' <summary>
    ''' Opens frmPeriod modally with this form as its owner.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '
        Dim fr As New frmPeriod
        '
        fr.ShowDialog(Me)
    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' Each header click installs a new comparer for that column, and Mset_header is given the
        ' column index and the list.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))

    End Sub

    ''' <summary>
    ''' Prompts first and then delegates; the timer calls refrlist1 directly so that automatic
    ''' refreshes do not prompt.
    ''' </summary>
    Private Sub refrList()
        If MsgBox("Обновить данные журнала?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") <> 1 Then
            Exit Sub
        End If
        refrlist1()
    End Sub

    Private Sub refrlist1()
        '
        Me.Cursor = Cursors.WaitCursor
        '
        Dim dr1 As DataRow

        Try
            ' Clearing first keeps Fill from adding the new rows to those already loaded; any
            ' exception from Clear is ignored.
            ds.Clear()
        Catch ex As Exception

        End Try


        ' Reuses the adapter built in init_comp, so a refresh repeats the same period, filter or
        ' active-user query.
        If TypeOfVersion = "0" Then
            da1.Fill(ds, "tblMagazine")
        End If

        If TypeOfVersion = "1" Then
            daSQL1.Fill(ds, "tblMagazine")
        End If

        lsv1.Items.Clear()
        Dim Arr1(5) As String
        ' The rights check is not repeated here; this method is reached only through Button3 and
        ' the timer, whose controls are hidden without the viewing right.
        For Each dr1 In ds.Tables("tblMagazine").Rows
            Arr1(0) = dr1("fldUser")
            Arr1(1) = dr1("fldOperator")
            Arr1(2) = dr1("fldChange").ToString
            Arr1(3) = dr1("fldEvent")
            Arr1(4) = dr1("fldObject")
            Arr1(5) = dr1("fldAddition")
            '
            Dim m_lst As New System.Windows.Forms.ListViewItem(Arr1, 0)
            '
            m_lst.Tag = dr1("fldKodMagazine")
            lsv1.Items.Add(m_lst)

        Next

        '
        Me.Cursor = Cursors.Default
        '
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        refrList()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Chr(13) breaks the prompt onto two lines.
        If MsgBox("Журнал регистрации будет очищен по " & Chr(13) & "установленному фильтру. Удалить данные?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") <> 1 Then
            Exit Sub
        End If
        '
        Me.Cursor = Cursors.WaitCursor
        '
        Dim Comm1 As Object = Nothing


        If TypeOfVersion = "0" Then
            ' The WHERE clause and parameters match the listing query, so only rows in the current
            ' period and filter are deleted. This button is hidden in active-user mode, where that
            ' join would not apply.
            Comm1 = New OleDb.OleDbCommand("delete * from tblMagazine where fldChange>=? and fldChange<? " & s_whereF, New OleDb.OleDbConnection(S_Con))
            Comm1.Parameters.AddWithValue("fldChange", OleDb.OleDbType.DBDate)
            Comm1.Parameters.AddWithValue("fldChange1", OleDb.OleDbType.DBDate)
            If d_x1F.Trim = "" Then
                Comm1.Parameters("fldChange").Value = d_Def
            Else
                Comm1.Parameters("fldChange").Value = CDate(d_x1F)
            End If
            Comm1.Parameters("fldChange1").Value = CDate(d_x2F).AddDays(1)
        End If
        If TypeOfVersion = "1" Then
            ' The SqlClient form of the same filtered delete, with the same start-date fallback
            ' and the next-day upper bound.
            Comm1 = New SqlClient.SqlCommand("delete from tblMagazine where fldChange>=@fldChange and fldChange<@fldChange1 " & s_whereF, New SqlClient.SqlConnection(S_Con1))
            Comm1.Parameters.AddWithValue("@fldChange", SqlDbType.DateTime)
            Comm1.Parameters.AddWithValue("@fldChange1", SqlDbType.DateTime)
            If d_x1F.Trim = "" Then
                Comm1.Parameters("@fldChange").Value = d_Def
            Else
                Comm1.Parameters("@fldChange").Value = CDate(d_x1F)
            End If
            Comm1.Parameters("@fldChange1").Value = CDate(d_x2F).AddDays(1)
        End If

        Try
            If Comm1.Connection.State = ConnectionState.Closed Then Comm1.Connection.Open()
            Dim bl As Boolean = Comm1.ExecuteNonQuery()
        Finally
            Comm1.Connection.Dispose()
        End Try

        '
        SetMagazine(SDele, "Журнал регистрации", "")
        '
        lsv1.Items.Clear()

        '
        Me.Cursor = Cursors.Default
        '
    End Sub

    Private Sub cAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cAuto.CheckedChanged
        ' Converts the chosen minutes to milliseconds, for example 0.75 * 1000 * 60 = 45000; the
        ' interval is set before the timer is enabled or disabled.
        Timer1.Interval = Up.Text * 1000 * 60
        Timer1.Enabled = cAuto.Checked
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timed refresh goes straight to refrlist1, with no confirmation prompt.
        refrlist1()
    End Sub

    Private Sub Up_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Up.SelectedItemChanged
        ' Keeps the interval in step with the selected value even while auto-refresh is off, so
        ' the next enable uses it.
        Timer1.Interval = Up.Text * 1000 * 60
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Shows the help file named by instr_fileMag through show_html.
        show_html(instr_fileMag)
    End Sub
End Class
