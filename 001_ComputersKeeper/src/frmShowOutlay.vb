' Lists goods-movement records for a date range in a list view and lets the user open, move,
' print, request or export them. The constructor runs init_comp, which picks an Access (OleDb) or
' SQL Server query by TypeOfVersion, fills one DataSet table and builds one list item per visible
' row. Each item's Tag packs two 20-character codes (arrival code, then motion code), and every
' menu handler reads them back by position. Selection, permissions and shared module variables
' (d_x1, d_x2, UsName, NameGr and others) carry data to the child dialogs.
Imports System.IO
Imports vb = Microsoft.VisualBasic
Imports System.Data.OleDb
Public Class frmShowOutlay
    Inherits Computers_Keeper.parent

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Private iml1 As ImageList
    ''' <summary>
    ''' Column captions default to the Russian text and are replaced by English ones in init_comp
    ''' when Lang is "2".
    ''' </summary>
    Dim s1 As String = "Дата поступления"
    Dim s2 As String = "Тип товара"
    Dim s3 As String = "Вид товара"
    Dim s4 As String = "Количество"
    Dim s5 As String = "Сумма"
    Dim s6 As String = "Примечание"
    ''' <summary>
    ''' Access flags for tblMotionOutlay from GlobAccess; index 3 decides whether the move command
    ''' is shown and enabled.
    ''' </summary>
    Private ArrGlF(3) As Boolean
    Private odc1 As System.Data.SqlClient.SqlConnection
    Private sdaSQLMotion As System.Data.SqlClient.SqlDataAdapter
    Private cb1 As System.Data.SqlClient.SqlCommandBuilder
    Private dr, dr1 As DataRow
    Private odc As System.Data.OleDb.OleDbConnection
    Private sdaMotion As System.Data.OleDb.OleDbDataAdapter
    Private c1 As OleDbCommandBuilder
    Private ds_ShowOutlay1 As New DataSet


    Private Sub init_comp()
        ' Permissions are read first so the move item's visibility is set before any data loads.
        ArrGlF = GlobAccess("tblMotionOutlay")
        MenuItem2.Visible = ArrGlF(3)
        If Lang = "2" Then
            s1 = "Date of reception"
            s2 = "Type of wares"
            s3 = "Kind of wares"
            s4 = "Quantity"
            s5 = "Sum"
            s6 = "Note"
            Me.Text = "The wares"
            MenuItem1.Text = "Data on a party of the wares"
            MenuItem2.Text = "To displace wares"
            MenuItem3.Text = "To print"
            MenuItem4.Visible = False
        End If
        Try
            ds_ShowOutlay1.Clear()
        Catch ex As Exception

        End Try

        ' Only "0" (OleDb) and "1" (SqlClient) load data; any other value leaves the table
        ' unfilled.
        If TypeOfVersion = "0" Then

            'подключение к базе
            odc = New OleDbConnection(S_Con)
            sdaMotion = New OleDb.OleDbDataAdapter( _
                                  "SELECT tblMotionOutlay.fldChange, tblMotionOutlay.fldUser, tblMotionOutlay.fldKodMotion, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblArrivalOutlay.fldPrice, tblModelOutlay.fldNameModelOutlay, tblModelOutlay.fldIcoModelOutlay, tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldIcoTypeOutlay FROM ((tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?)", odc)
            c1 = New OleDbCommandBuilder(sdaMotion)
            ' s_where is appended verbatim after the date condition, so whatever it holds extends
            ' the WHERE clause.
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText + s_where
            ' OleDb "?" markers bind by position, so the first parameter added feeds the lower
            ' bound and the second the upper bound; the names only serve the lookups below, which
            ' replace the placeholder Today values with the range.
            sdaMotion.SelectCommand.Parameters.AddWithValue("fldDateMotion", Today())
            sdaMotion.SelectCommand.Parameters.AddWithValue("fldDateMotion1", Today())
            sdaMotion.SelectCommand.Parameters.Item("fldDateMotion").Value = d_x1
            sdaMotion.SelectCommand.Parameters.Item("fldDateMotion1").Value = d_x2
            sdaMotion.Fill(ds_ShowOutlay1, "tblMotionOutlay")

        End If
        If TypeOfVersion = "1" Then
            odc1 = New SqlClient.SqlConnection(S_Con1)
            sdaSQLMotion = New SqlClient.SqlDataAdapter("SELECT tblMotionOutlay.fldChange, tblMotionOutlay.fldUser, tblMotionOutlay.fldKodMotion, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblArrivalOutlay.fldPrice, tblModelOutlay.fldNameModelOutlay, tblModelOutlay.fldIcoModelOutlay, tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldIcoTypeOutlay FROM tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion1)", odc1)
            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText + s_where
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion", Today())
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion1", Today())
            ' SqlClient binds by name, and the range strings are converted with CDate before
            ' binding.
            sdaSQLMotion.SelectCommand.Parameters.Item("@fldDateMotion").Value = CDate(d_x1)
            sdaSQLMotion.SelectCommand.Parameters.Item("@fldDateMotion1").Value = CDate(d_x2)
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQLMotion)
            sdaSQLMotion.Fill(ds_ShowOutlay1, "tblMotionOutlay")
        End If

        iml1 = New ImageList
        lsv1.SmallImageList = iml1
        lsv1.View = View.Details
        lsv1.Columns.Add(s1, 120, HorizontalAlignment.Center)
        lsv1.Columns.Add(s2, 150, HorizontalAlignment.Center)
        lsv1.Columns.Add(s3, 150, HorizontalAlignment.Center)
        lsv1.Columns.Add(s4, 100, HorizontalAlignment.Center)
        lsv1.Columns.Add(s5, 100, HorizontalAlignment.Center)
        lsv1.Columns.Add(s6, 150, HorizontalAlignment.Center)
        lsv1.Columns.Add("Дата модификации", 120, HorizontalAlignment.Center)
        lsv1.Columns.Add("Пользователь", 150, HorizontalAlignment.Left)
        lsv1.Columns.Add("Оператор", 150, HorizontalAlignment.Left)
        ' One text slot per column, in the same order as the headings above; index 7 is the user
        ' column that the popup handler checks.
        Dim Li() As String = New String(8) {}
        Dim lis As ListViewItem
        Dim f As Boolean = False
        If ds_ShowOutlay1.Tables("tblMotionOutlay").Rows.Count > 0 Then
            For Each dr In (ds_ShowOutlay1.Tables("tblMotionOutlay").Rows)
                f = True
                ' Administrators and users with PEnableShow see all rows; others see only rows
                ' whose fldUser equals UsName, compared trimmed and case-insensitive.
                If NameGr <> Str_Name_Adm Then
                    If PEnableShow = False Then
                        If dr("fldUser").ToString.ToUpper.Trim <> UsName.ToUpper.Trim Then
                            f = False
                        End If
                    End If
                End If
                If f Then
                    Li(0) = loadText(dr, "fldDateMotion")
                    Li(1) = loadText(dr, "fldNameTypeOutlay")
                    Li(2) = loadText(dr, "fldNameModelOutlay")
                    Li(3) = loadText(dr, "fldQMotion")
                    ' The sum is computed rather than read, quantity times price rounded to two
                    ' places; for example 3 × 1.25 gives 3.75.
                    Li(4) = Math.Round(dr("fldQMotion") * dr("fldPrice"), 2)
                    Li(5) = loadText(dr, "fldNote")
                    Li(6) = loadText(dr, "fldChange")
                    Li(7) = loadText(dr, "fldUser")
                    Li(8) = loadText(dr, "fldOperator")
                    ' Each shown row adds exactly one image, so the newest image index (Count - 1)
                    ' belongs to this item.
                    iml1.Images.Add(Image.FromStream(New MemoryStream(CType(dr("fldIcoModelOutlay"), Byte()))))
                    lis = New ListViewItem(Li, iml1.Images.Count - 1)
                    ' Both codes are padded to 20 characters so Mid(Tag, 1, 20) gives the arrival
                    ' code and Mid(Tag, 21, 20) the motion code; this holds only while each code
                    ' is at most 20 characters.
                    lis.Tag = dr("fldKodArrivalOutlay").PadRight(20) + dr("fldKodMotion").PadRight(20)
                    lsv1.Items.Add(lis)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Opens the arrival details for the first selected row; the code travels through
    ''' strKodArrivalOutlay.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If lsv1.SelectedItems.Count > 0 Then
            If lsv1.SelectedItems.Count > 1 Then
                ' Unselecting index 1 repeatedly shifts the remaining selections down, so the loop
                ' leaves only the first selected item.
                For i As Integer = 1 To lsv1.SelectedItems.Count - 1
                    lsv1.SelectedItems(1).Selected = False
                Next
            End If
            strKodArrivalOutlay = Mid(lsv1.SelectedItems(0).Tag, 1, 20)
            Dim F As New frmShowArrivalOutlay1
            F.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Both commands are hidden with no selection; otherwise non-administrators may move only their
    ''' own rows unless PEnableMod is set, and the access flag still gates everything.
    ''' </summary>
    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        If lsv1.SelectedItems.Count = 0 Then
            MenuItem1.Visible = False
            MenuItem2.Visible = False
        Else
            MenuItem1.Visible = True
            If NameGr <> Str_Name_Adm Then
                If (lsv1.SelectedItems(0).SubItems(7).Text.ToUpper.Trim <> UsName.ToUpper.Trim) And PEnableMod = False Then
                    MenuItem2.Enabled = False
                Else
                    MenuItem2.Enabled = ArrGlF(3)
                End If
            Else
                MenuItem2.Enabled = ArrGlF(3)
            End If
            If ArrGlF(3) Then
                MenuItem2.Visible = ArrGlF(3)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Moves part or all of the selected row's quantity through frmMove, then updates or removes
    ''' the list item to match.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim l As Integer
        Dim s As String = ""
        Dim lis As ListViewItem
        Dim Q As Double = 0
        If lsv1.SelectedItems.Count > 0 Then


            'проверка на количество выделенных элементов
            If lsv1.SelectedItems.Count > 1 Then
                For i As Integer = 1 To lsv1.SelectedItems.Count - 1
                    lsv1.SelectedItems(1).Selected = False
                Next
            End If
            ' After trimming the selection there is one item, so Q ends as its quantity, handed to
            ' the dialog through showQ.
            For Each lis In lsv1.SelectedItems
                Q = CDbl(lis.SubItems(3).Text)

            Next
            showQ = Q
            strKodMotion = Mid(lsv1.SelectedItems(0).Tag, 21, 20)
            s = Mid(lsv1.SelectedItems(0).Tag, 1, 20)
            ' The dialog opens only when the lookup for this motion code returns a non-empty
            ' result; otherwise the item is dropped from the list straight away.
            If tblCommand1("select * from tblMotionOutlay where fldKodMotion='" & strKodMotion.Replace("'", "''") & "' ") <> "" Then
                Dim F As New frmMove
                F.ShowDialog(Me)
                If enable_Move Then

                    ' kod_Move of 0 removes the item; any other value keeps it with a reduced
                    ' quantity.
                    If kod_Move = 0 Then
                        lsv1.SelectedItems(0).Remove()

                    Else
                        For Each lis In lsv1.SelectedItems
                            Try
                                ' The sum is scaled to the remaining quantity as sum / quantity ×
                                ' (quantity − showQ); for example sum 100, quantity 10, showQ 4
                                ' gives 60. A failure here leaves the old sum while the quantity
                                ' below is still reduced.
                                lis.SubItems(4).Text = Math.Round(lis.SubItems(4).Text / lis.SubItems(3).Text * _
                                                            (lis.SubItems(3).Text - showQ), 2)
                            Catch ex As Exception
                            End Try
                            lis.SubItems(3).Text = lis.SubItems(3).Text - showQ
                        Next
                    End If
                    ' The flag is cleared so the next call does not act on a stale result.
                    enable_Move = False
                End If
            Else
                lsv1.SelectedItems(0).Remove()
            End If


        End If
    End Sub

    ''' <summary>
    ''' Copies the current range into the report variables, blanking a start date equal to d_Def,
    ''' then resets d_x1 to empty and d_x2 to today before opening the report.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        d_x1_r = d_x1
        If d_x1_r = d_Def.ToString Then d_x1_r = ""
        d_x2_r = d_x2
        d_x1 = ""
        d_x2 = Today
        kShow = 1
        Dim F As New repo_outlay
        F.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Passes every selected motion code to frmArrivalDemand through Arr_Motion and K_Motion; this
    ''' handler sets StrKodDemand to "0".
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        If lsv1.SelectedItems.Count > 0 Then
            Kod_Form = "3"
            Kod_S = "2"
            K_Motion = lsv1.SelectedItems.Count
            For i As Integer = 0 To lsv1.SelectedItems.Count - 1
                Arr_Motion(i) = Mid(lsv1.SelectedItems(i).Tag, 21, 20)
            Next
            StrKodDemand = "0"
            Dim F As New frmArrivalDemand
            F.ShowDialog(Me)
            Kod_Motion = ""
            StrKodDemand = "0"
        End If
    End Sub

    ''' <summary>
    ''' Same as MenuItem5_Click except StrKodDemand is "1"; it is set back to "0" after the dialog
    ''' closes.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        If lsv1.SelectedItems.Count > 0 Then
            Kod_Form = "3"
            Kod_S = "2"
            K_Motion = lsv1.SelectedItems.Count
            For i As Integer = 0 To lsv1.SelectedItems.Count - 1
                Arr_Motion(i) = Mid(lsv1.SelectedItems(i).Tag, 21, 20)
            Next
            StrKodDemand = "1"
            Dim F As New frmArrivalDemand
            F.ShowDialog(Me)
            Kod_Motion = ""
            StrKodDemand = "0"
        End If
    End Sub

    ''' <summary>
    ''' Sorts by the clicked column and lets Mset_header update the header for that column.
    ''' </summary>
    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub


    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        If lsv1.Items.Count > 0 Then
            ' arr_h is the upper bound of the first dimension, so arr_zag holds nine rows, indexes
            ' 0 to 8.
            Dim arr_h As Integer = 8
            Dim arr_zag(arr_h, 4) As String
            ' In each row, column 0 names the field and column 4 gives the list-view column it
            ' comes from.
            arr_zag(0, 0) = "fldDateMotion"
            arr_zag(0, 4) = "0"
            arr_zag(1, 0) = "fldNameTypeOutlay"
            arr_zag(1, 4) = "1"
            arr_zag(2, 0) = "fldNameModelOutlay"
            arr_zag(2, 4) = "2"
            arr_zag(3, 0) = "fldQMotion"
            arr_zag(3, 4) = "3"
            arr_zag(4, 0) = "fldSMotion"
            arr_zag(4, 4) = "4"
            arr_zag(5, 0) = "fldNote"
            arr_zag(5, 4) = "5"
            arr_zag(6, 0) = "fldChange"
            arr_zag(6, 4) = "6"
            arr_zag(7, 0) = "fldUser"
            arr_zag(7, 4) = "7"

            arr_zag(8, 0) = "fldOperator"
            arr_zag(8, 4) = "8"


            Me.Cursor = Cursors.WaitCursor
            ' Exports the list through the Excel template "Outlay.xlt" with the mapping above; the
            ' wait cursor shows while it runs.
            Export_At_Excel(arr_zag, arr_h, "Outlay.xlt", "Outlay", lsv1, 15, 23, True, False)

            Me.Cursor = Cursors.Default
        End If
    End Sub
End Class
