''' <summary>
''' Shows the first table of the shared result set PdsQ in a details-view list and can export the
''' same rows to a spreadsheet template. The constructor builds the columns and items once from that
''' table, and the Excel menu handler reads the same table again rather than the list. A column
''' click replaces the list's sorter with a comparer for that column. On load, the form closes and
''' releases ClearForm if it is still open.
''' </summary>
Public Class frmShowSele


    Dim ds As New Data.DataSet
    Dim iml1 As ImageList
    Dim itm As ListViewItem


    Sub New()
        MyBase.New()

        'Add any initialization after the InitializeComponent() call
        Call InitializeComponent()
        Call init_comp()

    End Sub


    Private Sub init_comp()

        ' The form keeps its own reference to PdsQ as it is at construction time, and both the
        ' list and the export read from it.
        ds = PdsQ
        lsv1.View = View.Details
        iml1 = New ImageList
        ' Every item uses image index 0, so every row shows the picture from pct1.
        iml1.Images.Add(pct1.Image)
        lsv1.SmallImageList = iml1

        'Добавление заголовков
        Dim clmCol As DataColumn
        For Each clmCol In ds.Tables(0).Columns
            ' String columns are left-aligned and all other types centred, each 180 pixels wide.
            If clmCol.DataType.Name = "String" Then
                lsv1.Columns.Add(clmCol.ColumnName, 180, HorizontalAlignment.Left)
            Else
                lsv1.Columns.Add(clmCol.ColumnName, 180, HorizontalAlignment.Center)
            End If
        Next

        'Добавление записей в списки
        Dim rowR As DataRow
        ' One buffer is reused for every row, which holds because all rows of one table have the
        ' same column count; indices run from 0 to 500.
        Dim str1(500) As String 'массив под subitem'ы
        Dim ss As Integer
        For Each rowR In ds.Tables(0).Rows
            For ss = 0 To rowR.ItemArray.Length - 1
                ' DBNull becomes an empty string, and any other value is converted implicitly to
                ' String.
                If IsDBNull(rowR(ss)) Then str1(ss) = "" Else str1(ss) = rowR(ss)
            Next
            ' The item is built from all 501 array slots, so it carries extra empty subitems
            ' beyond the real columns.
            itm = New ListViewItem(str1, 0)
            lsv1.Items.Add(itm)
        Next

    End Sub

#Region " выгрузка в Excel "

    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

        Dim xltName As String = XLT_Dir + "\ShowSelect.xlt"
        Dim xltList As String = "List"

        Dim xtmp_str As String = ""
        Dim oDesk As Object = Nothing
        Dim oDoc As Object = Nothing

        Dim xlS As Object
        Dim xlL As Object = Nothing
        Dim c As Object

        Dim args(0) As Object

        Dim xerrTitle As String = "Excel не найден."
        Dim xerrTitle2 As String = "При заполнении полей произошла ошибка."
        Dim xerrText As String = "Шаблон " & xltName.Trim & " не найден."
        Dim xerrText2 As String = "Поля базы данных не найдены."

        Try
            ' ToExcel selects Excel automation; otherwise a UNO service manager and its desktop
            ' are used to open the template.
            If ToExcel Then
                xlS = CreateObject("Excel.Application")
            Else
                xlS = CreateObject("com.sun.star.ServiceManager")
                oDesk = xlS.CreateInstance("com.sun.star.frame.DeskTop")
            End If
            If Not xlS Is Nothing Then

                If ToExcel Then xlS.Visible = True

                If ToExcel Then
                Else
                    oDesk = xlS.CreateInstance("com.sun.star.frame.Desktop")
                End If
                Try
                    If ToExcel Then
                        xlS.WorkBooks.Open(xltName)
                    Else
                        xtmp_str = FileNameToURL(xltName)
                        ' "As Template" opens an untitled copy, so the .xlt file on disk is not
                        ' overwritten.
                        args(0) = MakePropertyValue("As Template", True)
                        oDoc = oDesk.loadComponentFromUrl(xtmp_str, "_blank", 0, args)
                    End If
                    Try
                        If ToExcel Then
                            xlS.Sheets(xltList.Trim).select()
                        Else
                            xlL = oDoc.getSheets.getByname(xltList.Trim)
                        End If
                        Try
                            Dim c2 As Integer
                            ' Excel cells are 1-based and UNO cells 0-based, so the first data row
                            ' lands in Excel row 1 or UNO row 0.
                            If ToExcel Then c2 = 1 Else c2 = 0
                            Dim s As Integer
                            For Each drw As DataRow In ds.Tables(0).Rows
                                For s = 0 To drw.ItemArray.Length - 1
                                    If ToExcel Then
                                        ' Cells(row, column): with s = 0, the value goes to column
                                        ' A of the current row.
                                        xlS.ActiveSheet.Cells(c2, s + 1).value = drw(s) 'кол-во строк, индекс колонки
                                    Else
                                        xlL.getCellByPosition(s, c2).string = drw(s).ToString
                                    End If
                                Next
                                c2 += 1
                            Next

                            ' The Excel path ends here after auto-fitting; only the UNO path
                            ' continues to the width loop.
                            If ToExcel Then
                                xlS.activesheet.cells.Columns.AutoFit()
                                xlS = Nothing
                                Return
                            End If

                            ' Optimal width is set on a fixed 101 columns, whatever the table's
                            ' width.
                            For c2 = 0 To 100
                                c = xlL.Columns(c2)
                                c.OptimalWidth = True
                            Next c2

                            c = Nothing
                            xlL = Nothing
                            oDoc = Nothing
                            oDesk = Nothing
                            xlS = Nothing

                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Catch ex As Exception
                    ' Any failure while opening the template is reported as a missing template.
                    MsgBox(xerrText, MsgBoxStyle.Critical)
                End Try
            Else
                MsgBox(xerrTitle, MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            MsgBox(xerrTitle, MsgBoxStyle.Critical)
        End Try

    End Sub

#End Region

    Private Sub frmShowSele_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'закрываем форму выборки, если открыта
        If ClearForm Is Nothing Then Exit Sub
        ClearForm.Close()
        ClearForm = Nothing

    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick

        ' Each click installs a new comparer keyed on the clicked column index.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))

    End Sub
End Class
