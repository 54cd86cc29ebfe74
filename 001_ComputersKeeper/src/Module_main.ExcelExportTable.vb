' Fills one named sheet of a spreadsheet template with the rows of one DataTable. Depending on
' ToExcel, it drives either Excel through COM or the UNO service manager used by
' OpenOffice/LibreOffice Calc. Export_At_Excel opens the template and scans a top-left block of
' the sheet for cells whose text equals a column name. It records each column's position relative
' to the first row where such a marker was found. It then writes every record into those
' positions, copying the marker block below itself before each record except the last, so each
' record gets its own copy of the template rows. All errors end in message boxes rather than
' exceptions.
Partial Module Module_main
    ''' <summary>
    ''' Name_Xlt and Name_Sheet select the template file and sheet. N_Table indexes Ds.Tables. m_I
    ''' and m_J bound the area scanned for markers. vis shows Excel during the fill. OpenUserXlt
    ''' picks UserXLT_Dir over XLT_Dir.
    ''' </summary>
    Public Sub Export_At_Excel(ByVal Name_Xlt As String, ByVal Name_Sheet As String, ByVal Ds As System.Data.DataSet, ByVal N_Table As Object, ByVal m_I As Integer, ByVal m_J As Integer, ByVal vis As Boolean, ByVal OpenUserXlt As Boolean)
        Dim Oms As Object = Nothing
        Dim xlWorkSheet As Object = Nothing
        Dim xlApp As Object
        Dim xlWorkBook As Object = Nothing
        Dim Sheet As Object
        Dim Celle As Object
        Dim cols As Object
        Dim Riga As Integer
        Dim i, j, k, m, s As Integer
        Dim Url As String = ""
        Dim args(0) As Object
        ' The culture is captured only for Excel; it is put back at the end only if fix_err was
        ' set after a culture switch.
        Dim Oldcult As System.Globalization.CultureInfo = Nothing
        Dim fix_err As Boolean = False
        Dim s0 As Object
        Dim s1 As Object
        If ToExcel Then Oldcult = System.Threading.Thread.CurrentThread.CurrentCulture

        Dim ExcelNotFound As String = "Excel не найден."
        Dim mcExcelRunTime As String = "При заполнении полей произошла ошибка."

        Dim XlFile As String = "Шаблон " + Name_Xlt.Trim + " не найден."
        Dim Campi As String = "Поля базы данных не найдены."

        ' s is the last column index, so st has one row per DataTable column. Column 0 holds the
        ' name, 1 a "1" once the column is placed, 2 the row offset from First_Riga, and 3 the
        ' sheet column.
        s = Ds.Tables(N_Table).Columns.Count - 1
        Dim st(s, 4) As String
        ' Widens the scanned width by the column count minus one; for example, 5 columns with m_J
        ' = 10 scan up to column 14.
        m_J = s + m_J

        For j = 0 To Ds.Tables(N_Table).Columns.Count - 1
            st(j, 0) = Ds.Tables(N_Table).Columns(j).ColumnName
        Next

        Dim xlSpreadSheet As Object
        Dim Rng As Object
        Dim xlRanges As Object

        j = 0

        Try
            If ToExcel Then
                xlApp = CreateObject("Excel.Application")
            Else
                xlApp = CreateObject("com.sun.star.ServiceManager")
                Oms = xlApp.CreateInstance("com.sun.star.frame.DeskTop")
            End If

            If Not xlApp Is Nothing Then

                If ToExcel Then
                    ' If setting DisplayAlerts throws, the thread is switched to en-US and the
                    ' call is retried once; fix_err makes sure the original culture is restored at
                    ' the very end.
                    Try
                        xlApp.DisplayAlerts = False
                    Catch ex As Exception
                        Try
                            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                            fix_err = True
                            xlApp.DisplayAlerts = False
                        Catch ex_1 As Exception
                            MsgBox(ex_1.Message)
                            MsgBox(ExcelNotFound, MsgBoxStyle.Critical)
                        End Try
                    End Try
                Else
                    Oms = xlApp.CreateInstance("com.sun.star.frame.Desktop")
                End If

                If vis = True AndAlso ToExcel = True Then
                    xlApp.Visible = True
                End If

                Try
                    If OpenUserXlt = True Then
                        If ToExcel Then
                            xlApp.WorkBooks.Open(UserXLT_Dir + "\" + Name_Xlt.Trim)
                        Else
                            ' When the .xlt template is absent from the folder, the same name with
                            ' an .ots extension is tried for Calc instead.
                            If Not IO.File.Exists(UserXLT_Dir + "\" + Name_Xlt.Trim) Then Name_Xlt = Name_Xlt.Replace(".xlt", ".ots")
                            Url = FileNameToURL(UserXLT_Dir + "\" + Name_Xlt.Trim)
                            MsgBox(Url)
                            args(0) = MakePropertyValue("As Template", True)
                            xlWorkBook = Oms.loadComponentFromUrl(Url, "_blank", 0, args)
                        End If
                    Else
                        If ToExcel Then
                            xlApp.WorkBooks.Open(XLT_Dir + "\" + Name_Xlt.Trim)
                        Else
                            If Not IO.File.Exists(XLT_Dir + "\" + Name_Xlt.Trim) Then Name_Xlt = Name_Xlt.Replace(".xlt", ".ots")
                            Url = FileNameToURL(XLT_Dir + "\" + Name_Xlt.Trim)
                            args(0) = MakePropertyValue("As Template", True)
                            xlWorkBook = Oms.loadComponentFromUrl(Url, "_blank", 0, args)
                        End If
                    End If

                    Try
                        If ToExcel Then
                            ' Making the sheet visible and selecting it makes ActiveSheet refer to
                            ' it; every later Excel call goes through ActiveSheet.
                            xlApp.Sheets(Name_Sheet.Trim).Visible = True
                            xlApp.Sheets(Name_Sheet.Trim).select()
                        Else
                            xlSpreadSheet = xlWorkBook.getSheets.getByname(Name_Sheet.Trim)
                        End If

                        Dim b As Boolean = False
                        Dim bb As Boolean = False
                        Dim Text_Celle As String = ""
                        Dim First_Riga As Integer = 0
                        Dim Last_Riga As Integer = 0

                        If ToExcel = True Then
                            ' Excel cells are 1-based, so this scans rows 1..m_I and columns
                            ' 1..m_J in row-major order.
                            For j = 1 To m_I
                                For k = 1 To m_J
                                    bb = False
                                    Try
                                        ' A read or conversion failure is treated as empty text,
                                        ' so such a cell can never match a column name.
                                        Text_Celle = xlApp.ActiveSheet.Cells(j, k).value
                                    Catch ex As Exception
                                        Text_Celle = ""
                                    End Try
                                    For i = 0 To s
                                        ' Columns already placed are skipped, so each column binds
                                        ' to its first matching cell in scan order. The GoTo stops
                                        ' at the first column this cell matches, so one cell holds
                                        ' at most one column.
                                        If st(i, 1) <> "1" Then
                                            If Text_Celle = st(i, 0) Then
                                                bb = True
                                                If b = False Then
                                                    First_Riga = j
                                                    b = True
                                                End If
                                                Last_Riga = j
                                                st(i, 1) = "1"
                                                ' Because the scan is row-major, First_Riga is the
                                                ' topmost marker row and offsets are never negative;
                                                ' for example, markers on rows 5 and 6 give offsets
                                                ' 0 and 1.
                                                st(i, 2) = (j - First_Riga).ToString
                                                st(i, 3) = k.ToString
                                                GoTo OK
                                            Else
                                                st(i, 1) = "0"
                                            End If
                                        End If
                                    Next
OK:                             Next
                            Next
                        Else
                            ' Calc positions are zero-based and taken as (column, row); both
                            ' bounds are inclusive here, one more row and column than the Excel
                            ' scan.
                            For j = 0 To m_I
                                For k = 0 To m_J
                                    bb = False
                                    Try
                                        Dim Loc_Celle As Object = xlSpreadSheet.GetCellByPosition(k, j)
                                        Text_Celle = Loc_Celle.string
                                    Catch ex As Exception
                                        Text_Celle = ""
                                    End Try
                                    For i = 0 To s
                                        If st(i, 1) <> "1" Then
                                            If Text_Celle = st(i, 0) Then
                                                bb = True
                                                If b = False Then
                                                    First_Riga = j
                                                    b = True
                                                End If
                                                Last_Riga = j
                                                st(i, 1) = "1"
                                                st(i, 2) = (j - First_Riga).ToString
                                                st(i, 3) = k.ToString
                                                GoTo OK_OO
                                            Else
                                                st(i, 1) = "0"
                                            End If
                                        End If
                                    Next
OK_OO:                          Next
                            Next
                        End If

                        ' b stays False when no marker matched. A marker on row 0, which only
                        ' the Calc scan can produce, also sets it.
                        If b = True Then
                            ' One less than the block height: rows 5 to 6 give N_Row = 1, a
                            ' two-row block.
                            Dim N_Row As Integer = (Last_Riga - First_Riga)

                            ' With an empty table this loop never runs and the markers stay in the
                            ' sheet as text.
                            For j = 0 To Ds.Tables(N_Table).Rows.Count - 1
                                For i = 0 To s
                                    If st(i, 1) = "1" Then

                                        If ToExcel Then
                                            Try
                                                ' A failing write is ignored, leaving that cell
                                                ' unchanged while the remaining columns and records
                                                ' are still filled.
                                                xlApp.ActiveSheet.Cells(First_Riga + CInt(st(i, 2)), CInt(st(i, 3))).value = Ds.Tables(N_Table).Rows(j).Item(st(i, 0))
                                            Catch
                                            End Try
                                        Else
                                            Try
                                                ' SetCellValue receives the column before the row,
                                                ' matching the Calc ordering used in the scan.
                                                SetCellValue(xlSpreadSheet, CInt(st(i, 3)), First_Riga + CInt(st(i, 2)), Ds.Tables(N_Table).Rows(j).Item(st(i, 0)))
                                            Catch
                                            End Try

                                        End If

                                    End If
                                Next
                                ' The last record fills the current block in place, so no extra
                                ' copy is made below it.
                                If j = (Ds.Tables(N_Table).Rows.Count - 1) Then Exit For
                                ' One insert runs per block row, N_Row + 1 in total, each at
                                ' Last_Riga + 1, opening a gap as tall as the block right below
                                ' it.
                                For Riga = First_Riga To Last_Riga

                                    If ToExcel Then
                                        xlApp.ActiveSheet.rows(Last_Riga + 1).Insert()
                                    Else
                                        ' In Calc, cells are inserted across columns 0..m_J of
                                        ' that row rather than through a whole-row call.
                                        Rng = xlSpreadSheet.getCellRangeByPosition(0, Last_Riga + 1, m_J, Last_Riga + 1)
                                        xlRanges = Rng.getRangeAddress
                                        xlSpreadSheet.InsertCells(xlRanges, 3)

                                    End If
                                Next
                                If ToExcel Then
                                    ' The copied block already holds the current record's values;
                                    ' the next pass overwrites the marker positions, and the
                                    ' remaining cells keep the template's content and formatting.
                                    ' For rows 5 to 6 the range string is "5:6" and it is pasted
                                    ' at row 7.
                                    xlApp.ActiveSheet.rows(First_Riga.ToString.Trim + ":" + Last_Riga.ToString.Trim).copy()
                                    xlApp.ActiveSheet.cells(Last_Riga + 1, 1).select()
                                    xlApp.ActiveSheet.paste()
                                Else

                                    Rng = xlSpreadSheet.getCellRangeByPosition(0, First_Riga, m_J, Last_Riga)
                                    xlRanges = Rng.getRangeAddress

                                    Dim xlString As Object = xlSpreadSheet.getCellByPosition(0, Last_Riga + 1).getCellAddress
                                    ' CopyRange takes the destination cell address first and the
                                    ' source range second.
                                    xlSpreadSheet.CopyRange(xlString, xlRanges)

                                End If

                                ' Moves the block window down by its height, so rows 5 to 6 become
                                ' 7 to 8 for the next record.
                                First_Riga = First_Riga + N_Row + 1
                                Last_Riga = Last_Riga + N_Row + 1

                            Next

                            Try
                                If ToExcel Then
                                    ' Leaves A1 selected and puts only A1 on the clipboard,
                                    ' replacing the large block copied above.
                                    xlApp.ActiveSheet.cells(1, 1).select() : xlApp.ActiveSheet.cells(1, 1).copy()
                                End If

                            Catch ex As Exception
                                MsgBox(ex.Message)
                            End Try
                        Else
                            ' Reached only when no cell in the scanned area matched any column
                            ' name.
                            MsgBox(Campi, MsgBoxStyle.Exclamation)
                        End If
                    Catch
                        ' Any exception while selecting the sheet, scanning or copying rows lands
                        ' here; cell writes that fail are already swallowed above.
                        MsgBox(mcExcelRunTime, MsgBoxStyle.Critical)
                    End Try
                Catch
                    ' Any failure to open the template, not only a missing file, is reported with
                    ' this message.
                    MsgBox(XlFile, MsgBoxStyle.Critical)
                End Try

                If ToExcel Then
                    ' Excel is left visible with the filled workbook open for the user; only the
                    ' COM reference is released before forcing a collection.
                    xlApp.Visible = True
                    ReleaseComObject(xlApp)
                    xlApp = Nothing
                    System.GC.Collect()
                Else

                    ' The Calc objects are only dropped here, so the loaded document stays open.
                    xlSpreadSheet = Nothing
                    xlWorkBook = Nothing
                    Oms = Nothing
                    xlApp = Nothing

                    xlRanges = Nothing
                    Rng = Nothing
                    cols = Nothing
                End If
            Else
                MsgBox(ExcelNotFound, MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            MsgBox(ExcelNotFound, MsgBoxStyle.Critical)
        End Try

        ' Restores the culture only when it was switched to en-US earlier for the Excel retry.
        If fix_err = True Then System.Threading.Thread.CurrentThread.CurrentCulture = Oldcult

    End Sub

End Module
