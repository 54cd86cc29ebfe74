' Stand-in for the spreadsheet files behind the Excel and Calc stand-ins (Excel.vb, Calc.vb): an NPOI
' workbook read from .xls/.xlt (BIFF8) or .xlsx files and written in the format it was read in.
' A workbook the user is shown (Excel made Visible, a Calc document loaded without Hidden) that has no
' file of its own is written to the user's Documents folder as <template name><n>.xls, n the first
' free number, when it is shown and again whenever the program goes idle after a change.
' Also Marshal.ReleaseComObject for the calls without qualifier: these objects are not COM objects,
' so no reference count is there to release.
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Public Module OfficeMarshal
    Public Function ReleaseComObject(ByVal o As Object) As Integer
        If o Is Nothing Then Throw New ArgumentNullException("o")
        Return 0
    End Function
End Module

Friend Class OfficeBook
    Friend ReadOnly Wb As IWorkbook
    Friend Path As String
    Friend AutoSave As Boolean
    Friend Dirty As Boolean
    Friend ActiveSheet As ISheet
    Friend SelRow As Integer = 1, SelCol As Integer = 1
    Private ReadOnly Title As String
    Private ReadOnly DateStyles As New Dictionary(Of Short, ICellStyle)
    Private Shared ReadOnly Shown As New List(Of OfficeBook)
    Private Shared Hooked As Boolean

    ' file Nothing: a new empty workbook; copy: a new untitled workbook made from the file.
    Friend Sub New(ByVal file As String, ByVal copy As Boolean)
        If file Is Nothing Then
            Wb = New HSSFWorkbook()
            Wb.CreateSheet("Sheet1")
            Title = "Book"
        Else
            file = Local(file)
            Using s As New IO.FileStream(file, IO.FileMode.Open, IO.FileAccess.Read)
                Wb = WorkbookFactory.Create(s)
            End Using
            Title = IO.Path.GetFileNameWithoutExtension(file)
            If Not copy Then Path = file
        End If
        AutoSave = Path Is Nothing
        ActiveSheet = Wb.GetSheetAt(Wb.ActiveSheetIndex)
    End Sub

    Friend Shared Function Local(ByVal file As String) As String
        Return file.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    Friend Sub Save(Optional ByVal file As String = Nothing)
        If file IsNot Nothing Then Path = Local(file) : AutoSave = False
        If Path Is Nothing Then
            Dim n As Integer = 1
            Do
                Path = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), Title & n & ".xls")
                n += 1
            Loop While IO.File.Exists(Path)
        End If
        Dim i As Integer = Wb.GetSheetIndex(ActiveSheet)
        Wb.SetActiveSheet(i)
        Wb.SetSelectedTab(i)
        Using s As New IO.FileStream(Path, IO.FileMode.Create)
            Wb.Write(s)
        End Using
        Dirty = False
    End Sub

    Friend Sub Show()
        If Not Shown.Contains(Me) Then Shown.Add(Me)
        If Not Hooked Then
            Hooked = True
            AddHandler System.Windows.Forms.Application.Idle, AddressOf SaveShown
        End If
        If AutoSave AndAlso (Dirty OrElse Path Is Nothing) Then Save()
    End Sub

    Friend Sub Hide()
        Shown.Remove(Me)
    End Sub

    Private Shared Sub SaveShown(ByVal sender As Object, ByVal e As EventArgs)
        For Each b As OfficeBook In Shown.ToArray()
            Try
                If b.AutoSave AndAlso b.Dirty Then b.Save()
            Catch ex As Exception
                b.Hide()
            End Try
        Next
    End Sub

    Friend Sub RemoveSheet(ByVal s As ISheet)
        Dim i As Integer = Wb.GetSheetIndex(s)
        Wb.RemoveSheetAt(i)
        If ActiveSheet Is s Then ActiveSheet = Wb.GetSheetAt(Math.Min(i, Wb.NumberOfSheets - 1))
        Dirty = True
    End Sub

    Friend Shared Function GetCell(ByVal sheet As ISheet, ByVal r As Integer, ByVal c As Integer, ByVal create As Boolean) As ICell
        Dim row As IRow = sheet.GetRow(r)
        If row Is Nothing Then
            If Not create Then Return Nothing
            row = sheet.CreateRow(r)
        End If
        Dim cell As ICell = row.GetCell(c)
        If cell Is Nothing AndAlso create Then cell = row.CreateCell(c)
        Return cell
    End Function

    ' Nothing for an empty cell, else String, Double, Date (a number in a date format) or Boolean.
    Friend Shared Function GetValue(ByVal cell As ICell) As Object
        If cell Is Nothing Then Return Nothing
        Dim t As CellType = cell.CellType
        If t = CellType.Formula Then t = cell.CachedFormulaResultType
        Select Case t
            Case CellType.String
                Return cell.StringCellValue
            Case CellType.Numeric
                If DateUtil.IsCellDateFormatted(cell) Then Return cell.DateCellValue
                Return cell.NumericCellValue
            Case CellType.Boolean
                Return cell.BooleanCellValue
        End Select
        Return Nothing
    End Function

    ' Nothing, DBNull and "" empty the cell; a Date gets a date format, numbers and Booleans stay such.
    Friend Sub SetValue(ByVal sheet As ISheet, ByVal r As Integer, ByVal c As Integer, ByVal v As Object)
        Dim cell As ICell = GetCell(sheet, r, c, True)
        If v Is Nothing OrElse IsDBNull(v) OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then
            cell.SetBlank()
        ElseIf TypeOf v Is String OrElse TypeOf v Is Char Then
            cell.SetCellValue(CStr(v))
        ElseIf TypeOf v Is Boolean Then
            cell.SetCellValue(CBool(v))
        ElseIf TypeOf v Is Date Then
            cell.SetCellValue(CDate(v))
            If Not DateUtil.IsCellDateFormatted(cell) Then
                Dim st As ICellStyle = Nothing
                If Not DateStyles.TryGetValue(cell.CellStyle.Index, st) Then
                    st = Wb.CreateCellStyle()
                    st.CloneStyleFrom(cell.CellStyle)
                    st.DataFormat = 14
                    DateStyles(cell.CellStyle.Index) = st
                End If
                cell.CellStyle = st
            End If
        ElseIf IsNumeric(v) Then
            cell.SetCellValue(CDbl(v))
        Else
            cell.SetCellValue(v.ToString())
        End If
        Dirty = True
    End Sub

    ' Inserts n empty rows before row r (0-based); the rows from r on move down.
    Friend Sub InsertRows(ByVal sheet As ISheet, ByVal r As Integer, ByVal n As Integer)
        If r <= sheet.LastRowNum Then sheet.ShiftRows(r, sheet.LastRowNum, n, True, False)
        Dirty = True
    End Sub

    ' Copies the cells of rows r1..r2, columns c1..c2 (0-based) with their formats over the block that
    ' starts at row dr, column dc, as a paste does: cells empty in the source are emptied.
    Friend Sub CopyCells(ByVal src As ISheet, ByVal r1 As Integer, ByVal r2 As Integer, ByVal c1 As Integer, ByVal c2 As Integer, ByVal dst As ISheet, ByVal dr As Integer, ByVal dc As Integer)
        For k As Integer = 0 To r2 - r1
            Dim i As Integer = If(dr > r1, r2 - r1 - k, k)
            Dim s As IRow = src.GetRow(r1 + i)
            Dim d As IRow = dst.GetRow(dr + i)
            If d Is Nothing Then d = dst.CreateRow(dr + i)
            For Each old As ICell In d.Cells.ToArray()
                If old.ColumnIndex >= dc AndAlso old.ColumnIndex <= dc + c2 - c1 Then d.RemoveCell(old)
            Next
            If s Is Nothing Then Continue For
            d.Height = s.Height
            For Each sc As ICell In s.Cells
                If sc.ColumnIndex < c1 OrElse sc.ColumnIndex > c2 Then Continue For
                Dim x As ICell = d.CreateCell(dc + sc.ColumnIndex - c1)
                x.CellStyle = sc.CellStyle
                Select Case sc.CellType
                    Case CellType.String : x.SetCellValue(sc.StringCellValue)
                    Case CellType.Numeric : x.SetCellValue(sc.NumericCellValue)
                    Case CellType.Boolean : x.SetCellValue(sc.BooleanCellValue)
                    Case CellType.Formula : x.SetCellFormula(sc.CellFormula)
                End Select
            Next
        Next
        Dirty = True
    End Sub

    ' Widens column c (0-based) to its longest text.
    Friend Sub Fit(ByVal sheet As ISheet, ByVal c As Integer)
        Dim w As Integer = 0
        For Each row As IRow In sheet
            Dim v As Object = GetValue(row.GetCell(c))
            If v IsNot Nothing Then w = Math.Max(w, CStr(v).Length)
        Next
        If w > 0 Then sheet.SetColumnWidth(c, Math.Min(w + 2, 255) * 256)
        Dirty = True
    End Sub
End Class
