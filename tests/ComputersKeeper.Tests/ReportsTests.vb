' The Печать jobs: each filter form, given a period (through frmPeriod) and its choices, opens its
' report window, whose viewer lists the rows computed from a database holding one of each kind.
<Collection("db")>
Public Class ReportsTests

    ''' <summary>
    ''' Two periods reused by every test: the seed dates all its rows in the first month, so the
    ''' first period fills each report and the second, years earlier, leaves each one empty.
    ''' </summary>
    Private Shared ReadOnly March1 As New Date(2024, 3, 1), March31 As New Date(2024, 3, 31)
    Private Shared ReadOnly Jan1 As New Date(2020, 1, 1), Jan31 As New Date(2020, 1, 31)

    ' A firm with a shop, site, workplace and employee, a depot, and one printer at each of the three
    ' (received 05.03.2024, installed 15.03.2024); a move, a service, a program and goods received
    ' and issued in March 2024.
    Private Shared Sub Seed()
        ' Every test calls Seed first, so the rows a test inserts itself are added to exactly this
        ' set.
        TestDb.Fresh()
        ' The icon the lists of types and models keep with each entry.
        Dim ico As New MemoryStream
        ' A tiny PNG serves as the icon for firm, shop, site, workplace, employee, type, model and
        ' goods tables, so their icon columns are never empty.
        Using b As New Drawing.Bitmap(16, 16)
            b.Save(ico, Drawing.Imaging.ImageFormat.Png)
        End Using
        ' The PNG bytes become hex digits with the dashes removed, wrapped in X'…', the SQL hex
        ' blob literal, and are spliced into each insert below.
        Dim x As String = "X'" & BitConverter.ToString(ico.ToArray).Replace("-", "") & "'"
        For Each s As String In {
            "insert into tblSprFirm (fldKodFirm, fldName, fldIconFirm) values ('F1', 'Альфа', " & x & ")",
            "insert into tblSprShop (fldKodShop, fldName, fldKodFirm, fldIcoShop) values ('S1', 'Цех', 'F1', " & x & ")",
            "insert into tblSite (fldKodSite, fldNameSite, fldKodShop, fldKodFirm, fldIconSite) values ('T1', 'Участок', 'S1', 'F1', " & x & ")",
            "insert into tblSprPlace (fldKodPlace, fldName, fldNetName, fldKodFirm, fldKodShop, fldKodSite, fldKodPeople, fldKodDomain, fldHar, fldAdr, fldIconPlace) values ('P1', 'Бухгалтерия', 'PC1', 'F1', 'S1', 'T1', 'E1', '1', '', '', " & x & ")",
            "insert into tblSprPeople (fldKodPeople, fldFio, fldDol, fldKodFirm, fldKodShop, fldKodSite, fldKodPlace, fldKodDomain, fldNetName, fldAdr, fldPhone, fldIco) values ('E1', 'Иванов', 'Инженер', 'F1', 'S1', 'T1', 'P1', '1', '', '', '', " & x & ")",
            "insert into tblSprServicePeople (fldKodServicePeople, fldKodPeople) values ('SP1', 'E1')",
            "insert into tblPlaceServicePeople (fldKodPlaceServicePeople, fldKodPlace, fldKodServicePeople) values ('PS1', 'P1', 'SP1')",
            "insert into tblPeopleServicePeople (fldKodPeopleServicePeople, fldKodPeople, fldKodServicePeople) values ('ES1', 'E1', 'SP1')",
            "insert into tblSprDepot (fldKodDepot, fldName, fldAdr, fldFio) values ('D1', 'Склад', '', '')",
            "insert into tblSprType (fldKodType, fldNameType, fldIcoType) values ('TY1', 'Принтер', " & x & ")",
            "insert into tblSprModel (fldKodModel, fldNameModel, fldKodType, fldKodCorp, fldKodEdizm, fldIcoModel) values ('M1', 'LaserJet', 'TY1', '1', '1', " & x & ")",
            "insert into tblSprSupplier (fldKodSupplier, fldName) values ('SU1', 'Поставщик')",
            "insert into tblSprService (fldKodService, fldNameService) values ('SV1', 'Заправка')",
            "insert into tblSprProgramms (fldKodProgramm, fldNameProg, fldCorp) values ('PR1', 'Офис', 'Корп')",
            "insert into tblProgramms (fldKodProg, fldKodProgramm, fldKodPlace, fldKodPeople, fldDateSetup) values ('PG1', 'PR1', 'P1', 'xxx', '2024-03-12 00:00:00')",
            "insert into tblTypeOutlay (fldKodTypeOutlay, fldNameTypeOutlay, fldIcoTypeOutlay) values ('TO1', 'Картриджи', " & x & ")",
            "insert into tblModelOutlay (fldKodModelOutlay, fldNameModelOutlay, fldKodTypeOutlay, fldKodCorp, fldKodEdizm, fldIcoModelOutlay) values ('MO1', 'CE285A', 'TO1', '1', '1', " & x & ")",
            "insert into tblArrivalOutlay (fldKodArrivalOutlay, fldKodTypeOutlay, fldKodModelOutlay, fldKodSupplier, fldBillNom, fldBillDate, fldPrice, fldKodEdizm, fldQuantity, fldSum, fldDate, fldKodDepot, fldRest, fldKodPayer, fldKodAdd, fldPayNom, fldPayDate, fldWayBillNom, fldWayBillDate, fldCourseU, fldPriceU, fldNote) values ('A1', 'TO1', 'MO1', 'SU1', 'B-20', '06.03.2024', 500, '1', 4, 2000, '2024-03-06 00:00:00', 'D1', 3, 'F1', '1', 'P-2', '06.03.2024', 'W-2', '06.03.2024', 1, 500, '')",
            "insert into tblMotionOutlay (fldKodMotion, fldKodArrivalOutlay, fldDateMotion, fldKodPlace, fldKodPeople, fldKodDepot, fldKodDevice, fldQMotion, fldSMotion, fldNote, fldOperator) values ('MT1', 'A1', '2024-03-21 00:00:00', 'P1', 'xxx', 'xxx', 'xxx', 1, 500, '', 'tester')",
            "insert into tblHistoryMove (fldKodMove, fldKodDevice, fldKodDevice1, fldDatePlacing, fldKodPlace, fldKodPeople, fldKodDepot, fldKodFirm, fldKodShop, fldKodSite, fldKodPlacing, fldKodState, fldTypeMove) values ('H1', 'DV1', 'xxx', '15.03.2024', 'P1', 'xxx', 'xxx', 'F1', 'S1', 'T1', '1', '1', 0)",
            "insert into tblHistoryService (fldKodHistory, fldKodDevice, fldD1, fldD2, fldKodService, fldHar, fldOperator, fldOperator1, fldNote) values ('HS1', 'DV1', '2024-03-20 00:00:00', '2024-03-20 00:00:00', 'SV1', 'Заправлен', 'tester', 'Петров', '')"}
            ' Statements run in list order, so a row is inserted after the firm, shop and site
            ' codes it refers to.
            tblCommand(s)
        Next
        ' Each array holds a device code, workplace, employee, depot and serial number. 'xxx'
        ' marks a holder that isn't used, so DV1 sits at the workplace, DV2 is with the employee
        ' and DV3 is in the depot. The inventory number is "I" plus the serial, e.g. ISN1.
        For Each d As String() In {New String() {"DV1", "P1", "xxx", "xxx", "SN1"}, New String() {"DV2", "xxx", "E1", "xxx", "SN2"}, New String() {"DV3", "xxx", "xxx", "D1", "SN3"}}
            ' All three devices share type, model, supplier, bill and a price of 1000. The
            ' receipts report therefore folds them into one line with count 3 and sum 3 × 1000 =
            ' 3000.
            tblCommand("insert into tblDevice (fldKodDevice, fldKodPlace, fldKodPeople, fldKodDepot, fldSerNom, fldInvNom, fldKodDevice1, fldKodType, fldKodModel, fldKodState, fldKodSupplier, fldKodPlacing, fldKodLiquidate, fldKodDriver, fldDatePost, fldDatePlacing, fldBillNom, fldBillDate, fldPrice, fldKodPayer, fldKodAdd, fldKodFirm, fldKodShop, fldKodSite, fldPayDate, fldPayNom, fldWayBillDate, fldWayBillNom, fldCourseU, fldPriceU, fldFioPlacing, fldNote) " &
                       "values ('" & d(0) & "', '" & d(1) & "', '" & d(2) & "', '" & d(3) & "', '" & d(4) & "', 'I" & d(4) & "', 'xxx', 'TY1', 'M1', '1', 'SU1', '1', '1', '1', '2024-03-05 00:00:00', '15.03.2024', 'B-17', '05.03.2024', 1000, 'F1', '1', 'F1', 'S1', 'T1', '05.03.2024', 'P-1', '05.03.2024', 'W-1', 1, 1000, '', '')")
        Next
    End Sub

    ' Shows the filter form (or, given none, the report window itself), picks the period through
    ' frmPeriod with its period button, lets choose set the lists, presses run and returns the text of
    ' the viewer (or of the list) of the report window that opened, "" when none did. Message boxes
    ' met on the way are closed and kept in Said.
    Private Said As New List(Of String)

    ''' <summary>
    ''' Opens the filter, or creates the viewer itself by name when filter is Nothing. It optionally
    ''' presses the period button, runs choose, then presses run unless the filter already is the
    ''' viewer. Afterwards it reads the viewer's text, or its ListView rows as " | "-joined cells on
    ''' separate lines, and closes every open form. A viewer name that matches no form returns "".
    ''' </summary>
    Private Function Report(ByVal filter As Form, ByVal viewer As String, ByVal period As String, ByVal d1 As Date, ByVal d2 As Date, Optional ByVal choose As Action(Of Form) = Nothing, Optional ByVal run As String = "Button1") As String
        Said.Clear()
        ' A Windows Forms timer ticks only while messages are pumped, including inside modal
        ' loops. The handler can therefore answer frmPeriod, frmShowSele and message boxes that
        ' would otherwise block the button click in progress.
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                ' The open forms are copied into an array first, because closing a
                                ' form changes Application.OpenForms during the loop.
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                    ' frmPeriod's Button1 accepts the period already placed in
                                    ' d_x1Per and d_x2Per, so the same dates serve every period
                                    ' button pressed in one call.
                                    If f.GetType.Name = "frmPeriod" Then Click(f, "Button1")
                                    If f.GetType.Name = "frmShowSele" Then f.Close()
                                    ' A message box is found by its type name. Its caption and the
                                    ' non-public msgbox_text field are recorded, and a missing
                                    ' field leaves the part after the colon empty. Closing the box
                                    ' lets the blocked code go on.
                                    If f.GetType.Name.Contains("MessageBox") Then Said.Add(f.Text & ": " & Convert.ToString(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f))) : f.Close()
                                Next
                            End Sub
        tm.Start()
        Try
            ' With no filter form given, the viewer type is looked up in the Computers_Keeper
            ' namespace of the application's own assembly and shown directly.
            If filter Is Nothing Then filter = CType(Activator.CreateInstance(GetType(Module_main).Assembly.GetType("Computers_Keeper." & viewer)), Form)
            filter.Show()
            If period IsNot Nothing Then
                ' The shared period values are set before the period button is pressed, so the
                ' period form opens with them.
                d_x1Per = d1 : d_x2Per = d2
                Click(filter, period)
            End If
            ' choose runs after the period is picked and before run is pressed, so it can read or
            ' set lists the period may have filled.
            If choose IsNot Nothing Then choose(filter)
            ' When the filter is the viewer itself, there is no run button to press.
            If filter.GetType.Name <> viewer Then Click(filter, run)
            ' DoEvents lets the newly opened report window finish its pending messages before its
            ' text is read.
            Application.DoEvents()
        Finally
            ' Stopping the timer in Finally keeps its handler from answering forms of a later
            ' test, even when a step above throws.
            tm.Stop()
        End Try
        Dim text As String = ""
        ' Every open form is closed, the filter included, so the next call starts with none open.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
            If f.GetType.Name = viewer Then
                Dim rv As Control() = f.Controls.Find("rv1", True)
                ' rv1's first child holds the report viewer's text. Windows without rv1 show a
                ' ListView named lsv instead; each item becomes its sub-item texts joined by " |
                ' ", with items separated by line feeds.
                text = If(rv.Length > 0, rv(0).Controls(0).Text, String.Join(vbLf, f.Controls.Find("lsv", True).Cast(Of ListView).First.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" | ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text)))))
            End If
            f.Close()
        Next
        Return text
    End Function

    ' A period with nothing in it gives no report: the filter form says so instead.
    Private Sub NothingShown(ByVal text As String)
        ' An empty period opens no report window and raises exactly one message box, which the
        ' timer recorded.
        Assert.Equal("", text)
        Assert.Single(Said)
    End Sub

    Private Shared Sub Click(ByVal f As Form, ByVal button As String)
        ' Find searches nested controls, and the first match is clicked. A missing name fails the
        ' test with an index error.
        CType(f.Controls.Find(button, True)(0), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub InstallationsOfThePeriodAreListedByPlaceEmployeeAndDepot()
        ' The holder columns are filled because each of the three devices has a different holder.
        Seed()
        ' Depots are left out unless chosen: "Все" (all) is the first item.
        Dim depots As Action(Of Form) = Sub(f) CType(f.Controls.Find("cmb_depot", True)(0), ComboBox).SelectedItem = "Все"
        ' Button6 is this form's period button. The report shows its start date as the d_x1_r
        ' parameter and lists all three devices, one per holder.
        Dim t As String = Report(New repo_SeleDeviceUst, "repo_deviceUst", "Button6", March1, March31, depots)
        Assert.Contains("d_x1_r = 01.03.2024", t)
        Assert.Contains("[tblDevice] 3", t)
        Assert.Contains("P1 | SN1 | ISN1 | B-17 | 05.03.2024 | 1000 | 15.03.2024", t)
        Assert.Contains("| Иванов |", t) : Assert.Contains("| Склад |", t)
        ' The same depot choice is made with the empty period, so only the period differs.
        NothingShown(Report(New repo_SeleDeviceUst, "repo_deviceUst", "Button6", Jan1, Jan31, depots))
    End Sub

    ' Opened from Печать once frmShowPlace/frmShowPeople has set the code.
    <Fact>
    Public Sub WorkplaceAndEmployeeReportsListTheirOwnDevices()
        Seed()
        ' The workplace and employee codes are module-level values that both viewers read when
        ' they are created directly.
        strKodPlace = "P1" : strKodPeople = "E1"
        Dim t As String = Report(Nothing, "repo_place", Nothing, Nothing, Nothing)
        Assert.Contains("p_fio = Иванов", t)
        ' The line feed after the count makes sure the next line is the header row, not another
        ' digit of a larger count.
        Assert.Contains("[tblDevice] 1" & vbLf & "fldNameType", t)
        Assert.Contains("Принтер | LaserJet | DV1 | P1", t)
        ' Only DV2 is with the employee, so this report also counts exactly one device.
        t = Report(Nothing, "repo_people", Nothing, Nothing, Nothing)
        Assert.Contains("[tblDevice] 1" & vbLf & "fldNameType", t)
        Assert.Contains("Иванов | Инженер | DV2", t)
    End Sub

    <Fact>
    Public Sub ProgramsSetUpInThePeriod()
        Seed()
        ' Button4 opens frmPeriod here. PG1 is set up at workplace P1 within the seeded month.
        Dim t As String = Report(New repo_seleProgramms, "repo_programms", "Button4", March1, March31)
        Assert.Contains("[tblProgramms] 1", t)
        Assert.Contains("Альфа | Цех | Участок | Бухгалтерия | PC1 |", t)
        Assert.Contains("Офис | Корп", t)
        NothingShown(Report(New repo_seleProgramms, "repo_programms", "Button4", Jan1, Jan31))
    End Sub

    ' The report's labels of the employee and the workplace a program is set up for.
    <Fact>
    Public Sub ProgramsReportLabelsTheEmployeeAndTheWorkplace()
        Seed()
        Dim t As String = Report(New repo_seleProgramms, "repo_programms", "Button4", March1, March31)
        ' Carriage returns are removed so that the label line, ending in "- ", compares the same
        ' whatever line ending the viewer uses.
        Assert.Contains("s5 = Сотрудник - " & vbLf, t.Replace(vbCr, ""))
        Assert.Contains("s15 = Раб.место - " & vbLf, t.Replace(vbCr, ""))
    End Sub

    ' A group barred from one firm, every firm chosen: a division name both firms use lists the other firm's sections only.
    <Fact>
    Public Sub ProgramsFilterListsNoSectionOfABarredFirm()
        ' A second firm, F2, gets a shop with the same name as F1's, its own site, workplace and
        ' program. tblGrFirm then bars group g2 from F1.
        Seed()
        For Each s As String In {
            "insert into tblSprFirm (fldKodFirm, fldName) values ('F2', 'Бета')",
            "insert into tblSprShop (fldKodShop, fldName, fldKodFirm) values ('S2', 'Цех', 'F2')",
            "insert into tblSite (fldKodSite, fldNameSite, fldKodShop, fldKodFirm) values ('T2', 'Отдел', 'S2', 'F2')",
            "insert into tblSprPlace (fldKodPlace, fldName, fldNetName, fldKodFirm, fldKodShop, fldKodSite, fldKodPeople, fldKodDomain, fldHar, fldAdr) values ('P2', 'Касса', 'PC2', 'F2', 'S2', 'T2', 'xxx', '1', '', '')",
            "insert into tblProgramms (fldKodProg, fldKodProgramm, fldKodPlace, fldKodPeople, fldDateSetup) values ('PG2', 'PR1', 'P2', 'xxx', '2024-03-13 00:00:00')",
            "insert into tblGrFirm (fldKodGrFirm, fldKodGr, fldKodFirm) values ('b1', 'g2', 'F1')"}
            tblCommand(s)
        Next
        Dim sites As String() = Nothing
        ' The current group becomes g2. The Finally block restores the administrator name and code
        ' "1", so later tests are not filtered by the bar.
        NameGr = "Бухгалтерия" : KodGr = "g2"
        Try
            Report(New repo_seleProgramms, "repo_programms", "Button4", March1, March31,
                   Sub(f)
                       ' Choosing the shared shop name must fill the site list from F2 only,
                       ' because F1 is barred for g2.
                       CType(f.Controls.Find("cmb_shop", True)(0), ComboBox).SelectedItem = "Цех"
                       sites = CType(f.Controls.Find("cmb_site", True)(0), ComboBox).Items.Cast(Of String).ToArray
                   End Sub)
        Finally
            NameGr = Str_Name_Adm : KodGr = "1"
        End Try
        ' Only "Все" and F2's site are expected; F1's site with the same shop name must be
        ' missing.
        Assert.Equal({"Все", "Отдел"}, sites)
    End Sub

    <Fact>
    Public Sub ServiceOfThePeriod()
        Seed()
        ' The workplace list is narrowed to the seeded workplace, which holds DV1, the device with
        ' the service record.
        Dim place As Action(Of Form) = Sub(f) CType(f.Controls.Find("cmb_place", True)(0), ComboBox).SelectedItem = "Бухгалтерия"
        Dim t As String = Report(New repo_SeleService, "repo_service", "Button4", March1, March31, place)
        Assert.Contains("[tblSprService] 1", t)
        ' The row shows device, performer, an empty column, the result, type and service name.
        Assert.Contains("SV1 | Петров |  | Заправлен | Принтер | Заправка", t)
        NothingShown(Report(New repo_SeleService, "repo_service", "Button4", Jan1, Jan31))
    End Sub

    ' Every choice left at "Все": with no serviced device in a depot, the lists after the depot's are still filled.
    <Fact>
    Public Sub ServiceOfThePeriodWithAllChoices()
        Seed()
        ' Here no list is touched, so every choice stays at "Все".
        Assert.Contains("SV1 | Петров |  | Заправлен | Принтер | Заправка", Report(New repo_SeleService, "repo_service", "Button4", March1, March31))
    End Sub

    <Fact>
    Public Sub GoodsReceivedAndIssued()
        Seed()
        ' Button6 opens frmPeriod for this filter. Receipt A1 has price 500, quantity 4 and sum
        ' 2000.
        Dim t As String = Report(New repo_seleOutlay, "repo_outlay", "Button6", March1, March31)
        Assert.Contains("[tblArrivalOutlay] 1", t)
        Assert.Contains("Картриджи | CE285A | B-20 | 06.03.2024", t)
        Assert.Contains("| 500 | 4 | 2000 |", t)
        NothingShown(Report(New repo_seleOutlay, "repo_outlay", "Button6", Jan1, Jan31))
    End Sub

    <Fact>
    Public Sub GoodsIssuedInThePeriod()
        Seed()
        Dim t As String = Report(New repo_SeleOutlayRas, "repo_OutlayRas", "Button4", March1, March31)
        Assert.Contains("[tblMotionOutlay] 1", t)
        ' MT1 issues 1 item to workplace P1 with no employee, depot or device, shown as the 'xxx'
        ' codes.
        Assert.Contains("| P1 | xxx | xxx | xxx | 1 |", t)
        Assert.Contains("CE285A", t)
        NothingShown(Report(New repo_SeleOutlayRas, "repo_OutlayRas", "Button4", Jan1, Jan31))
    End Sub

    ' The same for goods: a type whose goods were received under a model of another type has no models in the
    ' tree, and ticked after a model of the type before it, it still brings its own issues.
    <Fact>
    Public Sub GoodsIssuedOfATickedTypeWithoutModels()
        Seed()
        ' TO2 is a second goods type. Its icon is copied from TO1 so the row has a value in that
        ' column.
        tblCommand("insert into tblTypeOutlay (fldKodTypeOutlay, fldNameTypeOutlay, fldIcoTypeOutlay) select 'TO2', 'Тонер', fldIcoTypeOutlay from tblTypeOutlay where fldKodTypeOutlay = 'TO1'")
        ' MO2 is filed under TO1, the first type, even though it is received under TO2 below.
        tblCommand("insert into tblModelOutlay (fldKodModelOutlay, fldNameModelOutlay, fldKodTypeOutlay, fldKodCorp, fldKodEdizm, fldIcoModelOutlay) select 'MO2', 'TN-2075', 'TO1', '1', '1', fldIcoModelOutlay from tblModelOutlay where fldKodModelOutlay = 'MO1'")
        Dim cols As String = "fldKodSupplier, fldBillNom, fldBillDate, fldPrice, fldKodEdizm, fldQuantity, fldSum, fldDate, fldKodDepot, fldRest, fldKodPayer, fldKodAdd, fldPayNom, fldPayDate, fldWayBillNom, fldWayBillDate, fldCourseU, fldPriceU, fldNote"
        ' A2 copies A1's remaining columns but uses type TO2 with model MO2. TO2's receipts thus
        ' carry a model of another type.
        tblCommand("insert into tblArrivalOutlay (fldKodArrivalOutlay, fldKodTypeOutlay, fldKodModelOutlay, " & cols & ") select 'A2', 'TO2', 'MO2', " & cols & " from tblArrivalOutlay where fldKodArrivalOutlay = 'A1'")
        ' MT2 issues 2 items from A2, so its row can be told apart from MT1's single item.
        tblCommand("insert into tblMotionOutlay (fldKodMotion, fldKodArrivalOutlay, fldDateMotion, fldKodPlace, fldKodPeople, fldKodDepot, fldKodDevice, fldQMotion, fldSMotion, fldNote, fldOperator) values ('MT2', 'A2', '2024-03-22 00:00:00', 'P1', 'xxx', 'xxx', 'xxx', 2, 1000, '', 'tester')")
        Dim tick As Action(Of Form) = Sub(f)
                                          Dim trv1 As TreeView = CType(f.Controls.Find("trv1", True)(0), TreeView)
                                          ' The tree lists types in order, and the type without
                                          ' models of its own has no child nodes.
                                          Assert.Equal({"Картриджи", "Тонер"}, trv1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                                          Assert.Empty(trv1.Nodes(1).Nodes)
                                          ' A model under the first type is ticked first, then the
                                          ' bare second type, the order the test is named for.
                                          trv1.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "CE285A").Checked = True
                                          trv1.Nodes(1).Checked = True
                                      End Sub
        Dim t As String = Report(New repo_SeleOutlayRas, "repo_OutlayRas", "Button4", March1, March31, tick)
        ' Both issues are expected: MT1 through the ticked model and MT2 through the ticked type.
        Assert.Contains("[tblMotionOutlay] 2", t)
        Assert.Contains("| P1 | xxx | xxx | xxx | 2 |", t)
    End Sub

    ' Also fills the typed DataSets ds_repo_deviceAll (count and sum per bill and model) and
    ' ds_repo_deviceAllAll (the devices, subreport "device").
    <Fact>
    Public Sub DevicesReceived()
        Seed()
        Dim t As String = Report(New repo_SeleDeviceAll, "repo_deviceAll", "Button6", March1, March31)
        ' Three devices on one bill with one model give kol 3 and a total of 3 × 1000 = 3000.
        Assert.Contains("[tblDevice] 1" & vbLf & "fldNameModel | fldNameType | kol | fldBillNom | fldBillDate | fldName | fldPrice" & vbLf &
                        "LaserJet | Принтер | 3 | B-17 | 05.03.2024 | Поставщик | 3000", t)
        ' The search starts at the "device" subreport heading, so the count checked is that
        ' subreport's list of single devices.
        Assert.Contains("[tblDevice] 3", t.Substring(t.IndexOf(vbLf & "device" & vbLf)))
        NothingShown(Report(New repo_SeleDeviceAll, "repo_deviceAll", "Button6", Jan1, Jan31))
    End Sub

    <Fact>
    Public Sub DevicesAvailable()
        Seed()
        ' No period is passed; the form is run with its defaults, and all three devices are
        ' listed, the depot one included.
        Dim t As String = Report(New repo_SeleDeviceInv, "repo_deviceInv", Nothing, Nothing, Nothing)
        Assert.Contains("[tblDevice] 3", t)
        Assert.Contains("| Склад |", t)
        ' The second depot item ("Не включать в запрос") leaves depots out.
        t = Report(New repo_SeleDeviceInv, "repo_deviceInv", Nothing, Nothing, Nothing, Sub(f) CType(f.Controls.Find("cmb_depot", True)(0), ComboBox).SelectedIndex = 1)
        ' With depots left out, DV3, the only depot device, disappears and two devices remain.
        Assert.Contains("[tblDevice] 2", t)
        Assert.DoesNotContain("SN3", t)
    End Sub

    <Fact>
    Public Sub DeviceMoves()
        Seed()
        ' H1 is the only move, dated within the seeded month.
        Dim t As String = Report(New repo_SeleMove, "repo_move", "Button6", March1, March31)
        Assert.Contains("[tblHistoryMove] 1" & vbLf, t)
        ' The row gives the date, three empty columns, firm, shop, site, one blank column and the
        ' workplace.
        Assert.Contains("15.03.2024 |  |  |  | Альфа | Цех | Участок |   | Бухгалтерия |", t)
        NothingShown(Report(New repo_SeleMove, "repo_move", "Button6", Jan1, Jan31))
    End Sub

    ' A type whose only device has a model filed under another type gets no models in the tree. Ticked after a
    ' model of the type before it, it still brings its own moves.
    <Fact>
    Public Sub DeviceMovesOfATickedTypeWithoutModels()
        Seed()
        ' TY2 is a second device type whose icon is copied from TY1.
        tblCommand("insert into tblSprType (fldKodType, fldNameType, fldIcoType) select 'TY2', 'Сканер', fldIcoType from tblSprType where fldKodType = 'TY1'")
        ' M2 is filed under TY1, the first type, while DV4 below is of type TY2.
        tblCommand("insert into tblSprModel (fldKodModel, fldNameModel, fldKodType, fldKodCorp, fldKodEdizm, fldIcoModel) select 'M2', 'ScanJet', 'TY1', '1', '1', fldIcoModel from tblSprModel where fldKodModel = 'M1'")
        Dim cols As String = "fldKodPlace, fldKodPeople, fldKodDepot, fldKodDevice1, fldKodState, fldKodSupplier, fldKodPlacing, fldKodLiquidate, fldKodDriver, fldDatePost, fldDatePlacing, fldBillNom, fldBillDate, fldPrice, fldKodPayer, fldKodAdd, fldKodFirm, fldKodShop, fldKodSite, fldPayDate, fldPayNom, fldWayBillDate, fldWayBillNom, fldCourseU, fldPriceU, fldFioPlacing, fldNote"
        ' DV4 copies DV1's holder, bill and other columns, changing only its code, serial,
        ' inventory number, type and model.
        tblCommand("insert into tblDevice (fldKodDevice, fldSerNom, fldInvNom, fldKodType, fldKodModel, " & cols & ") select 'DV4', 'SN4', 'ISN4', 'TY2', 'M2', " & cols & " from tblDevice where fldKodDevice = 'DV1'")
        ' H2 moves DV4 to the workplace within the seeded month.
        tblCommand("insert into tblHistoryMove (fldKodMove, fldKodDevice, fldKodDevice1, fldDatePlacing, fldKodPlace, fldKodPeople, fldKodDepot, fldKodFirm, fldKodShop, fldKodSite, fldKodPlacing, fldKodState, fldTypeMove) values ('H2', 'DV4', 'xxx', '16.03.2024', 'P1', 'xxx', 'xxx', 'F1', 'S1', 'T1', '1', '1', 0)")
        Dim tick As Action(Of Form) = Sub(f)
                                          Dim trv1 As TreeView = CType(f.Controls.Find("trv1", True)(0), TreeView)
                                          ' The second type has no models in the tree, because its
                                          ' only device's model is filed under the first type.
                                          Assert.Equal({"Принтер", "Сканер"}, trv1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                                          Assert.Empty(trv1.Nodes(1).Nodes)
                                          trv1.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "LaserJet").Checked = True
                                          trv1.Nodes(1).Checked = True
                                      End Sub
        Dim t As String = Report(New repo_SeleMove, "repo_move", "Button6", March1, March31, tick)
        ' The report's own device list, before its subreports.
        Dim listed As String = t.Substring(0, t.IndexOf(vbLf & "r2" & vbLf))
        ' Ticking LaserJet brings DV1 and ticking the bare type brings DV4: two devices.
        Assert.Contains("[tblDevice] 2" & vbLf, listed)
        Assert.Contains("| SN4 |", listed)
    End Sub

    <Fact>
    Public Sub DeviceCosts()
        Seed()
        ' Its receipt period is chosen with its own pickers.
        Dim pick As Func(Of Date, Date, Action(Of Form)) = Function(d1, d2) Sub(f)
                                                                              Dim a As DateTimePicker = f.Controls.Find("d_x1", True)(0), b As DateTimePicker = f.Controls.Find("d_x2", True)(0)
                                                                              ' The start picker is ticked as well as given a
                                                                              ' date, and the form reads it only when it is
                                                                              ' ticked.
                                                                              a.Value = d1 : a.Checked = True : b.Value = d2
                                                                          End Sub
        Dim t As String = Report(New repo_SeleCosts, "repo_Costs", Nothing, Nothing, Nothing, pick(March1, March31))
        ' The row shows price 1000, quantity 1 and sum 1000, with firm, shop and site joined by
        ' dashes.
        Assert.Contains("Принтер ( LaserJet ) | SN1 | ISN1 | 05.03.2024 | Альфа | 1000 | 1 | 1000 | Альфа-Цех-Участок", t)
        NothingShown(Report(New repo_SeleCosts, "repo_Costs", Nothing, Nothing, Nothing, pick(Jan1, Jan31)))
    End Sub

    ' A device with no note and one whose payer is no firm are listed too, the latter with no payer (repo_Costs).
    <Fact>
    Public Sub DeviceCostsListDevicesWithoutNoteOrPayer()
        Seed()
        ' DV1 loses its note and DV2 gets payer 'xxx', which matches no firm.
        tblCommand("update tblDevice set fldNote=NULL where fldKodDevice='DV1'")
        tblCommand("update tblDevice set fldKodPayer='xxx' where fldKodDevice='DV2'")
        Dim pick As Action(Of Form) = Sub(f)
                                          Dim a As DateTimePicker = f.Controls.Find("d_x1", True)(0), b As DateTimePicker = f.Controls.Find("d_x2", True)(0)
                                          a.Value = March1 : a.Checked = True : b.Value = March31
                                      End Sub
        Dim t As String = Report(New repo_SeleCosts, "repo_Costs", Nothing, Nothing, Nothing, pick)
        Assert.Contains("Принтер ( LaserJet ) | SN1 | ISN1 | 05.03.2024 | Альфа | 1000", t)
        ' The employee's device appears with an empty payer column in place of a firm name.
        Assert.Contains("Принтер ( LaserJet ) | SN2 | ISN2 | 05.03.2024 |  | 1000", t)
    End Sub

    ' A device whose currency rate and price were never filled in (NULL) stops the list: the report says so instead of
    ' silently showing only the rows before it (repo_Costs).
    <Fact>
    Public Sub DeviceCostsSayWhyTheListStops()
        Seed()
        ' DV1's rate and foreign-currency price are set to NULL, so the cost list can't be
        ' computed past it.
        tblCommand("update tblDevice set fldCourseU=NULL, fldPriceU=NULL where fldKodDevice='DV1'")
        Dim pick As Action(Of Form) = Sub(f)
                                          Dim a As DateTimePicker = f.Controls.Find("d_x1", True)(0), b As DateTimePicker = f.Controls.Find("d_x2", True)(0)
                                          a.Value = March1 : a.Checked = True : b.Value = March31
                                      End Sub
        Report(New repo_SeleCosts, "repo_Costs", Nothing, Nothing, Nothing, pick)
        ' Only the recorded message is checked: exactly one box must have been raised.
        Assert.Single(Said)
    End Sub

    <Fact>
    Public Sub GoodsCosts()
        Seed()
        ' Button8 picks the receipt period, Button6 the issue period.
        Dim issued As Action(Of Form) = Sub(f) Click(f, "Button6")
        ' Button8 sets the receipt period through frmPeriod. The choose step then presses Button6,
        ' which the timer answers with the same dates. The whole text is compared, so exactly one
        ' row must appear.
        Dim t As String = Report(New repo_SeleCostsOutlay, "repo_CostsOutlay", "Button8", March1, March31, issued)
        Assert.Equal("Картриджи ( CE285A ) | 06.03.2024 | 21.03.2024 | Альфа | 500 | 1 | 500 | Альфа-Цех-Участок | Бухгалтерия |  |  | ", t)
        ' The issue period is picked in this call too, so both periods are empty.
        NothingShown(Report(New repo_SeleCostsOutlay, "repo_CostsOutlay", "Button8", Jan1, Jan31, issued))
    End Sub

    ' Goods bought with no firm as payer, issued after goods that had one, are listed with no payer (repo_CostsOutlay).
    <Fact>
    Public Sub GoodsCostsShowNoPayerForGoodsWhosePayerIsNoFirm()
        Seed()
        ' A2 copies A1 except for its code and payer 'xxx', so only the payer differs.
        tblCommand("insert into tblArrivalOutlay (fldKodArrivalOutlay, fldKodTypeOutlay, fldKodModelOutlay, fldKodSupplier, fldBillNom, fldBillDate, fldPrice, fldKodEdizm, fldQuantity, fldSum, fldDate, fldKodDepot, fldRest, fldKodPayer, fldKodAdd, fldPayNom, fldPayDate, fldWayBillNom, fldWayBillDate, fldCourseU, fldPriceU, fldNote) " &
                   "select 'A2', fldKodTypeOutlay, fldKodModelOutlay, fldKodSupplier, fldBillNom, fldBillDate, fldPrice, fldKodEdizm, fldQuantity, fldSum, fldDate, fldKodDepot, fldRest, 'xxx', fldKodAdd, fldPayNom, fldPayDate, fldWayBillNom, fldWayBillDate, fldCourseU, fldPriceU, fldNote from tblArrivalOutlay where fldKodArrivalOutlay='A1'")
        ' MT2 is issued a day after MT1, so the no-payer row comes second.
        tblCommand("insert into tblMotionOutlay (fldKodMotion, fldKodArrivalOutlay, fldDateMotion, fldKodPlace, fldKodPeople, fldKodDepot, fldKodDevice, fldQMotion, fldSMotion, fldNote, fldOperator) values ('MT2', 'A2', '2024-03-22 00:00:00', 'P1', 'xxx', 'xxx', 'xxx', 1, 500, '', 'tester')")
        Dim t As String = Report(New repo_SeleCostsOutlay, "repo_CostsOutlay", "Button8", March1, March31, Sub(f) Click(f, "Button6"))
        ' Both rows are compared in order, so the second row's empty firm column must not take its
        ' value from the row before.
        Assert.Equal("Картриджи ( CE285A ) | 06.03.2024 | 21.03.2024 | Альфа | 500 | 1 | 500 | Альфа-Цех-Участок | Бухгалтерия |  |  | " & vbLf &
                     "Картриджи ( CE285A ) | 06.03.2024 | 22.03.2024 |  | 500 | 1 | 500 | Альфа-Цех-Участок | Бухгалтерия |  |  | ", t)
    End Sub

    ' frmShowDevice sets the device, then shows repo_SeleDevice.
    <Fact>
    Public Sub DeviceCard()
        Seed()
        ' The device code is a module-level value that repo_SeleDevice reads when it builds the
        ' card.
        strKodDevice = "DV1"
        Dim t As String = Report(New repo_SeleDevice, "repo_harDevice", Nothing, Nothing, Nothing)
        Assert.Contains("Принтер | LaserJet | Поставщик", t)
        Assert.Contains("[tblHistoryMove] 1" & vbLf, t)
        ' H1's move row follows the device's own details, with its code, the second-device code
        ' 'xxx' and the workplace.
        Assert.Contains("H1 | xxx | P1 |", t)
    End Sub

    ' The preview (Button12) of the workplaces and employees a technician serves, with their devices.
    <Fact>
    Public Sub ServicedEquipmentList()
        Seed()
        Dim firm As Action(Of Form) = Sub(f)
                                          ' Button3 is pressed before the tree is searched, and
                                          ' the node whose text contains the firm's name is
                                          ' ticked.
                                          Click(f, "Button3")
                                          CType(f.Controls.Find("trv1", True)(0), TreeView).Nodes.Cast(Of TreeNode).First(Function(n) n.Text.Contains("Альфа")).Checked = True
                                      End Sub
        ' Button12 is this form's preview. No window is named "", so the text is ignored and the
        ' results are read from PdsQ.
        Report(New repo_SeleList, "", Nothing, Nothing, Nothing, firm, "Button12")
        ' tblSprPeople holds the served workplace and employee names in one fldName column. They
        ' are sorted because row order isn't fixed.
        Assert.Equal({"Бухгалтерия", "Иванов"}, PdsQ.Tables("tblSprPeople").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("fldName"))).OrderBy(Function(n) n))
        ' Only the devices at the served workplace and with the served employee appear. DV3 in the
        ' depot does not.
        Assert.Equal({"SN1", "SN2"}, PdsQ.Tables("tblDevice1").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("fldSerNom"))).OrderBy(Function(n) n))
    End Sub

End Class
