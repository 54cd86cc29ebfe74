' Searches text files in the folder Cfk_dir for configured events and lists each hit. The
' constructor loads every tblCfkEvent row into ds1 to fill cmb1 and the parallel code array
' arrCfk, and gives ds2 an empty tblEvent table. TypeOfVersion chooses the OleDb objects ("0") or
' the SqlClient objects ("1"), and every later query uses the same branch. Button1_Click reloads
' ds1 with the chosen configuration and reads each file with that configuration's extension and
' encoding. A line that starts with the marker fldRasd1 switches the rule set held in ds2, and
' every other line is tested against the active rules. Each match becomes a row of lsv1, which
' ListViewItemComparer sorts by the clicked column.
Option Strict Off
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class frmSeekEvent
    Inherits parent

#Region " Vars "
    ''' <summary>
    ''' Each hit adds its own icon here, and its list item refers to it by index, which is the index
    ''' of the image added last at that moment.
    ''' </summary>
    Private iml1 As ImageList ' для компонента списковых ссылок на иконки событий
    ''' <summary>
    ''' Header texts for the name, file and value columns of lsv1.
    ''' </summary>
    Private s1 As String = "Название"
    Private s2 As String = "Файл"
    Private s3 As String = "Значение"

    'ДАННЫЕ
    Private ds1 As DataSet
    ''' <summary>
    ''' Holds the tblEvent rules for the header line met most recently; they stay active until
    ''' another header replaces them, even across file boundaries.
    ''' </summary>
    Private ds2 As DataSet
    Private dr1 As DataRow
    Private dr2 As DataRow
    'ADO
    'Oledb
    Private c1 As OleDbConnection
    Private da1 As OleDbDataAdapter
    Private da2 As OleDbDataAdapter
    Private cb1 As OleDbCommandBuilder
    Private cb2 As OleDbCommandBuilder

    'SQL
    Private cSQL1 As SqlConnection
    Private daSQL1 As SqlDataAdapter
    Private daSQL2 As SqlDataAdapter
    Private cbSQL1 As SqlCommandBuilder
    Private cbSQL2 As SqlCommandBuilder

    'массивы
    Private arrCfk(20000) As String

    'файлы
    Private Sr As System.IO.StreamReader
    ''' <summary>
    ''' The current line of the file being scanned, already trimmed.
    ''' </summary>
    Private S_r As String
#End Region

    Public Sub New()

        MyBase.New()
        InitializeComponent()
        ' Runs after InitializeComponent because it configures lsv1 and cmb1, which are created
        ' there.
        init_comp()
    End Sub


    Private Sub init_comp()

        iml1 = New ImageList
        lsv1.SmallImageList = iml1

        lsv1.View = View.Details
        lsv1.Columns.Add(s1, 170, HorizontalAlignment.Left)
        lsv1.Columns.Add(s2, 170, HorizontalAlignment.Left)
        lsv1.Columns.Add(s3, 700, HorizontalAlignment.Left)

        'ds1
        ds1 = New DataSet
        ' Only "0" and "1" are handled; with any other value ds1 and ds2 get no tables, and
        ' Tables(0) below raises an error.
        If TypeOfVersion = "0" Then
            c1 = New OleDbConnection(S_Con)
            da1 = New OleDbDataAdapter(" select * from tblCfkEvent ", c1)
            cb1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds1)
        End If
        If TypeOfVersion = "1" Then
            cSQL1 = New SqlConnection(S_Con1)
            daSQL1 = New SqlDataAdapter(" select * from tblCfkEvent ", cSQL1)
            cbSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds1, "tblCfkEvent")
        End If
        'ds2
        ds2 = New DataSet
        If TypeOfVersion = "0" Then
            da2 = New OleDbDataAdapter(" select * from tblEvent where fldKodEvent='xxx' ", c1)
            cb2 = New OleDbCommandBuilder(da2)
            da2.Fill(ds2)
        End If
        If TypeOfVersion = "1" Then
            daSQL2 = New SqlDataAdapter(" select * from tblEvent where fldKodEvent='xxx' ", cSQL1)
            cbSQL2 = New SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds2, "tblEvent")
        End If
        ds2.Tables(0).Rows.Clear()
        cmb1.Enabled = False
        Dim i As Integer = 0
        ' Item i of the combo and arrCfk(i) come from the same row, which lets Button1_Click turn
        ' SelectedIndex into a code.
        For Each dr1 In ds1.Tables(0).Rows
            cmb1.Items.Add(dr1.Item("fldName"))
            arrCfk(i) = CType(dr1.Item("fldKodCfkE"), String)
            i += 1
        Next
        'Selected
        Dim f1 As Boolean = False
        If cmb1.Items.Count > 0 Then
            cmb1.Enabled = True
            ' Restores the name saved by the Closing handler; if no name was saved or it is no
            ' longer listed, the first item is selected.
            Dim s_Sel As String = GetSetting(MyName, MySection, name12, "")
            If s_Sel <> "" Then
                If cmb1.Items.Count > 0 Then
                    For i = 0 To cmb1.Items.Count - 1
                        If cmb1.Items(i) = s_Sel Then
                            cmb1.SelectedIndex = i
                            f1 = True
                            Exit For
                        End If
                    Next
                End If
            End If
            If f1 = False Then
                cmb1.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub frmSeekEvent_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Stores the shown name rather than the code, so the choice is restored only while the
        ' configuration keeps its name.
        SaveSetting(MyName, MySection, name12, cmb1.SelectedItem)
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        lsv1.Items.Clear()
        Me.Cursor = Cursors.WaitCursor
        Dim j As Integer = 0 ' для счетчика количества
        Dim i As Integer = 0 'счетчик для инициализации прогрессы
        Dim fName As String  'название файла
        Dim s_m(3) As String ' вспомогат.
        Dim s_c As String 'события со строки из файла
        Dim f1 As Boolean = False
        Dim b1() As Byte = New Byte(1500) {}
        Dim s1_ob As String
        Dim d1, d2 As Double
        Dim s_f As String
        Dim s_v As String
        Try
            If System.IO.Directory.Exists(Cfk_dir) Then ' проверка наличия основной папки
                Try
                    ' Clearing first means the filtered fill leaves only the chosen configuration,
                    ' so Rows(0) below is that configuration.
                    ds1.Tables(0).Rows.Clear()
                Catch
                End Try
                If TypeOfVersion = "0" Then
                    da1.SelectCommand.CommandText = " select * from tblCfkEvent where fldKodCfkE=? "
                    da1.SelectCommand.Parameters.Clear()
                    ' OleDb binds "?" placeholders by position, so the parameter name is only a
                    ' label; the SqlClient branch binds by the name @fldKodCfkE.
                    da1.SelectCommand.Parameters.AddWithValue("@fldKodCfkE", arrCfk(cmb1.SelectedIndex))
                    da1.Fill(ds1)
                End If
                If TypeOfVersion = "1" Then
                    daSQL1.SelectCommand.CommandText = " select * from tblCfkEvent where fldKodCfkE=@fldKodCfkE "
                    daSQL1.SelectCommand.Parameters.Clear()
                    daSQL1.SelectCommand.Parameters.AddWithValue("@fldKodCfkE", arrCfk(cmb1.SelectedIndex))
                    daSQL1.Fill(ds1, "tblCfkEvent")
                End If
                If ds1.Tables(0).Rows.Count > 0 Then
                    ' This first pass only counts matching files to size the progress bar, and the
                    ' second pass repeats the same GetFiles call. For example, fldF "log" gives
                    ' the pattern "*.log".
                    For Each file1 As String In System.IO.Directory.GetFiles(Cfk_dir, "*." + ds1.Tables(0).Rows(0).Item("fldF"))
                        j = j + 1
                    Next
                    pgb1.Value = 0
                    pgb1.Maximum = j
                    For Each file1 As String In System.IO.Directory.GetFiles(Cfk_dir, "*." + ds1.Tables(0).Rows(0).Item("fldF"))
                        i += 1
                        pgb1.Value = i
                        pgb1.Refresh()

                        If System.IO.File.Exists(file1) Then
                            ' fldCoding is matched against the constants sccc1 to sccc5; any other
                            ' value falls back to Encoding.Default.
                            Select Case ds1.Tables(0).Rows(0).Item("fldCoding").ToString
                                Case sccc1
                                    Sr = New System.IO.StreamReader(file1, System.Text.Encoding.Default)
                                Case sccc2
                                    Sr = New System.IO.StreamReader(file1, System.Text.Encoding.UTF8)
                                Case sccc3
                                    Sr = New System.IO.StreamReader(file1, System.Text.Encoding.UTF7)
                                Case sccc4
                                    Sr = New System.IO.StreamReader(file1, System.Text.Encoding.ASCII)
                                Case sccc5
                                    Sr = New System.IO.StreamReader(file1, System.Text.Encoding.Unicode)
                                Case Else
                                    Sr = New System.IO.StreamReader(file1, System.Text.Encoding.Default)
                            End Select
                            s_f = ds1.Tables(0).Rows(0).Item("fldRasd1")
                            Do While Sr.Peek > -1
                                S_r = Sr.ReadLine.Trim ' записали строку
                                If S_r <> "" Then
                                    ' A line that starts with the marker is a header, and its
                                    ' whole trimmed text becomes the fldGr key for the rules that
                                    ' apply to the lines after it. Before the first header of the
                                    ' first file ds2 is empty, so those lines match nothing.
                                    If S_r.IndexOf(s_f) = 0 Then
                                        Try
                                            ds2.Tables(0).Rows.Clear()
                                        Catch
                                        End Try
                                        If TypeOfVersion = "0" Then
                                            da2.SelectCommand.CommandText = " select * from tblEvent where fldGr=? "
                                            da2.SelectCommand.Parameters.Clear()
                                            da2.SelectCommand.Parameters.AddWithValue("@fldGr", S_r)
                                            da2.Fill(ds2)
                                        End If
                                        If TypeOfVersion = "1" Then
                                            daSQL2.SelectCommand.CommandText = " select * from tblEvent where fldGr=@fldGr "
                                            daSQL2.SelectCommand.Parameters.Clear()
                                            daSQL2.SelectCommand.Parameters.AddWithValue("@fldGr", S_r)
                                            daSQL2.Fill(ds2, "tblEvent")
                                        End If
                                    Else ' во вспомогат таблице выбираем = тру - события на поиск, если найдем, то - обрезаем !!!!!!!!!!!
                                        ' Each active rule is tested on its own, so one line can
                                        ' produce several list rows.
                                        For Each dr2 In ds2.Tables(0).Rows
                                            If dr2.Item("fldAct") = True Then ' только если включен
                                                If S_r.IndexOf(dr2.Item("fldPar")) >= 0 Then ' нашли разделитель за параметром
                                                    ' The value is the text after the first occurrence
                                                    ' of fldRazd. Example: line "Temp=72" with fldPar
                                                    ' "Temp" and fldRazd "=" gives "72".
                                                    s1_ob = S_r.Substring(S_r.IndexOf(dr2.Item("fldRazd")) + Len(dr2.Item("fldRazd")))
                                                    f1 = False
                                                    s_v = CType(dr2.Item("fldV"), String)
                                                    ' fldT selects the test. "=" and any unrecognised
                                                    ' value mean a substring match against fldV, while
                                                    ' ">" and "<" compare both sides as Double. Text
                                                    ' that does not convert is caught by the empty Catch
                                                    ' and leaves f1 False. Example: "72" with ">" and
                                                    ' fldV "50" gives 72 > 50, which is a hit.
                                                    Select Case dr2.Item("fldT").ToString
                                                        Case "="
                                                            If s1_ob.IndexOf(s_v) >= 0 Then
                                                                f1 = True
                                                            End If
                                                        Case ">"
                                                            Try
                                                                d1 = CType(s1_ob, Double)
                                                                d2 = CType(s_v, Double)
                                                                If d1 > d2 Then
                                                                    f1 = True
                                                                End If
                                                            Catch
                                                            End Try
                                                        Case "<"
                                                            Try
                                                                d1 = CType(s1_ob, Double)
                                                                d2 = CType(s_v, Double)
                                                                If d1 < d2 Then
                                                                    f1 = True
                                                                End If
                                                            Catch
                                                            End Try
                                                        Case Else
                                                            If s1_ob.IndexOf(s_v) >= 0 Then
                                                                f1 = True
                                                            End If
                                                    End Select
                                                    If f1 Then ' нашли строку, создали в list элемент
                                                        s_m(0) = CType(dr2.Item("fldName"), String)
                                                        ' Only the file name after the last path separator is
                                                        ' shown.
                                                        s_m(1) = file1.Substring(file1.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)
                                                        s_m(2) = s1_ob
                                                        ' fldImage must hold bytes that Image.FromStream can
                                                        ' read; otherwise the exception ends the whole
                                                        ' search through the outer Catch.
                                                        b1 = CType(dr2.Item("fldImage"), Byte())
                                                        Dim stream As New System.IO.MemoryStream(b1)
                                                        iml1.Images.Add(Image.FromStream(stream))
                                                        ' Count - 1 is the index of the image added on the
                                                        ' previous line, so the row shows the icon of its
                                                        ' own rule.
                                                        Dim it1 As New ListViewItem(s_m, iml1.Images.Count - 1)
                                                        lsv1.Items.Add(it1)
                                                        lsv1.Refresh()
                                                    End If
                                                End If
                                            End If
                                        Next
                                    End If
                                End If
                            Loop
                            Sr.Close()
                        End If
                    Next
                End If
            End If
        Catch
        Finally
            ' Closes the reader if an error left a file open. The outer Catch swallows the error,
            ' so the search simply stops and keeps the rows found so far.
            If Sr IsNot Nothing Then Sr.Close()
        End Try
        ' Resets the progress bar whether the search finished or stopped on an error.
        pgb1.Value = 0
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' Assigning a new comparer makes the ListView sort at once, always in ascending order of
        ' the clicked column.
        lsv1.ListViewItemSorter = New ListViewItemComparer(e.Column)
    End Sub

#Region " Class ListViewItemComparer "

    ''' <summary>
    ''' Orders ListView items by the text of the subitem at index col.
    ''' </summary>
    Class ListViewItemComparer
        Implements IComparer
        ''' <summary>
        ''' Subitem index to compare; the parameterless constructor uses 0, the name column.
        ''' </summary>
        Public col As Integer

        Public Sub New()
            col = 0
        End Sub
        Public Sub New(ByVal column As Integer)
            col = column
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' The comparison is by text, so numbers sort as strings: "100" comes before "9".
            Return String.Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
        End Function
    End Class

#End Region

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Passes instr_fileEvent to show_html.
        show_html(instr_fileEvent)
    End Sub
End Class
