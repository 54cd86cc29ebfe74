' Fills a spreadsheet template with every row of one DataTable in the DataSet, through late-bound
' COM calls to Excel or, on the other branch, to the OpenOffice UNO API. The first pass scans the
' sheet for cells whose text equals a column name and records where each one sits. That block of
' placeholder rows is the per-record template. The second pass writes each record into the block,
' then inserts and copies a fresh block below for the next record. Failures show a message box
' instead of throwing to the caller.
Imports System.IO
Partial Public Class repo_SeleCostsAll : Inherits parent

    Public Sub Export_At_Excel1(ByRef ex As Object, ByVal Name_Xlt As String, ByVal Name_Sheet As String, ByVal Ds As DataSet, _
                                ByVal N_Table As Object, ByVal m_I As Integer, ByVal m_J As Integer, ByVal vis As Boolean, ByVal OpenUserXlt As Boolean)
        Dim args() As Object
        Dim depth As Object
        Dim d As Object = Nothing
        Dim als As Object = Nothing
        Dim ks As Object = Nothing
        Dim Err_Excel_False As String = "Excel не найден."
        Dim Err_Fill_Perem As String = "При заполнении полей произошла ошибка."
        Dim Err_Template As String = "Шаблон " + Name_Xlt.Trim + " не найден."
        Dim Err_DB_Perem As String = "Поля базы данных не найдены."
        Dim name As String
        Dim iz, i1, iw, jtem As Integer
        Dim Fl_p As Boolean
        Dim glav As Boolean = True

        Dim ci As Globalization.CultureInfo
        Dim St, St1 As Object
        Dim ec As Boolean
        Dim Str As String
        Dim Tr As Boolean
        Dim j, j11, n_stolb, j1 As Integer

        ' n_stolb is the last column index, so a three-column table gives 2 and ForStr has rows
        ' 0..2.
        n_stolb = Ds.Tables.Item(N_Table).Columns.Count - 1

        ' Per column: (i,0) name, (i,1) "1" once its placeholder is found, (i,2) row offset from
        ' the block's first row, (i,3) sheet column.
        Dim ForStr(n_stolb, 4) As String
        ' The scan width grows by the column count, so m_J=5 with three columns scans up to column
        ' 7.
        m_J = n_stolb + m_J
        For i1 = 0 To Ds.Tables.Item(N_Table).Columns.Count - 1
            ForStr(i1, 0) = Ds.Tables.Item(N_Table).Columns(i1).ColumnName
        Next
        ReDim args(0)
        name = ""
        j = 0
        ec = False
        ci = Nothing
        If glav Then ci = Threading.Thread.CurrentThread.CurrentCulture
        Try
            If glav Then
            Else
                ex = CreateObject("com.sun.star.ServiceManager")
                d = ex.CreateInstance("com.sun.star.frame.DeskTop")
            End If
            ' On the Excel path ex must already be a live application object supplied by the
            ' caller; nothing here creates it.
            If ex IsNot Nothing Then
                If glav Then
                Else
                    d = ex.CreateInstance("com.sun.star.frame.Desktop")
                End If
                If vis Then
                End If
                Try
                    If OpenUserXlt Then
                        If glav Then
                            ' When OpenUserXlt is False on the Excel path no workbook is opened,
                            ' so the named sheet must already be in ex's active workbook.
                            ex.WorkBooks.Open(UserXLT_Dir + "\" + Name_Xlt.Trim)
                        Else
                            ' If the .xlt template is missing, the same name with the .ots
                            ' extension is tried instead.
                            If Not File.Exists(UserXLT_Dir + "\" + Name_Xlt.Trim) Then
                                Name_Xlt = Name_Xlt.Replace(".xlt", ".ots")
                            End If
                            name = FileNameToURL(UserXLT_Dir + "\" + Name_Xlt.Trim)
                            MsgBox(name)
                            args(0) = MakePropertyValue("As Template", True)
                            ks = d.loadComponentFromUrl(name, "_blank", 0, args)
                        End If
                    Else
                        If glav Then
                        Else
                            If Not File.Exists(XLT_Dir + "\" + Name_Xlt.Trim) Then
                                Name_Xlt = Name_Xlt.Replace(".xlt", ".ots")
                            End If
                            name = FileNameToURL(XLT_Dir + "\" + Name_Xlt.Trim)
                            args(0) = MakePropertyValue("As Template", True)
                            ks = d.loadComponentFromUrl(name, "_blank", 0, args)
                        End If
                    End If
                    Try
                        If glav Then
                            ex.Sheets(Name_Sheet.Trim).Visible = True
                            ex.Sheets(Name_Sheet.Trim).select()
                        Else
                            als = ks.getSheets().getByname(Name_Sheet.Trim)
                        End If
                        Tr = False
                        Fl_p = False
                        Str = ""
                        iz = 0
                        iw = 0

                        ' Excel Cells are 1-based while UNO positions are 0-based, hence the
                        ' different starting index.
                        For j = If(glav, 1, 0) To m_I
                            For j1 = If(glav, 1, 0) To m_J
                                Fl_p = False
                                Try
                                    If glav Then
                                        Str = ex.ActiveSheet.Cells(j, j1).value
                                    Else
                                        ' UNO takes (column, row), the reverse of the Excel Cells
                                        ' order above.
                                        Str = als.GetCellByPosition(j1, j).string
                                    End If
                                Catch ex4 As Exception
                                    Str = ""
                                End Try
                                For i1 = 0 To n_stolb
                                    ' Once a column is matched it is skipped, so a duplicate
                                    ' placeholder later in the sheet is ignored and the first
                                    ' position wins.
                                    If ForStr(i1, 1) <> "1" Then
                                        If Str = ForStr(i1, 0) Then
                                            Fl_p = True
                                            If Not Tr Then
                                                ' iz is fixed at the first row holding any
                                                ' placeholder and iw tracks the last one, so
                                                ' together they bound the record block.
                                                iz = j : Tr = True
                                            End If
                                            iw = j
                                            ' The row is stored relative to iz: a placeholder in
                                            ' row 4 with iz=3 stores offset "1", and column 2
                                            ' stores "2".
                                            ForStr(i1, 1) = "1" : ForStr(i1, 2) = (j - iz).ToString : ForStr(i1, 3) = j1.ToString
                                            Exit For
                                        Else
                                            ForStr(i1, 1) = "0"
                                        End If
                                    End If
                                Next
                            Next
                        Next
                        ' Tr stays False when no cell matched any column name, and then nothing is
                        ' written.
                        If Tr Then
                            ' j is the block height minus one; placeholders in rows 3 and 4 give
                            ' j=1.
                            j = iw - iz
                            For jtem = 0 To Ds.Tables.Item(N_Table).Rows.Count - 1
                                For i1 = 0 To n_stolb
                                    If ForStr(i1, 1) = "1" Then
                                        Try
                                            If glav Then
                                                ex.ActiveSheet.Cells(iz + CInt(ForStr(i1, 2)), CInt(ForStr(i1, 3))).value = Ds.Tables.Item(N_Table).Rows(jtem).Item(ForStr(i1, 0))
                                            Else
                                                Call SetCellValue(als, CStr(CInt(ForStr(i1, 3))), CStr(iz + CInt(ForStr(i1, 2))), Ds.Tables.Item(N_Table).Rows(jtem).Item(ForStr(i1, 0)))
                                            End If
                                        Catch ex3 As Exception
                                            ' A value that cannot be written leaves the cell empty
                                            ' rather than holding the previous record's value.
                                            If glav Then
                                                ex.ActiveSheet.Cells(iz + CInt(ForStr(i1, 2)), CInt(ForStr(i1, 3))).value = ""
                                            Else
                                                Call SetCellValue(als, CStr(CInt(ForStr(i1, 3))), CStr(iz + CInt(ForStr(i1, 2))), "")
                                            End If
                                        End Try
                                    End If
                                Next
                                ' After the last record no new block is added, so no empty copy is
                                ' left below the data.
                                If jtem = Ds.Tables.Item(N_Table).Rows.Count - 1 Then Exit For
                                ' One row is inserted at iw+1 per block row, pushing existing
                                ' content down to make room for the copy.
                                For j11 = iz To iw
                                    If glav Then
                                        ex.ActiveSheet.rows(iw + 1).Insert()
                                    Else
                                        Dim oRow As Object = als.getCellRangeByPosition(0, iw + 1, m_J, iw + 1)
                                        St1 = oRow.getRangeAddress()
                                        als.InsertCells(St1, 3) '  CellInsertMode.ROWS
                                    End If
                                Next
                                If glav Then
                                    ' The copied rows already hold the record just written; the
                                    ' next pass overwrites only the placeholder cells, while other
                                    ' text and formatting in the block carries over.
                                    ex.ActiveSheet.rows(iz.ToString.Trim + ":" + iw.ToString.Trim).copy()
                                    ex.ActiveSheet.cells(iw + 1, 1).select()
                                    ex.ActiveSheet.paste()
                                Else
                                    Dim s_cell As Object = als.getCellRangeByPosition(0, iz, m_J, iw)
                                    depth = s_cell.getRangeAddress()
                                    St = als.getCellByPosition(0, iw + 1).getCellAddress()
                                    als.CopyRange(St, depth)
                                End If
                                ' Both bounds move down by the block height, so rows 3..4 become
                                ' 5..6 for the second record.
                                iz = iz + j + 1
                                iw = iw + j + 1
                            Next
                            Try
                                If glav Then
                                    ' Copying the single cell A1 puts a small range on the
                                    ' clipboard in place of the last copied block.
                                    ex.ActiveSheet.cells(1, 1).select()
                                    ex.ActiveSheet.cells(1, 1).copy()
                                Else
                                End If
                            Catch exx As Exception
                                MsgBox(exx.Message)
                            End Try

                        Else
                            ' Reached when no column name was found on the sheet in the scanned
                            ' range.
                            MsgBox(Err_DB_Perem, MsgBoxStyle.Exclamation)
                        End If
                    Catch ex2 As Exception
                        ' Covers failures after the template opened, such as a missing sheet name.
                        MsgBox(Err_Fill_Perem, MsgBoxStyle.Critical)
                    End Try
                Catch ex1 As Exception
                    ' Covers failures while opening or loading the template file.
                    MsgBox(Err_Template, MsgBoxStyle.Critical)
                End Try
                If glav Then
                Else
                    ' The UNO references are cleared once filling ends, whether it succeeded or
                    ' failed.
                    als = Nothing
                    ks = Nothing
                    d = Nothing
                    ex = Nothing : St1 = Nothing : depth = Nothing : St = Nothing
                End If
            Else
                MsgBox(Err_Excel_False, MsgBoxStyle.Critical)
            End If
        Catch ex3 As Exception
            ' Any failure before the template is opened, such as creating the UNO service manager,
            ' is reported as the office application not being found.
            MsgBox(Err_Excel_False, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
