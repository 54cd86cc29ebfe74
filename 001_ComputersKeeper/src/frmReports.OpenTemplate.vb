' Lets the user pick a saved report template and restores the report form's settings from it,
' through Excel automation when ToExcel is set and otherwise through the UNO service manager of
' OpenOffice or LibreOffice. The chosen file is opened, its sheet named "XLT" is found, and fixed
' cells are read. The cell in row 13, column A holds a table index that selects the matching
' cmbMainTable entry, and later rows feed fill_TX and fill_TX2, which rebuild the tree views and
' list data. Excel's Cells(row, col) is 1-based while UNO's GetCellByPosition(col, row) is
' 0-based, so every Excel offset is one above its UNO twin.
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Partial Public Class frmReports
    Inherits parent
#Region " Windows Form Designer generated code "

#End Region
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click 'Открытие
        Dim Dlg As New OpenFileDialog
        ' In Excel mode only .xlt files are offered; otherwise both .ots and .xlt files are
        ' offered.
        If ToExcel Then Dlg.Filter = "*.xlt|*.xlt" Else Dlg.Filter = "*.ots|*.ots|*.xlt|*.xlt"
        Dim sPathf As String = UserXLT_Dir
        Dlg.Title = "Укажите путь к папке с файлами пользовательских шаблонов."
        Dlg.InitialDirectory() = sPathf
        ' The dialog result is ignored; on cancel FileName stays empty, and the length check below
        ' then skips all work.
        Call Dlg.ShowDialog()
        Call Me.Refresh()
        Dim XLApp As Object = Nothing
        Dim sheet As Object = Nothing
        Dim Doc As Object = Nothing
        Dim Args() As Object = New Object(2 - 1) {}
        Dim sFileUrl As String = ""
        Dim NameFile As String = Trim(Dlg.FileName)
        Dlg.Dispose()
        Dim bThreadCultureChanged As Boolean = False
        Dim myThreadCulture As System.Globalization.CultureInfo = Nothing
        If ToExcel Then
            ' The culture is saved only in Excel mode, and bThreadCultureChanged can only become
            ' True there, so the restore at the end never assigns Nothing.
            myThreadCulture = System.Threading.Thread.CurrentThread.CurrentCulture
        End If
        If Len(NameFile) > 0 Then
            Dim xls As Object
            Dim tabl As String
            Dim lst As String
            tabl = "List"
            lst = "XLT"
            Dim ss As String = NameFile
            Try
                If ToExcel Then
                    xls = CreateObject("Excel.Application")
                Else
                    ' UNO path: the service manager creates the Desktop object, which loads
                    ' documents by URL.
                    xls = CreateObject("com.sun.star.ServiceManager")
                    XLApp = xls.CreateInstance("com.sun.star.frame.DeskTop")
                End If

                If xls IsNot Nothing Then
                    If ToExcel Then
                    Else
                        XLApp = xls.CreateInstance("com.sun.star.frame.Desktop")
                    End If

                    Try
                        Try

                            If ToExcel Then
                                ' The workbook is opened without edit mode; any failure falls
                                ' through to one retry below.
                                xls.WorkBooks.Open(fileName:=ss, Editable:=False, UpdateLinks:=3)
                            Else
                                sFileUrl = FileNameToURL(ss)
                                ' These two property values are passed to loadComponentFromUrl,
                                ' asking for the file as a template in a hidden window.
                                Args(0) = MakePropertyValue("As Template", True)
                                Args(1) = MakePropertyValue("Hidden", True)
                                Doc = XLApp.loadComponentFromUrl(sFileUrl, "_blank", 0, Args)
                            End If
                        Catch exc As System.Exception
                            If ToExcel Then
                                Try
                                    ' The retry runs under en-US culture, and the flag makes sure
                                    ' the original culture is put back afterwards.
                                    System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                                    bThreadCultureChanged = True

                                    xls.WorkBooks.Open(fileName:=ss, Editable:=False, UpdateLinks:=3)
                                Catch exc1 As System.Exception
                                    MsgBox(exc1.Message)
                                    MsgBox("Excel не найден.", MsgBoxStyle.Critical)
                                End Try
                            Else
                                ' A UNO load failure is rethrown to the outer handler, which
                                ' reports the template as not found.
                                Throw
                            End If
                        End Try
                        Try

                            If ToExcel Then
                                ' The template must contain a sheet named by lst ("XLT");
                                ' otherwise the handler further down shows the error.
                                xls.Sheets(lst.Trim()).visible = True
                                xls.Sheets(lst.Trim()).select()
                            Else
                                sheet = Doc.getSheets().getByname(lst.Trim)
                            End If
                            Try
                                If ToExcel Then
                                    xls.DisplayAlerts = False
                                End If
                                Call Me.Refresh()
                                Me.Cursor = Cursors.WaitCursor
                                tNameFile.Text = NameFile
                                Dim kod_temp As Integer = 0
                                If ToExcel Then
                                    ' Excel Cells(13, 1) and UNO GetCellByPosition(0, 12) both
                                    ' address cell A13.
                                    kod_temp = xls.ActiveSheet.Cells(13, 1).value
                                Else
                                    kod_temp = TestStrForInt(sheet.GetCellByPosition(0, 12).string)
                                End If
                                Dim kod_temp_s As String
                                Dim k As Integer
                                kod_temp_s = ""
                                k = 0
                                ' OpenXlt stays True only while the combo selection may change,
                                ' then it is set back to False.
                                OpenXlt = True
                                kodM = kod_temp
                                For Each o_temp In cmbMainTable.Items
                                    kod_temp_s = CStr(o_temp)
                                    ' Each item's text is cut after the first s_Add and trimmed.
                                    ' For example, "12" & s_Add & " Names" gives "Names", which is
                                    ' compared with the table name. k tracks the item index, so
                                    ' the first match is selected; if nothing matches, the
                                    ' selection is left as it was.
                                    kod_temp_s = kod_temp_s.Substring(kod_temp_s.IndexOf(s_Add) + s_Add.Length).Trim
                                    If kod_temp_s = Arr_TableInfo(kod_temp, 0) Then
                                        cmbMainTable.SelectedIndex = k
                                        Exit For
                                    Else
                                        k = k + 1
                                    End If
                                Next
                                OpenXlt = False
                                ' The trees are cleared first so that nodes from a previously
                                ' loaded template do not remain.
                                trv1.Nodes.Clear()
                                trv2.Nodes.Clear()
                                TD.Nodes.Clear()
                                TS.Nodes.Clear()
                                TG.Nodes.Clear()
                                If ToExcel Then
                                    ' The Excel offsets 1, 5, 9 and 13 correspond to the UNO
                                    ' offsets 0, 4, 8 and 12 used in the other branch.
                                    fill_TX(TS, 1, xls)
                                    fill_TX(TG, 5, xls)
                                    fill_TX(TD, 9, xls)
                                    fill_TX(trv2, 13, xls)
                                Else
                                    fill_TX(TS, 0, sheet)
                                    fill_TX(TG, 4, sheet)
                                    fill_TX(TD, 8, sheet)
                                    fill_TX(trv2, 12, sheet)
                                End If
                                'Загрузка
                                If ToExcel Then
                                    Job1.Text = xls.ActiveSheet.Cells(17, 2).value
                                    job2.Text = xls.ActiveSheet.Cells(18, 2).value
                                    Head1.Text = xls.ActiveSheet.Cells(17, 3).value
                                    Head2.Text = xls.ActiveSheet.Cells(18, 3).value
                                Else
                                    Job1.Text = sheet.GetCellByPosition(1, 16).string
                                    job2.Text = sheet.GetCellByPosition(1, 17).string
                                    Head1.Text = sheet.GetCellByPosition(2, 16).string
                                    Head2.Text = sheet.GetCellByPosition(2, 17).string
                                End If
                                If ToExcel Then
                                    ' The count in A17 plus 5 is passed on. For example, A17 = 3
                                    ' gives 8, and reading starts at row 18 in Excel, or 0-based
                                    ' row 17 in UNO.
                                    fill_TX2(Nothing, 18, xls, CInt(xls.ActiveSheet.Cells(17, 1).value) + 5, 1)
                                Else
                                    fill_TX2(Nothing, 17, sheet, CInt(TestStrForInt(sheet.GetCellByPosition(0, 16).string)) + 5, 0)
                                End If
                                Me.Cursor = Cursors.Default
                                If ToExcel Then
                                    ' DisplayAlerts was turned off above, so quitting does not
                                    ' stop at a save prompt.
                                    xls.Sheets(lst.Trim()).Visible = False
                                    xls.quit()
                                    xls = Nothing
                                Else
                                    ' Doc is set to Nothing after closing, so the Finally block
                                    ' does not close it a second time.
                                    Doc.Close(True)
                                    sheet = Nothing
                                    Doc = Nothing
                                    XLApp = Nothing
                                    xls = Nothing
                                End If
                            Catch exc As System.Exception
                                MsgBox(exc.Message)
                            End Try
                        Catch exc As System.Exception
                            MsgBox(exc.Message)
                        Finally
                            ' This closes the UNO document if an error left it open.
                            If Doc IsNot Nothing Then Doc.Close(True)
                        End Try
                    Catch exc As System.Exception
                        MsgBox(exc.Message)
                        MsgBox("Шаблон " + ss.Trim() + " не найден.", MsgBoxStyle.Critical)
                    End Try
                Else
                    MsgBox("Excel не найден.", MsgBoxStyle.Critical)
                End If
            Catch exc As System.Exception
                MsgBox("Excel не найден.", MsgBoxStyle.Critical)
            End Try
            ' The thread culture is restored only if the Excel retry changed it.
            If bThreadCultureChanged Then
                System.Threading.Thread.CurrentThread.CurrentCulture = myThreadCulture
            End If
        End If
        ' The cursor is reset here as well, because an exception can skip the earlier reset and
        ' leave the wait cursor showing.
        Me.Cursor = Cursors.Default
    End Sub
End Class
