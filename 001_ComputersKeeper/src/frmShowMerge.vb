Imports System.Data.OleDb
Public Class frmShowMerge
    Inherits parent


    ''' <summary>
    ''' Holds the four event icons in the order pct1 to pct4, so ImageIndex 0 to 3 on a list item
    ''' selects those pictures in that order.
    ''' </summary>
    Private iml1 As ImageList = New ImageList
    Private c As OleDbConnection
    Private da As OleDbDataAdapter
    Private cm As OleDbCommandBuilder
    ''' <summary>
    ''' Shared by the first load and refr; both fill the same "tblMerge" table, so its rows have to
    ''' be cleared before each refill.
    ''' </summary>
    Private ds As DataSet = New DataSet
    ''' <summary>
    ''' Row variable reused by both fill loops.
    ''' </summary>
    Private dr As DataRow

    Private cSQL As SqlClient.SqlConnection
    Private daSQL As SqlClient.SqlDataAdapter
    Private cmSQL As SqlClient.SqlCommandBuilder

#Region "   Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent because it reads the designer-created pickers, pictures
        ' and list view.
        init_comp()
    End Sub

#End Region

    Private Sub init_comp()
        ' Called before the pickers' values are read below for the query parameters.
        Call set_perN(t_dx1, t_dx2)

        iml1.Images.Add(pct1.Image)
        iml1.Images.Add(pct2.Image)
        iml1.Images.Add(pct3.Image)
        iml1.Images.Add(pct4.Image)
        With lsv1
            .SmallImageList = iml1
            .View = View.Details
            .Columns.Add("Дата, время", 140, HorizontalAlignment.Center)
            .Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
            .Columns.Add("Оператор", 180, HorizontalAlignment.Left)
            .Columns.Add("Событие", 500, HorizontalAlignment.Left)
        End With
        ' TypeOfVersion picks the provider: "0" uses OleDb with S_Con, "1" uses SqlClient with
        ' S_Con1, each loading the same table and columns.
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            ' OleDb binds ? markers by position, so the parameters must be added in this order,
            ' start then end; their names are used only to look them up again in refr.
            da = New OleDbDataAdapter("select * from tblMerge where fldChange>=? and fldChange<=? order by fldChange desc", c)
            ' The lower bound is midnight of t_dx1's date when that picker is checked, otherwise
            ' d_Def.
            da.SelectCommand.Parameters.AddWithValue("fldChange", IIf(t_dx1.Checked, CDate(t_dx1.Value.ToShortDateString), d_Def))
            ' The upper bound is midnight of the day after t_dx2's date, so the whole last day is
            ' included: a picker showing 10 March 15:30 becomes 10 March 00:00, then 11 March
            ' 00:00.
            da.SelectCommand.Parameters.AddWithValue("fldChange1", CDate(t_dx2.Value.ToShortDateString).AddDays(1))
            cm = New OleDbCommandBuilder(da)
            da.Fill(ds, "tblMerge")
        End If
        If TypeOfVersion = "1" Then
            cSQL = New SqlClient.SqlConnection(S_Con1)
            daSQL = New SqlClient.SqlDataAdapter("select * from tblMerge where fldChange>=@fldChange and fldChange<=@fldChange1 order by fldChange desc", cSQL)
            daSQL.SelectCommand.Parameters.AddWithValue("@fldChange", IIf(t_dx1.Checked, CDate(t_dx1.Value.ToShortDateString), d_Def))
            daSQL.SelectCommand.Parameters.AddWithValue("@fldChange1", CDate(t_dx2.Value.ToShortDateString).AddDays(1))
            cmSQL = New SqlClient.SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblMerge")
        End If
        Dim it As ListViewItem
        Dim s(3) As String
        ' Rows arrive newest first from the query's order; each one becomes a list line of time,
        ' user, operator and message.
        For Each dr In ds.Tables("tblMerge").Rows
            s(0) = dr.Item("fldChange")
            s(1) = dr.Item("fldUser")
            s(2) = dr.Item("fldOperator")
            s(3) = dr.Item("fldMessage")
            it = New ListViewItem(s)
            ' fldTypeRec picks the icon: "003" gets index 2, "004" index 1, "005" index 3, and
            ' "001", "002" or any other value index 0.
            Select Case dr.Item("fldTypeRec").ToString
                Case "001"
                    it.ImageIndex = 0
                Case "002"
                    it.ImageIndex = 0
                Case "003"
                    it.ImageIndex = 2
                Case "004"
                    it.ImageIndex = 1
                Case "005"
                    it.ImageIndex = 3
                Case Else
                    it.ImageIndex = 0
            End Select
            lsv1.Items.Add(it)
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Cleared before the dialog so a True left from an earlier call cannot apply old period
        ' values; only if it is True after the dialog closes are d_x1Per and d_x2Per copied, and
        ' checking t_dx1 makes the lower bound take effect. The list is reloaded only by refr.
        EnablePeriod = False
        Dim frm_per As frmPeriod = New frmPeriod
        frm_per.ShowDialog(Me)
        frm_per.Dispose()
        If EnablePeriod Then
            t_dx1.Value = d_x1Per
            t_dx1.Checked = True
            t_dx2.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    ''' <summary>
    ''' Same as Button2_Click, but fills the tt_dx pickers, which bound the range deleted by
    ''' Button4_Click rather than the range shown.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        EnablePeriod = False
        Dim frm_per As frmPeriod = New frmPeriod
        frm_per.ShowDialog(Me)
        frm_per.Dispose()
        If EnablePeriod Then
            tt_dx1.Value = d_x1Per
            tt_dx1.Checked = True
            tt_dx2.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call refr()
    End Sub
    ''' <summary>
    ''' Reuses the adapters built in init_comp and only rewrites their parameter values, so
    ''' init_comp must have run with the same TypeOfVersion.
    ''' </summary>
    Private Sub refr()
        Cursor = Cursors.WaitCursor

        lsv1.Items.Clear()
        ' Without this, Fill would add the new rows to the old table and the loop below would list
        ' earlier rows again.
        ds.Clear()
        Dim it As ListViewItem
        Dim s(3) As String
        If TypeOfVersion = "0" Then
            If t_dx1.Checked Then da.SelectCommand.Parameters("fldChange").Value = CDate(t_dx1.Value.ToShortDateString) Else da.SelectCommand.Parameters("fldChange").Value = d_Def
            da.SelectCommand.Parameters("fldChange1").Value = CDate(t_dx2.Value.ToShortDateString).AddDays(1)
            da.Fill(ds, "tblMerge")
        End If
        If TypeOfVersion = "1" Then
            If t_dx1.Checked Then daSQL.SelectCommand.Parameters("@fldChange").Value = CDate(t_dx1.Value.ToShortDateString) Else daSQL.SelectCommand.Parameters("@fldChange").Value = d_Def
            daSQL.SelectCommand.Parameters("@fldChange1").Value = CDate(t_dx2.Value.ToShortDateString).AddDays(1)
            daSQL.Fill(ds, "tblMerge")
        End If
        For Each dr In ds.Tables("tblMerge").Rows
            s(0) = dr.Item("fldChange")
            s(1) = dr.Item("fldUser")
            s(2) = dr.Item("fldOperator")
            s(3) = dr.Item("fldMessage")
            it = New ListViewItem(s)
            Select Case dr.Item("fldTypeRec").ToString
                Case "001"
                    it.ImageIndex = 0
                Case "002"
                    it.ImageIndex = 0
                Case "003"
                    it.ImageIndex = 2
                Case "004"
                    it.ImageIndex = 1
                Case "005"
                    it.ImageIndex = 3
                Case Else
                    it.ImageIndex = 0
            End Select
            lsv1.Items.Add(it)
        Next
        Cursor = Cursors.Default
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If MsgBox("Данные будут удалены. Вы уверены?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
            ' Declared as Object so the OleDb and SqlClient commands share the open and execute
            ' code below through late binding.
            Dim cm As Object = Nothing
            If TypeOfVersion = "0" Then
                cm = New OleDbCommand("delete from tblMerge where fldChange>=? and fldChange<=? ", New OleDbConnection(S_Con))
                ' Today is only a starting value; the check below always replaces it with tt_dx1's
                ' date or d_Def.
                cm.Parameters.Add("fldChange", Today)
                ' Same day-after rule as the view: a tt_dx2 date of 10 March deletes rows up to 11
                ' March 00:00.
                cm.Parameters.Add("fldChange1", CDate(tt_dx2.Value.ToShortDateString).AddDays(1))
                If tt_dx1.Checked Then
                    cm.Parameters.Item("fldChange").Value = CDate(tt_dx1.Value.ToShortDateString)
                Else
                    cm.Parameters.Item("fldChange").Value = d_Def
                End If
            End If
            If TypeOfVersion = "1" Then
                cm = New SqlClient.SqlCommand("delete from tblMerge where fldChange>=@fldChange and fldChange<=@fldChange1 ", New SqlClient.SqlConnection(S_Con1))
                cm.Parameters.Add("@fldChange", Today)
                cm.Parameters.Add("@fldChange1", CDate(tt_dx2.Value.ToShortDateString).AddDays(1))
                If tt_dx1.Checked Then
                    cm.Parameters.Item("@fldChange").Value = CDate(tt_dx1.Value.ToShortDateString)
                Else
                    cm.Parameters.Item("@fldChange").Value = d_Def
                End If
            End If
            ' Each delete gets its own new connection, which the Finally disposes after the
            ' command runs, whether or not it succeeds.
            If cm.Connection.State = ConnectionState.Closed Then cm.Connection.Open()
            Try
                cm.ExecuteNonQuery()
            Finally
                cm.Connection.Dispose()
            End Try
        End If
    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' A new comparer for the clicked column replaces the previous sorter, which re-sorts the
        ' items by that column; Mset_header then gets the same column and list view.
        Me.lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Call Mset_header(e.Column, CType(sender, ListView))
    End Sub
End Class
