' Fills a spreadsheet template with the rows of a list view, through Excel over COM when ToExcel
' is set and through the OpenOffice service manager otherwise. The template is opened and the
' named sheet is scanned for cells whose text equals a keyword in arr_fld, which records each
' keyword's position in a block of rows. Each list item is written into that block, and a copy of
' the block is inserted below for the next item. Excel's thread culture may be switched to en-US
' while the session is set up, and it is restored at the end.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Runtime.InteropServices.Marshal

Partial Module Module_main
#Region "Экспорт в Excel (информация в почтовом ящике)"
    ''' <summary>
    ''' arr_fld is a two-dimensional array indexed 0 to m_fld with columns keyword, matched flag,
    ''' row offset, column and sub-item index; lsv needs Items with SubItems; m_I and m_J bound the
    ''' scanned rows and columns, inclusive; vis shows Excel while it works; OpenUserXlt picks
    ''' UserXLT_Dir over XLT_Dir.
    ''' </summary>
    Public Sub Export_At_Excel(ByVal arr_fld As Object, _
                               ByVal m_fld As Integer, _
                               ByVal Name_Xlt As String, _
                               ByVal Name_Sheet As String, _
                               ByVal lsv As Object, _
                               ByVal m_I As Integer, _
                               ByVal m_J As Integer, _
                               ByVal vis As Boolean, _
                               ByVal OpenUserXlt As Boolean)
        Dim i As Integer, j As Integer, l As Integer, yupi As Boolean

        Dim args(0) As Object
        Dim FName_OO As String = ""

        Dim MSG_001$ = "Excel не найден.", _
            MSG_002$ = "При заполнении полей произошла ошибка.", _
            MSG_003$ = "Шаблон " & Name_Xlt.Trim & " не найден.", _
            MSG_004$ = "Поля базы данных не найдены."
        ' Flag_Number is set only when the en-US culture had to be applied, so the closing restore
        ' runs only then.
        Dim Flag_Number As Boolean = False, _
            Old_Cult As Globalization.CultureInfo = Nothing

        'Проверим регион, внесем исправления
        Dim Xl As Object = Nothing, _
            Oo As Object = Nothing, _
            Oo_WrkBook As Object = Nothing, _
            Oo_WrkSheet As Object = Nothing
        Dim oCell1 As Object, _
            oCell2 As Object, _
            oRangeAddress As Object

        Try

            If ToExcel Then Old_Cult = System.Threading.Thread.CurrentThread.CurrentCulture

            'Откроем буфер обмена Excel
            If ToExcel Then
                Xl = CreateObject("Excel.Application")
            Else
                'OpenOffice
                Xl = CreateObject("com.sun.star.ServiceManager")
                Oo = Xl.CreateInstance("com.sun.star.frame.DeskTop")
            End If

            If Xl IsNot Nothing Then
                If ToExcel Then
                    Try
                        ' If setting DisplayAlerts fails, the thread culture is switched to en-US
                        ' and the call is tried once more; a second failure shows both the
                        ' exception text and the not-found message, but execution continues.
                        Xl.DisplayAlerts = False
                    Catch ex1 As Exception
                        Try
                            'Проверим тип региональных настроек
                            Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                            Flag_Number = True
                            'Отключим вывод сообщений Excel
                            Xl.DisplayAlerts = False
                        Catch ex2 As Exception
                            MsgBox(ex2.Message)
                            MsgBox(MSG_001, MsgBoxStyle.Critical)
                        End Try
                    End Try
                Else
                    'OpenOffice
                    Oo = Xl.CreateInstance("com.sun.star.frame.Desktop")

                End If

                'Отобразим (показать или нет)
                If vis And ToExcel Then Xl.Visible = True

                'Откроем шаблон
                Try
                    If OpenUserXlt Then
                        If ToExcel Then
                            Xl.WorkBooks.Open(UserXLT_Dir & "\" & Name_Xlt.Trim)
                        Else
                            If Not System.IO.File.Exists(UserXLT_Dir & "\" & Name_Xlt.Trim) Then
                                ' When the .xlt file does not exist, the OpenOffice path tries the
                                ' same name with .ots, e.g. report.xlt becomes report.ots.
                                Name_Xlt = Name_Xlt.Replace(".xlt", ".ots")
                            End If

                            FName_OO = FileNameToURL(UserXLT_Dir & "\" & Name_Xlt.Trim)
                            ' Passing As Template makes OpenOffice open a new document based on
                            ' the file rather than the file itself.
                            args(0) = MakePropertyValue("As Template", True)

                            Oo_WrkBook = Oo.loadComponentFromUrl(FName_OO, "_blank", 0, args)

                        End If
                    Else
                        If ToExcel Then
                            Xl.WorkBooks.Open(XLT_Dir & "\" & Name_Xlt.Trim)
                        Else
                            If Not System.IO.File.Exists(XLT_Dir & "\" & Name_Xlt.Trim) Then
                                Name_Xlt = Name_Xlt.Replace(".xlt", ".ots")
                            End If

                            FName_OO = FileNameToURL(XLT_Dir & "\" & Name_Xlt.Trim)
                            args(0) = MakePropertyValue("As Template", True)

                            Oo_WrkBook = Oo.loadComponentFromUrl(FName_OO, "_blank", 0, args)

                        End If
                    End If

                    Try
                        'Выделим рабочий лист для экспорта
                        If ToExcel Then
                            ' Later cell access in Excel goes through ActiveSheet, so this
                            ' selection must succeed before the scan.
                            Xl.Sheets(Name_Sheet.Trim).select()
                        Else
                            'Вар. работы с OOo
                            Oo_WrkSheet = Oo_WrkBook.getSheets.getByname(Name_Sheet.Trim)
                        End If

                        Yupi = False

                        Dim Yupi_s As Boolean = False, _
                            Str As String = "", _
                            First_Str% = 0, _
                            Last_Str% = 0

                        'Прогоним в цикле все ячейки рабочего листа и найдем ключевые слова
                        If ToExcel Then
                            ' Excel cells are 1-based and addressed (row, column); OpenOffice
                            ' positions are 0-based and taken as (column, row), so the start
                            ' indices and argument order differ between the branches.
                            i = 1
                        Else
                            i = 0
                        End If
                        Do While i <= m_I
                            If ToExcel Then
                                j = 1
                            Else
                                j = 0
                            End If
                            Do While j <= m_J
                                'вар. работы с Excel
                                Yupi_s = False


                                Try
                                    If ToExcel Then
                                        Str = Xl.ActiveSheet.Cells(i, j).value
                                    Else
                                        Str = Oo_WrkSheet.GetCellByPosition(j, i).string
                                    End If
                                Catch ex As Exception
                                    ' Unreadable cells, or cells whose value cannot become a
                                    ' string, count as empty and match no keyword.
                                    Str = ""
                                End Try

                                ' Fields already flagged "1" are skipped, so each keyword binds to
                                ' its first occurrence in row-major order; a matching cell stops
                                ' the search so it binds at most one field.
                                For l = 0 To m_fld
                                    If arr_fld(l, 1) <> "1" Then

                                        'сравним кодовое слово
                                        If Str = arr_fld(l, 0) Then

                                            Yupi_s = True
                                            If Not Yupi Then
                                                ' First_Str is the row of the first match and
                                                ' Last_Str the row of the latest one; because rows
                                                ' are scanned in ascending order, they span the
                                                ' whole template block.
                                                First_Str = i
                                                Yupi = True
                                            End If

                                            Last_Str = i

                                            arr_fld(l, 1) = "1"
                                            ' The row is stored as an offset from the block's
                                            ' first row, e.g. keywords on rows 5 and 6 give
                                            ' offsets 0 and 1, so the same offsets work after the
                                            ' block moves down.
                                            arr_fld(l, 2) = (i - First_Str).ToString
                                            arr_fld(l, 3) = j.ToString

                                            Exit For

                                        Else
                                            ' Unmatched fields are marked "0", which later
                                            ' excludes them from filling.
                                            arr_fld(l, 1) = "0"

                                        End If
                                    End If
                                Next

                                j = j + 1
                            Loop

                            i = i + 1
                        Loop

                        'вставляем строки с данными с новой строки
                        If Yupi Then

                            ' l is the block height minus one, e.g. 1 for a block spanning rows 5
                            ' to 6.
                            l = Last_Str - First_Str

                            For j = 0 To lsv.Items.Count - 1 Step 1
                                For k As Integer = 0 To m_fld
                                    If arr_fld(k, 1) = "1" Then
                                        Try
                                            If ToExcel Then
                                                ' The sub-item index in column 4 selects which list
                                                ' column goes into this cell; any failure here, such
                                                ' as an index out of range, is silently skipped.
                                                Xl.ActiveSheet.Cells(First_Str + CInt(arr_fld(k, 2)), CInt(arr_fld(k, 3))).value = lsv.Items(j).SubItems(CInt(arr_fld(k, 4))).Text
                                            Else
                                                SetCellValue(Oo_WrkSheet, CInt(arr_fld(k, 3)), First_Str + CInt(arr_fld(k, 2)), lsv.Items(j).SubItems(CInt(arr_fld(k, 4))).Text)
                                            End If
                                        Catch ex5 As Exception
                                        End Try
                                    End If
                                Next

                                ' Leaves the loop after the last item so no extra empty block is
                                ' appended.
                                If j = lsv.Items.Count - 1 Then Exit For

                                'Если в списке есть ещё строки, временно вставим пустые
                                For i = First_Str To Last_Str
                                    If ToExcel Then
                                        ' Inserting at the same row l+1 times pushes the following
                                        ' content down and opens a gap exactly as tall as the
                                        ' block.
                                        Xl.ActiveSheet.rows(Last_Str + 1).Insert()
                                    Else
                                        ' In OpenOffice only columns 0 to m_J are shifted down,
                                        ' not the whole sheet row.
                                        oCell1 = Oo_WrkSheet.getCellRangeByPosition(0, Last_Str + 1, m_J, Last_Str + 1).getRangeAddress()
                                        Oo_WrkSheet.InsertCells(oCell1, 3)
                                    End If
                                Next


                                'Скопируем строку
                                If ToExcel Then
                                    ' The block is copied after being filled, so the new rows keep
                                    ' the template's layout; every matched cell in them is
                                    ' overwritten by the next item.
                                    Xl.ActiveSheet.rows(First_Str.ToString.Trim & ":" & Last_Str.ToString.Trim).copy()
                                    Xl.ActiveSheet.cells(Last_Str + 1, 1).select()
                                    Xl.ActiveSheet.paste()
                                Else
                                    oRangeAddress = Oo_WrkSheet.getCellRangeByPosition(0, First_Str, m_J, Last_Str).getRangeAddress()
                                    oCell2 = Oo_WrkSheet.getCellByPosition(0, Last_Str + 1).getCellAddress()
                                    Oo_WrkSheet.CopyRange(oCell2, oRangeAddress)
                                End If

                                'Новая позиция курсора, для вытягивания вниз
                                First_Str = First_Str + l + 1
                                ' Both block bounds move down by the block height, e.g. rows 5 to
                                ' 6 become 7 to 8, which is where the copy was pasted.
                                Last_Str = Last_Str + l + 1
                            Next

                            'Установим курсор в ячейку A1
                            Try
                                If ToExcel Then
                                    Xl.ActiveSheet.cells(1, 1).select()
                                    ' Copying A1 replaces the block left on the clipboard by the
                                    ' last copy with a single cell.
                                    Xl.ActiveSheet.cells(1, 1).copy()
                                Else

                                End If
                            Catch ex4 As Exception
                                MsgBox(ex4.Message)
                            End Try

                        Else
                            ' No keyword was found anywhere in the scanned range, so nothing is
                            ' written.
                            MsgBox(MSG_004, MsgBoxStyle.Exclamation)
                        End If

                    Catch ex1 As Exception
                        ' Errors from selecting the sheet, scanning or inserting rows end up here
                        ' as the fill error.
                        MsgBox(MSG_002, MsgBoxStyle.Critical)
                    End Try

                Catch ex As Exception
                    ' Any failure while opening the template is reported as a missing template,
                    ' even if the file exists.
                    MsgBox(MSG_003, MsgBoxStyle.Critical)
                End Try

                ' Excel is always made visible before release so the user can keep working with
                ' the filled workbook.
                If ToExcel Then
                    'Ставим опять видимость, чтобы человек мог управлять дальше
                    Xl.Visible = True
                    'Очистим память от ненужных объектов
                    ReleaseComObject(Xl)
                    Xl = Nothing
                    ' Forcing a collection helps the released COM wrapper be freed promptly.
                    GC.Collect()
                Else
                    ' The OpenOffice objects are only dropped here; the document stays open in
                    ' OpenOffice.
                    Oo_WrkSheet = Nothing
                    Oo_WrkBook = Nothing
                    Oo = Nothing
                    Xl = Nothing
                    oCell1 = Nothing
                    oRangeAddress = Nothing
                    oCell2 = Nothing
                End If

            Else
                MsgBox(MSG_001, MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            ' Failure to create the application object or any other unhandled error is reported as
            ' Excel not found, including on the OpenOffice path.
            MsgBox(MSG_001, MsgBoxStyle.Critical)
        End Try

        ' Restores the caller's culture only when it was changed, so the thread keeps its original
        ' number formats afterwards.
        If Flag_Number Then Thread.CurrentThread.CurrentCulture = Old_Cult

    End Sub
#End Region

End Module
