' Stand-in for OpenOffice.org's automation server (ProgId "com.sun.star.ServiceManager") and the Calc
' services ComputersKeeper calls late-bound: the Desktop that loads a spreadsheet from a file:/// URL
' (with "As Template" a new untitled document made from it; with "Hidden" not shown), its sheets by
' name, cells by position, rows inserted and cell ranges copied, the document stored to a URL. The
' documents are OfficeBook (NPOI) workbooks.
Imports System.Runtime.InteropServices
Imports NPOI.SS.UserModel

<ProgId("com.sun.star.ServiceManager")>
Public Class CalcServiceManager
    Public Function CreateInstance(ByVal ServiceSpecifier As String) As Object
        ' Only the Desktop can be made; the real service manager creates any registered service by
        ' name.
        If String.Equals(ServiceSpecifier, "com.sun.star.frame.Desktop", StringComparison.OrdinalIgnoreCase) Then Return New CalcDesktop()
        Throw New ArgumentException("Unknown service: " & ServiceSpecifier)
    End Function

    Public Function Bridge_GetStruct(ByVal StructName As String) As Object
        If StructName = "com.sun.star.beans.PropertyValue" Then Return New CalcPropertyValue()
        Throw New ArgumentException("Unknown struct: " & StructName)
    End Function
End Class

Public Class CalcPropertyValue
    Public Name As String
    Public Value As Object
End Class

Public Class CalcDesktop
    Public Function loadComponentFromURL(ByVal URL As String, ByVal TargetFrameName As String, ByVal SearchFlags As Integer, ByVal Arguments As Object()) As CalcDocument
        ' TargetFrameName and SearchFlags are ignored, whereas the real Desktop uses them to
        ' choose the frame that shows the document.
        Dim d As New CalcDocument(New OfficeBook(CalcDocument.FilePath(URL), CalcDocument.Prop(Arguments, "AsTemplate")))
        If Not CalcDocument.Prop(Arguments, "Hidden") Then d.Book.Show()
        Return d
    End Function
End Class

Public Class CalcDocument
    Friend ReadOnly Book As OfficeBook

    Friend Sub New(ByVal book As OfficeBook)
        Me.Book = book
    End Sub

    ' "file:///C:/a.xls" or, as FileNameToURL makes them here, "file:////home/a.xls".
    Friend Shared Function FilePath(ByVal url As String) As String
        ' Percent escapes such as %20 are not decoded, and URLs that are not file URLs, such as
        ' private:factory/scalc, which the real Desktop accepts, throw here.
        If Not url.StartsWith("file:///", StringComparison.OrdinalIgnoreCase) Then Throw New ArgumentException("Unsupported URL: " & url)
        Dim p As String = url.Substring(8)
        If IO.Path.DirectorySeparatorChar = "/"c Then p = "/" & p.TrimStart("/"c)
        Return p
    End Function

    ' The Boolean value of the named PropertyValue; names are compared without case and spaces.
    Friend Shared Function Prop(ByVal args As Object(), ByVal name As String) As Boolean
        For Each p As CalcPropertyValue In args
            If p IsNot Nothing AndAlso String.Equals(p.Name.Replace(" ", ""), name, StringComparison.OrdinalIgnoreCase) Then Return CBool(p.Value)
        Next
        Return False
    End Function

    Public Function getSheets() As CalcSheets
        Return New CalcSheets(Book)
    End Function

    Public ReadOnly Property Sheets As CalcSheets
        Get
            Return getSheets()
        End Get
    End Property

    ' "com.sun.star.sheet.Spreadsheet": a sheet for insertByName.
    Public Function createInstance(ByVal ServiceSpecifier As String) As Object
        If ServiceSpecifier <> "com.sun.star.sheet.Spreadsheet" Then Throw New ArgumentException("Unknown service: " & ServiceSpecifier)
        Return New CalcSheet(Book, Nothing)
    End Function

    Public Sub storeAsURL(ByVal URL As String, ByVal Arguments As Object())
        Dim p As String = FilePath(URL)
        If IO.File.Exists(p) AndAlso Not Prop(Arguments, "Overwrite") Then Throw New IO.IOException("File exists: " & p)
        ' Only Overwrite is read from Arguments; a FilterName, which picks the file format in the
        ' real storeAsURL, is ignored.
        Book.Save(p)
    End Sub

    ' Closes the document without storing it.
    Public Sub close(ByVal DeliverOwnership As Boolean)
        ' The book is only hidden and stays usable, while calls on a real closed document throw
        ' DisposedException.
        Book.Hide()
    End Sub

    Public Function getCurrentController() As CalcWindow
        Return New CalcWindow(Book)
    End Function
End Class

' The document's controller, frame and container window in one.
Public Class CalcWindow
    Private ReadOnly Book As OfficeBook

    Friend Sub New(ByVal book As OfficeBook)
        Me.Book = book
    End Sub

    Public Function getFrame() As CalcWindow
        Return Me
    End Function

    Public Function getContainerWindow() As CalcWindow
        Return Me
    End Function

    Public Sub setVisible(ByVal Visible As Boolean)
        If Visible Then Book.Show() Else Book.Hide()
    End Sub
End Class

Public Class CalcSheets
    Private ReadOnly Book As OfficeBook

    Friend Sub New(ByVal book As OfficeBook)
        Me.Book = book
    End Sub

    Public Function getByName(ByVal aName As String) As CalcSheet
        Dim s As ISheet = Book.Wb.GetSheet(aName)
        If s Is Nothing Then Throw New COMException("NoSuchElementException: " & aName)
        Return New CalcSheet(Book, s)
    End Function

    Public Sub removeByName(ByVal aName As String)
        Book.RemoveSheet(getByName(aName).Sheet)
    End Sub

    Public Sub insertByName(ByVal aName As String, ByVal aElement As Object)
        CType(aElement, CalcSheet).Sheet = Book.Wb.CreateSheet(aName)
        Book.Dirty = True
    End Sub
End Class

Public Class CalcSheet
    Private ReadOnly Book As OfficeBook
    Friend Sheet As ISheet

    Friend Sub New(ByVal book As OfficeBook, ByVal sheet As ISheet)
        Me.Book = book
        Me.Sheet = sheet
    End Sub

    Public Function getCellByPosition(ByVal nColumn As Integer, ByVal nRow As Integer) As CalcCell
        Return New CalcCell(Book, Sheet, nColumn, nRow)
    End Function

    Public Function getCellRangeByPosition(ByVal nLeft As Integer, ByVal nTop As Integer, ByVal nRight As Integer, ByVal nBottom As Integer) As CalcAddress
        Return New CalcAddress With {.StartColumn = nLeft, .StartRow = nTop, .EndColumn = nRight, .EndRow = nBottom}
    End Function

    ' Only nMode 3 (CellInsertMode ROWS): whole rows move down.
    Public Sub insertCells(ByVal aRange As CalcAddress, ByVal nMode As Integer)
        If nMode <> 3 Then Throw New NotSupportedException("CellInsertMode " & nMode)
        Book.InsertRows(Sheet, aRange.StartRow, aRange.EndRow - aRange.StartRow + 1)
    End Sub

    Public Sub copyRange(ByVal aDestination As CalcAddress, ByVal aSource As CalcAddress)
        ' Both ranges are taken on this sheet because the Sheet fields of the addresses are not
        ' read, while the real copyRange copies between the sheets those fields name.
        Book.CopyCells(Sheet, aSource.StartRow, aSource.EndRow, aSource.StartColumn, aSource.EndColumn, Sheet, aDestination.Row, aDestination.Column)
    End Sub

    Public ReadOnly Property Columns(ByVal Index As Integer) As CalcColumnRow
        Get
            Return New CalcColumnRow(Book, Sheet, Index, True)
        End Get
    End Property

    Public ReadOnly Property Rows(ByVal Index As Integer) As CalcColumnRow
        Get
            Return New CalcColumnRow(Book, Sheet, Index, False)
        End Get
    End Property

    Public WriteOnly Property IsVisible As Boolean
        Set(ByVal value As Boolean)
            Book.Wb.SetSheetHidden(Book.Wb.GetSheetIndex(Sheet), If(value, SheetState.Visible, SheetState.Hidden))
            Book.Dirty = True
        End Set
    End Property
End Class

' A cell range (getRangeAddress) or a cell (getCellAddress): the CellRangeAddress and CellAddress fields.
Public Class CalcAddress
    Public Sheet As Short
    Public StartColumn, StartRow, EndColumn, EndRow, Column, Row As Integer

    Public Function getRangeAddress() As CalcAddress
        Return Me
    End Function
End Class

Public Class CalcCell
    Private ReadOnly Book As OfficeBook
    Private ReadOnly Sheet As ISheet
    Private ReadOnly Col, Row As Integer

    Friend Sub New(ByVal book As OfficeBook, ByVal sheet As ISheet, ByVal col As Integer, ByVal row As Integer)
        Me.Book = book
        Me.Sheet = sheet
        Me.Col = col
        Me.Row = row
    End Sub

    Public Property [String] As String
        Get
            Dim v As Object = OfficeBook.GetValue(OfficeBook.GetCell(Sheet, Row, Col, False))
            If v Is Nothing Then Return ""
            Return CStr(v)
        End Get
        Set(ByVal value As String)
            Book.SetValue(Sheet, Row, Col, value)
        End Set
    End Property

    ' A number; a Date given is kept as a date.
    Public Property Value As Object
        Get
            Dim v As Object = OfficeBook.GetValue(OfficeBook.GetCell(Sheet, Row, Col, False))
            If TypeOf v Is Date Then Return CDate(v).ToOADate()
            If TypeOf v Is Double Then Return v
            Return 0.0
        End Get
        Set(ByVal v As Object)
            If TypeOf v Is Date Then Book.SetValue(Sheet, Row, Col, v) Else Book.SetValue(Sheet, Row, Col, CDbl(v))
        End Set
    End Property

    ' 100 for the text format ("@"), 0 for any other.
    Public ReadOnly Property NumberFormat As Integer
        Get
            Dim c As ICell = OfficeBook.GetCell(Sheet, Row, Col, False)
            If c IsNot Nothing AndAlso c.CellStyle.GetDataFormatString() = "@" Then Return 100
            Return 0
        End Get
    End Property

    Public Function getCellAddress() As CalcAddress
        Return New CalcAddress With {.Column = Col, .Row = Row}
    End Function
End Class

' A table column (IsVisible, OptimalWidth) or row (IsVisible).
Public Class CalcColumnRow
    Private ReadOnly Book As OfficeBook
    Private ReadOnly Sheet As ISheet
    Private ReadOnly Index As Integer
    Private ReadOnly IsColumn As Boolean

    Friend Sub New(ByVal book As OfficeBook, ByVal sheet As ISheet, ByVal index As Integer, ByVal isColumn As Boolean)
        Me.Book = book
        Me.Sheet = sheet
        Me.Index = index
        Me.IsColumn = isColumn
    End Sub

    Public WriteOnly Property IsVisible As Boolean
        Set(ByVal value As Boolean)
            If IsColumn Then
                Sheet.SetColumnHidden(Index, Not value)
            Else
                Dim r As IRow = Sheet.GetRow(Index)
                If r Is Nothing Then r = Sheet.CreateRow(Index)
                r.ZeroHeight = Not value
            End If
            Book.Dirty = True
        End Set
    End Property

    Public WriteOnly Property OptimalWidth As Boolean
        Set(ByVal value As Boolean)
            If value Then Book.Fit(Sheet, Index)
        End Set
    End Property
End Class
