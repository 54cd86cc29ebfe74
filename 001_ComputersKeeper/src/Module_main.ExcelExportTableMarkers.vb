' Fills a spreadsheet template with the rows of one DataSet table, through Excel automation when
' the module flag ToExcel is set and through the com.sun.star service manager otherwise. The
' template comes from UserXLT_Dir or XLT_Dir. First, cells in the top-left area holding marker
' texts from Arr_Z are replaced by their paired values. Next, the wider area is scanned for cells
' whose text equals a column name, which fixes a block of template rows. Each data row is then
' written into that block, and a copy of the block is inserted below for the next row. Errors go
' to message boxes instead of being thrown.
Partial Module Module_main
    ''' <summary>
    ''' The marker pass covers rows and columns up to m_I1 and m_J1, and the column-name scan covers
    ''' rows up to m_I and columns up to m_J plus the column count. Excel cells are addressed
    ''' 1-based as (row, column), while GetCellByPosition takes a 0-based (column, row) pair, so
    ''' every loop below starts at 1 or 0 to match.
    ''' </summary>
    Public Sub Export_At_Excel(ByVal Name_Xlt As String, ByVal Name_Sheet As String, ByVal Ds As DataSet, ByVal N_Table As String, ByVal m_I As Integer, ByVal m_J As Integer, ByVal vis As Boolean, ByVal m_I1 As Integer, ByVal m_J1 As Integer, ByVal Arr_Z As Object, ByVal m_Arr_Z As Integer, ByVal OpenUserXlt As Boolean)
        Dim ExcelApp As Object = Nothing
        Dim objDispatcher As Object = Nothing
        Dim objDocument As Object = Nothing
        Dim i As Integer
        Dim objSheet As Object = Nothing
        Dim Cur As Globalization.CultureInfo
        ' This flag is set only after the en-US fallback for DisplayAlerts has been used, and it
        ' decides whether Cur is put back at the end.
        Dim ChageCultureInfo As Boolean = False
        Dim stCol As Integer
        Dim InsProp(0) As Object
        Dim sFile As String = ""
        Dim m_Excel As String = "Excel не найден."
        Dim m_Error_Open_Xlt As String = "При заполнении полей произошла ошибка."
        Dim m_Doesnt_exist_Xlt As String = "Шаблон " & Name_Xlt.Trim & " не найден."
        Dim m_Error_DataBase_Field As String = "Поля базы данных не найдены."
        Dim objCellRange1 As Object = Nothing
        Dim objCellRange As Object = Nothing
        Dim objCellRangeFrom As Object = Nothing

        ' ColTitle holds, per table column, its name, "1" once its marker cell is found ("0"
        ' otherwise), the row offset of that cell from the block's first row, and the cell's
        ' column.
        stCol = Ds.Tables(N_Table).Columns.Count - 1
        Dim ColTitle(stCol, 4) As String
        ' The scan width grows by the last column index; for example, m_J = 5 with three table
        ' columns gives 7.
        m_J = stCol + m_J

        For i = 0 To Ds.Tables(N_Table).Columns.Count - 1
            ColTitle(i, 0) = Ds.Tables(N_Table).Columns(i).ColumnName
        Next

        Dim i1 As Integer = 0
        Dim j1 As Integer = 0
        Dim k1 As Integer = 0
        Dim DopStr As String = ""

        If ToExcel Then
            ' The culture is captured before any switch so that the last lines can restore it.
            Cur = System.Threading.Thread.CurrentThread.CurrentCulture
        End If

        Try
            If ToExcel Then
                ExcelApp = CreateObject("Excel.Application")
            Else
                ExcelApp = CreateObject("com.sun.star.ServiceManager")
                objDispatcher = ExcelApp.CreateInstance("com.sun.star.frame.DeskTop")
            End If

            If Not ExcelApp Is Nothing Then
                If ToExcel Then
                    Try
                        ExcelApp.DisplayAlerts = False    ' Отключили предупреждения.
                    Catch ex As Exception
                        Try
                            ' If setting DisplayAlerts fails, it is retried under en-US. That
                            ' culture stays in force for the rest of the call, and a second
                            ' failure only shows messages before work continues.
                            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                            ChageCultureInfo = True
                            ExcelApp.DisplayAlerts = False    ' Отключили предупреждения.
                        Catch ex2 As Exception
                            MsgBox(ex2.Message)
                            MsgBox(m_Excel, MsgBoxStyle.Critical)
                        End Try
                    End Try
                Else
                    objDispatcher = ExcelApp.CreateInstance("com.sun.star.frame.Desktop")
                End If

                ' vis matters only for Excel and only makes it visible early, since Excel is shown
                ' anyway at the end.
                If vis Then    ' Видимость Excel.
                    If ToExcel Then
                        ExcelApp.Visible = True
                    End If
                End If

                Try
                    If OpenUserXlt Then
                        If ToExcel Then
                            ExcelApp.WorkBooks.Open(fileName:=UserXLT_Dir & "\" & Name_Xlt.Trim, UpdateLinks:=3)
                        Else
                            If Not System.IO.File.Exists(UserXLT_Dir & "\" & Name_Xlt.Trim) Then
                                ' If no file with the given name exists, ".xlt" is swapped for
                                ' ".ots" without a further check, so a missing file only surfaces
                                ' as an error later. The message text was built from the original
                                ' name.
                                Name_Xlt = Name_Xlt.Replace(".xlt", ".ots")
                            End If
                            sFile = FileNameToURL(UserXLT_Dir & "\" & Name_Xlt.Trim)
                            InsProp(0) = MakePropertyValue("As Template", True)
                            objDocument = objDispatcher.loadComponentFromUrl(sFile, "_blank", 0, InsProp)
                        End If
                    Else
                        If ToExcel Then
                            ExcelApp.WorkBooks.Open(fileName:=XLT_Dir & "\" & Name_Xlt.Trim, UpdateLinks:=3)
                        Else
                            If Not System.IO.File.Exists(XLT_Dir & "\" & Name_Xlt.Trim) Then
                                Name_Xlt = Name_Xlt.Replace(".xlt", ".ots")
                            End If
                            sFile = FileNameToURL(XLT_Dir & "\" & Name_Xlt.Trim)
                            InsProp(0) = MakePropertyValue("As Template", True)
                            objDocument = objDispatcher.loadComponentFromUrl(sFile, "_blank", 0, InsProp)
                        End If
                    End If

                    Try
                        If ToExcel Then
                            ' The add-in always ends up installed: it is switched on if it was
                            ' off, or off and back on if it was on. Any error here is ignored.
                            If ExcelApp.AddIns("Currencytext").Installed = False Then
                                ExcelApp.AddIns("Currencytext").Installed = True
                            Else
                                ExcelApp.AddIns("Currencytext").Installed = False
                                ExcelApp.AddIns("Currencytext").Installed = True
                            End If
                        End If
                    Catch ex As Exception
                    End Try

                    Try
                        If ToExcel Then
                            ' The sheet is made visible and selected so that ActiveSheet, used by
                            ' every later Excel call, points to it.
                            ExcelApp.Sheets(Name_Sheet.Trim).Visible = True
                            ExcelApp.Sheets(Name_Sheet.Trim).select()
                        Else
                            objSheet = objDocument.getSheets.getByname(Name_Sheet.Trim)

                        End If

                        DopStr = ""
                        Try
                            ' Marker pass: each cell's text is compared with Arr_Z(k, 0), and the
                            ' first match is overwritten with Arr_Z(k, 2). For example, a cell
                            ' reading "<<Total>>" with Arr_Z(0, 0) = "<<Total>>" and Arr_Z(0, 2) =
                            ' 42 becomes 42.
                            For j1 = If(ToExcel, 1, 0) To m_I1
                                For k1 = If(ToExcel, 1, 0) To m_J1
                                    Try
                                        If ToExcel Then
                                            DopStr = ExcelApp.ActiveSheet.Cells(j1, k1).value
                                        Else
                                            DopStr = objSheet.GetCellByPosition(k1, j1).string
                                        End If
                                    Catch ex As Exception
                                        ' An unreadable cell counts as empty, and an empty cell
                                        ' matches no non-empty marker.
                                        DopStr = ""
                                    End Try

                                    For k As Integer = 0 To m_Arr_Z
                                        If Arr_Z(k, 0) <> "" Then
                                            If DopStr = Arr_Z(k, 0) Then
                                                Try
                                                    If ToExcel Then
                                                        ExcelApp.ActiveSheet.Cells(j1, k1).value = Arr_Z(k, 2)
                                                    Else
                                                        SetCellValue(objSheet, k1, j1, Arr_Z(k, 2))
                                                    End If
                                                Catch ex As Exception
                                                End Try
                                                Exit For
                                            End If
                                        Else
                                            ' The first empty marker text ends the list, so
                                            ' entries after it are never tried.
                                            Exit For
                                        End If
                                    Next
                                Next
                            Next
                        Catch ex As Exception
                        End Try


                        ' KolStr and KolStrTo become the first and last rows holding any
                        ' column-name marker, and StrNach records that at least one marker was
                        ' found.
                        Dim StrNach As Boolean = False
                        Dim RejimVst As Boolean = False
                        Dim KolStr As Integer = 0
                        Dim KolStrTo As Integer = 0

                        For j1 = If(ToExcel, 1, 0) To m_I
                            For k1 = If(ToExcel, 1, 0) To m_J
                                RejimVst = False
                                Try
                                    If ToExcel Then
                                        DopStr = ExcelApp.ActiveSheet.Cells(j1, k1).value
                                    Else
                                        DopStr = objSheet.GetCellByPosition(k1, j1).string
                                    End If

                                Catch ex As Exception
                                    DopStr = ""
                                End Try

                                ' Columns already bound are skipped, and a cell binds at most one
                                ' column. Because the scan runs row by row, each name binds to its
                                ' first occurrence. For example, Excel cells "Name" at (5, 2) and
                                ' "Price" at (6, 3) give KolStr = 5, KolStrTo = 6, Name offset 0
                                ' in column 2, and Price offset 1 in column 3.
                                For i1 = 0 To stCol
                                    If ColTitle(i1, 1) <> "1" Then
                                        If DopStr = ColTitle(i1, 0) Then
                                            RejimVst = True
                                            If Not StrNach Then
                                                KolStr = j1
                                                StrNach = True
                                            End If
                                            KolStrTo = j1
                                            ColTitle(i1, 1) = "1"
                                            ColTitle(i1, 2) = (j1 - KolStr).ToString
                                            ColTitle(i1, 3) = k1.ToString
                                            Exit For
                                        Else
                                            ColTitle(i1, 1) = "0"
                                        End If
                                    End If
                                Next
                            Next
                        Next

                        ' StrNach stays False when no column name was found.
                        If StrNach Then
                            ' The value i1 is reused as block height minus one; rows 5 to 6 give
                            ' 1, a two-row block.
                            i1 = KolStrTo - KolStr
                            ' ********************************* Заполнение **********************************
                            For j1 = 0 To Ds.Tables(N_Table).Rows.Count - 1
                                For k1 = 0 To stCol
                                    If ColTitle(k1, 1) = "1" Then
                                        Try
                                            If ToExcel Then
                                                ' Values are looked up by column name, at row KolStr
                                                ' plus the stored offset and the stored column.
                                                ExcelApp.ActiveSheet.Cells(KolStr + CInt(ColTitle(k1, 2)), CInt(ColTitle(k1, 3))).value = Ds.Tables(N_Table).Rows(j1).Item(ColTitle(k1, 0))
                                            Else
                                                SetCellValue(objSheet, CInt(ColTitle(k1, 3)), KolStr + CInt(ColTitle(k1, 2)), Ds.Tables(N_Table).Rows(j1).Item(ColTitle(k1, 0)))
                                            End If
                                        Catch ex As Exception

                                        End Try

                                    End If
                                Next

                                ' Stopping here for the last record keeps exactly one block per
                                ' record, with no spare block left at the end.
                                If j1 = Ds.Tables(N_Table).Rows.Count - 1 Then Exit For
                                ' ********************************* Вставка строк *********************************
                                For i = KolStr To KolStrTo
                                    If ToExcel Then
                                        ExcelApp.ActiveSheet.rows(KolStrTo + 1).Insert()
                                    Else
                                        objCellRange1 = objSheet.getCellRangeByPosition(0, KolStrTo + 1, m_J, KolStrTo + 1)
                                        objCellRangeFrom = objCellRange1.getRangeAddress
                                        objSheet.InsertCells(objCellRangeFrom, 3)
                                    End If

                                Next

                                ' ********************************* Копирование ***********************************

                                If ToExcel Then ' ***** Excel
                                    ' For example, rows "5:6" are copied and pasted starting at
                                    ' column 1 of row 7, which is the first of the rows just
                                    ' inserted.
                                    ExcelApp.ActiveSheet.rows(KolStr.ToString.Trim & ":" & KolStrTo.ToString.Trim).copy()
                                    ExcelApp.ActiveSheet.cells(KolStrTo + 1, 1).select()
                                    ExcelApp.ActiveSheet.paste()
                                Else ' ***** OpenOffice
                                    ' The UNO copy covers only columns 0 to m_J. CopyRange takes
                                    ' the destination cell address first and the source range
                                    ' second.
                                    objCellRange = objSheet.getCellRangeByPosition(0, KolStr, m_J, KolStrTo)    ' Именно со строки !!!!!!!!!!
                                    objCellRangeFrom = objCellRange.getRangeAddress
                                    objCellRange1 = objSheet.getCellByPosition(0, KolStrTo + 1).getCellAddress
                                    objSheet.CopyRange(objCellRange1, objCellRangeFrom)
                                End If

                                ' ***** Двигаем очередной массив
                                KolStr = KolStr + i1 + 1
                                ' Both bounds move down by the block height, so rows 5 to 6 become
                                ' 7 to 8 for the next record.
                                KolStrTo = KolStrTo + i1 + 1
                            Next

                            ' ********************************* Копирование шапки ***********************************
                            Try
                                If ToExcel Then
                                    ' In Excel, cell A1 is selected and copied, so the selection
                                    ' returns to the top and the clipboard no longer holds the
                                    ' last block. The other branch does nothing here.
                                    ExcelApp.ActiveSheet.cells(1, 1).select()
                                    ExcelApp.ActiveSheet.cells(1, 1).copy()
                                Else
                                End If
                            Catch ex As Exception
                                MsgBox(ex.Message)
                            End Try
                        Else
                            ' When no column name is found, no data is written, but marker
                            ' replacements already made stay in the sheet.
                            MsgBox(m_Error_DataBase_Field, MsgBoxStyle.Exclamation)
                        End If

                    Catch ex As Exception
                        ' Any other failure while working on the sheet ends the fill at that point
                        ' and shows this general message.
                        MsgBox(m_Error_Open_Xlt, MsgBoxStyle.Critical)
                    End Try

                Catch ex As Exception
                    ' This is reached when opening the template fails.
                    MsgBox(ex.Message)
                    MsgBox(m_Doesnt_exist_Xlt, MsgBoxStyle.Critical)
                End Try

                If ToExcel Then
                    ' Excel is shown at this point whatever vis was, the workbook stays open, and
                    ' the COM reference is released with a forced collection.
                    ExcelApp.Visible = True

                    ReleaseComObject(ExcelApp)
                    ExcelApp = Nothing
                    GC.Collect()

                Else
                    ' For the UNO path, only the references are dropped, and the loaded document
                    ' stays open.
                    objSheet = Nothing
                    objDocument = Nothing
                    objDispatcher = Nothing
                    ExcelApp = Nothing
                    objCellRange = Nothing
                    objCellRange1 = Nothing
                    objCellRangeFrom = Nothing
                End If
            Else
                MsgBox(m_Excel, MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            ' This catches failures while creating the application object or the desktop.
            MsgBox(m_Excel, MsgBoxStyle.Critical)
            MsgBox(ex.Message)
        End Try

        If ChageCultureInfo Then
            ' The thread's original culture is restored only if the en-US fallback replaced it.
            Threading.Thread.CurrentThread.CurrentCulture = Cur
        End If

    End Sub
End Module
