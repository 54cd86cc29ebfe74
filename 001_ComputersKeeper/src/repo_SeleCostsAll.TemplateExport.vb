' Fills a named sheet of a spreadsheet template with the rows of one DataSet table and saves the
' workbook through Excel automation. The code can also drive the OpenOffice service manager, and
' prov chooses between the two. It first swaps fixed placeholder texts listed in Arr_Z for their
' values, then finds cells whose text equals a column name of the table. The block of rows holding
' those cells is filled once per data row, and a copy of the block is inserted below for each
' following row. Last, the same Excel instance goes to Export_At_Excel1 before the workbook is
' saved and released.
Imports System.IO

Partial Public Class repo_SeleCostsAll
    Inherits parent

    Public Sub Export_At_Excel(ByVal Name_Xlt As String, ByVal Name_Sheet As String, ByVal Ds As DataSet, ByVal N_Table As String, ByVal m_I As Integer, ByVal m_J As Integer, ByVal vis As Boolean, ByVal m_I1 As Integer, ByVal m_J1 As Integer, ByVal Arr_Z As Object, ByVal m_Arr_Z As Integer, ByVal OpenUserXlt As Boolean)

        ' prov is True for Excel and False for OpenOffice; it is set True here and never changed
        ' below.
        Dim prov As Boolean = True

        Dim exlApp As Object    'объявляем переменные
        Dim oDesk As Object = Nothing
        Dim oCurFile As Object = Nothing
        Dim Sh As Object = Nothing

        Dim zz As Object
        Dim varRange As Object
        Dim Range As Object

        Dim Text_Err_Xlt_Label, Text_Err_Xlt_Label2, Text_Err_Xlt, Text_Err_Xlt2 As String
        Text_Err_Xlt_Label = "Excel не найден."
        Text_Err_Xlt_Label2 = "При заполнении полей произошла ошибка."
        Text_Err_Xlt = "Шаблон " & Name_Xlt.Trim & " не найден."
        Text_Err_Xlt2 = "Поля базы данных не найдены."

        Dim str As String
        str = ""
        Dim oProperties(0) As Object
        Dim i, j, k, rw, col_z As Integer
        Dim z As Integer

        'Удаляем колонки, данные по которым будем приводить внутри шаблона
        col_z = Ds.Tables(N_Table).Columns.Count - 1
        ' mass1 holds one row per table column: 0 is the column name, 1 is "1" once the name is
        ' found in the template, 2 is its row offset from the first found row, and 3 is its column
        ' index.
        Dim mass1(col_z, 4) As String
        ' Widens the field-name search to the right by the column count minus one, e.g. 5 columns
        ' and m_J = 10 give a scan up to column 14.
        m_J = col_z + m_J
        For i = 0 To Ds.Tables(N_Table).Columns.Count - 1
            mass1(i, 0) = Ds.Tables(N_Table).Columns(i).ColumnName
        Next
        i = 0

        ' Set only when the culture was switched to en-US, so that only a switched culture is
        ' restored at the end.
        Dim boolLessThanEn As Boolean = False
        Dim saveCultureInfo As System.Globalization.CultureInfo = Nothing

        ' Saves the thread culture before any Excel call, for the fallback in the DisplayAlerts
        ' retry below.
        If prov = True Then saveCultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture '<---
        Try
            If prov = True Then
                exlApp = CreateObject("Excel.Application")
            Else
                exlApp = CreateObject("com.sun.star.ServiceManager") 'Open Office 
                oDesk = exlApp.CreateInstance("com.sun.star.frame.DeskTop")
            End If

            If exlApp IsNot Nothing Then

                '''''''''''''open template''''''''''''''''
                If prov = True Then
                    Try
                        exlApp.DisplayAlerts = False
                    Catch ex As Exception
                        Try
                            ' If the first Excel property call fails, it is retried under en-US
                            ' culture; a second failure shows its message and the Excel-not-found
                            ' text, and the export still goes on.
                            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                            boolLessThanEn = True
                            exlApp.DisplayAlerts = False
                        Catch ex1 As Exception
                            MsgBox(ex1.Message)
                            MsgBox(Text_Err_Xlt_Label, MsgBoxStyle.Critical)
                        End Try
                    End Try
                Else
                    oDesk = exlApp.CreateInstance("com.sun.star.frame.Desktop")
                End If

                ' The Excel window is made visible now only when vis is set; it is shown at the
                ' end in every case.
                If vis Then
                    If prov = True Then
                        exlApp.Visible = True
                    End If
                End If

                Try

                    If OpenUserXlt Then
                        If prov = True Then
                            ' A user template is opened from UserXLT_Dir with UpdateLinks 3; the
                            ' OpenOffice branch reads from the same folder.
                            exlApp.WorkBooks.Open(fileName:=UserXLT_Dir & "\" & Name_Xlt.Trim, UpdateLinks:=3)
                        Else
                            ' When the named file is absent, the .xlt extension is replaced by
                            ' .ots before the URL is built.
                            If Not File.Exists(UserXLT_Dir & "\" & Name_Xlt.Trim) Then
                                Name_Xlt = Name_Xlt.Replace(".xlt", ".ots")
                            End If
                            str = FileNameToURL(UserXLT_Dir & "\" & Name_Xlt.Trim)
                            oProperties(0) = MakePropertyValue("As Template", True)
                            oCurFile = oDesk.loadComponentFromUrl(str, "_blank", 0, oProperties)
                        End If
                    Else
                        If prov = True Then
                            ' Without OpenUserXlt, Excel opens the file from the user's Documents
                            ' folder and editable, while the OpenOffice branch reads from XLT_Dir.
                            exlApp.WorkBooks.Open(fileName:=Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & Name_Xlt.Trim, Editable:=True)
                        Else
                            If Not File.Exists(XLT_Dir & "\" & Name_Xlt.Trim) Then
                                Name_Xlt = Name_Xlt.Replace(".xlt", ".ots")
                            End If
                            str = FileNameToURL(XLT_Dir & "\" & Name_Xlt.Trim)
                            oProperties(0) = MakePropertyValue("As Template", True)
                            oCurFile = oDesk.loadComponentFromUrl(str, "_blank", 0, oProperties)
                        End If
                    End If

                    Try        'Загрузка надстройки для Excel - заполнение по сумме прописью
                        If prov = True Then
                            ' Turning the add-in off and on again forces a reinstall when it is
                            ' already installed; any failure here is ignored.
                            If exlApp.AddIns("Currencytext").Installed = False Then
                                exlApp.AddIns("Currencytext").Installed = True
                            Else
                                exlApp.AddIns("Currencytext").Installed = False     'Переустановка на случай, если она была повреждена
                                exlApp.AddIns("Currencytext").Installed = True
                            End If
                        End If
                    Catch ex As Exception
                    End Try

                    Try
                        If prov = True Then
                            ' The sheet is unhidden and selected because every later Excel call
                            ' goes through ActiveSheet.
                            exlApp.Sheets(Name_Sheet.Trim).Visible = True
                            exlApp.Sheets(Name_Sheet.Trim).select()
                        Else
                            Sh = oCurFile.getSheets.getByname(Name_Sheet.Trim)
                        End If

                        str = ""
                        Try
                            ' Excel cells are 1-based as Cells(row, column), while OpenOffice is
                            ' 0-based as GetCellByPosition(column, row), so the start indexes
                            ' differ.
                            If prov = True Then j = 1 Else j = 0
                            While j <= m_I1
                                If prov = True Then k = 1 Else k = 0
                                While k <= m_J1
                                    Try
                                        If prov = True Then
                                            ' A cell whose value can't be read as a string gives
                                            ' an empty string, so it matches no placeholder.
                                            str = exlApp.ActiveSheet.Cells(j, k).value
                                        Else
                                            str = Sh.GetCellByPosition(k, j).string
                                        End If
                                    Catch ex As Exception  'Если ячейка объединена
                                        str = ""
                                    End Try

                                    ' Arr_Z rows are checked in order: column 0 holds the
                                    ' placeholder text and column 2 the value written over it, and
                                    ' the first empty placeholder ends the list.
                                    For z = 0 To m_Arr_Z
                                        If Arr_Z(z, 0) <> "" Then
                                            If str = Arr_Z(z, 0) Then
                                                Try
                                                    If prov = True Then
                                                        exlApp.ActiveSheet.Cells(j, k).value = Arr_Z(z, 2)
                                                    Else
                                                        Call SetCellValue(Sh, k, j, Arr_Z(z, 2))
                                                    End If
                                                Catch ex As Exception
                                                End Try
                                                Exit For
                                            End If
                                        Else
                                            Exit For
                                        End If
                                    Next z

                                    k = k + 1
                                End While
                                j = j + 1
                            End While
                        Catch ex As Exception
                        End Try
                        ' Is1 records whether any field name was found, str1 is the first row
                        ' holding one and str2 is the last.
                        Dim Is1 As Boolean = False
                        Dim Is2 As Boolean = False
                        Dim str1 As Integer = 0
                        Dim str2 As Integer = 0

                        If prov = True Then j = 1 Else j = 0
                        While j <= m_I
                            If prov = True Then k = 1 Else k = 0
                            While k <= m_J
                                Is2 = False
                                Try
                                    If prov = True Then
                                        str = exlApp.ActiveSheet.Cells(j, k).value
                                    Else
                                        str = Sh.GetCellByPosition(k, j).string
                                    End If
                                Catch ex As Exception
                                    str = ""
                                End Try

                                ' Each column name is placed at its first cell in row-by-row
                                ' order, and a name already marked "1" is skipped, so a repeated
                                ' name in the template is filled only once.
                                For rw = 0 To col_z
                                    If mass1(rw, 1) <> "1" Then
                                        If str = mass1(rw, 0) Then
                                            Is2 = True
                                            If Is1 = False Then
                                                str1 = j
                                                Is1 = True
                                            End If
                                            str2 = j
                                            mass1(rw, 1) = "1"
                                            ' The offset is taken from str1 at the moment of the
                                            ' match, e.g. names in rows 5 and 6 give offsets 0 and
                                            ' 1.
                                            mass1(rw, 2) = (j - str1).ToString
                                            mass1(rw, 3) = k.ToString
                                            Exit For
                                        Else
                                            mass1(rw, 1) = "0"
                                        End If
                                    End If
                                Next rw
                                k = k + 1
                            End While
                            j = j + 1
                        End While
                        ' Is1 stays False when no field name was found, so no data is written.
                        If Is1 Then
                            ' count_row + 1 is the height of the row block, e.g. str1 = 5 and str2
                            ' = 6 give a block of 2 rows.
                            Dim count_row As Integer = str2 - str1
                            ' For each data row, every found field is written at str1 plus its
                            ' offset in its own column, and a failed write is skipped.
                            For j = 0 To Ds.Tables(N_Table).Rows.Count - 1
                                For i = 0 To col_z
                                    If mass1(i, 1) = "1" Then
                                        Try
                                            If prov = True Then
                                                exlApp.ActiveSheet.Cells(str1 + CInt(mass1(i, 2)), CInt(mass1(i, 3))).value = Ds.Tables(N_Table).Rows(j).Item(mass1(i, 0))
                                            Else
                                                Call SetCellValue(Sh, CInt(mass1(i, 3)), str1 + CInt(mass1(i, 2)), Ds.Tables(N_Table).Rows(j).Item(mass1(i, 0)))
                                            End If
                                        Catch ex As Exception
                                        End Try
                                    End If
                                Next i

                                ' The loop stops after the last data row, so no empty block is
                                ' left below the data.
                                If j = Ds.Tables(N_Table).Rows.Count - 1 Then Exit For

                                ' This runs count_row + 1 times, each time inserting a row at str2
                                ' + 1, which opens room for one block.
                                For i = str1 To str2
                                    If prov = True Then
                                        exlApp.ActiveSheet.rows(str2 + 1).Insert()
                                    Else
                                        varRange = Sh.getCellRangeByPosition(0, str2 + 1, m_J, str2 + 1).getRangeAddress

                                        Sh.InsertCells(varRange, 3)
                                    End If
                                Next i
                                If prov = True Then
                                    ' The block, now holding the current row's values, is copied
                                    ' into the new rows through the clipboard, and the next pass
                                    ' writes over the field cells.
                                    exlApp.ActiveSheet.rows(str1.ToString.Trim & ":" & str2.ToString.Trim).copy()
                                    exlApp.ActiveSheet.cells(str2 + 1, 1).select()
                                    exlApp.ActiveSheet.paste()
                                Else
                                    Range = Sh.getCellRangeByPosition(0, str1, m_J, str2).getRangeAddress

                                    zz = Sh.getCellByPosition(0, str2 + 1).getCellAddress
                                    Sh.CopyRange(zz, Range)
                                End If
                                ' Both bounds move down by one block, e.g. with 3 data rows and a
                                ' block at rows 5-6 the fills go to 5-6, 7-8 and 9-10.
                                str1 = str1 + count_row + 1
                                str2 = str2 + count_row + 1
                            Next j

                            Try                         'Выделение ячейки figure для печати
                                If prov = True Then
                                    ' After the fill, the first cell of the sheet is selected and
                                    ' copied.
                                    exlApp.ActiveSheet.cells(1, 1).select()
                                    exlApp.ActiveSheet.cells(1, 1).copy()
                                End If

                            Catch x As Exception
                                MsgBox(x.Message)

                            End Try

                        Else
                            ' Shown when the sheet has no cell whose text equals a column name of
                            ' the table.
                            MsgBox(Text_Err_Xlt2, MsgBoxStyle.Exclamation)
                        End If
                    Catch x As Exception
                        ' A failure while selecting the sheet or scanning it for field names lands
                        ' here with the fill-error message.
                        MsgBox(Text_Err_Xlt_Label2, MsgBoxStyle.Critical)
                    End Try
                Catch er As Exception
                    ' A failure opening the template shows the system message and then the
                    ' template-not-found text.
                    MsgBox(er.Message)
                    MsgBox(Text_Err_Xlt, MsgBoxStyle.Critical)
                End Try

                ' Runs after the template step whether it worked or failed, and it uses the same
                ' application instance, so it must come before the release below.
                Export_At_Excel1(exlApp, "***", "Безнал", Ds, "tblAllO", 20, 20, False, False)

                If prov = True Then
                    exlApp.Visible = True
                    ' The active workbook is saved in place and the COM object is then released,
                    ' and the collection run frees the dropped references.
                    exlApp.ActiveWorkbook.Save()
                    ReleaseComObject(exlApp)
                    exlApp = Nothing
                    GC.Collect()
                Else
                    ' The OpenOffice references are only set to Nothing here, with no save.
                    Sh = Nothing
                    oCurFile = Nothing
                    oDesk = Nothing
                    exlApp = Nothing
                    varRange = Nothing
                    Range = Nothing
                    zz = Nothing
                End If
            Else
                ' Shown when no application object was created.
                MsgBox(Text_Err_Xlt_Label, MsgBoxStyle.Critical)        'Если приложение не установлено
            End If
        Catch ex As Exception
            MsgBox(Text_Err_Xlt_Label, MsgBoxStyle.Critical)
            MsgBox(ex.Message)
        End Try
        ' The culture is put back only when the en-US fallback changed it, including after an
        ' exception was caught.
        If boolLessThanEn Then System.Threading.Thread.CurrentThread.CurrentCulture = saveCultureInfo     '<---

    End Sub

End Class
