' Stand-in for Microsoft Excel's automation server (ProgId "Excel.Application"), with only the members
' ComputersKeeper calls late-bound: workbooks opened from .xlt/.xls files (a template opens as a new
' untitled workbook unless Editable:=True) or added, sheets by name or number, cells read and written,
' rows inserted, copied and pasted, workbooks saved. The workbooks are OfficeBook (NPOI) workbooks.
Imports System.Runtime.InteropServices
Imports NPOI.SS.UserModel

<ProgId("Excel.Application")>
Public Class ExcelApplication
    Friend ReadOnly Books As New List(Of OfficeBook)
    Friend Book As OfficeBook
    Friend Clip As ExcelRange
    Private _visible As Boolean

    ''' <summary>
    ''' This is only stored; nothing here shows a prompt for it to suppress.
    ''' </summary>
    Public Property DisplayAlerts As Boolean = True

    Public Property Visible As Boolean
        Get
            Return _visible
        End Get
        Set(ByVal value As Boolean)
            _visible = value
            For Each b As OfficeBook In Books
                If value Then b.Show() Else b.Hide()
            Next
        End Set
    End Property

    Public ReadOnly Property Workbooks As ExcelWorkbooks
        Get
            Return New ExcelWorkbooks(Me)
        End Get
    End Property

    Public ReadOnly Property ActiveWorkbook As ExcelWorkbook
        Get
            If Book Is Nothing Then Return Nothing
            Return New ExcelWorkbook(Me, Book)
        End Get
    End Property

    Public ReadOnly Property Sheets As ExcelSheets
        Get
            Return ActiveWorkbook.Sheets
        End Get
    End Property

    Public ReadOnly Property ActiveSheet As ExcelSheet
        Get
            Return ActiveWorkbook.ActiveSheet
        End Get
    End Property

    ' Closes the workbooks without saving them.
    Public Sub Quit()
        For Each b As OfficeBook In Books
            b.Hide()
        Next
        Books.Clear()
        Book = Nothing
    End Sub

    Friend Function Add(ByVal b As OfficeBook) As ExcelWorkbook
        Books.Add(b)
        Book = b
        If _visible Then b.Show()
        Return ActiveWorkbook
    End Function
End Class

Public Class ExcelWorkbooks
    Private ReadOnly App As ExcelApplication

    Friend Sub New(ByVal app As ExcelApplication)
        Me.App = app
    End Sub

    Public Function Open(ByVal fileName As String, Optional ByVal UpdateLinks As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Editable As Object = Nothing) As ExcelWorkbook
        ' UpdateLinks and ReadOnly are not read, whereas the real Open uses ReadOnly:=True to open
        ' the file read-only.
        Dim asCopy As Boolean = IO.Path.GetExtension(fileName).ToLower() = ".xlt" AndAlso Not (Editable IsNot Nothing AndAlso CBool(Editable))
        Return App.Add(New OfficeBook(fileName, asCopy))
    End Function

    Public Function Add() As ExcelWorkbook
        Return App.Add(New OfficeBook(Nothing, True))
    End Function
End Class

Public Class ExcelWorkbook
    Private ReadOnly App As ExcelApplication
    Private ReadOnly Book As OfficeBook

    Friend Sub New(ByVal app As ExcelApplication, ByVal book As OfficeBook)
        Me.App = app
        Me.Book = book
    End Sub

    Public Sub Save()
        Book.Save()
    End Sub

    Public Sub SaveAs(ByVal Filename As String)
        Book.Save(Filename)
    End Sub

    Public ReadOnly Property Sheets As ExcelSheets
        Get
            Return New ExcelSheets(App, Book)
        End Get
    End Property

    Public ReadOnly Property ActiveSheet As ExcelSheet
        Get
            Return New ExcelSheet(App, Book, Book.ActiveSheet)
        End Get
    End Property
End Class

Public Class ExcelSheets
    Private ReadOnly App As ExcelApplication
    Private ReadOnly Book As OfficeBook

    Friend Sub New(ByVal app As ExcelApplication, ByVal book As OfficeBook)
        Me.App = app
        Me.Book = book
    End Sub

    ' By name or by number from 1.
    Default Public ReadOnly Property Item(ByVal Index As Object) As ExcelSheet
        Get
            Dim s As ISheet
            If TypeOf Index Is String Then s = Book.Wb.GetSheet(CStr(Index)) Else s = Book.Wb.GetSheetAt(CInt(Index) - 1)
            If s Is Nothing Then Throw New COMException("Subscript out of range", &H8002000B)
            Return New ExcelSheet(App, Book, s)
        End Get
    End Property

    ' The new sheet goes before the active one and becomes active.
    Public Function Add() As ExcelSheet
        Dim s As ISheet = Book.Wb.CreateSheet()
        Book.Wb.SetSheetOrder(s.SheetName, Book.Wb.GetSheetIndex(Book.ActiveSheet))
        Book.ActiveSheet = s
        Book.Dirty = True
        Return New ExcelSheet(App, Book, s)
    End Function
End Class

Public Class ExcelSheet
    Friend ReadOnly App As ExcelApplication
    Friend ReadOnly Book As OfficeBook
    Friend ReadOnly Sheet As ISheet

    Friend Sub New(ByVal app As ExcelApplication, ByVal book As OfficeBook, ByVal sheet As ISheet)
        Me.App = app
        Me.Book = book
        Me.Sheet = sheet
    End Sub

    Public Sub [Select]()
        Book.ActiveSheet = Sheet
        App.Book = Book
    End Sub

    Public Property Visible As Object
        Get
            ' This gives True or False where the real property gives an XlSheetVisibility number.
            ' Setting xlSheetVeryHidden (2) shows the sheet here, since any nonzero value counts
            ' as visible.
            Return Not Book.Wb.IsSheetHidden(Book.Wb.GetSheetIndex(Sheet))
        End Get
        Set(ByVal value As Object)
            Book.Wb.SetSheetHidden(Book.Wb.GetSheetIndex(Sheet), If(CBool(value), SheetState.Visible, SheetState.Hidden))
            Book.Dirty = True
        End Set
    End Property

    Public Property Name As String
        Get
            Return Sheet.SheetName
        End Get
        Set(ByVal value As String)
            Book.Wb.SetSheetName(Book.Wb.GetSheetIndex(Sheet), value)
            Book.Dirty = True
        End Set
    End Property

    Public Sub Delete()
        Book.RemoveSheet(Sheet)
    End Sub

    ' Cells(row, column) from 1, or every cell of the sheet; assigning to it sets the value.
    Public Property Cells(Optional ByVal RowIndex As Object = Nothing, Optional ByVal ColumnIndex As Object = Nothing) As Object
        Get
            If RowIndex Is Nothing Then Return New ExcelRange(Me, 1, 1, 65536, 256)
            Return New ExcelRange(Me, CInt(RowIndex), CInt(ColumnIndex), CInt(RowIndex), CInt(ColumnIndex))
        End Get
        Set(ByVal value As Object)
            CType(Cells(RowIndex, ColumnIndex), ExcelRange).Value = value
        End Set
    End Property

    ' "A7" or "A1:C3".
    Public Function Range(ByVal Cell1 As String) As ExcelRange
        Dim p() As Integer = {0, 0, 0, 0}, k As Integer = 0
        For Each a As String In Cell1.ToUpper().Split(":"c)
            For Each ch As Char In a
                ' Only plain references such as "B12" are read; the real Range also takes defined
                ' names, $-anchored references and whole rows or columns such as "A:A".
                If Char.IsLetter(ch) Then p(k + 1) = p(k + 1) * 26 + AscW(ch) - 64 Else p(k) = p(k) * 10 + AscW(ch) - 48
            Next
            k = 2
        Next
        If p(2) = 0 Then Return New ExcelRange(Me, p(0), p(1), p(0), p(1))
        Return New ExcelRange(Me, p(0), p(1), p(2), p(3))
    End Function

    ' Rows(n) or Rows("a:b").
    Public ReadOnly Property Rows(ByVal RowIndex As Object) As ExcelRange
        Get
            Dim a() As String = CStr(RowIndex).Split(":"c)
            Return New ExcelRange(Me, CInt(a(0)), 1, CInt(a(a.Length - 1)), 256)
        End Get
    End Property

    ' Pastes what Copy took at the cell selected last.
    Public Sub Paste()
        Dim c As ExcelRange = App.Clip
        Book.CopyCells(c.Ws.Sheet, c.R1 - 1, c.R2 - 1, c.C1 - 1, c.C2 - 1, Sheet, Book.SelRow - 1, Book.SelCol - 1)
    End Sub
End Class

Public Class ExcelRange
    Friend ReadOnly Ws As ExcelSheet
    Friend ReadOnly R1, C1, R2, C2 As Integer

    Friend Sub New(ByVal ws As ExcelSheet, ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer)
        Me.Ws = ws
        Me.R1 = r1 : Me.C1 = c1 : Me.R2 = r2 : Me.C2 = c2
    End Sub

    ' The value of the first cell; setting it sets every cell of the range.
    Public Property Value As Object
        Get
            Return OfficeBook.GetValue(OfficeBook.GetCell(Ws.Sheet, R1 - 1, C1 - 1, False))
        End Get
        Set(ByVal v As Object)
            For r As Integer = R1 To R2
                For c As Integer = C1 To C2
                    Ws.Book.SetValue(Ws.Sheet, r - 1, c - 1, v)
                Next
            Next
        End Set
    End Property

    Public Sub [Select]()
        Ws.Select()
        Ws.Book.SelRow = R1
        Ws.Book.SelCol = C1
    End Sub

    Public Sub Copy()
        ' Nothing reaches the Windows clipboard: only Paste on a sheet of this application sees
        ' the copy, unlike the real Copy.
        Ws.App.Clip = Me
    End Sub

    ' Inserts as many rows as the range has before its first row.
    Public Sub Insert()
        ' Whole rows are always inserted, while the real Insert on a range narrower than the sheet
        ' shifts down only the cells of those columns.
        Ws.Book.InsertRows(Ws.Sheet, R1 - 1, R2 - R1 + 1)
    End Sub

    Public ReadOnly Property EntireRow As ExcelRange
        Get
            Return New ExcelRange(Ws, R1, 1, R2, 256)
        End Get
    End Property

    Public ReadOnly Property Columns As ExcelRange
        Get
            Return Me
        End Get
    End Property

    Public Sub AutoFit()
        Dim last As Integer = 0
        For Each row As IRow In Ws.Sheet
            last = Math.Max(last, row.LastCellNum)
        Next
        For c As Integer = C1 To Math.Min(C2, last)
            Ws.Book.Fit(Ws.Sheet, c - 1)
        Next
    End Sub

    ' Hides or shows the rows of the range that hold cells.
    Public WriteOnly Property Hidden As Boolean
        Set(ByVal value As Boolean)
            For Each row As IRow In Ws.Sheet
                If row.RowNum >= R1 - 1 AndAlso row.RowNum <= R2 - 1 Then row.ZeroHeight = value
            Next
            Ws.Book.Dirty = True
        End Set
    End Property
End Class
