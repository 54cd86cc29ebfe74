' Runs scans of single computers or of every computer in the domain lists, one at a time, and
' records each event both in the l_scan list and in a text log file. A scan sets comp_Sn, starts
' Timer2 and calls ThreadStart1; job1 runs cfk into a temporary file and raises Complete1 with
' that file name. J1Handler1, which takes the same arguments, copies the file into ds1 and, while
' All is set, moves C_Arr_i/C_Arr_j through Arr_comp and starts the next scan or ends the pass.
' Messages pass through the shared s_wr field, so s_wr must be set before each add_l call. The
' rest handles the buttons, timed automatic scans, saved settings and adding IP range rows.
Option Strict Off
Option Explicit On
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports System.Threading
Partial Public Class frmScan
    Inherits parent


#Region "Declaration"



#End Region
    ''' <summary>
    ''' Compares column 0 of arr against column 1 over rows 0..m and uses column 2 as a "matched"
    ''' flag for column 1 rows. Each column 0 value with no equal value in column 1 is written to
    ''' Arr_FileChanges with the s1 text, and each unmatched column 1 value is written with the s2
    ''' text. Example: column 0 {A,B} and column 1 {B,C} give an s1 line for A and an s2 line for C,
    ''' while B marks row 0 of column 1 as True.
    ''' </summary>
    Private Sub test4(ByRef arr(,) As String, ByVal m As Integer, _
                   ByVal s As String, ByVal s1 As String, ByVal s2 As String)
        Dim t As Boolean
        Dim i As Integer, j As Integer
        i = 0
        j = 0
        t = False

        ' Resets every flag first so matches from an earlier call do not hide values in this call.
        For i = 0 To m Step 1
            arr(i, 2) = "False"
        Next
        For i = 0 To m Step 1
            If arr(i, 0) <> "" Then
                t = False
                For j = 0 To m Step 1
                    If arr(j, 1) <> "" Then
                        ' The search takes the first equal entry even if it is already flagged, so
                        ' a value repeated in column 0 counts as present when column 1 holds it
                        ' once.
                        If arr(i, 0) = arr(j, 1) Then
                            t = True
                            arr(j, 2) = "True"
                            Exit For
                        End If
                    End If
                Next
                If t = False Then
                    Arr_FileChanges(Cur_Line1) = s + _
                        add_S + add_X1 + s1 + " " + arr(i, 0)
                    ' Cur_Line1 moves forward by one after each line, so the next difference goes
                    ' into the next slot of Arr_FileChanges.
                    Cur_Line1 = CStr(CDbl(Cur_Line1) + 1)
                End If
            End If

        Next
        For j = 0 To m Step 1
            If arr(j, 1) <> "" Then
                If arr(j, 2) = "False" Then
                    Arr_FileChanges(Cur_Line1) = s + _
                                      add_S + add_X1 + s2 + " " + arr(j, 1)
                    Cur_Line1 = CStr(CDbl(Cur_Line1) + 1)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Formats the Dat field as day.month.year hour:minute:second with a trailing space,
    ''' zero-padding every part except the year; day 5, month 3, 9:07:03 gives "05.03.&lt;year&gt;
    ''' 09:07:03 ".
    ''' </summary>
    Private Function add_x() As String
        Dim y As Integer

        y = Dat.Day
        add_x = y.ToString.PadLeft(2, "0"c) + "." + _
            Dat.Month.ToString.PadLeft(2, "0"c) + "." + _
            Dat.Year.ToString + " " + _
            Dat.Hour.ToString.PadLeft(2, "0"c) + ":" + _
            Dat.Minute.ToString.PadLeft(2, "0"c) + ":" + _
            Dat.Second.ToString.PadLeft(2, "0"c) + " "
    End Function
    Private Function add_xx() As String
        ' The local Dat hides the field of the same name, so this version stamps the current time
        ' and not the stored one.
        Dim y As Integer, Dat As Date = Now

        y = Dat.Day
        add_xx = y.ToString.PadLeft(2, "0"c) + "." + _
               Dat.Month.ToString.PadLeft(2, "0"c) + "." + _
               Dat.Year.ToString + " " + _
               Dat.Hour.ToString.PadLeft(2, "0"c) + ":" + _
               Dat.Minute.ToString.PadLeft(2, "0"c) + ":" + _
               Dat.Second.ToString.PadLeft(2, "0"c) + " "
    End Function
    Private Function add_xx2() As String
        Dim Dat As Date = Now

        ' Uses the current culture's short date and long time formats, so the output differs from
        ' add_xx on machines with other regional settings.
        add_xx2 = Dat.ToShortDateString() & " " & Dat.ToLongTimeString() & " "
    End Function
    Private Function add_xx21() As String

        ' Gives the date column of a l_scan row; add_xx22 gives the time column.
        add_xx21 = Now.ToShortDateString()
    End Function
    Private Function add_xx22() As String

        add_xx22 = Now.ToLongTimeString()
    End Function
    ''' <summary>
    ''' Handles the end of one scan: n_F is the temporary result file and an empty n_F means the
    ''' scan produced no file. Timer2 is stopped first so its interval no longer runs against a scan
    ''' that has already finished.
    ''' </summary>
    Sub J1Handler1(ByVal n_F As String, ByVal kk1 As Integer)
        Dim s As String, Fl As FileInfo
        Timer2.Stop()

        pgb1.Value = 0

        If All Then
            pgb2.Value = pgb2.Value + 1
        End If
        If n_F <> "" Then

            ' The result is stored under ds1 as comp_Name plus r, and File.Copy with True
            ' overwrites any earlier result of that name.
            s = ds1 + "\" + comp_Name + r

            Fl = New FileInfo(n_F)
            If File.Exists(n_F) Then

                ' An empty temporary file is deleted without being copied, so an earlier stored
                ' result is kept.
                If Fl.Length > 0 Then
                    File.Copy(n_F, s, True)
                    s_wr = sm_d11 + " " + comp_Name
                    add_l(4)
                End If
                File.Delete(n_F)
            End If
        Else
            s_wr = sm_d12
            add_l(2)
        End If

        ' A single scan only restores the buttons; the pass through Arr_comp below runs only in
        ' scan-all mode.
        If Not All Then
            viewPC.Select()
            pgb2.Value = 0
            Button3.Enabled = False
            test_b4()
            Button2.Enabled = True
            Button1.Enabled = True
        End If

        If All And Not End_Scan Then
            ' Tries the next computer in the same domain row first; Arr_comp rows end at the first
            ' empty cell.
            C_Arr_j += 1
            If Arr_comp(C_Arr_i, C_Arr_j) <> "" Then
                new_scan()
            Else
                ' When a row runs out, moves to column 0 of the next row. Example: rows {a,b}, {}
                ' and {c}: after b, j=2 is empty, so i=1; row 1 starts empty, so the jump to label
                ' 1 skips to i=2 and "c" is scanned.
                C_Arr_i = C_Arr_i + 1
                C_Arr_j = 0
                ' If the next row's Arr_dom entry is empty the pass ends here, even if later rows
                ' hold computers.
                If Arr_dom(C_Arr_i) <> "" Then
                    If Arr_comp(C_Arr_i, C_Arr_j) = "" Then GoTo 1
                    new_scan()
                    ' Skips the empty-row loop below once a scan has started, so the same row does
                    ' not start a second scan.
                    GoTo 2
0:                  C_Arr_i += 1
1:                  If Arr_comp(C_Arr_i, C_Arr_j) = "" And C_Arr_i <= i_Dom Then GoTo 0
                    If Arr_comp(C_Arr_i, C_Arr_j) <> "" Then
                        new_scan()
                    Else

                        endOfLan()
                    End If
                Else

                    endOfLan()
                End If
            End If
        End If
2:
    End Sub

    ''' <summary>
    ''' Closes a scan-all pass: logs sm_d10, clears All so later completions do not chain, and
    ''' enables the buttons again.
    ''' </summary>
    Private Sub endOfLan()
        s_wr = sm_d10
        add_l(0)
        pgb2.Value = 0
        All = False
        Button3.Enabled = False
        Button2.Enabled = True
        Button1.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
    End Sub

    Private Sub new_scan()
        comp_Sn = Arr_comp(C_Arr_i, C_Arr_j)
        s_wr = sm_d5 + " " + comp_Sn
        add_l(0)
        ' The timeout is n_tmr multiplied by the nup2 setting and is restarted for each computer.
        Timer2.Interval = n_tmr * nup2.Value
        Timer2.Start()
        ThreadStart1()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. kk and comp_Sn are copied into locals at the start, so later
    ''' changes made by the UI thread do not affect this job.
    ''' </summary>
    Private Sub job1()

        Dim kk1 As Integer = kk, comp_Sn1 As String = "", n_File As String _
            , comp_Sn As String
        ' GetTempFileName creates an empty file. J1Handler1 copies it into the results only if it
        ' has content, and deletes it in either case. A job that ends without reporting deletes
        ' it here.
        n_File = System.IO.Path.GetTempFileName()
        Dim reported As Boolean = False
        Try
            comp_Sn = Me.comp_Sn
            cfk(comp_Sn, n_File)
            ' Once End_Scan is set, no event is raised, so the Finally block below removes the
            ' file and no further scan is chained.
            If Not End_Scan Then
                reported = True
                RaiseEvent Complete1(n_File, kk1)
            End If
        Finally
            ' A stop can leave the writer open on the file, and a failed delete must not end
            ' the program from this thread.
            Try
                If Not reported Then File.Delete(n_File)
            Catch ex As Exception
            End Try
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
            Handles Button2.Click
        ' Only a node that has a parent and a grandparent, at the third level of the tree, is a
        ' computer; any other selection shows the mes warning.
        If viewPC.SelectedNode IsNot Nothing Then
            If Not viewPC.SelectedNode.Parent Is Nothing Then
                If Not viewPC.SelectedNode.Parent.Parent Is Nothing Then
                    comp_Sn = viewPC.SelectedNode.Text.Trim()
                    If comp_Sn <> "" Then
                        ' Leaves only Button3 (stop) enabled while the scan runs; J1Handler1 and
                        ' Button3_Click enable the others again.
                        Button2.Enabled = False
                        Button3.Enabled = True
                        Button4.Enabled = False
                        Button5.Enabled = False
                        Button1.Enabled = False
                        s_wr = sm_d5 + " " + comp_Sn
                        add_l(0)
                        ' A single scan clears All, so J1Handler1 does not go on to Arr_comp.
                        All = False
                        Timer2.Interval = n_tmr * nup2.Value
                        Timer2.Start()
                        ThreadStart1()

                    Else
                        mes()
                    End If
                Else
                    mes()
                End If
            Else
                mes()
            End If
        Else
            mes()
        End If
    End Sub
    Private Sub mes()
        MsgBox(s_s1, MsgBoxStyle.Exclamation, s_s2)
    End Sub

    Private Sub frmScan_Closing(ByVal sender As Object, _
                            ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles MyBase.Closing
        ' End_Scan is set before the threads are aborted, so a job1 that is ending does not raise
        ' Complete1 while the form is closing; on the .NET Framework the abort still runs job1's
        ' Finally block.
        End_Scan = True
        If Thread1 IsNot Nothing Then
            Thread1.Abort()
        End If
        If Thread2 IsNot Nothing Then
            Thread2.Abort()
        End If

    End Sub
    ''' <summary>
    ''' k is both the code written at the start of the log file line and the image index of the new
    ''' list row. The file is written first, then the row is inserted at index 0 so the newest event
    ''' shows at the top.
    ''' </summary>
    Private Sub add_l(ByVal k As Integer)


        Dim s(2) As String
        add_file(k)
        s(0) = add_xx21()
        s(1) = add_xx22()
        s(2) = s_wr

        item1 = New ListViewItem(s, k)
        l_scan.Items.Insert(0, item1)

    End Sub

    ''' <summary>
    ''' Public entry points take a message with its image index, and a progress value for pgb1.
    ''' </summary>
    Public Sub J1Handler2(ByVal s As String, ByVal kk1 As Integer)
        s_wr = s
        add_l(kk1)
    End Sub
    Public Sub J1Handler3(ByVal kk1 As Integer)
        pgb1.Value = kk1
    End Sub

    Private Sub scan_all()
        Button2.Enabled = False
        C_Arr_i = 0
        C_Arr_j = 0
        C_ArrD_i = 0
        ' With no computers counted in i_Comp, the pass ends at once without scanning.
        If i_Comp > 0 Then
            If Arr_dom(C_ArrD_i) = "" Then
                ' Skips leading rows whose domain and first computer are both empty, up to i_Dom.
                Do While Arr_dom(C_ArrD_i) = "" And C_ArrD_i <= i_Dom And _
                    Arr_comp(C_ArrD_i, C_Arr_j) = ""
                    C_ArrD_i += 1
                Loop
            End If
            ' Start the pass at the first domain row that has a non-empty first computer. If none
            ' is found, nothing is scanned and the pass ends at once.
            If Arr_dom(C_ArrD_i) <> "" Then
                C_Arr_i = C_ArrD_i
                If Arr_comp(C_Arr_i, C_Arr_j) = "" Then

                    ' Skips rows that have a domain name but no first computer.
                    Do While C_ArrD_i <= i_Dom And Arr_comp(C_ArrD_i, C_Arr_j) = ""
                        C_ArrD_i += 1
                    Loop
                End If
                C_Arr_i = C_ArrD_i
                If Arr_comp(C_Arr_i, C_Arr_j) <> "" Then

                    comp_Sn = Arr_comp(C_Arr_i, C_Arr_j)
                    s_wr = sm_d5 + " " + comp_Sn
                    add_l(0)
                    Timer2.Interval = n_tmr * nup2.Value
                    Timer2.Start()
                    ThreadStart1()
                Else
                    endOfLan()
                End If
            Else
                endOfLan()
            End If
        Else
            endOfLan()
        End If
    End Sub
    ''' <summary>
    ''' Selects each third-level node in turn and starts a scan for it. Unlike Button2 it does not
    ''' start Timer2 or set All, so J1Handler1 does not chain from these scans.
    ''' </summary>
    Private Sub scan_all1()
        Dim n1, n2, n3 As TreeNode
        For Each n1 In viewPC.Nodes
            For Each n2 In n1.Nodes
                For Each n3 In n2.Nodes
                    viewPC.SelectedNode = n3
                    viewPC.Select()
                    If viewPC.SelectedNode IsNot Nothing Then
                        If Not viewPC.SelectedNode.Parent Is Nothing Then
                            If Not viewPC.SelectedNode.Parent.Parent Is Nothing Then
                                comp_Sn = viewPC.SelectedNode.Text.Trim()
                                If comp_Sn <> "" Then
                                    Button2.Enabled = False
                                    s_wr = sm_d5 + " " + comp_Sn
                                    add_l(0)
                                    ThreadStart1()
                                Else
                                    mes()
                                End If
                            Else
                                mes()
                            End If
                        Else
                            mes()
                        End If
                    Else
                        mes()
                    End If

                Next n3
            Next n2
        Next n1
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
        Handles Button3.Click
        ' All is cleared before the abort so J1Handler1 does not start another computer; the stop
        ' is logged with image index 5.
        All = False
        Button1.Enabled = True
        Button2.Enabled = True
        If Thread1 IsNot Nothing Then
            Thread1.Abort()
        End If
        If Thread2 IsNot Nothing Then
            Thread2.Abort()
        End If
        pgb1.Value = 0
        pgb2.Value = 0
        s_wr = sm_d9
        add_l(5)
        Button3.Enabled = False
        viewPC.Select()
        test_b4()
    End Sub

    Private Sub viewPC_MouseDown(ByVal sender As Object, _
                             ByVal e As System.Windows.Forms.MouseEventArgs) _
                             Handles viewPC.MouseDown
        ' Selects the node under the pointer for any mouse button, so a right-click also changes
        ' SelectedNode before the buttons are checked.
        mySelectedNode = viewPC.GetNodeAt(e.X, e.Y)
        If mySelectedNode IsNot Nothing Then
            viewPC.SelectedNode = mySelectedNode
            viewPC.Select()
        End If
    End Sub
    Private Sub viewPC_AfterSelect(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.TreeViewEventArgs) _
                                  Handles viewPC.AfterSelect
        test_b4()
    End Sub
    ''' <summary>
    ''' Button4 (view) and Button5 (delete) are enabled only for a computer node whose saved file
    ''' Cfk_dir\name+r exists, and only while no scan is running (Button3 disabled).
    ''' </summary>
    Private Sub test_b4()
        Button4.Enabled = False
        Button5.Enabled = False
        If viewPC.SelectedNode IsNot Nothing Then
            If Not viewPC.SelectedNode.Parent Is Nothing Then
                If Not viewPC.SelectedNode.Parent.Parent Is Nothing Then
                    If System.IO.File.Exists(Cfk_dir + "\" + viewPC.SelectedNode.Text.Trim() & r) Then
                        If Not Button3.Enabled Then
                            Button4.Enabled = True
                            Button5.Enabled = True
                        Else
                            Button4.Enabled = False
                            Button5.Enabled = False
                        End If
                    End If
                End If
            End If
        End If
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) _
        Handles Button4.Click
        If viewPC.SelectedNode IsNot Nothing Then
            If Not viewPC.SelectedNode.Parent Is Nothing Then
                If Not viewPC.SelectedNode.Parent.Parent Is Nothing Then
                    ' n_Comp holds the node text only while the modal frmShowCfk is open and is
                    ' cleared once ShowDialog returns.
                    n_Comp = viewPC.SelectedNode.Text.Trim()
                    Dim F As New frmShowCfk
                    F.ShowDialog(Me)
                    n_Comp = ""
                    viewPC.Select()
                End If
            End If
        End If

    End Sub
    Private Sub test_line1()
        ' Shows a message once Cur_Line1 passes Max_ArrChan.
        If Cur_Line1 > Max_ArrChan Then
            MsgBox("ok")

        End If
    End Sub
    Private Sub init_data()

        ' Array.Clear on a two-dimensional array counts elements across all dimensions in row
        ' order, so the length covers whole rows and not one dimension.
        Array.Clear(Proc_Data, 0, 12)

        Array.Clear(Arr_Data, 0, 156)
        ' Each row is one hardware or network category; column 3 holds the "changed" text, column
        ' 4 the "found" text and column 5 the "not found" text.
        Arr_Data(0, 3) = "Изменено имя компьютера"
        Arr_Data(0, 4) = "Найдено имя компьютер"
        Arr_Data(0, 5) = "Не найдено имя компьютера"
        Arr_Data(1, 3) = "Смена пользователя"
        Arr_Data(1, 4) = "Найден пользователь"
        Arr_Data(1, 5) = "Не найден пользователь"
        Arr_Data(2, 3) = "Смена домена"
        Arr_Data(2, 4) = "Найден домен"
        Arr_Data(2, 5) = "Не найден домен"
        Arr_Data(3, 3) = "Изменён размер памяти"
        Arr_Data(3, 4) = "Найдена память"
        Arr_Data(3, 5) = "Не найдена память"
        Arr_Data(4, 3) = "Смена материнской платы"
        Arr_Data(4, 4) = "Найдена материнская плата"
        Arr_Data(4, 5) = "Не найдена материнская плата"
        Arr_Data(5, 3) = "Смена Bios"
        Arr_Data(5, 4) = "Найден Bios"
        Arr_Data(5, 5) = ("Не найден Bios")
        Arr_Data(6, 3) = "Замена процессора"
        Arr_Data(6, 4) = "Найден процессор"
        Arr_Data(6, 5) = "Не найден процессор"

        ' Proc_Data row 0 repeats the processor texts of Arr_Data row 6.
        Proc_Data(0, 3) = "Замена процессора"
        Proc_Data(0, 4) = "Найден процессор"
        Proc_Data(0, 5) = "Не найден процессор"
        Arr_Data(7, 3) = "Замена сетевой карты"
        Arr_Data(7, 4) = "Найдена сетевая карта"
        Arr_Data(7, 5) = "Не найдена сетевая карта"
        Arr_Data(8, 3) = "Смена IP адреса"
        Arr_Data(8, 4) = "Найден IP адрес"
        Arr_Data(8, 5) = "Не найден IP адрес"
        Arr_Data(9, 3) = "Смена MAC адреса"
        Arr_Data(9, 4) = "Найден MAC адрес"
        Arr_Data(9, 5) = "Не найден MAC адрес"
        Arr_Data(10, 3) = "Смена DHCP сервера"
        Arr_Data(10, 4) = "Найден DHCP сервер"
        Arr_Data(10, 5) = "Не найден DHCP сервер"
        Arr_Data(11, 3) = "Смена версий"
        Arr_Data(11, 4) = "Найдена"
        Arr_Data(11, 5) = "Не найдена"
        Arr_Data(12, 3) = "Замена видеокарты"
        Arr_Data(12, 4) = "Найдена видеокарта"
        Arr_Data(12, 5) = "Не найдена видеокарта"

        Arr_Data(13, 3) = "Смена монитора"
        Arr_Data(13, 4) = "Найден монитор"
        Arr_Data(13, 5) = "Не найден монитор"

        Arr_Data(14, 3) = "Замена мыши"
        Arr_Data(14, 4) = "Найдена мышь"
        Arr_Data(14, 5) = "Не найдена мышь"

        Arr_Data(15, 3) = "Замена клавиатуры"
        Arr_Data(15, 4) = "Найдена клавиатура"
        Arr_Data(15, 5) = "Не найдена клавиатура"

        Arr_Data(16, 3) = "Замена звуковой карты"
        Arr_Data(16, 4) = "Найдена звуковая карта"
        Arr_Data(16, 5) = "Не найдена звуковая карта"

        Arr_Data(17, 3) = "Замена CDROM"
        Arr_Data(17, 4) = "Найден CDROM"
        Arr_Data(17, 5) = "Не найден CDROM"

    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button5.Click
        Dim F As Boolean
        If viewPC.SelectedNode IsNot Nothing Then
            If Not viewPC.SelectedNode.Parent Is Nothing Then
                If Not viewPC.SelectedNode.Parent.Parent Is Nothing Then

                    ' Asks for confirmation with s3 and the file name, and deletes only on OK; a
                    ' failed delete is ignored, and test_b4 then shows whether the file is still
                    ' there.
                    If System.IO.File.Exists(Cfk_dir + "\" + viewPC.SelectedNode.Text.Trim() & r) Then
                        F = MsgBox(s3 & " " & viewPC.SelectedNode.Text.Trim() & r, _
                         MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, s4) = _
                        MsgBoxResult.Ok
                        If F Then
                            Try
                                System.IO.File.Delete(Cfk_dir + "\" + viewPC.SelectedNode.Text.Trim() & r)
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                    test_b4()
                    viewPC.Select()


                End If
            End If
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, _
                          ByVal e As System.EventArgs) _
                        Handles Timer1.Tick
        Dim t As Boolean, s As String, last_Scan As Date
        ' Automatic scans start only when idle (Button1 and Button2 enabled, Button3 disabled) and
        ' CheckBox1 is checked.
        If Button1.Enabled And Button2.Enabled Then
            If Not Button3.Enabled Then
                t = False
                If CheckBox1.Checked Then

                    s = GetSetting(MyName, MySection, name4, "")
                    ' With no saved time, an automatic scan never starts; a saved value that
                    ' cannot be converted to a date also skips the check.
                    If s <> "" Then
                        Try
                            last_Scan = s
                        Catch ex As Exception
                            t = True
                        End Try
                        If Not t Then
                            ' Example: last scan at 08:00 with nup1 at 6 hours starts the scan on
                            ' the first tick at or after 14:00.
                            If last_Scan.AddHours(nup1.Value) <= Now Then
                                begin_scan()

                            End If
                        End If
                    End If

                End If
            End If
        End If
    End Sub
    Private Sub save_time()
        SaveSetting(MyName, MySection, name4, Now.ToString)
    End Sub
    ''' <summary>
    ''' The start time is saved before the scan begins, so the next Timer1 tick measures the
    ''' interval from this scan.
    ''' </summary>
    Private Sub begin_scan()
        All = True
        pgb2.Value = 0
        save_time()
        add_dom()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) _
                       Handles CheckBox1.CheckedChanged
        ' The checkbox state is saved as True/False text; nup1 can only be changed while automatic
        ' scanning is on.
        SaveSetting(MyName, MySection, name5, CheckBox1.Checked.ToString)
        If CheckBox1.Checked Then
            nup1.Enabled = True
        Else
            nup1.Enabled = False
        End If
    End Sub

    Private Sub nup1_ValueChanged(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) _
                     Handles nup1.ValueChanged
        SaveSetting(MyName, MySection, name6, nup1.Value.ToString)
    End Sub
    ''' <summary>
    ''' Creates the log file if it is missing, then appends one line "k timestamp message", for
    ''' example "4 05.03.&lt;year&gt; 09:07:03 " followed by s_wr. FileShare.ReadWrite lets other
    ''' readers and writers open the log at the same time.
    ''' </summary>
    Private Sub add_file(ByVal k As Integer)
        Dim s As String


        s = Log_Dir + "\" + Log_Name
        If Not System.IO.File.Exists(s) Then
            Fl1 = New FileInfo(s)
            Swl = Fl1.CreateText
            Swl.Close()
        End If

        Fsl = New FileStream(s, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
        Sw1 = New StreamWriter(Fsl)
        Sw1.WriteLine(k.ToString + " " + add_xx() + s_wr)
        Sw1.Close()
    End Sub


    Private Sub l_scan_ColumnClick(ByVal sender As Object, _
                              ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
       Handles l_scan.ColumnClick
        ' Setting ListViewItemSorter makes the ListView sort its rows at once with a comparer for
        ' the clicked column index.
        l_scan.ListViewItemSorter = New ListViewItemComparer(e.Column)
    End Sub

    Private Sub clearIml1()
        txtNameIP.Text = EmptyString
        txtIP1.Text = EmptyString
        txtIP2.Text = EmptyString
        txtIP3.Text = EmptyString
        txtIP4.Text = EmptyString
        txtIP5.Text = EmptyString
        txtIP6.Text = EmptyString
        txtIP7.Text = EmptyString
        txtIP8.Text = EmptyString
    End Sub

    ''' <summary>
    ''' Checks one address part box: empty text is allowed, a number outside 0..255 or text that
    ''' cannot be converted shows the range message and Undo returns the last edit. Example: "300"
    ''' fails the range test, and "abc" fails the conversion and goes to the Catch branch.
    ''' </summary>
    Sub RefrTxtIP(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Kod_cod As Integer, t As TextBox = sender
        If t.Text = EmptyString Then
        Else
            Try
                Kod_cod = t.Text
                If Kod_cod >= 0 And Kod_cod <= 255 Then
                Else
                    MsgBox("Диапазон допустимых значений от 0 до 255.", _
                        MsgBoxStyle.Exclamation, _
                        "Ошибка, неправильное число ...")
                    t.Undo()
                    t.Focus()
                End If

            Catch ex As Exception
                MsgBox("Диапазон допустимых значений от 0 до 255.", _
                        MsgBoxStyle.Exclamation, _
                        "Ошибка, неправильное число ...")
                t.Undo()
                t.Focus()
            Finally
            End Try
        End If
    End Sub


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim Lv As ListViewItem

        Try
            ' The DataSet is cleared first, so it holds only the new row while the update runs.
            ds.Clear()
        Catch ex As Exception
        End Try

        dr = ds.Tables("tblIP").NewRow
        ' add_tmp receives the row and its key column before any other field is filled.
        add_tmp(dr, "fldKodIP")


        dr("fldNameIP") = txtNameIP.Text.Trim
        dr("fldIP1") = txtIP1.Text.Trim
        dr("fldIP2") = txtIP2.Text.Trim
        dr("fldIP3") = txtIP3.Text.Trim
        dr("fldIP4") = txtIP4.Text.Trim

        dr("fldIP5") = txtIP5.Text.Trim
        dr("fldIP6") = txtIP6.Text.Trim
        dr("fldIP7") = txtIP7.Text.Trim
        dr("fldIP8") = txtIP8.Text.Trim

        dr("fldIP") = checkIP.Checked


        add_Row(ds, dr, "tblIP", "fldKodIP")

        ' TypeOfVersion picks the adapter: "0" updates through da, "1" through daSQL.
        If TypeOfVersion = "0" Then
            update_table(ds, da, "tblIP", "fldKodIP", dr, True, 1)

        End If

        If TypeOfVersion = "1" Then
            update_table(ds, daSQL, "tblIP", "fldKodIP", dr, 1)

        End If




        Dim s(6) As String
        s(0) = loadText(dr, "fldNameIP")
        s(1) = String.Concat(loadText(dr, "fldIP1").ToString.Trim, ".", _
                             loadText(dr, "fldIP2").ToString.Trim, ".", _
                             loadText(dr, "fldIP3").ToString.Trim, ".", _
                             loadText(dr, "fldIP4").ToString.Trim)

        s(2) = String.Concat(loadText(dr, "fldIP5").ToString.Trim, ".", _
            loadText(dr, "fldIP6").ToString.Trim, ".", _
            loadText(dr, "fldIP7").ToString.Trim, ".", _
            loadText(dr, "fldIP8").ToString.Trim)
        s(3) = IIf(dr("fldIP") = True, "Да", "Нет")
        s(4) = dr("fldChange")
        s(5) = dr("fldUser")
        s(6) = dr("fldOperator")


        Lv = New ListViewItem(s, 0)
        ' The key is kept in Tag so the list row can be matched to its tblIP record.
        Lv.Tag = dr("fldKodIP")

        lsv1.Items.Add(Lv)
        Lv.Selected = True
        lsv1.Select()
    End Sub

End Class
