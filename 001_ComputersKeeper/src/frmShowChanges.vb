' Shows the configuration changes recorded for one computer (n_Comp) over a date range, in a
' four-column ListView. add_changes scans the change files in Cfk_dir and feeds each non-blank
' line first to section, which sets begin_section and Name_Section, and then to fill. The
' constructor loads today's changes; Button1 reloads them for the range in the d_X1/d_X2 pickers.
' The period buttons open frmPeriod, which hands back its result through the shared EnablePeriod,
' d_x1Per and d_x2Per values.
Imports System.IO
Partial Public Class frmShowChanges
    Inherits Computers_Keeper.parent
    Private iml2 As ImageList
    Public F2 As FileInfo
    Public F As FileInfo
    Private Sr As StreamWriter
    Private Sw As StreamWriter
    ''' <summary>
    ''' Sorts rows by the plain text of one subitem, so dates and times sort as strings, not by
    ''' value; column 0 is the item text itself.
    ''' </summary>
    Public Class ListViewItemComparer
        Implements IComparer
        Public col As Integer
        Public Sub New()
            col = 0
        End Sub
        Public Sub New(ByVal column As Integer)
            col = column
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Return String.Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
        End Function
    End Class

    Private s1 As String = "Период изменений : "
    Private s2 As String = "Дата"
    Private s3 As String = "Время"
    Private s4 As String = "Компьютер"
    Private s5 As String = "Изменения"
    Private s6 As String = "Папка файлов конфигураций не найдена."
    Private s7 As String = "Внимание ..."
    Private s8 As String = "Вы действительно хотите удалить изменения" & Chr(13) & "конфигурации за период : "
    Private s9 As String = "Изменения конфигурации"

    'Открытие секции
    Private begin_section As Boolean = False
    Private Name_Section As String = ""
    Private Name_Par As String = ""
    Private Value_Par As String = ""
    Private kod_P As Integer = 0
    Private dx As Date
    Private dxt As Date
    Private s(3) As String
    Private itm1 As ListViewItem
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        init_comp()
        AddHandler Button2.Click, AddressOf Button2_Click
    End Sub

    Private Sub init_comp()
        Me.Text = s9 & " " & n_Comp.Trim
        iml2 = New ImageList
        ' Images are added in order, so p1 to p4 become indexes 0 to 3 in the list.
        iml2.Images.Add(p1.Image)
        iml2.Images.Add(p2.Image)
        iml2.Images.Add(p3.Image)
        iml2.Images.Add(p4.Image)
        set_perN(d_X1, d_X2)
        lsw1.SmallImageList = iml2
        lsw1.View = View.Details
        Me.Label3.Text = Me.s1 + IIf(d_X1.Checked, d_X1.Value.ToShortDateString, " ") + " - " + d_X2.Value.ToShortDateString
        Me.lsw1.Columns.Add(s2, 80, HorizontalAlignment.Center)
        Me.lsw1.Columns.Add(s3, 65, HorizontalAlignment.Center)
        Me.lsw1.Columns.Add(s4, 120, HorizontalAlignment.Center)
        Me.lsw1.Columns.Add(s5, 900, HorizontalAlignment.Left)
        add_changes(Today, Today)
        ' A user outside the admin group loses Button2 if either the modify or the delete
        ' permission is missing.
        If NameGr <> Str_Name_Adm Then
            If Not PEnableMod Then Button2.Enabled = False
            If Not PEnableDele Then Button2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the list from scratch for the range d1 to d2; a missing folder only shows a warning
    ''' and leaves the current rows in place.
    ''' </summary>
    Private Sub add_changes(ByVal d1 As Date, ByVal d2 As Date)
        Try
            Dim s As String
            Dim file_n As String
            If Directory.Exists(Cfk_dir) Then
                Me.lsw1.Items.Clear()
                Dim i As Integer
                For Each file_n In Directory.GetFiles(Cfk_dir, "*" & r)
                    ' The computer name is the file name between the last separator and the suffix
                    ' r, so "...\PC1" & r yields "PC1", matched case-insensitively; a blank n_Comp
                    ' accepts every file.
                    i = file_n.LastIndexOf(IO.Path.DirectorySeparatorChar)
                    If n_Comp.Trim = "" Or file_n.Substring(i + 1, file_n.Length - i - r.Length - 1).ToUpper = n_Comp.Trim.ToUpper Then
                        If File.Exists(file_n) Then
                            begin_section = False
                            F2 = New FileInfo(file_n)
                            Dim s1 As StreamReader = F2.OpenText
                            s = s1.ReadLine
                            ' A file is read only if its first line contains ProgID, ignoring
                            ' case; otherwise it is skipped.
                            If s IsNot Nothing AndAlso s.ToUpper.IndexOf(ProgID.ToUpper) >= 0 Then
                                While s1.Peek > -1
                                    s = s1.ReadLine.Trim
                                    If s <> "" Then
                                        ' section must run before fill so that begin_section and
                                        ' Name_Section reflect the current line.
                                        Call section(s)
                                        Try
                                            ' An error in one line is ignored, so a bad line does
                                            ' not stop the rest of the file from loading.
                                            Call fill(s, d1, d2, file_n)
                                        Catch ex As Exception
                                        End Try
                                    End If
                                End While
                            End If
                            s1.Close()
                        End If
                    End If
                Next
            Else
                MsgBox(s6, MsgBoxStyle.Exclamation, s7)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, s7)
        End Try
    End Sub
    ''' <summary>
    ''' A line opens a section only if it contains add_S1, add_S2 and add_B. If the c_Sect key sits
    ''' between the two markers, the section is named c_Sect; otherwise it gets an empty name. Any
    ''' other line clears begin_section.
    ''' </summary>
    Private Sub section(ByVal s1 As String)
        begin_section = False
        Dim Str_Key As String = c_Sect
        If s1.IndexOf(add_S1 & Str_Key & add_S2) >= 0 And s1.IndexOf(add_B) >= 0 Then
            begin_section = True
            Name_Section = Str_Key
        ElseIf s1.IndexOf(add_S1) >= 0 And s1.IndexOf(add_S2) >= 0 And s1.IndexOf(add_B) >= 0 Then
            begin_section = True
            Name_Section = ""
        Else
            begin_section = False
        End If
    End Sub
    ''' <summary>
    ''' Splits "name&lt;sep&gt;value" at the first occurrence of the upper-cased add_S and trims the
    ''' value; without a separator both parts become empty.
    ''' </summary>
    Private Sub set_par1(ByVal s As String)
        Dim i2 As Integer = s.IndexOf(add_S.ToUpper)
        If i2 >= 0 Then
            Me.Name_Par = s.Substring(0, i2)
            Me.Value_Par = s.Substring(i2 + add_S.Length).Trim
        Else
            Me.Name_Par = ""
            Me.Value_Par = ""
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim dx1 As Date
            ' An unchecked start picker means no lower bound is chosen, so d_Def is used;
            ' ToShortDateString followed by CDate drops the time of day from both ends.
            If Not d_X1.Checked Then
                dx1 = d_Def
            Else
                dx1 = CDate(d_X1.Value.ToShortDateString)
            End If
            Me.Label3.Text = Me.s1 + IIf(d_X1.Checked, d_X1.Value.ToShortDateString, " ") + " - " + d_X2.Value.ToShortDateString
            add_changes(dx1, CDate(d_X2.Value.ToShortDateString))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lsw1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsw1.ColumnClick
        Me.lsw1.ListViewItemSorter = New ListViewItemComparer(e.Column)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' The flag is cleared before the dialog so that a stale True cannot apply a period the
        ' user cancelled; it is cleared again afterwards for the next caller.
        EnablePeriod = False
        Dim Frm As New frmPeriod
        Frm.ShowDialog(Me)
        Frm.Dispose()
        If EnablePeriod Then
            d_X1.Value = d_x1Per
            d_X1.Checked = True
            ' The end of the range is assigned through the Text property as a string, unlike the
            ' start, which is set through Value.
            d_X2.Text = CStr(d_x2Per)
        End If
        EnablePeriod = False
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        EnablePeriod = False
        Dim Frm As New frmPeriod
        Frm.ShowDialog(Me)
        Frm.Dispose()
        If EnablePeriod Then
            ' Same period dialog, but its result goes to the c_dx1/c_dx2 pickers instead of the
            ' list range.
            c_dx1.Value = d_x1Per
            c_dx1.Checked = True
            c_dx2.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Call show_html(instr_fileChange)
    End Sub
End Class
