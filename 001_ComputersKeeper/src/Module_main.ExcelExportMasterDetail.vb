' Fills a spreadsheet template with master-detail data from a DataSet. It drives either Excel
' through COM or an office suite through its UNO service manager, as the module-level ToExcel flag
' chooses. Export_At_Excel3 opens the template and replaces the fixed cells listed in Arr_Z. It
' then scans the sheet for cells whose text equals a column name of the master or detail table,
' which gives the row block that holds each record. For each master row it writes the master
' block, selects the matching detail rows by the key columns and writes them one by one, inserting
' copies of the blocks below so the next record gets the same layout. Progress is shown on a
' frmLine form through addPgr, and errors inside the export are reported in message boxes rather
' than passed to the caller.
Partial Module Module_main

    ''' <summary>
    ''' Name_Xlt and Name_Sheet pick the template file and its sheet. m_I and m_J are the inclusive
    ''' last row and column of the placeholder scan, and m_I1 and m_J1 those of the Arr_Z pass.
    ''' N_Table is the master table and N_Table1 the detail table, linked by nK and the optional nK1
    ''' and nK2, which must name columns present in the master table. Sort is the sort expression
    ''' for the detail rows. When vis is True, Excel is shown at once and no progress form appears.
    ''' </summary>
    Public Sub Export_At_Excel3(ByVal Name_Xlt As String, ByVal Name_Sheet As String, ByVal Ds As DataSet, ByVal N_Table As String, ByVal m_I As Integer, ByVal m_J As Integer, ByVal vis As Boolean, ByVal m_I1 As Integer, ByVal m_J1 As Integer, ByVal Arr_Z As Object, ByVal m_Arr_Z As Integer, ByVal OpenUserXlt As Boolean, ByRef ff As Form, ByVal N_Table1 As String, ByVal nK As String, ByVal Sort As String, Optional ByVal nK1 As String = "", Optional ByVal nK2 As String = "")

        ' The defaults are the Russian texts; Title_Error_Template embeds the trimmed template
        ' name.
        Dim Title_Error_Excel As String = "Excel не найден."
        Dim Title_Error_Autofill As String = "При заполнении полей произошла ошибка."
        Dim Title_Error_Template As String = "Шаблон " & Name_Xlt.Trim & " не найден."
        Dim Title_Error_Field As String = "Поля базы данных не найдены."
        ' args carries the two load properties passed to loadComponentFromUrl on the UNO path.
        Dim args(1) As Object, vFileName As String = ""
        Dim oServiceManager, oDesktop, oSheet, rng, rng1, source As Object, ff1 As New frmLine

        ' Lang "2" switches all four messages to English; any other value keeps the defaults.
        If Lang = "2" Then
            Title_Error_Excel = "Excel is not found."
            Title_Error_Autofill = "For want of filling of fields there was an error."
            Title_Error_Template = "Template " & Name_Xlt.Trim & " is not found."
            Title_Error_Field = "Fields of database is not found."
        End If
        ' Each fields array has one row per table column and five slots. Slot 0 holds the column
        ' name, and slot 1 holds "1" once a placeholder cell was found. Slot 2 is the
        ' placeholder's row offset from the first row of its block, and slot 3 is its sheet
        ' column; slot 4 is not written here.
        Dim m_Fields_Column, m_Fields_Column1, m_Fields(,), m_Fields1(,) As String
        Dim i, i1, row, col, e, m_Fields_Literal_Count, m_Fields_Literal_Count1 As Integer
        ' Count - 1 is the last column index. A table with no columns gives -1, an empty first
        ' dimension, and the scan loops over it then do nothing.
        m_Fields_Literal_Count = Ds.Tables(N_Table).Columns.Count - 1
        m_Fields_Literal_Count1 = Ds.Tables(N_Table1).Columns.Count - 1
        ReDim m_Fields(m_Fields_Literal_Count, 4)
        ReDim m_Fields1(m_Fields_Literal_Count1, 4)
        For i = 0 To Ds.Tables(N_Table).Columns.Count - 1
            m_Fields(i, 0) = Ds.Tables(N_Table).Columns(i).ColumnName
        Next
        For i = 0 To Ds.Tables(N_Table1).Columns.Count - 1
            m_Fields1(i, 0) = Ds.Tables(N_Table1).Columns(i).ColumnName
        Next
        ' m_Position1 and m_Position2 are the first and last rows of the current master block and
        ' m_Position3 its height minus one. m_Position_Table1, m_Position_Table2 and m_Position4
        ' are the same for the detail block.
        Dim m_Position1, m_Position2, m_Position3, m_Position4, m_Row, m_Col, m_Col_Table1, m_Position_Table1 As Integer, m_Position_Table2, m_Position_Table22 As Integer
        m_Row = 0
        ' flTr is set only after the thread culture was switched, so that the last line of the
        ' method restores it only then.
        Dim flTr As Boolean = False
        Dim lastCult As System.Globalization.CultureInfo = Nothing
        ' The culture is saved only for Excel, the only path that can change it.
        If ToExcel Then lastCult = System.Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' Both colon-joined statements after Else belong to the single-line Else, so the
            ' desktop is created only on the UNO path. If CreateObject cannot start the
            ' application, it throws into the outer Catch, which shows the not-found message.
            If ToExcel Then oServiceManager = CreateObject("Excel.Application") Else oServiceManager = CreateObject("com.sun.star.ServiceManager") : oDesktop = oServiceManager.CreateInstance("com.sun.star.frame.DeskTop")
            If Not oServiceManager Is Nothing Then

                If ToExcel Then
                    Try
                        ' If setting DisplayAlerts fails, it is retried under the en-US culture,
                        ' which then stays in force until the end of the method. A second failure
                        ' only shows two messages, and the export still goes on.
                        oServiceManager.DisplayAlerts = False
                    Catch exx As Exception
                        Try
                            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                            flTr = True
                            oServiceManager.DisplayAlerts = False
                        Catch exx1 As Exception
                            MsgBox(exx1.Message)
                            MsgBox(Title_Error_Excel, 16)
                        End Try
                    End Try
                Else
                    oDesktop = oServiceManager.CreateInstance("com.sun.star.frame.Desktop")
                End If
                ' Only Excel is shown here; the UNO document's visibility comes from the Hidden
                ' property and from the end of the method.
                If vis AndAlso ToExcel Then oServiceManager.Visible = True
                Dim oObject As Object = Nothing
                Try
                    ' OpenUserXlt picks the template folder: UserXLT_Dir when True, XLT_Dir
                    ' otherwise.
                    If OpenUserXlt Then
                        If ToExcel Then
                            oServiceManager.Workbooks.Open(fileName:=UserXLT_Dir & "\" & Name_Xlt.Trim, UpdateLinks:=3)
                        Else
                            ' When the .xlt file is not in the folder, the UNO path tries the same
                            ' name with .ots. Replace changes every ".xlt" in the name.
                            If Not System.IO.File.Exists(UserXLT_Dir & "\" & Name_Xlt.Trim) Then Name_Xlt = Name_Xlt.Replace(".xlt", ".ots")
                            ' loadComponentFromUrl takes a URL, so the file path goes through
                            ' FileNameToURL first.
                            vFileName = FileNameToURL(UserXLT_Dir & "\" & Name_Xlt.Trim)
                            args(0) = MakePropertyValue("As Template", True)
                            ' The user template loads hidden and the standard one visible; both
                            ' windows are made visible at the end.
                            args(1) = MakePropertyValue("Hidden", True)
                            oObject = oDesktop.loadComponentFromUrl(vFileName, "_blank", 0, args)
                        End If
                    Else
                        If ToExcel Then

                            oServiceManager.Workbooks.Open(fileName:=XLT_Dir & "\" & Name_Xlt.Trim, UpdateLinks:=3)

                        Else
                            If Not System.IO.File.Exists(XLT_Dir & "\" & Name_Xlt.Trim) Then Name_Xlt = Name_Xlt.Replace(".xlt", ".ots")
                            vFileName = FileNameToURL(XLT_Dir & "\" & Name_Xlt.Trim)
                            args(0) = MakePropertyValue("As Template", True)
                            args(1) = MakePropertyValue("Hidden", False)
                            oObject = oDesktop.loadComponentFromUrl(vFileName, "_blank", 0, args)
                        End If
                    End If


                    ' In a single-line If, both colon-joined calls belong to Then, so the form is
                    ' shown and reset only when vis is False. Later addPgr calls pass vis along.
                    If Not vis Then ff1.Show() : addPgr(ff1, 0, vis)
                    addPgr(ff1, 10, vis)
                    Try
                        If ToExcel Then
                            ' The Currencytext add-in is switched on, or off and back on when
                            ' already installed. Any error here, such as a missing add-in, is
                            ' ignored.
                            If oServiceManager.AddIns("Currencytext").Installed = False Then
                                oServiceManager.AddIns("Currencytext").Installed = True
                            Else
                                oServiceManager.AddIns("Currencytext").Installed = False
                                oServiceManager.AddIns("Currencytext").Installed = True
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                    addPgr(ff1, 20, vis)
                    Try
                        If ToExcel Then
                            ' Excel unhides and selects the named sheet so that every later
                            ' ActiveSheet call refers to it. A missing sheet throws into the
                            ' autofill Catch.
                            oServiceManager.Sheets(Name_Sheet.Trim).Visible = True
                            oServiceManager.Sheets(Name_Sheet.Trim).select()
                        Else
                            oSheet = oObject.getSheets.getByname(Name_Sheet.Trim)
                        End If

                        Dim tstr As String = ""
                        Try
                            ' Cell coordinates start at 1 in Excel and 0 through UNO, so each scan
                            ' starts at that base and runs to the inclusive bound. Excel takes
                            ' (row, col), while GetCellByPosition and SetCellValue are called with
                            ' column first.
                            For row = If(ToExcel, 1, 0) To m_I1
                                For col = If(ToExcel, 1, 0) To m_J1

                                    ' A cell that cannot be read as text counts as empty.
                                    Try
                                        If ToExcel Then
                                            tstr = oServiceManager.ActiveSheet.Cells(row, col).value
                                        Else
                                            tstr = oSheet.GetCellByPosition(col, row).string
                                        End If
                                    Catch ex As Exception
                                        tstr = ""
                                    End Try

                                    ' Arr_Z is searched up to index m_Arr_Z but stops at the first
                                    ' empty key in slot 0. A cell whose whole text equals a key
                                    ' gets that entry's slot-2 value, and only the first matching
                                    ' key is used. Example: with Arr_Z(0,0)="#DATE#", a cell
                                    ' reading exactly #DATE# is replaced, while "Date: #DATE#" is
                                    ' left alone.
                                    For m_Col = 0 To m_Arr_Z
                                        If Arr_Z(m_Col, 0) = "" Then
                                            Exit For
                                        End If
                                        If tstr = Arr_Z(m_Col, 0) Then
                                            Try
                                                If ToExcel Then
                                                    oServiceManager.ActiveSheet.Cells(row, col).value = Arr_Z(m_Col, 2)
                                                Else
                                                    SetCellValue(oSheet, col, row, Arr_Z(m_Col, 2))
                                                End If
                                            Catch ex As Exception
                                            End Try
                                            Exit For
                                        End If
                                    Next
                                Next
                            Next
                        Catch ex As Exception
                        End Try
                        addPgr(ff1, 50, vis)
                        Dim Csv_Title_Finded As Boolean = False
                        Dim Csv_Title_Finded1 As Boolean = False
                        m_Position1 = 0
                        m_Position2 = 0
                        m_Position_Table1 = 0
                        m_Position_Table2 = 0
                        ' These flags record that the first placeholder row of each block has been
                        ' stored, so that later matches only move the block's last row.
                        Dim BreakSearh_Table1 As Boolean = False
                        Dim BreakSearh_Table2 As Boolean = False


                        ' Every cell up to row m_I and column m_J is compared with the column
                        ' names of both tables. A column is taken at its first occurrence in
                        ' row-major order, and later cells with the same text are left unchanged.
                        ' Example: master names in rows 5 and 6 and detail names in row 8 give
                        ' m_Position1=5, m_Position2=6 and m_Position_Table1=m_Position_Table2=8.
                        For row = If(ToExcel, 1, 0) To m_I
                            For col = If(ToExcel, 1, 0) To m_J
                                Csv_Title_Finded = False
                                Csv_Title_Finded1 = False
                                Try
                                    If ToExcel Then
                                        tstr = oServiceManager.ActiveSheet.Cells(row, col).value
                                    Else
                                        tstr = oSheet.GetCellByPosition(col, row).string
                                    End If
                                Catch ex As Exception
                                    tstr = ""
                                End Try
                                ' Slot 1 holding "1" skips columns already placed; a miss resets
                                ' the slot to "0", so only "1" marks a found column.
                                For i = 0 To m_Fields_Literal_Count
                                    If m_Fields(i, 1) = "1" Then
                                    Else

                                        If tstr = m_Fields(i, 0) Then
                                            Csv_Title_Finded = True
                                            If Not BreakSearh_Table1 Then
                                                m_Position1 = row
                                                BreakSearh_Table1 = True
                                            End If
                                            m_Position2 = row
                                            m_Fields(i, 1) = "1"
                                            ' The offset is relative to the block's first row, so
                                            ' the same offset still works after the block is
                                            ' copied to new rows.
                                            m_Fields(i, 2) = (row - m_Position1).ToString
                                            m_Fields(i, 3) = col.ToString
                                            Exit For

                                        Else
                                            m_Fields(i, 1) = "0"
                                        End If
                                    End If
                                Next

                                ' Both loops run on every cell, so text that matches a master and
                                ' a detail column is recorded in both arrays.
                                For i = 0 To m_Fields_Literal_Count1
                                    If m_Fields1(i, 1) = "1" Then
                                    Else

                                        If tstr = m_Fields1(i, 0) Then
                                            Csv_Title_Finded1 = True
                                            If Not BreakSearh_Table2 Then
                                                m_Position_Table1 = row
                                                BreakSearh_Table2 = True
                                            End If
                                            m_Position_Table2 = row
                                            m_Fields1(i, 1) = "1"
                                            m_Fields1(i, 2) = (row - m_Position_Table1).ToString
                                            m_Fields1(i, 3) = col.ToString
                                            Exit For

                                        Else
                                            m_Fields1(i, 1) = "0"
                                        End If
                                    End If
                                Next

                            Next
                        Next
                        addPgr(ff1, 70, vis)
                        ' BreakSearh_Table1 is set only when a placeholder was found. Without a master block nothing
                        ' is filled and the message after this If is shown.
                        If BreakSearh_Table1 Then
                            ' In the example, m_Position3 is 1 and m_Position4 is 0.
                            m_Position3 = m_Position2 - m_Position1
                            ' Both detail rows must be nonzero for the detail block to count as
                            ' present; 0 is their starting value when no detail placeholder was
                            ' seen.
                            If m_Position_Table1 <> 0 And m_Position_Table2 <> 0 Then
                                m_Position4 = m_Position_Table2 - m_Position_Table1
                            End If
                            ' The master rows are processed in table order, and each one leaves a
                            ' fresh master block, plus a detail block when present, below it for
                            ' the next row.
                            For e = 0 To Ds.Tables(N_Table).Rows.Count - 1
                                For i = 0 To m_Fields_Literal_Count
                                    ' Each placed column is written at the block's first row plus
                                    ' its offset. Errors are caught per cell, so one bad value
                                    ' does not stop the record.
                                    If m_Fields(i, 1) = "1" Then
                                        Try
                                            If ToExcel Then
                                                oServiceManager.ActiveSheet.Cells(m_Position1 + CInt(m_Fields(i, 2)), CInt(m_Fields(i, 3))).value = Ds.Tables(N_Table).Rows(e)(m_Fields(i, 0))
                                            Else
                                                SetCellValue(oSheet, CInt(m_Fields(i, 3)), CStr(m_Position1 + CInt(m_Fields(i, 2))), Ds.Tables(N_Table).Rows(e)(m_Fields(i, 0)))
                                            End If

                                        Catch ex As Exception
                                        End Try
                                    End If
                                Next
                                If m_Position_Table1 <> 0 And m_Position_Table2 <> 0 Then
                                    Dim Exp_String As String
                                    ' Each key is compared as quoted text, with single quotes
                                    ' doubled as DataTable.Select syntax requires. nK1 and nK2 add
                                    ' AND terms only when they are not empty. Example: nK="ID"
                                    ' with the value O'Brien gives ID='O''Brien'.
                                    Exp_String = nK & "='" & Ds.Tables(N_Table).Rows(e)(nK).ToString.Replace("'", "''") & "'"
                                    If nK1 <> "" Then Exp_String = Exp_String & " AND " & nK1 & "='" & Ds.Tables(N_Table).Rows(e)(nK1).ToString.Replace("'", "''") & "'"
                                    If nK2 <> "" Then Exp_String = Exp_String & " AND " & nK2 & "='" & Ds.Tables(N_Table).Rows(e)(nK2).ToString.Replace("'", "''") & "'"
                                    Dim Exp_String1 As String = Sort
                                    Dim Query As DataRow()
                                    ' CurrentRows leaves deleted detail rows out, and Sort sets
                                    ' their order.
                                    Query = Ds.Tables(N_Table1).Select(Exp_String, Exp_String1, DataViewRowState.CurrentRows)


                                    ' Count_Table1 counts the detail rows written so far, so that
                                    ' the last one can be recognised.
                                    Dim Count_Table1 As Integer = 0
                                    If Query.Length > 0 Then
                                        Dim DR As DataRow
                                        For Each DR In Query
                                            Count_Table1 += 1
                                            For i = 0 To m_Fields_Literal_Count1
                                                If m_Fields1(i, 1) = "1" Then
                                                    Try
                                                        If ToExcel Then
                                                            oServiceManager.ActiveSheet.Cells(m_Position_Table1 + CInt(m_Fields1(i, 2)), CInt(m_Fields1(i, 3))).value = DR(m_Fields1(i, 0))
                                                        Else
                                                            SetCellValue(oSheet, CInt(m_Fields1(i, 3)), CStr(m_Position_Table1 + CInt(m_Fields1(i, 2))), DR(m_Fields1(i, 0)))
                                                        End If

                                                    Catch ex As Exception
                                                    End Try
                                                End If
                                            Next
                                            ' After the last detail row, the layout for the next
                                            ' master record is built. After any other row, one
                                            ' more detail block is added below.
                                            If Count_Table1 = Query.Length Then
                                                ' Nothing is added after the last master record, so
                                                ' no spare blocks remain.
                                                If e < Ds.Tables(N_Table).Rows.Count - 1 Then
                                                    ' This inserts as many rows as the master block has
                                                    ' (m_Position2 - m_Position1 + 1) right below the
                                                    ' detail block. Each Insert pushes the rows under it
                                                    ' down.
                                                    For m_Row = m_Position1 To m_Position2
                                                        If ToExcel Then
                                                            oServiceManager.ActiveSheet.rows(m_Position_Table2 + 1).Insert()
                                                        Else
                                                            rng = oSheet.getCellRangeByPosition(0, m_Position_Table2 + 1, m_J, m_Position_Table2 + 1).getRangeAddress()
                                                            ' Mode 3 (CellInsertMode ROWS) shifts whole rows
                                                            ' down.
                                                            oSheet.InsertCells(rng, 3)
                                                        End If
                                                    Next
                                                    If ToExcel Then
                                                        ' The copy carries the template text and the values
                                                        ' just written. The next pass overwrites the values
                                                        ' at the recorded offsets. Excel goes through the
                                                        ' clipboard and the selection.
                                                        oServiceManager.ActiveSheet.rows(m_Position1.ToString.Trim & ":" & m_Position2.ToString.Trim).copy()
                                                        oServiceManager.ActiveSheet.cells(m_Position_Table2 + 1, 1).select()
                                                        oServiceManager.ActiveSheet.paste()
                                                    Else
                                                        rng1 = oSheet.getCellRangeByPosition(0, m_Position1, m_J, m_Position2).getRangeAddress()
                                                        ' The variable named source holds the target cell:
                                                        ' CopyRange takes the destination address first and
                                                        ' the range to copy second.
                                                        source = oSheet.getCellByPosition(0, m_Position_Table2 + 1).getCellAddress
                                                        oSheet.CopyRange(source, rng1)
                                                    End If
                                                    ' Example: after two detail rows the detail block
                                                    ' sits at row 9, so the new master block fills rows
                                                    ' 10-11 (m_Position1=10, m_Position2=11), and the
                                                    ' detail block copy goes to row 12.
                                                    m_Position1 = m_Position_Table2 + 1
                                                    m_Position2 = m_Position1 + m_Position3
                                                    ' This inserts rows for one detail block below the
                                                    ' new master block and copies the current detail
                                                    ' block into them.
                                                    For m_Row = m_Position_Table1 To m_Position_Table2
                                                        If ToExcel Then
                                                            oServiceManager.ActiveSheet.rows(m_Position2 + 1).Insert()
                                                        Else
                                                            rng = oSheet.getCellRangeByPosition(0, m_Position2 + 1, m_J, m_Position2 + 1).getRangeAddress()
                                                            oSheet.InsertCells(rng, 3)
                                                        End If
                                                    Next
                                                    If ToExcel Then
                                                        oServiceManager.ActiveSheet.rows(m_Position_Table1.ToString.Trim & ":" & m_Position_Table2.ToString.Trim).copy()
                                                        oServiceManager.ActiveSheet.cells(m_Position2 + 1, 1).select()
                                                        oServiceManager.ActiveSheet.paste()
                                                    Else
                                                        rng1 = oSheet.getCellRangeByPosition(0, m_Position_Table1, m_J, m_Position_Table2).getRangeAddress()
                                                        source = oSheet.getCellByPosition(0, m_Position2 + 1).getCellAddress
                                                        oSheet.CopyRange(source, rng1)
                                                    End If
                                                    ' The new detail block starts right after the master
                                                    ' block and ends m_Position4 rows later.
                                                    m_Position_Table1 = m_Position2 + 1
                                                    m_Position_Table2 = m_Position2 + m_Position4 + 1
                                                End If
                                            Else
                                                ' This copies the detail block directly below itself
                                                ' and moves the detail positions down by its height.
                                                ' Example: a one-row block at row 8 moves to row 9.
                                                For m_Row = m_Position_Table1 To m_Position_Table2
                                                    If ToExcel Then
                                                        oServiceManager.ActiveSheet.rows(m_Position_Table2 + 1).Insert()
                                                    Else
                                                        rng = oSheet.getCellRangeByPosition(0, m_Position_Table2 + 1, m_J, m_Position_Table2 + 1).getRangeAddress()
                                                        oSheet.InsertCells(rng, 3)
                                                    End If
                                                Next
                                                If ToExcel Then
                                                    oServiceManager.ActiveSheet.rows(m_Position_Table1.ToString.Trim & ":" & m_Position_Table2.ToString.Trim).copy()
                                                    oServiceManager.ActiveSheet.cells(m_Position_Table2 + 1, 1).select()
                                                    oServiceManager.ActiveSheet.paste()
                                                Else
                                                    rng1 = oSheet.getCellRangeByPosition(0, m_Position_Table1, m_J, m_Position_Table2).getRangeAddress()
                                                    source = oSheet.getCellByPosition(0, m_Position_Table2 + 1).getCellAddress
                                                    oSheet.CopyRange(source, rng1)
                                                End If
                                                m_Position_Table1 = m_Position_Table1 + m_Position4 + 1
                                                m_Position_Table2 = m_Position_Table2 + m_Position4 + 1
                                            End If
                                        Next
                                    Else
                                        ' With no matching detail rows, the detail cells are
                                        ' blanked, so the block shows neither column names nor an
                                        ' earlier record's values.
                                        For i = 0 To m_Fields_Literal_Count1
                                            If m_Fields1(i, 1) = "1" Then
                                                Try
                                                    If ToExcel Then
                                                        oServiceManager.ActiveSheet.Cells(m_Position_Table1 + CInt(m_Fields1(i, 2)), CInt(m_Fields1(i, 3))).value = ""
                                                    Else
                                                        SetCellValue(oSheet, CInt(m_Fields1(i, 3)), CStr(m_Position_Table1 + CInt(m_Fields1(i, 2))), "")
                                                    End If

                                                Catch ex As Exception
                                                End Try
                                            End If
                                        Next

                                        ' Exit For leaves the master-row loop, so no new blocks
                                        ' follow the last record.
                                        If e = Ds.Tables(N_Table).Rows.Count - 1 Then
                                            Exit For
                                        End If
                                        ' This builds the same layout as after the last detail row
                                        ' above: a master block copy below the detail block, then
                                        ' a detail block copy below that.
                                        For m_Row = m_Position1 To m_Position2
                                            If ToExcel Then
                                                oServiceManager.ActiveSheet.rows(m_Position_Table2 + 1).Insert()
                                            Else
                                                rng = oSheet.getCellRangeByPosition(0, m_Position_Table2 + 1, m_J, m_Position_Table2 + 1).getRangeAddress()
                                                oSheet.InsertCells(rng, 3)
                                            End If
                                        Next
                                        If ToExcel Then
                                            oServiceManager.ActiveSheet.rows(m_Position1.ToString.Trim & ":" & m_Position2.ToString.Trim).copy()
                                            oServiceManager.ActiveSheet.cells(m_Position_Table2 + 1, 1).select()
                                            oServiceManager.ActiveSheet.paste()
                                        Else
                                            rng1 = oSheet.getCellRangeByPosition(0, m_Position1, m_J, m_Position2).getRangeAddress()
                                            source = oSheet.getCellByPosition(0, m_Position_Table2 + 1).getCellAddress
                                            oSheet.CopyRange(source, rng1)
                                        End If
                                        ' With a one-row master block, m_Position3 is 0, so both
                                        ' branches put the next master block on the row right
                                        ' after the detail block.
                                        If m_Position1 = m_Position2 Then
                                            m_Position1 = m_Position_Table2 + m_Position3 + 1
                                        Else
                                            m_Position1 = m_Position_Table2 + 1
                                        End If
                                        m_Position2 = m_Position1 + m_Position3

                                        For m_Row = m_Position_Table1 To m_Position_Table2
                                            If ToExcel Then
                                                oServiceManager.ActiveSheet.rows(m_Position2 + 1).Insert()
                                            Else
                                                rng = oSheet.getCellRangeByPosition(0, m_Position2 + 1, m_J, m_Position2 + 1).getRangeAddress()
                                                oSheet.InsertCells(rng, 3)
                                            End If
                                        Next


                                        If ToExcel Then
                                            oServiceManager.ActiveSheet.rows(m_Position_Table1.ToString.Trim & ":" & m_Position_Table2.ToString.Trim).copy()
                                            oServiceManager.ActiveSheet.cells(m_Position2 + 1, 1).select()
                                            oServiceManager.ActiveSheet.paste()
                                        Else
                                            rng1 = oSheet.getCellRangeByPosition(0, m_Position_Table1, m_J, m_Position_Table2).getRangeAddress()
                                            source = oSheet.getCellByPosition(0, m_Position2 + 1).getCellAddress
                                            oSheet.CopyRange(source, rng1)
                                        End If
                                        m_Position_Table1 = m_Position2 + 1
                                        m_Position_Table2 = m_Position2 + m_Position4 + 1
                                    End If
                                Else
                                    ' Without a detail block, the master blocks are simply stacked
                                    ' one under another.
                                    If e = Ds.Tables(N_Table).Rows.Count - 1 Then
                                        Exit For
                                    End If
                                    ' The master block is copied directly below itself, and both
                                    ' positions move down by its height. Example: rows 5-6 move to
                                    ' rows 7-8.
                                    For m_Row = m_Position1 To m_Position2
                                        If ToExcel Then
                                            oServiceManager.ActiveSheet.rows(m_Position2 + 1).Insert()
                                        Else
                                            rng = oSheet.getCellRangeByPosition(0, m_Position2 + 1, m_J, m_Position2 + 1).getRangeAddress()
                                            oSheet.InsertCells(rng, 3)
                                        End If
                                    Next
                                    If ToExcel Then
                                        oServiceManager.ActiveSheet.rows(m_Position1.ToString.Trim & ":" & m_Position2.ToString.Trim).copy()
                                        oServiceManager.ActiveSheet.cells(m_Position2 + 1, 1).select()
                                        oServiceManager.ActiveSheet.paste()
                                    Else
                                        rng1 = oSheet.getCellRangeByPosition(0, m_Position1, m_J, m_Position2).getRangeAddress()
                                        source = oSheet.getCellByPosition(0, m_Position2 + 1).getCellAddress
                                        oSheet.CopyRange(source, rng1)
                                    End If
                                    m_Position1 = m_Position1 + m_Position3 + 1
                                    m_Position2 = m_Position2 + m_Position3 + 1

                                End If
                            Next
                            ' In Excel, cell (1,1) is selected and copied, which replaces the last
                            ' row block on the clipboard. An error here is only shown, and the
                            ' export still counts as done.
                            addPgr(ff1, 100, vis)
                            Try
                                If ToExcel Then
                                    oServiceManager.ActiveSheet.cells(1, 1).select()
                                    oServiceManager.ActiveSheet.cells(1, 1).copy()

                                End If
                            Catch ex As Exception
                                MsgBox(ex.Message)
                            End Try
                            ' Exit Try skips the missing-fields message after a successful fill.
                            Exit Try
                        End If
                        MsgBox(Title_Error_Field, 48)
                    Catch ex As Exception
                        ' This reports errors from sheet selection and filling that were not
                        ' caught per cell.
                        MsgBox(Title_Error_Autofill, 16)
                    End Try
                Catch ex As Exception
                    ' This reports failures to open the template, as well as errors from showing
                    ' the progress form.
                    MsgBox(Title_Error_Template, 16)
                End Try
                ' Both colon-joined statements belong to Then, so the form is reset and closed
                ' only when vis is False, the only case in which it was shown.
                If Not vis Then addPgr(ff1, 0, vis) : If Not ff1 Is Nothing Then ff1.Close()
                ' Excel is always left visible, and the COM object is released and collected. On
                ' the UNO path the document window is shown, including a template loaded hidden,
                ' and the references are dropped.
                If ToExcel Then
                    oServiceManager.Visible = True
                    ReleaseComObject(oServiceManager)
                    oServiceManager = Nothing
                    GC.Collect()
                Else
                    oObject.getCurrentController.getFrame.getContainerWindow.setVisible(True)
                    oSheet = Nothing
                    oObject = Nothing
                    oDesktop = Nothing
                    oServiceManager = Nothing
                    rng = Nothing
                    rng1 = Nothing
                    source = Nothing
                End If
            Else
                ' CreateObject returned Nothing, so no application could be used.
                MsgBox(Title_Error_Excel, 16)
            End If
        Catch ex As Exception
            ' This catches any error outside the inner handlers, including a failure to start the
            ' application.
            MsgBox(ex.Message)
            MsgBox(Title_Error_Excel, 16)
        End Try
        ' The thread culture is restored only when it was switched to en-US.
        If flTr Then System.Threading.Thread.CurrentThread.CurrentCulture = lastCult
    End Sub

End Module
