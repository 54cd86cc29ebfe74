Imports System.Reflection
Imports NPOI.SS.UserModel

' Exports, acts and imports through the Office stand-ins, once with Excel and once with OpenOffice chosen
' (ToExcel): each reads back the .xls file the program leaves in the Documents folder ($HOME).
<Collection("db")>
Public Class OfficeTests
    ''' <summary>
    ''' Personal folder where the exported .xls files land; Sheet reads from here by default, and
    ''' Prepare creates it and empties it of .xls files before each test.
    ''' </summary>
    Private ReadOnly Docs As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

    ' A fresh database with a device type, a model (with its icon), a state and two devices in the first depot.
    Private Sub Prepare(ByVal excel As Boolean)
        TestDb.Fresh()
        ' Points XLT_Dir at the XLT folder of the built program, found five folders above the test
        ' binaries, so the exports fill the program's own templates; a test that needs another
        ' template sets XLT_Dir again after Prepare.
        XLT_Dir = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../001_ComputersKeeper/src/bin/Debug/net48/XLT"))
        ToExcel = excel
        ' The tests run as the admin group unless they set NameGr themselves;
        ' DirectoryExportKeepsToTheUsersOwnRecords changes it and restores Str_Name_Adm in a
        ' Finally, because the value is shared by every later test.
        NameGr = Str_Name_Adm
        Directory.CreateDirectory(Docs)
        ' Removing earlier .xls files matters because Sheet without a path takes the single .xls
        ' in Docs, and Single throws on none or on two. A file left over from an earlier test
        ' would break the next one.
        For Each f As String In Directory.GetFiles(Docs, "*.xls") : File.Delete(f) : Next
        Dim ico As New MemoryStream
        ' A 1×1 PNG gives real image bytes for the icon columns of the type and model tables.
        Using b As New System.Drawing.Bitmap(1, 1) : b.Save(ico, System.Drawing.Imaging.ImageFormat.Png) : End Using
        tblCommand("insert into tblSprState (fldKodState, fldName, fldR, fldG, fldB, fldColor) values ('S1', 'Исправно', 0, 0, 0, 0)")
        ' BitConverter.ToString writes bytes as pairs joined by dashes, so the bytes &H01, &HAB
        ' give "01-AB", then "01AB", then the SQL blob literal X'01AB' that the two inserts below
        ' splice into their text.
        Dim hex As String = "X'" & BitConverter.ToString(ico.ToArray).Replace("-", "") & "'"
        tblCommand("insert into tblSprType (fldKodType, fldNameType, fldIcoType) values ('T1', 'Принтер', " & hex & ")")
        tblCommand("insert into tblSprModel (fldKodModel, fldKodType, fldNameModel, fldIcoModel) values ('M1', 'T1', 'LaserJet', " & hex & ")")
        For Each d As String In {"1", "2"}
            ' The state, type and model codes refer to the rows inserted just above, and depot '1'
            ' is the depot DeviceListExportListsTheDepotsDevices lists. From d the device gets its
            ' serial and inventory numbers, and a price of d & "00": for d = "2" that is SN-2,
            ' INV-2 and 200. The act and costs tests look for exactly these values.
            tblCommand("insert into tblDevice (fldKodDevice, fldKodDevice1, fldKodType, fldKodModel, fldKodState, fldKodDepot, fldKodPlace, fldKodPeople, fldKodSupplier, fldSerNom, fldInvNom, fldPrice, fldDatePost, fldHistoryMove, fldKompl, fldRas, fldNote, fldBillNom, fldKodAdd) " &
                       "values ('D" & d & "', 'xxx', 'T1', 'M1', 'S1', '1', 'xxx', 'xxx', '1', 'SN-" & d & "', 'INV-" & d & "', " & d & "00, '2024-01-1" & d & " 00:00:00', 0, 0, 0, '', '?', '1')")
        Next
    End Sub

    ' Answers every message box that opens while the action runs, and returns their texts.
    Private Function Answer(ByVal result As DialogResult, ByVal action As Action) As List(Of String)
        ' Collects the texts of the boxes in the order they are answered. The same list is
        ' returned, so an empty result shows that no box opened at all.
        Dim seen As New List(Of String)
        ' A WinForms timer ticks on the UI thread. Because the action runs on that same thread,
        ' the ticks can only arrive while a modal box pumps messages, which is exactly when there
        ' is something to answer. At 200 ms, a box is answered a fraction of a second after it
        ' appears.
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                ' ToArray takes a snapshot, so the loop does not walk OpenForms
                                ' while answered boxes close or new ones open.
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                    If f.GetType.Name.Contains("MessageBox") Then
                                        ' The text is read from the form's non-public instance
                                        ' field msgbox_text through reflection. If a form whose
                                        ' type name contains MessageBox lacks that field, GetField
                                        ' returns Nothing and the tick throws.
                                        seen.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                        ' Setting DialogResult on a modal form ends its modal
                                        ' loop, so control returns to the code that showed the
                                        ' box.
                                        f.DialogResult = result
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            action()
        Finally
            tm.Stop()
        End Try
        Return seen
    End Function

    ' The texts of the sheet's cells, row by row ("" for none), of the one workbook the export wrote.
    Private Function Sheet(ByVal name As String, Optional ByVal file As String = Nothing) As String()
        ' Raising Idle lets any idle handlers run before the file is opened.
        ' DeviceListOfAnEmployeeOrWorkplaceExportsAgain also raises it before it counts the
        ' written files.
        Application.RaiseIdle(EventArgs.Empty)
        ' Single fails the test both when the export wrote no workbook and when it wrote more than
        ' one.
        If file Is Nothing Then file = Directory.GetFiles(Docs, "*.xls").Single
        Dim wb As IWorkbook
        Using s As New FileStream(file, FileMode.Open, FileAccess.Read)
            ' WorkbookFactory detects the file format and loads the whole workbook before the
            ' stream closes, so the file is not held open afterwards.
            wb = WorkbookFactory.Create(s)
        End Using
        Dim fmt As New DataFormatter
        Dim sh As ISheet = wb.GetSheet(name)
        ' Rows run from 0 to LastRowNum inclusive, and a missing row gives "". Only cells that
        ' exist are listed, and empty texts are dropped. So cells "Ремонт", "" and "после поломки"
        ' give "Ремонт|после поломки", however far apart they stand on the row.
        Return Enumerable.Range(0, sh.LastRowNum + 1).Select(Function(r) If(sh.GetRow(r) Is Nothing, "", String.Join("|", sh.GetRow(r).Cells.Select(Function(c) fmt.FormatCellValue(c)).Where(Function(t) t <> "")))).ToArray
    End Function

    ''' <summary>
    ''' Each theory case runs once with ToExcel True and once with it False.
    ''' </summary>
    <Theory, InlineData(True), InlineData(False)>
    Public Sub DirectoryExportListsItsRecords(ByVal excel As Boolean)
        Prepare(excel)
        ' The row's name and note are the two values the test then looks for, next to each other,
        ' on the exported sheet.
        tblCommand("insert into tblSprPlacing (fldKodPlacing, fldName, fldNote, fldOperator, fldUser, fldChange) values ('2', 'Ремонт', 'после поломки', '', 'tester', '2024-01-01 00:00:00')")
        ' SprNameTable tells frmSpr which directory table it shows and exports.
        SprNameTable = "tblSprPlacing"
        Using f As New frmSpr
            Run(f, "Button4_Click")
        End Using
        ' The export of tblSprPlacing is read from its sheet named Placing.
        Dim rows As String() = Sheet("Placing")
        Assert.Contains(rows, Function(r) r.Contains("Ремонт|после поломки"))
    End Sub

    ' A user outside the admin group who may not see all records exports only his own, as his list shows.
    <Fact>
    Public Sub DirectoryExportKeepsToTheUsersOwnRecords()
        Prepare(True)
        ' Each string fills code, name and user. Only the first row's user equals the UsName set
        ' below, so only it belongs to the exporting user.
        For Each r As String In {"'2', 'Ремонт', 'tester'", "'3', 'Списание', 'other'"}
            tblCommand("insert into tblSprPlacing (fldKodPlacing, fldName, fldUser, fldNote, fldOperator, fldChange) values (" & r & ", '', '', '2024-01-01 00:00:00')")
        Next
        SprNameTable = "tblSprPlacing"
        ' A non-admin group with PEnableShow off is the case in which the list, and so the export,
        ' is limited to UsName's own rows.
        NameGr = "Бухгалтерия" : KodGr = "g2" : UsName = "tester" : PEnableShow = False
        Try
            Using f As New frmSpr
                Run(f, "Button4_Click")
            End Using
        Finally
            ' Restores the shared globals whatever happens, so later tests run as admin again.
            ' UsName keeps "tester".
            NameGr = Str_Name_Adm : KodGr = "1" : PEnableShow = True
        End Try
        Dim rows As String() = Sheet("Placing")
        Assert.Contains(rows, Function(r) r.Contains("Ремонт"))
        Assert.DoesNotContain(rows, Function(r) r.Contains("Списание"))
    End Sub

    ' With OpenOffice rows count from 0: a template whose markers stand on the sheet's top row is filled too.
    <Fact>
    Public Sub DirectoryExportFillsATemplateWhoseMarkersStandOnTheTopRow()
        Prepare(False)
        ' A private template folder under Docs replaces the program's own, so that SprPlacing.xlt
        ' below is the only template the export can find.
        XLT_Dir = Path.Combine(Docs, "XLT")
        Directory.CreateDirectory(XLT_Dir)
        Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook
        ' Row index 0 is the sheet's top row. That is the case the test covers: markers placed
        ' there must still be replaced by data.
        Dim top As IRow = wb.CreateSheet("Placing").CreateRow(0)
        top.CreateCell(0).SetCellValue("fldName")
        top.CreateCell(1).SetCellValue("fldNote")
        ' The template is saved as SprPlacing.xlt, the file name the test looks for when exporting
        ' tblSprPlacing.
        Using s As New FileStream(Path.Combine(XLT_Dir, "SprPlacing.xlt"), FileMode.Create) : wb.Write(s) : End Using
        tblCommand("insert into tblSprPlacing (fldKodPlacing, fldName, fldNote, fldOperator, fldUser, fldChange) values ('2', 'Ремонт', 'после поломки', '', 'tester', '2024-01-01 00:00:00')")
        SprNameTable = "tblSprPlacing"
        ' An empty answer list means the export ran without any message box, for example one about
        ' a missing template.
        Assert.Empty(Answer(DialogResult.OK, Sub()
                                                 Using f As New frmSpr
                                                     Run(f, "Button4_Click")
                                                 End Using
                                             End Sub))
        ' Contains here compares whole rows, so the name and note must be the only non-empty cells
        ' of some row.
        Assert.Contains("Ремонт|после поломки", Sheet("Placing"))
    End Sub

    <Theory, InlineData(True), InlineData(False)>
    Public Sub DeviceListExportListsTheDepotsDevices(ByVal excel As Boolean)
        Prepare(excel)
        ' The 'xxx' codes and depot '1' match what Prepare gave both devices, so the window lists
        ' both of them. strWhere is emptied so that no filter left by another test applies.
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDepot = "1" : strWhere = ""
        Using f As New frmShowDevice
            f.Show()
            Run(f, "MenuItem5_Click_1")
        End Using
        Dim rows As String() = Sheet("Device")
        ' StartsWith checks the first four columns in order (type, model, serial, inventory) and
        ' ignores any cells after them.
        Assert.Contains(rows, Function(r) r.StartsWith("Принтер|LaserJet|SN-1|INV-1"))
        Assert.Contains(rows, Function(r) r.StartsWith("Принтер|LaserJet|SN-2|INV-2"))
    End Sub

    ' The report wizard over the device table (its description as Sub main gives it, first fields only).
    Private Function Wizard() As frmReports
        ' Arr_TableInfo is shared. Clearing it drops entries left by other tests, so the wizard
        ' sees only the table and the three fields set here.
        Array.Clear(Arr_TableInfo, 0, Arr_TableInfo.Length)
        ' Row 0 of each column holds a name and row 1 its caption. Column 0 is the table itself,
        ' and each following column is one of its fields.
        Arr_TableInfo(0, 0) = "tblDevice" : Arr_TableInfo(1, 0) = "Таблица устройств"
        Arr_TableInfo(0, 1) = "fldKodDevice" : Arr_TableInfo(1, 1) = "Код устройства"
        Arr_TableInfo(0, 2) = "fldSerNom" : Arr_TableInfo(1, 2) = "Серийный номер"
        Arr_TableInfo(0, 3) = "fldInvNom" : Arr_TableInfo(1, 3) = "Инвентарный номер"
        Dim r As New frmReports
        r.Show()
        Dim trv2 As TreeView = Ctl(r, "trv2")
        ' Nodes 1 and 2 are the serial and inventory fields, as ReportTemplateIsSavedAndLoadedBack
        ' confirms when it reads back the checked nodes' names.
        trv2.Nodes(1).Checked = True
        trv2.Nodes(2).Checked = True
        Return r
    End Function

    <Theory, InlineData(True), InlineData(False)>
    Public Sub QueryResultGoesToTheSpreadsheet(ByVal excel As Boolean)
        Prepare(excel)
        Using r As frmReports = Wizard()
            ' The wizard's buttons run in a chain: Button1 opens the selection dialog, its btnNext
            ' opens the result window, and that window's MenuItem1 exports. Each step finds the
            ' form the previous one opened.
            Run(r, "Button1_Click")
            Dim d As Form = Application.OpenForms.Cast(Of Form).Single(Function(x) TypeOf x Is frmSeleDialog)
            Run(d, "btnNext_Click")
            Dim s As Form = Application.OpenForms.Cast(Of Form).Single(Function(x) TypeOf x Is frmShowSele)
            Run(s, "MenuItem1_Click")
            ' Closing the result window keeps a single instance for the next test that looks it up
            ' with Single.
            s.Close()
        End Using
        Dim rows As String() = Sheet("List")
        ' Because rows are compared whole, each device's row must hold exactly its serial and
        ' inventory numbers.
        Assert.Contains("SN-1|INV-1", rows)
        Assert.Contains("SN-2|INV-2", rows)
    End Sub

    ' The wizard's query dialog asking for the serial number as a list, or as a checked list (Множественный выбор).
    Private Function SerialNumberDialog(ByVal r As frmReports, ByVal checkedList As Boolean) As Form
        Dim trv2 As TreeView = Ctl(r, "trv2"), td As TreeView = Ctl(r, "TD")
        ' Node 1 of trv2 is the serial number field, so the menu item below works on that field.
        trv2.SelectedNode = trv2.Nodes(1)
        Run(r, "MenuItem2_Click_1")
        td.SelectedNode = td.Nodes(0)
        ' Only in the checked-list case is MenuItem21 run before the condition node is ticked.
        If checkedList Then Run(r, "MenuItem21_Click")
        td.Nodes(0).Checked = True
        Run(r, "Button1_Click")
        ' The dialog is found among the open forms; Single fails if an earlier test left another
        ' one open.
        Return Application.OpenForms.Cast(Of Form).Single(Function(x) TypeOf x Is frmSeleDialog)
    End Function

    ' A device without a serial number (NULL) is left out of the dialog's choices; the other's number is found.
    <Theory, InlineData(False), InlineData(True)>
    Public Sub QueryDialogOffersTheValuesOfAFieldThatSomeRowsLeaveEmpty(ByVal checkedList As Boolean)
        Prepare(True)
        ' D1 loses its serial number, so only D2's value can appear among the dialog's choices.
        tblCommand("update tblDevice set fldSerNom = null where fldKodDevice = 'D1'")
        ' Clearing PdsQ first ensures the final assert reads the result of this query, not one
        ' left by another test.
        PdsQ = Nothing
        Using r As frmReports = Wizard()
            Dim d As Form = SerialNumberDialog(r, checkedList)
            If checkedList Then
                Dim tr As TreeView = d.Controls.OfType(Of TreeView).Single
                Assert.Equal({"SN-2"}, tr.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                ' Choosing SN-2 makes the query keep only D2.
                tr.Nodes(0).Checked = True
            Else
                Assert.Equal({"SN-2"}, d.Controls.OfType(Of ComboBox).Single.Items.Cast(Of Object).Select(Function(o) o.ToString))
            End If
            Run(d, "btnNext_Click")
            ' The result window and the dialog are closed before the next test, which looks them
            ' up with Single.
            Application.OpenForms.Cast(Of Form).Single(Function(x) TypeOf x Is frmShowSele).Close()
            d.Close()
        End Using
        ' The result column is named table_field. One row, holding INV-2, shows that the filter on
        ' SN-2 kept only D2.
        Assert.Equal({"INV-2"}, PdsQ.Tables("Table").Rows.Cast(Of DataRow).Select(Function(x) x("tblDevice_fldInvNom").ToString))
    End Sub

    ' The query dialog sends its result to a template whose top cell names the checked serial numbers; a second
    ' press of Далее names them once again, not twice.
    <Fact>
    Public Sub QueryDialogNamesTheCheckedValuesOnceOnEachExport()
        ' FirstStart runs before Prepare, as in the template save test, which also writes to
        ' UserXLT_Dir.
        StartAdmTests.FirstStart()
        Prepare(True)
        Directory.CreateDirectory(UserXLT_Dir)
        Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook
        Dim sh As ISheet = wb.CreateSheet("List")
        ' The top cell carries the marker that should become the list of checked serial numbers,
        ' and row 2 a column marker for the inventory numbers.
        sh.CreateRow(0).CreateCell(0).SetCellValue("&D_tblDevice_fldSerNom")
        sh.CreateRow(2).CreateCell(0).SetCellValue("tblDevice_fldInvNom")
        Using s As New FileStream(Path.Combine(UserXLT_Dir, "sele.xlt"), FileMode.Create) : wb.Write(s) : End Using
        Arr_Zag = New String(300, 4) {}
        Using r As frmReports = Wizard()
            Dim d As Form = SerialNumberDialog(r, True)
            ' All nodes are checked, so the expected top cell names both serials, SN-1 then SN-2.
            For Each n As TreeNode In d.Controls.OfType(Of TreeView).Single.Nodes : n.Checked = True : Next
            ShowInExcel = True : NameInExcel = "sele.xlt"
            PJob1 = 5 : PJob2 = 2 : PHead1 = 2 : PHead2 = 2
            Try
                For Each press As Integer In {1, 2}
                    ' Clearing the folder before each press makes Sheet read the workbook that
                    ' press wrote. A second file would otherwise make its Single throw.
                    For Each f As String In Directory.GetFiles(Docs, "*.xls") : File.Delete(f) : Next
                    Run(d, "btnNext_Click")
                    ' On the second press the cell must again read "SN-1, SN-2". A list kept from
                    ' the first press would instead give "SN-1, SN-2, SN-1, SN-2".
                    Assert.Equal("SN-1, SN-2", Sheet("List")(0))
                Next
            Finally
                ' Resets the shared export settings and closes the dialog, even when an assert
                ' failed.
                ShowInExcel = False : NameInExcel = "" : Arr_Zag = Nothing
                d.Close()
            End Try
        End Using
    End Sub

    <Theory, InlineData(True), InlineData(False)>
    Public Sub ReportTemplateIsSavedAndLoadedBack(ByVal excel As Boolean)
        StartAdmTests.FirstStart()
        Prepare(excel)
        Using r As frmReports = Wizard()
            ' The name typed here becomes devices.xlt in UserXLT_Dir, the path checked below.
            Ctl(r, "tNameFile").Text = "devices"
            Assert.Empty(Answer(DialogResult.OK, Sub() Run(r, "Button8_Click")))
        End Using
        Dim saved As String = Path.Combine(UserXLT_Dir, "devices.xlt")
        ' The saved template is read directly. One row must hold the two checked fields' markers,
        ' in tree order.
        Assert.Contains("tblDevice_fldSerNom|tblDevice_fldInvNom", Sheet("List", saved))
        Using r As New frmReports
            r.Show()
            Dim tm As New Timer With {.Interval = 300}
            ' Any form other than the wizard that has an AcceptButton is taken for the open-file
            ' dialog. The saved path goes into its first editable combo box, and the accept button
            ' is clicked.
            AddHandler tm.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        If f.AcceptButton IsNot Nothing AndAlso f IsNot r Then
                                            f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = saved
                                            CType(f.AcceptButton, Button).PerformClick()
                                        End If
                                    Next
                                End Sub
            tm.Start()
            ' Button9_Click is run while the timer is active, so the file dialog it opens can be
            ' answered.
            Run(r, "Button9_Click")
            tm.Stop()
            Dim trv2 As TreeView = Ctl(r, "trv2")
            ' Each node's text begins with the field name, so splitting at the first space turns
            ' "fldSerNom Серийный номер" into "fldSerNom". The checked fields must come back in
            ' the same order.
            Assert.Equal({"fldSerNom", "fldInvNom"}, trv2.Nodes.Cast(Of TreeNode).Where(Function(n) n.Checked).Select(Function(n) n.Text.Split(" "c)(0)).ToArray)
        End Using
    End Sub

    <Theory, InlineData(True), InlineData(False)>
    Public Sub WriteOffActFillsOc04(ByVal excel As Boolean)
        Prepare(excel)
        strKodDevice = "D2"
        Dim a As repo_SeleDeactivating = Nothing
        ' The constructor runs inside Answer because boxes shown while the act loads would
        ' otherwise block the test; their texts are not checked.
        Answer(DialogResult.OK, Sub() a = New repo_SeleDeactivating)
        ' The act is filled from D2's model when it opens.
        Assert.Equal("LaserJet", Ctl(a, "txtN2").Text)
        Ctl(a, "txtFio").Text = "Петров П.П."
        Run(a, "Button1_Click")
        Dim rows As String() = Sheet("Oc04")
        Assert.Contains(rows, Function(r) r.Contains("INV-2"))
        Assert.Contains(rows, Function(r) r.Contains("Петров П.П."))
        ' The employee name typed into the act is also saved to tblDeactivating.
        Assert.Equal("Петров П.П.", tblCommand1("select fldFio from tblDeactivating"))
    End Sub

    ' A device with no inventory or serial number (NULL in the database) still opens its act; the boxes keep
    ' the saved numbers.
    <Fact>
    Public Sub WriteOffActOpensForADeviceWithoutNumbers()
        Prepare(True)
        ' NULL numbers are what the act must cope with when it loads.
        tblCommand("update tblDevice set fldInvNom = null, fldSerNom = null where fldKodDevice = 'D2'")
        strKodDevice = "D2"
        Dim a As repo_SeleDeactivating = Nothing
        Answer(DialogResult.OK, Sub() a = New repo_SeleDeactivating)
        Assert.Equal("LaserJet", Ctl(a, "txtN2").Text)
        ' With NULLs saved, the inventory box stays empty.
        Assert.Equal("", Ctl(a, "txtInv2").Text)
        a.Dispose()
    End Sub

    ' The act of 21.01.2003 is written through Excel whatever ToExcel says (the code has no OpenOffice branch).
    <Fact>
    Public Sub Os1ActFillsOc01()
        ' ToExcel is False, yet the test expects both sheets to be filled.
        Prepare(False)
        strKodDevice = "D1"
        Dim a As repo_SeleCertificateInput1 = Nothing
        Answer(DialogResult.OK, Sub() a = New repo_SeleCertificateInput1)
        Ctl(a, "NameOrg1").Text = "ООО Сдатчик"
        Run(a, "Button1_Click")
        Dim p1 As String() = Sheet("стр1")
        ' The act writes type and model together as "type ( model )".
        Assert.Contains(p1, Function(r) r.Contains("Принтер ( LaserJet )"))
        Assert.Contains(p1, Function(r) r.Contains("INV-1"))
        Assert.Contains(p1, Function(r) r.Contains("ООО Сдатчик"))
        ' 100 is D1's price from Prepare, "1" & "00".
        Assert.Contains(Sheet("стр2"), Function(r) r.Contains("100"))
        Assert.Equal("ООО Сдатчик", tblCommand1("select fldNameOrg1 from tblCertificate1"))
    End Sub

    <Theory, InlineData(True), InlineData(False)>
    Public Sub CostsReportListsThePeriodsCashPurchases(ByVal excel As Boolean)
        Prepare(excel)
        tblCommand("insert into tblSprShop (fldKodShop, fldName, fldNote) values ('1', 'Отдел', 'К-1')")
        tblCommand("insert into tblSite (fldKodSite, fldKodShop, fldKodFirm, fldNameSite) values ('1', '1', '1', 'Участок')")
        ' Every device leaves the depot and gets place, payer, firm, shop and site '1', the codes
        ' the costs report groups by.
        tblCommand("update tblDevice set fldKodDepot='xxx', fldKodPlace='1', fldKodPayer='1', fldKodFirm='1', fldKodShop='1', fldKodSite='1'")
        Dim msgs As List(Of String) = Answer(DialogResult.OK, Sub()
                                                                  Using f As New repo_SeleCostsAll
                                                                      ' The period covers January; the two post dates
                                                                      ' Prepare gives the devices fall inside it.
                                                                      CType(Ctl(f, "d_x1"), DateTimePicker).Value = #1/1/2024#
                                                                      CType(Ctl(f, "d_x2"), DateTimePicker).Value = #1/31/2024#
                                                                      Run(f, "Button1_Click")
                                                                  End Using
                                                              End Sub)
        Assert.Empty(msgs)
        ' The report's file is named explicitly, with 202401 matching the January period.
        Dim rows As String() = Sheet("Авансовый отчет", Path.Combine(Docs, "Затраты_202401_Фамилия.xls"))
        ' The two devices must appear as separate rows, at prices 100 and 200.
        Assert.Contains(rows, Function(r) r.Contains("Принтер ( LaserJet )") AndAlso r.Contains("100"))
        Assert.Contains(rows, Function(r) r.Contains("Принтер ( LaserJet )") AndAlso r.Contains("200"))
    End Sub

    ' Общий импорт (frmImportMag) of a workplace whose import file is an .xls sheet, "Excel" coding: each row's cells,
    ' read through Excel whatever ToExcel says (the code has no OpenOffice branch), make one line; the two devices and
    ' the program found in no record are added to the workplace and listed in the journal. The import gives no
    ' inventory number, with the numbering settings (P_InvNom, P_InvNumber) on or off, and with employees compared or
    ' only workplaces. The workplace is written to the database directly: unregistered, the program lets no workplace
    ' be added (frmSprPeopleNew, maxPlace = 0).
    ' With the group marker "[" the rows "[Устройства]" and "[Программы]" (padded by the read) start the groups; the
    ' last group of each file stays with its own workplace (a second one whose file holds only a program).
    <Theory, InlineData(False, "?", True), InlineData(True, "?", True), InlineData(False, "[", True), InlineData(False, "?", False)>
    Public Sub GeneralImportAddsTheDevicesAndProgramsOfAnXlsFile(ByVal invNumber As Boolean, ByVal marker As String, ByVal people As Boolean)
        Prepare(False)
        ' The two numbering settings are switched together; either way, the device rows checked
        ' below hold an empty inventory number.
        P_InvNom = invNumber : P_InvNumber = invNumber
        ' The import files are written into Cur_Dir, which Cfk_dir then names as the folder they
        ' are read from.
        Cfk_dir = Cur_Dir
        Dim hex As String = tblCommand1("select hex(fldIcoType) from tblSprType")
        tblCommand("insert into tblSprShop (fldKodShop, fldKodFirm, fldName) values ('SH', '1', 'Цех')")
        tblCommand("insert into tblSite (fldKodSite, fldKodShop, fldKodFirm, fldNameSite) values ('ST', 'SH', '1', 'Участок')")
        tblCommand("insert into tblSprPlace (fldKodPlace, fldKodFirm, fldKodShop, fldKodSite, fldName, fldE, fldNFileI) values ('W1', '1', 'SH', 'ST', 'Место 1', 1, 'pc1.xls')")
        ' The configuration's group marker comes from the theory case: "?" or "[".
        tblCommand("insert into tblCfk (fldKodCfk, fldName, fldF, fldCoding, fldRasd1) values ('C1', 'Таблица', 'xls', '" & sccc6 & "', '" & marker & "')")
        For Each g As String In {"0", "1"}
            ' Two groups are added, devices with fldPgr 0 and programs with fldPgr 1. With marker
            ' "[" their fldGr are the heading texts, so g = "1" gives "[Программы]"; with "?" both
            ' are "?".
            tblCommand("insert into tblImportGr (fldKodGr, fldKodCfk, fldGr, fldNameGr, fldPgr, fldKodGr1, fldIcoGr) values ('G" & g & "', 'C1', '" & If(marker = "?", "?", {"[Устройства]", "[Программы]"}(CInt(g))) & "', 'Группа', " & g & ", 'xxx', X'" & hex & "')")
        Next
        ' Type, model and serial belong to the device group, and the program name to the program
        ' group. Each is found as "name = value".
        For Each p As String() In {({"P1", "G0", "1", "Тип"}), ({"P2", "G0", "2", "Модель"}), ({"P3", "G0", "3", "Серийный"}), ({"P4", "G1", "6", "Программа"})}
            tblCommand("insert into tblImportPar (fldKodPar, fldKodGr, fldTip, fldT, fldPar, fldColumnPar, fldRazd, fldColumn, fldAdd, fldAddColumn, fldRemove, fldK) values ('" & p(0) & "', '" & p(1) & "', '" & p(2) & "', '0', '" & p(3) & "', 0, '=', 0, '', 0, '', '')")
        Next
        Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook
        Dim sh As ISheet = wb.CreateSheet("Лист1")
        ' The bracketed headings stay in the file only with the "[" marker; in other cases they
        ' are dropped and the remaining lines move up.
        Dim lines As String() = {"[Устройства]", "Тип = Принтер", "Модель = LaserJet", "Серийный = SN-9", "", "Тип = Сканер", "Модель = ScanJet", "Серийный = SN-10", "[Программы]", "Программа = Office"}.Where(Function(l) marker = "[" OrElse Not l.StartsWith("[")).ToArray
        For r As Integer = 0 To lines.Length - 1
            ' The empty line gets no row at all, so the sheet has a gap between the two devices'
            ' rows.
            If lines(r) <> "" Then sh.CreateRow(r).CreateCell(0).SetCellValue(lines(r))
        Next
        Using fs As New FileStream(Path.Combine(Cfk_dir, "pc1.xls"), FileMode.Create) : wb.Write(fs) : End Using
        If marker = "[" Then
            ' The second workplace's file holds only the program group. Under "[" it tests that
            ' the last group stays with its own workplace.
            tblCommand("insert into tblSprPlace (fldKodPlace, fldKodFirm, fldKodShop, fldKodSite, fldName, fldE, fldNFileI) values ('W2', '1', 'SH', 'ST', 'Место 2', 1, 'pc2.xls')")
            wb = New NPOI.HSSF.UserModel.HSSFWorkbook
            sh = wb.CreateSheet("Лист1")
            sh.CreateRow(0).CreateCell(0).SetCellValue("[Программы]")
            sh.CreateRow(1).CreateCell(0).SetCellValue("Программа = Paint")
            Using fs As New FileStream(Path.Combine(Cfk_dir, "pc2.xls"), FileMode.Create) : wb.Write(fs) : End Using
        End If
        Using f As New frmImportMag
            f.Show()
            f.cAuto.Checked = False
            f.CheckBox2.Checked = people
            f.Button1.PerformClick()
            ' The import re-enables Button1 when it ends. The loop pumps messages for up to 30
            ' seconds while it waits, then the assert fails if the import never finished.
            Dim t As Date = Now.AddSeconds(30)
            While Not f.Button1.Enabled AndAlso Now < t
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            Assert.True(f.Button1.Enabled, "the import did not end")
        End Using
        ' Resets the shared settings before any assert can fail and skip the reset.
        P_InvNom = False : P_InvNumber = False
        ' In SQLite, || yields NULL if any part is NULL, so a device with a NULL inventory number
        ' would vanish from the list. Each device adds type|model|serial| followed by an empty
        ' inventory number, ordered by type name.
        Assert.Equal("Принтер|LaserJet|SN-9||Сканер|ScanJet|SN-10|", tblCommand1("select ifnull(group_concat(x, '|'), '') from (select fldNameType || '|' || trim(fldNameModel) || '|' || trim(fldSerNom) || '|' || fldInvNom as x from tblDevice, tblSprType, tblSprModel where fldKodPlace='W1' and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel order by fldNameType)"))
        ' W2 exists only under "[", and there gets Paint; otherwise its expected programs are "".
        For Each w As String() In {({"W1", "Office"}), ({"W2", If(marker = "[", "Paint", "")})}
            Assert.Equal(w(1), tblCommand1("select ifnull(group_concat(trim(fldNameProg), '|'), '') from tblProgramms, tblSprProgramms where fldKodPlace='" & w(0) & "' and tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm"))
        Next
        ' The journal table lists both devices that were not found, in model order.
        Assert.Equal("LaserJet|ScanJet", tblCommand1("select ifnull(group_concat(trim(fldNameModelI), '|'), '') from (select fldNameModelI from tblImportDevProg where fldDev=1 order by fldNameModelI)"))
    End Sub

    ' Журнал импорта (frmPeriodImpMag) after that import, the event "Не найдены устройства" ticked: the journal
    ' (frmMagazineImport) lists that event's rows, which the import keeps with a blank after the text.
    <Fact>
    Public Sub ImportJournalFilteredByAnEventListsItsRows()
        ' The import test serves as setup, leaving the journal rows this test filters.
        GeneralImportAddsTheDevicesAndProgramsOfAnXlsFile(False, "?", True)
        Using p As New frmPeriodImpMag
            p.Show()
            p.trv2.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Не найдены устройства").Checked = True
            p.Button4.PerformClick()
        End Using
        ' The journal window opened by Button4 is found among the open forms; Using disposes it
        ' after the check.
        Using j As frmMagazineImport = Application.OpenForms.OfType(Of frmMagazineImport).Single
            ' Sub-item 4 is the event text, kept with a trailing blank.
            Assert.Equal({"Не найдены устройства "}, CType(Ctl(j, "lsv1"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text).ToArray)
        End Using
    End Sub

    ' A workplace whose import file Excel cannot open: the import says so and adds nothing to it, not even the
    ' devices of the workplace read before it.
    <Fact>
    Public Sub GeneralImportOfAnUnreadableFileSaysSoAndAddsNothing()
        GeneralImportAddsTheDevicesAndProgramsOfAnXlsFile(False, "?", True)
        ' Without an autoincremented name, this workplace's file exists but is not a workbook.
        tblCommand("insert into tblSprPlace (fldKodPlace, fldKodFirm, fldKodShop, fldKodSite, fldName, fldE, fldNFileI) values ('W2', '1', 'SH', 'ST', 'Место 2', 1, 'pc2.xls')")
        File.WriteAllText(Path.Combine(Cfk_dir, "pc2.xls"), "no workbook")
        Dim msgs As List(Of String) = Answer(DialogResult.OK, Sub()
                                                                  Using f As New frmImportMag
                                                                      f.Show()
                                                                      f.Button1.PerformClick()
                                                                      Dim t As Date = Now.AddSeconds(30)
                                                                      While Not f.Button1.Enabled AndAlso Now < t
                                                                          Application.DoEvents()
                                                                          Threading.Thread.Sleep(20)
                                                                      End While
                                                                  End Using
                                                              End Sub)
        ' Exactly one box reports the unreadable file.
        Assert.Single(msgs)
        ' Nothing is added to W2.
        Assert.Equal("", tblCommand1("select ifnull(group_concat(fldSerNom), '') from tblDevice where fldKodPlace='W2'"))
    End Sub

    <Fact>
    Public Sub CompressionReplacesTheDatabaseWithACompactedCopy()
        Prepare(True)
        ' The database file sits in Cur_Dir under name_Data; the compacted copy is made beside it
        ' with "tmp" appended.
        Dim db As String = Path.Combine(Cur_Dir, name_Data)
        Dim msgs As List(Of String) = Answer(DialogResult.OK, Sub()
                                                                  Using f As New frmCompression
                                                                      Run(f, "Button1_Click")
                                                                  End Using
                                                              End Sub)
        Assert.Contains(msgs, Function(m) m.Contains("Сжатие базы успешно завершено."))
        ' The temporary copy must be gone after the replacement.
        Assert.False(File.Exists(db & "tmp"))
        ' Data written before compression must still be readable afterwards.
        Assert.Equal("SN-2", tblCommand1("select fldSerNom from tblDevice where fldKodDevice='D2'"))
    End Sub

    ' The list of an employee's (or a workplace's) devices, components left out, exported twice from its report
    ' window, where its only device is a component of another: each export writes its sheet.
    <Theory, InlineData("repo_people", "fldKodPeople"), InlineData("repo_place", "fldKodPlace")>
    Public Sub DeviceListOfAnEmployeeOrWorkplaceExportsAgain(ByVal report As String, ByVal holder As String)
        Prepare(True)
        For Each s As String In {
            "insert into tblSprFirm (fldKodFirm, fldName) values ('F1', 'Альфа')",
            "insert into tblSprShop (fldKodShop, fldName, fldKodFirm) values ('S1', 'Цех', 'F1')",
            "insert into tblSite (fldKodSite, fldNameSite, fldKodShop, fldKodFirm) values ('T1', 'Участок', 'S1', 'F1')",
            "insert into tblSprPlace (fldKodPlace, fldName, fldNetName, fldKodFirm, fldKodShop, fldKodSite, fldKodPeople, fldKodDomain, fldHar, fldAdr) values ('P1', 'Бухгалтерия', 'PC1', 'F1', 'S1', 'T1', 'xxx', '1', '', '')",
            "insert into tblSprPeople (fldKodPeople, fldFio, fldDol, fldKodFirm, fldKodShop, fldKodSite, fldKodPlace, fldKodDomain) values ('E1', 'Иванов', 'Инженер', 'F1', 'S1', 'T1', 'xxx', '1')",
            "update tblDevice set fldKodDevice1 = 'D2', fldKodDepot = 'xxx', " & holder & " = '" & If(holder = "fldKodPeople", "E1", "P1") & "' where fldKodDevice = 'D1'"}
            tblCommand(s)
        Next
        strKodPeople = "E1" : strKodPlace = "P1" : eckb1 = False
        ' The report form is created by name from the program's assembly, under the
        ' Computers_Keeper namespace.
        Using f As Form = CType(Activator.CreateInstance(GetType(Module_main).Assembly.GetType("Computers_Keeper." & report)), Form)
            f.Show()
            For n As Integer = 1 To 2
                Run(f, "MenuItem1_Click")
                Application.RaiseIdle(EventArgs.Empty)
                ' After the n-th export there must be n workbooks, so the second export adds a
                ' file rather than writing none.
                Assert.Equal(n, Directory.GetFiles(Docs, "*.xls").Length)
            Next
        End Using
    End Sub

End Class
