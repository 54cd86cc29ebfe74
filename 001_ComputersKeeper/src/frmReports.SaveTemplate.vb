' Saves the user's current report selections as a spreadsheet template, driving either Excel
' through COM automation or the com.sun.star office suite through its UNO service manager, as
' chosen by Module_main.ToExcel. The handler first resolves the target path. From the user's
' answers it then decides whether to start from the base ShowSelect.xlt or to reopen the existing
' file. Next it rebuilds the hidden XLT sheet with fill_xlt, fill_xlt1 and a few fixed cells, and
' regenerates the List sheet with fill_list where needed. The Excel branch uses 1-based cell
' coordinates and the UNO branch 0-based ones, so each paired call addresses the same cells.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Convert
Imports System.DirectoryServices
Imports System.Threading
Imports Microsoft.VisualBasic.DateAndTime
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Partial Public Class frmReports
    Inherits parent

    ''' <summary>
    ''' Three flags drive every later branch. ExistSheet1 marks that NameFile already exists, and
    ''' OverWr that the user agreed to change it. Res marks that the user declined to keep that
    ''' file's contents, so the base template is reopened and both sheets are rebuilt. With
    ''' ExistSheet1 set and Res clear, the user's own file is reopened and only its XLT sheet is
    ''' regenerated.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim NewSheet1, NewSheet2, NewSheet3 As Object
        Dim tObj1, tObj2 As Object
        ' Base template that new files and full rebuilds start from.
        Dim sTemplate As String = Module_main.XLT_Dir + "\ShowSelect.xlt"
        Dim NameFile As String = ""
        Dim Sheet1, Sheet2 As String
        ' List is the visible sheet filled by fill_list, and XLT is the hidden sheet that stores
        ' the selection data.
        Sheet1 = "List" : Sheet2 = "XLT"
        Dim NewFile As String
        Dim Exc_Regim As Boolean
        Dim OverWr As Boolean = False
        Dim oDesk, oDoc As Object
        Dim ExistSheet1 As Boolean = False
        Dim OurcCulture As System.Globalization.CultureInfo = Nothing
        Exc_Regim = False
        oDesk = Nothing : oDoc = Nothing : NewSheet3 = Nothing
        ' args carries a single PropertyValue for loading or storing, and args1 carries the three
        ' properties used when reopening the user's file.
        Dim args(0), args1(2) As Object
        NewFile = "" : Dim Res As Boolean = False
        OurcCulture = Nothing
        ' The culture is captured only in Excel mode, because only that branch may switch it to
        ' en-US before the restore near the end.
        If Module_main.ToExcel Then OurcCulture = System.Threading.Thread.CurrentThread.CurrentCulture

        ' An empty name stops the handler here and returns focus to the text box.
        If tNameFile.Text.Trim = "" Then
            MsgBox("Вы не задали имя файла для сохранения шаблона.", vbExclamation, "Внимание ...") : tNameFile.Select()
        Else
            tNameFile.Text = tNameFile.Text.Trim
            ' A name containing a folder separator is taken as a full path. A name with a dot goes into
            ' UserXLT_Dir as typed, and anything else gets ".xlt" added: "Monthly" becomes
            ' UserXLT_Dir\Monthly.xlt.
            If tNameFile.Text.Trim.IndexOf(IO.Path.DirectorySeparatorChar) >= 0 Then
                NameFile = tNameFile.Text.Trim
            ElseIf tNameFile.Text.Trim.IndexOf(".") >= 0 Then
                NameFile = Module_main.UserXLT_Dir + "\" + tNameFile.Text.Trim
            Else
                NameFile = Module_main.UserXLT_Dir + "\" + tNameFile.Text.Trim + ".xlt"
            End If

            Try
                ' Answering Cancel to the first prompt leaves the handler before any office object
                ' is created, so nothing needs cleanup or culture restoring.
                If System.IO.File.Exists(NameFile) Then
                    ExistSheet1 = True

                    If MsgBox("Файл, с именем - " + NameFile + vbCr + " уже существует. Вы хотите его изменить?", vbQuestion + vbOKCancel, "Внимание ...") = MsgBoxResult.Ok Then
                        OverWr = True
                        ' Cancel on this second prompt sets Res, which means the existing file is
                        ' replaced by a fresh copy built from the base template.
                        If MsgBox("Вы хотите сохранить пользовательский шаблон?", vbQuestion + vbOKCancel, "Внимание ...") <> MsgBoxResult.Ok Then Res = True
                    Else
                        MsgBox("Введите новое имя файла и снова выполните операцию сохранения.", vbInformation, "Внимание ...")
                        Exit Sub
                    End If
                End If
            Catch exp As Exception
                ' After this message the handler carries on, treating the target as a new file.
                MsgBox("Неверное имя файла.", vbExclamation, "Ошибка ...")

            End Try


            ' These messages are shared by the catch blocks below: excel for creation failures and
            ' bl for failures while opening.
            Dim excel As String = "Excel не найден."
            Dim dat As String = "При заполнении полей произошла ошибка."
            Dim bl As String = "Шаблон " + sTemplate.Trim + " не найден."
            Try
                If Module_main.ToExcel Then
                    ' The empty server name makes CreateObject start the automation server on the
                    ' local machine.
                    NewSheet1 = CreateObject("Excel.Application", "")
                Else
                    NewSheet1 = CreateObject("com.sun.star.ServiceManager", "")
                    oDesk = NewSheet1.CreateInstance("com.sun.star.frame.DeskTop")
                End If
                If NewSheet1 IsNot Nothing Then
                    Try
                        If Module_main.ToExcel Then
                            ' Turning off DisplayAlerts keeps Excel from prompting during the
                            ' later sheet deletions and the SaveAs over an existing file.
                            NewSheet1.DisplayAlerts = False
                        Else
                            oDesk = NewSheet1.CreateInstance("com.sun.star.frame.Desktop")
                        End If
                    Catch ex As Exception
                        If Module_main.ToExcel Then
                            Try
                                ' On failure the call is retried under en-US. Exc_Regim records
                                ' the switch so it can be undone at the end, and the CDbl parsing
                                ' below then also uses en-US.
                                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                                Exc_Regim = True
                                NewSheet1.DisplayAlerts = False
                            Catch ex1 As Exception
                                MsgBox(ex1.Message)
                                MsgBox(excel, vbCritical)
                            End Try
                        End If
                    End Try
                    Try
                        ' There are three ways to open: base template for a new file, base
                        ' template for a full rebuild (Res), or the user's own file to edit in
                        ' place.
                        If ExistSheet1 = False Then
                            If Module_main.ToExcel Then
                                ' UpdateLinks 3 tells Excel to update both external and remote
                                ' references when opening.
                                NewSheet1.WorkBooks.Open(fileName:=sTemplate, Editable:=True, UpdateLinks:=3)
                            Else
                                NewFile = Module_main.FileNameToURL(sTemplate)
                                ' The Hidden property loads the document without showing a window.
                                args(0) = Module_main.MakePropertyValue("Hidden", True)
                                oDoc = oDesk.loadComponentFromUrl(NewFile, "_blank", 0, args)
                            End If
                        Else
                            If OverWr = True Then
                                If Res = True Then
                                    If Module_main.ToExcel Then
                                        NewSheet1.WorkBooks.Open(fileName:=sTemplate, Editable:=True, ReadOnly:=False, UpdateLinks:=3)
                                    Else
                                        NewFile = Module_main.FileNameToURL(sTemplate)
                                        args(0) = Module_main.MakePropertyValue("Hidden", True)
                                        oDoc = oDesk.loadComponentFromUrl(NewFile, "_blank", 0, args)
                                    End If
                                Else
                                    If Module_main.ToExcel Then
                                        ' Opening NameFile itself lets the later save() write
                                        ' straight back to the same file.
                                        NewSheet1.WorkBooks.Open(fileName:=NameFile, Editable:=True, UpdateLinks:=3)
                                    Else
                                        NewFile = Module_main.FileNameToURL(NameFile)
                                        args1(0) = Module_main.MakePropertyValue("OverWrite", True)
                                        args1(1) = Module_main.MakePropertyValue("As Template", True)
                                        args1(2) = Module_main.MakePropertyValue("Hidden", True)
                                        oDoc = oDesk.loadComponentFromUrl(NewFile, "_blank", 0, args1)
                                    End If
                                End If

                            End If
                        End If

                        Try
                            ' Only when editing the user's own file is its old XLT sheet dropped.
                            ' Excel deletes the active sheet, so the sheet must first be made
                            ' visible and selected.
                            If ExistSheet1 = True And Res = False Then
                                If Module_main.ToExcel Then
                                    NewSheet1.Sheets(Sheet2.Trim).Visible = True
                                    NewSheet1.Sheets(Sheet2.Trim).select()
                                    NewSheet1.DisplayAlerts = False
                                    NewSheet1.activesheet.delete()
                                Else
                                    oDoc.Sheets.RemoveByname(Sheet2.Trim)
                                End If
                            End If

                            If Module_main.ToExcel Then
                                ' sheets.add makes the new sheet active, which is why activesheet
                                ' can be renamed to XLT at once. All its rows are then hidden.
                                NewSheet1.sheets.add()
                                NewSheet1.activesheet.name = Sheet2.Trim
                                NewSheet1.Sheets(Sheet2.Trim).select()
                                NewSheet1.activesheet.cells.EntireRow.hidden = True
                            Else
                                ' The UNO branch creates a spreadsheet object, inserts it under
                                ' the XLT name, and fetches it back by name to get the live sheet
                                ' to write into.
                                NewSheet2 = oDoc.createInstance("com.sun.star.sheet.Spreadsheet")
                                oDoc.Sheets.insertByName(Sheet2.Trim, NewSheet2)
                                NewSheet3 = oDoc.getSheets.getByname(Sheet2.Trim)
                                tObj1 = NewSheet3.Columns(1)
                                tObj1.IsVisible = False
                                tObj2 = NewSheet3.Rows(1)
                                tObj2.IsVisible = False
                                NewSheet3.IsVisible = False
                            End If


                            Try
                                Me.Refresh()
                                Me.Cursor = Cursors.WaitCursor

                                If Module_main.ToExcel Then
                                    ' Starting columns are four apart. Excel's 1, 5, 9 and 13 are
                                    ' the same cells as UNO's 0, 4, 8 and 12.
                                    Call fill_xlt(TS, 1, NewSheet1)

                                    Call fill_xlt(TG, 5, NewSheet1)
                                    Call fill_xlt(TD, 9, NewSheet1)
                                    Call fill_xlt(trv2, 13, NewSheet1)
                                Else
                                    Call fill_xlt(TS, 0, NewSheet3)
                                    Call fill_xlt(TG, 4, NewSheet3)
                                    Call fill_xlt(TD, 8, NewSheet3)
                                    Call fill_xlt(trv2, 12, NewSheet3)
                                End If
                                If Module_main.ToExcel Then
                                    ' Excel row 17 is UNO row index 16. GetNodeCount(True) counts
                                    ' nested nodes as well, and fill_xlt1 continues on the next
                                    ' row, 18 in Excel or index 17 in UNO.
                                    NewSheet1.ActiveSheet.Cells(17, 1).value = CStr(trv1.GetNodeCount(True).ToString)
                                    Call fill_xlt1(Nothing, 18, NewSheet1, 1)
                                Else
                                    NewSheet3.getCellByPosition(0, 16).string = CStr(trv1.GetNodeCount(True).ToString)
                                    Call fill_xlt1(Nothing, 17, NewSheet3, 0)

                                End If

                                If Module_main.ToExcel Then
                                    ' CDbl parses with the thread's current culture. Math.Round to
                                    ' 0 digits rounds halves to even, so "12.5" becomes 12 and
                                    ' "13.5" becomes 14.
                                    NewSheet1.ActiveSheet.Cells(17, 2).value = Math.Round(CDbl(Job1.Text), 0)
                                    NewSheet1.ActiveSheet.Cells(18, 2).value = Math.Round(CDbl(job2.Text), 0)
                                    NewSheet1.ActiveSheet.Cells(17, 3).value = Math.Round(CDbl(Head1.Text), 0)
                                    NewSheet1.ActiveSheet.Cells(18, 3).value = Math.Round(CDbl(Head2.Text), 0)
                                Else

                                    ' The rounded Double is assigned to the cell's string
                                    ' property, so late binding stores it as text in the UNO
                                    ' branch.
                                    NewSheet3.getCellByPosition(1, 16).string = Math.Round(CDbl(Job1.Text), 0)
                                    NewSheet3.getCellByPosition(1, 17).string = Math.Round(CDbl(job2.Text), 0)

                                    NewSheet3.getCellByPosition(2, 16).string = Math.Round(CDbl(Head1.Text), 0)
                                    NewSheet3.getCellByPosition(2, 17).string = Math.Round(CDbl(Head2.Text), 0)

                                End If

                                If Module_main.ToExcel Then
                                    ' Selecting List makes it the active sheet, which the
                                    ' activesheet.delete in the Res branch below relies on to
                                    ' remove List and not XLT.
                                    NewSheet1.Sheets(Sheet1.Trim).visible = True
                                    NewSheet1.Sheets(Sheet1.Trim).select()
                                Else
                                    NewSheet3 = oDoc.getSheets.getByname(Sheet1.Trim)
                                End If

                                ' A new file gets its List sheet filled from the template. An
                                ' existing file rebuilt with Res gets List deleted, recreated and
                                ' refilled. An existing file kept as is keeps its List sheet
                                ' untouched.
                                If ExistSheet1 = False Then
                                    If Module_main.ToExcel Then
                                        fill_list(NewSheet1)
                                    Else
                                        fill_list(NewSheet3)
                                    End If
                                Else
                                    If Res = True Then
                                        If Module_main.ToExcel Then
                                            NewSheet1.DisplayAlerts = False
                                            NewSheet1.activesheet.delete()

                                            NewSheet1.sheets.add()
                                            NewSheet1.activesheet.name = Sheet1.Trim
                                            NewSheet1.Sheets(Sheet1.Trim).select()
                                            fill_list(NewSheet1)
                                        Else
                                            oDoc.Sheets.RemoveByname(Sheet1.Trim)
                                            NewSheet2 = oDoc.createInstance("com.sun.star.sheet.Spreadsheet")
                                            oDoc.Sheets.InsertByname(Sheet1.Trim, NewSheet2)
                                            NewSheet3 = oDoc.getSheets.getByname(Sheet1.Trim)
                                            fill_list(NewSheet3)
                                        End If
                                    End If
                                End If
                                ' The cursor is reset here on success. The final reset after the
                                ' Try covers the error paths.
                                Me.Cursor = Cursors.Default

                                If Module_main.ToExcel Then
                                    ' XLT is hidden again after filling, and List is left selected
                                    ' as the active sheet in the saved file.
                                    NewSheet1.Sheets(Sheet2.Trim).Visible = False
                                    NewSheet1.Sheets(Sheet1.Trim).select()
                                Else
                                    ' NewSheet3 now points at List, so XLT is fetched again by
                                    ' name before its first column, first row and the sheet itself
                                    ' are hidden.
                                    NewSheet3 = oDoc.getSheets.getByname(Sheet2.Trim)
                                    tObj1 = NewSheet3.Columns(1)
                                    tObj1.IsVisible = False
                                    tObj2 = NewSheet3.Rows(1)
                                    tObj2.IsVisible = False
                                    NewSheet3.IsVisible = False
                                End If



                                If ExistSheet1 = False Then
                                    If Module_main.ToExcel Then
                                        NewSheet1.activeworkbook.saveas(NameFile)
                                    Else
                                        NewFile = Module_main.FileNameToURL(NameFile)
                                        args(0) = Module_main.MakePropertyValue("OverWrite", True)
                                        oDoc.StoreAsUrl(NewFile, args)
                                    End If
                                    ' Only a newly created file writes the full resolved path back
                                    ' into the text box.
                                    tNameFile.Text = NameFile
                                Else
                                    If Res = True Then
                                        ' The old file is removed only once the rebuilt document
                                        ' is ready to be written to NameFile.
                                        System.IO.File.Delete(NameFile)
                                        If Module_main.ToExcel Then
                                            NewSheet1.activeworkbook.saveas(NameFile)
                                        Else
                                            NewFile = Module_main.FileNameToURL(NameFile)
                                            args(0) = Module_main.MakePropertyValue("OverWrite", True)
                                            oDoc.StoreAsUrl(NewFile, args)
                                        End If
                                    Else
                                        If Module_main.ToExcel Then
                                            ' This workbook was opened from NameFile, so save()
                                            ' writes back to it. The UNO branch stores to the same
                                            ' URL with OverWrite instead.
                                            NewSheet1.activeworkbook.save()
                                        Else
                                            NewFile = Module_main.FileNameToURL(NameFile)
                                            args(0) = Module_main.MakePropertyValue("OverWrite", True)
                                            oDoc.StoreAsUrl(NewFile, args)
                                        End If
                                    End If

                                End If


                                ' Setting the references to Nothing after quitting or closing
                                ' keeps the Finally block from quitting Excel or closing the
                                ' document a second time.
                                If Module_main.ToExcel Then
                                    NewSheet1.quit()
                                    NewSheet1 = Nothing
                                Else
                                    oDoc.Close(True)
                                    tObj2 = Nothing
                                    tObj1 = Nothing
                                    NewSheet2 = Nothing
                                    NewSheet3 = Nothing
                                    oDoc = Nothing
                                    oDesk = Nothing
                                    NewSheet1 = Nothing
                                End If

                            Catch ex As Exception
                                ' Failures while filling or saving land here and show only the
                                ' exception text. The Finally block still closes what was opened.
                                MsgBox(ex.Message)
                            End Try
                        Catch ex As Exception
                            ' This catch covers failures while removing or adding the XLT sheet.
                            MsgBox(ex.Message)
                        End Try
                    Catch ex As Exception
                        ' Any failure in the open step is reported with the bl message built from
                        ' sTemplate.
                        MsgBox(bl, vbCritical)
                    End Try
                Else
                    MsgBox(excel, vbCritical)
                End If
            Catch ex As Exception
                ' Failures in CreateObject or CreateInstance land here, followed by the excel
                ' message.
                MsgBox(ex.Message)
                MsgBox(excel, vbCritical)
            Finally
                ' Finally runs on every exit from this Try, error paths included. It quits Excel
                ' only while NewSheet1 is still set, and it swallows exceptions from quit and
                ' Close so cleanup cannot raise.
                If Module_main.ToExcel AndAlso NewSheet1 IsNot Nothing Then
                    Try
                        NewSheet1.quit()
                    Catch
                    End Try
                    NewSheet1 = Nothing
                End If
                ' The document is closed here in either mode if the normal path did not already
                ' release it.
                If oDoc IsNot Nothing Then
                    Try
                        oDoc.Close(True)
                    Catch
                    End Try
                    oDoc = Nothing
                End If
            End Try
            ' The culture saved at the start is put back only if the en-US retry actually switched
            ' it.
            If Exc_Regim Then
                System.Threading.Thread.CurrentThread.CurrentCulture = OurcCulture
            End If
        End If
        ' Every path that passes the empty-name check ends here with the normal cursor.
        Me.Cursor = Cursors.Default

    End Sub
End Class
