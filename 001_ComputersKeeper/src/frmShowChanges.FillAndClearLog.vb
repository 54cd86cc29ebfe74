Imports System.IO
Partial Public Class frmShowChanges
    Inherits Computers_Keeper.parent

    ' A change line reads "<what> = dd.MM.yyyy HH:mm:ss <change>" (frmScan.test).
    Private Function get_date(ByVal s As String) As Boolean
        ' Relies on set_par1 to fill Name_Par and Value_Par from s; the value must start with the
        ' 19-character stamp "dd.MM.yyyy HH:mm:ss". Shorter values or a bad stamp return False, so
        ' a caller's date test fails before dx is read.
        set_par1(s)
        If Value_Par.Length < 19 Then Return False
        If Not Date.TryParseExact(Value_Par.Substring(0, 19), "dd.MM.yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dxt) Then Return False
        ' dx keeps only the day, for the inclusive range checks. dxt keeps the full timestamp,
        ' which fill uses for the time column.
        dx = dxt.Date
        Return True
    End Function

    Private Sub fill(ByVal s As String, ByVal d1 As Date, ByVal d2 As Date, ByVal file_n As String)
        ' kod_P remembers, across calls, whether the current section is the change section. Lines
        ' are shown only while it is 1 and their day falls within d1..d2, both ends included.
        If begin_section Then
            kod_P = IIf(Name_Section = c_Sect, 1, 0)
        ElseIf kod_P = 1 AndAlso get_date(s) AndAlso dx >= d1 AndAlso dx <= d2 Then
            Me.s(0) = dx.ToShortDateString
            Me.s(1) = dxt.ToLongTimeString
            Me.s(2) = Path.GetFileNameWithoutExtension(file_n)
            ' Substring(19) drops the timestamp, leaving only the change text after it.
            Me.s(3) = Name_Par.Trim & " : " & Value_Par.Substring(19).Trim
            itm1 = New ListViewItem(Me.s, 0)
            Me.lsw1.Items.Add(itm1)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Without a checked start date, the range begins at d_Def.
        Dim dx1 As Date = d_Def
        If c_dx1.Checked Then dx1 = c_dx1.Value.Date
        Dim dx2 As Date = c_dx2.Value.Date
        If MsgBox(s8 & IIf(c_dx1.Checked, c_dx1.Value.ToShortDateString, " ") & " - " & c_dx2.Value.ToShortDateString, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, s7) <> MsgBoxResult.Ok Then Exit Sub
        If Not Directory.Exists(Cfk_dir) Then
            MsgBox(s6, MsgBoxStyle.Exclamation, s7)
            Exit Sub
        End If
        ' With n_Comp blank, every matching file is cleared. Otherwise only the file whose name,
        ' ignoring case, equals n_Comp is cleared.
        For Each file_n As String In Directory.GetFiles(Cfk_dir, "*" & r)
            If n_Comp.Trim = "" Or Path.GetFileNameWithoutExtension(file_n).ToUpper = n_Comp.Trim.ToUpper Then
                F = New FileInfo(file_n)
                ' All lines are read before the StreamWriter opens with append False, because
                ' opening it empties the file.
                Dim lines() As String = File.ReadAllLines(F.FullName)
                ' The section name is reset for each file so the previous file's last section does
                ' not carry over.
                Name_Section = ""
                Sw = New StreamWriter(F.FullName, False)
                For Each ln As String In lines
                    ' Non-blank lines go to section before the keep test, which reads
                    ' begin_section and Name_Section. Blank lines and section headers are always
                    ' written back.
                    If ln.Trim <> "" Then section(ln.Trim)
                    ' Only entries of the change section dated within the period are dropped.
                    If Not (ln.Trim <> "" AndAlso Not begin_section AndAlso Name_Section = c_Sect AndAlso get_date(ln.Trim) AndAlso dx >= dx1 AndAlso dx <= dx2) Then
                        Sw.WriteLine(ln)
                    End If
                Next
                Sw.Close()
            End If
        Next
        ' Button1_Click is called again so the list shows the rewritten logs.
        Button1_Click(sender, e)
    End Sub

End Class
