Imports System.Reflection

' A device's service history (frmShowHistoryService from the device tree) and its planned service
' (frmShowDevice → "Плановое обслуживание" → frmSprPlan → "Фактически выполненные работы" → frmSprHistory →
' "Плановые задания" → frmShowPlan), driven through the forms as the program opens them.
<Collection("db")>
Public Class ServiceTests

    ' DeviceDb's database with two devices in the depot, the employee as their technician and two kinds of service.
    Private Shared Sub Setup()
        DeviceDb.Setup()
        tblCommand("update tblSprPeople set fldDol='техник' where fldKodPeople='e1'")
        tblCommand("update tblSprService set fldNameService='Чистка' where fldKodService='1'")
        tblCommand("insert into tblSprService (fldKodService, fldNameService, fldNote, fldOperator, fldUser) values ('2', 'Ремонт', '', '', '')")
        tblCommand("insert into tblSprServicePeople (fldKodServicePeople, fldKodPeople, fldDop, fldNote) values ('sp1', 'e1', '', '')")
        For Each k As String In {"d1", "d2"}
            Dev(k, "M1", "1", "xxx", "xxx")
            tblCommand("insert into tblDeviceServicePeople (fldKodDeviceServicePeople, fldKodServicePeople, fldKodDevice) values ('ds" & k & "', 'sp1', '" & k & "')")
        Next
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDepot = "1" : strKodFirm = "xxx" : strKodShop = "xxx" : strKodSite = "xxx" : strKodDevice = "xxx"
    End Sub

    Private Shared Sub SetText(ByVal f As Object, ByVal ParamArray pairs() As String)
        For i As Integer = 0 To pairs.Length - 1 Step 2
            CType(Ctl(f, pairs(i)), Control).Text = pairs(i + 1)
        Next
    End Sub

    Private Shared Function Texts(ByVal lsv As ListView, ByVal col As Integer) As String()
        Return lsv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(col).Text).ToArray
    End Function

    ' Opens the device tree on the depot, selects the device and calls "История обслуживания"; act works the
    ' frmShowHistoryService that opens.
    Private Shared Sub TreeHistory(ByVal kod As String, ByVal act As Action(Of frmShowHistoryService))
        d_x1 = d_Def : d_x2 = Today : d_x1_r = d_Def : d_x2_r = Today : s_where1 = "" : s_where2 = "" : s_where3 = ""
        Dim f As New frmTree
        f.Show()
        Dim trv1 As TreeView = Ctl(f, "trv1")
        trv1.SelectedNode = Nodes(trv1.Nodes).OfType(Of frmTree.TreeNodeF).First(Function(n) n.KodDepot = "1")
        Dim trv2 As TreeView = Ctl(f, "trv2")
        trv2.SelectedNode = trv2.Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = kod)
        Failure = Nothing
        OnOpen(Of frmShowHistoryService)(Sub(h)
                                             act(h)
                                             h.Close()
                                         End Sub)
        Run(f, "item_history_Click")
        f.Close()
        If Failure IsNot Nothing Then Throw Failure
    End Sub

    ' Дерево устройств → "История обслуживания" (frmShowHistoryService): the first device's history gets
    ' two records, one edited and one deleted; on the second device a delete pressed by mistake is answered Cancel
    ' and keeps its record. Reopened, each list shows what was kept.
    <Fact>
    Public Sub ServiceHistoryIsListedEditedAndDeletedFromTheTree()
        Setup()
        Answer(DialogResult.OK)
        TreeHistory("d1", Sub(h)
                              Dim cmb As ComboBox = Ctl(h, "cmb")
                              SetText(h, "txtHar", "Чистка от пыли", "txtNote", "раз в год")
                              Run(h, "btnAdd_Click")
                              cmb.SelectedIndex = 1
                              SetText(h, "txtHar", "Замена БП", "txtNote", "")
                              Run(h, "btnAdd_Click")
                              Dim lsv As ListView = Ctl(h, "lsv1")
                              Assert.Equal({"Чистка от пыли", "Замена БП"}, Texts(lsv, 3))
                              lsv.Items(0).Selected = True
                              Run(h, "btnModify_Click")
                              SetText(h, "txtHar", "Чистка и смазка", "txtOperator", "Петров")
                              Run(h, "btnSave_Click")
                              Run(h, "btnModify_Click") ' opened again and cancelled: the delete below still takes the second record
                              Run(h, "BtnCancel_Click")
                              lsv.SelectedItems.Cast(Of ListViewItem).ToList.ForEach(Sub(i) i.Selected = False)
                              lsv.Items(1).Selected = True
                              ' Another user changes that record while it is being deleted.
                              AddHandler h.sdaSeleHistory.RowUpdating, Sub() tblCommand("update tblHistoryService set fldNote='другой' where fldHar='Замена БП' and fldNote=''")
                              Answer(DialogResult.OK)
                              Run(h, "btnDel_Click")
                          End Sub)
        Answer(DialogResult.OK)
        TreeHistory("d2", Sub(h)
                              SetText(h, "txtHar", "Замена кулера")
                              Run(h, "btnAdd_Click")
                              Answer(DialogResult.Cancel)
                              Run(h, "btnDel_Click")
                          End Sub)
        Dim listed As New List(Of String)
        For Each k As String In {"d1", "d2"}
            TreeHistory(k, Sub(h) listed.AddRange(CType(Ctl(h, "lsv1"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text & "/" & i.SubItems(3).Text)))
        Next
        Assert.Equal({"Чистка/Чистка и смазка", "Чистка/Замена кулера"}, listed)
        ' The device's other service view (frmShowDevice → frmSprHistory) lists the kept record too.
        Dim other As String() = Nothing
        DeviceItem(Of frmSprHistory)("d1", "item_history_Click", Sub(h) other = Texts(Ctl(h, "lsv1"), 3))
        Assert.Equal({"Чистка и смазка"}, other)
        Assert.Equal("1|Чистка и смазка|раз в год|Петров", Scalar("select fldKodService || '|' || fldHar || '|' || fldNote || '|' || fldOperator from tblHistoryService where fldKodDevice='d1'"))
    End Sub

    ' With no kind of service in the directory the kind box is off, and Add writes nothing.
    <Fact>
    Public Sub AddWithNoKindOfServiceWritesNothing()
        Setup()
        tblCommand("delete from tblSprService")
        Answer(DialogResult.OK)
        TreeHistory("d1", Sub(h)
                              Assert.False(CType(Ctl(h, "cmb"), ComboBox).Enabled)
                              SetText(h, "txtHar", "Чистка")
                              Run(h, "btnAdd_Click")
                              Assert.Equal(0, CType(Ctl(h, "lsv1"), ListView).Items.Count)
                          End Sub)
        Assert.Equal("0", Scalar("select count(*) from tblHistoryService"))
    End Sub

    ' Opens the devices of the depot (frmShowDevice), selects the device and calls the item; act works the dialog
    ' of type T that opens.
    Private Shared Sub DeviceItem(Of T As Form)(ByVal kod As String, ByVal item As String, ByVal act As Action(Of T))
        Dim fd As New frmShowDevice
        fd.Show()
        Dim trv1 As TreeView = Ctl(fd, "trv1")
        trv1.SelectedNode = trv1.Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = kod)
        Failure = Nothing
        OnOpen(Of T)(Sub(d)
                         act(d)
                         d.Close()
                     End Sub)
        Run(fd, item)
        fd.Close()
        If Failure IsNot Nothing Then Throw Failure
    End Sub

    ' frmShowDevice → "Плановое обслуживание" (frmSprPlan): a plan for the first device with dates, kind,
    ' price and planned pay gives its technician a line whose pay is set in the list; the work done on it
    ' ("Фактически выполненные работы", frmSprHistory, with the technician's pay for it) is tied to the plan, and its
    ' "Плановые задания" shows the plan (frmShowPlan). On the second device a pay typed as text is reported and not
    ' kept. Reopened, the plans are kept.
    <Fact>
    Public Sub PlannedServiceKeepsTechnicianPayAndItsWorkShowsThePlan()
        Setup()
        Dim shown As String = ""
        Answer(DialogResult.OK)
        DeviceItem(Of frmSprPlan)("d1", "MenuItem6_Click",
                   Sub(p)
                       CType(Ctl(p, "txtD1"), DateTimePicker).Value = #3/1/2025#
                       CType(Ctl(p, "txtD2"), DateTimePicker).Value = #3/5/2025#
                       CType(Ctl(p, "cmb"), ComboBox).SelectedIndex = 1
                       SetText(p, "txtHar", "Замена диска", "txtPrice", "1200", "txtPay", "300", "tNote", "срочно")
                       Run(p, "Button3_Click")
                       Dim lsv2 As ListView = Ctl(p, "lsv2")
                       Assert.Equal({"Иванов И.И., техник, , "}, Texts(lsv2, 1))
                       lsv2.Items(0).Selected = True
                       Run(p, "lsv2_AfterLabelEdit", lsv2, New LabelEditEventArgs(0, "150"))
                       OnOpen(Of frmSprHistory)(Sub(h)
                                                    SetText(h, "txtHar", "Диск заменён", "txtPrice", "1100")
                                                    Run(h, "Button3_Click")
                                                    Dim done As ListView = Ctl(h, "lsv2")
                                                    done.Items(0).Selected = True
                                                    Run(h, "lsv2_AfterLabelEdit", done, New LabelEditEventArgs(0, "120"))
                                                    OnOpen(Of frmShowPlan)(Sub(s)
                                                                               shown = String.Join("|", {"txtD1", "txtD2", "txtCmb", "txtHar", "txtPrice", "txtPay", "tNote"}.Select(Function(c) CType(Ctl(s, c), Control).Text)) &
                                                                                       "|" & CType(Ctl(s, "trv1"), TreeView).Nodes(0).Text.Split(","c)(0)
                                                                               s.Close()
                                                                           End Sub)
                                                    Run(h, "Button5_Click")
                                                    h.Close()
                                                End Sub)
                       Run(p, "Button5_Click")
                   End Sub)
        Assert.Equal("01.03.2025|05.03.2025|Ремонт|Замена диска|1200|300|срочно|Зар.плата - 150", shown)
        Dim said As List(Of String) = Nothing
        Answer(DialogResult.OK)
        DeviceItem(Of frmSprPlan)("d2", "MenuItem6_Click",
                   Sub(p)
                       Run(p, "Button3_Click")
                       Dim lsv2 As ListView = Ctl(p, "lsv2")
                       lsv2.Items(0).Selected = True
                       said = Answer(DialogResult.OK)
                       Run(p, "lsv2_AfterLabelEdit", lsv2, New LabelEditEventArgs(0, "сто"))
                   End Sub)
        Assert.Equal({"Ошибка, неправильное число ..."}, said)
        Dim listed As New List(Of String)
        For Each k As String In {"d1", "d2"}
            DeviceItem(Of frmSprPlan)(k, "MenuItem6_Click", Sub(p) listed.Add(String.Join("/", Texts(Ctl(p, "lsv1"), 3)) & "/" & String.Join("/", Texts(Ctl(p, "lsv2"), 0))))
        Next
        Assert.Equal({"Замена диска/150", "?/0"}, listed)
        Dim plan As String = Scalar("select fldKodPlan from tblPlanService where fldKodDevice='d1'")
        Assert.Equal("Диск заменён", Scalar("select fldHar from tblHistoryService where fldKodDevice='d1' and fldKodPlan='" & plan & "'"))
        Assert.Equal("150", Scalar("select fldPay from tblPlanServicePeople where fldKodPlan='" & plan & "'"))
        Assert.Equal("120", Scalar("select fldPay from tblHistoryServicePeople where fldKodServicePeople='sp1'"))
    End Sub

    ' A plan of d1 (rows as frmSprPlan writes them) with its technician's line and, where work is given, a record of
    ' work done on it.
    Private Shared Sub Plan(ByVal kod As String, ByVal har As String, Optional ByVal done As String = Nothing)
        tblCommand("insert into tblPlanService (fldKodPlan, fldD1, fldD2, fldHar, fldNote, fldPrice, fldOperator1, fldPay1, fldKodService, fldKodDevice, fldUser, fldChange, fldOperator) values ('" &
                   kod & "', '2025-03-01 00:00:00', '2025-03-05 00:00:00', '" & har & "', '', 0, '?', 0, '1', 'd1', 'Администратор', '2025-03-01 00:00:00', 'tester')")
        tblCommand("insert into tblPlanServicePeople (fldKodPlanServicePeople, fldPay, fldCheck, fldKodPlan, fldKodServicePeople, fldChange, fldUser, fldOperator) values ('ps" & kod & "', 0, 0, '" & kod & "', 'sp1', '2025-03-01 00:00:00', 'Администратор', 'tester')")
        If done IsNot Nothing Then Work(done, kod)
    End Sub

    Private Shared Sub Work(ByVal kod As String, ByVal plan As String)
        tblCommand("insert into tblHistoryService (fldKodHistory, fldKodDevice, fldD1, fldD2, fldHar, fldKodService, fldNote, fldOperator, fldKodPlan, fldOperator1, fldPrice, fldPay1, fldUser, fldChange) values ('" &
                   kod & "', 'd1', '2025-03-02 00:00:00', '2025-03-03 00:00:00', 'работа " & kod & "', '1', '', 'tester', '" & plan & "', '?', 0, 0, 'Администратор', '2025-03-03 00:00:00')")
    End Sub

    ' Deleting a plan that has work done on it asks whether the work goes too: OK deletes it, Cancel keeps it untied
    ' from the plan ("xxx"); the plan's technician lines go either way.
    <Fact>
    Public Sub DeletingAPlanDeletesOrUntiesItsWork()
        Setup()
        Plan("pl1", "первый", "h1") : Plan("pl2", "второй", "h2")
        Dim said As New List(Of List(Of String))
        DeviceItem(Of frmSprPlan)("d1", "MenuItem6_Click",
                   Sub(p)
                       Dim lsv1 As ListView = Ctl(p, "lsv1")
                       For Each c In {New With {.Kod = "pl1", .Work = DialogResult.OK}, New With {.Kod = "pl2", .Work = DialogResult.Cancel}}
                           lsv1.Items.Cast(Of ListViewItem).First(Function(i) CStr(i.Tag) = c.Kod).Selected = True
                           said.Add(Answer(DialogResult.OK, c.Work))
                           Run(p, "Button2_Click")
                       Next
                       Assert.Equal(0, lsv1.Items.Count)
                   End Sub)
        Assert.Equal({2, 2}, said.Select(Function(x) x.Count))
        Assert.Equal("0", Scalar("select count(*) from tblPlanService"))
        Assert.Equal("0", Scalar("select count(*) from tblPlanServicePeople"))
        Assert.Equal("h2|xxx", Scalar("select fldKodHistory || '|' || fldKodPlan from tblHistoryService"))
    End Sub

    ' A plan and a record of work for the device, each with its technician's line.
    Private Shared Sub Serviced(ByVal kod As String)
        Plan("pl" & kod, "план", "h" & kod)
        tblCommand("update tblPlanService set fldKodDevice='" & kod & "' where fldKodPlan='pl" & kod & "'")
        tblCommand("update tblHistoryService set fldKodDevice='" & kod & "' where fldKodHistory='h" & kod & "'")
        tblCommand("insert into tblHistoryServicePeople (fldKodHistoryServicePeople, fldKodHistory, fldKodServicePeople) values ('hs" & kod & "', 'h" & kod & "', 'sp1')")
    End Sub

    ' The technician lines left: of plans | of work done.
    Private Shared Function Lines() As String
        Return Scalar("select ifnull(group_concat(fldKodPlan), '') from (select fldKodPlan from tblPlanServicePeople order by 1)") & "|" &
               Scalar("select ifnull(group_concat(fldKodHistory), '') from (select fldKodHistory from tblHistoryServicePeople order by 1)")
    End Function

    ' A device deleted in the depot's list (frmShowDevice, marked, "Удалить") or in the device list (frmList) takes its
    ' plans' and work's technician lines with it; the other devices keep theirs.
    <Fact>
    Public Sub DeletingADeviceTakesOnlyItsOwnTechnicianLines()
        Setup()
        Dev("d3", "M1", "1", "xxx", "xxx")
        For Each k As String In {"d1", "d2", "d3"} : Serviced(k) : Next
        Dim fd As New frmShowDevice
        fd.Show()
        CType(Ctl(fd, "trv1"), TreeView).Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = "d1").Checked = True
        Answer(DialogResult.OK)
        Run(fd, "Button5_Click")
        fd.Close()
        Assert.Equal("pld2,pld3|hd2,hd3", Lines())
        d_x1 = d_Def : d_x2 = Today : d_x1_r = d_Def : d_x2_r = Today
        s_where1 = " and tbldevice.fldkoddevice='d2' " : s_where2 = s_where1 : s_where3 = s_where1
        Dim l As New frmList
        l.Show()
        l.lsv.Items(0).Selected = True
        Answer(DialogResult.OK)
        Run(l, "MenuItem9_Click")
        l.Close()
        s_where1 = "" : s_where2 = "" : s_where3 = ""
        Assert.Equal("pld3|hd3", Lines())
    End Sub

    ' Сравнение устройств (frmCompareDevice) with an empty import: the employee's devices are missing; those deleted
    ' from that list ("Удалить") or from the employee's list take only their own technician lines.
    <Fact>
    Public Sub DevicesDeletedOnComparingTakeOnlyTheirOwnTechnicianLines()
        Setup()
        Dev("d3", "M1", "xxx", "xxx", "e1") : Dev("d4", "M2", "xxx", "xxx", "e1")
        For Each k As String In {"d1", "d3", "d4"} : Serviced(k) : Next
        strKodPeople = "e1" : strKodDepot = "xxx"
        ProgTree = New TreeView : ImgProg = New ImageList
        Dim f As New frmCompareDevice
        f.Show()
        f.trv3.Nodes.Cast(Of MDev).First(Function(n) n.KodDevice = "d4").Checked = False
        Answer(DialogResult.OK)
        Run(f, "MenuItem4_Click")
        Assert.Equal("pld1,pld4|hd1,hd4", Lines())
        f.trv.Nodes.Cast(Of MDev).First(Function(n) n.KodDevice = "d4").Checked = True
        Answer(DialogResult.OK)
        Run(f, "MenuItem1_Click")
        f.Close()
        ProgTree = Nothing : ImgProg = Nothing
        Assert.Equal("pld1|hd1", Lines())
    End Sub

    ' Opened from a plan ("Фактически выполненные работы"), frmSprHistory lists only that plan's work; opened from
    ' the device it lists all of the device's work, and "Плановые задания" opens the plan of a planned record only.
    <Fact>
    Public Sub WorkIsListedByPlanOrAllForTheDevice()
        Setup()
        Plan("pl1", "первый", "h1") : Plan("pl2", "второй", "h2") : Work("h3", "xxx")
        Dim byPlan As String() = Nothing
        DeviceItem(Of frmSprPlan)("d1", "MenuItem6_Click",
                   Sub(p)
                       CType(Ctl(p, "lsv1"), ListView).Items.Cast(Of ListViewItem).First(Function(i) CStr(i.Tag) = "pl2").Selected = True
                       OnOpen(Of frmSprHistory)(Sub(h)
                                                    byPlan = Texts(Ctl(h, "lsv1"), 3)
                                                    h.Close()
                                                End Sub)
                       Run(p, "Button5_Click")
                   End Sub)
        Assert.Equal({"работа h2"}, byPlan)
        Dim opened As New List(Of String)
        DeviceItem(Of frmSprHistory)("d1", "item_history_Click",
                   Sub(h)
                       Dim lsv1 As ListView = Ctl(h, "lsv1")
                       Assert.Equal({"работа h1", "работа h2", "работа h3"}, Texts(lsv1, 3).OrderBy(Function(x) x))
                       OnOpen(Of frmShowPlan)(Sub(s)
                                                  opened.Add(CType(Ctl(s, "txtHar"), TextBox).Text)
                                                  s.Close()
                                              End Sub)
                       For Each k As String In {"h3", "h1"}
                           lsv1.SelectedItems.Cast(Of ListViewItem).ToList.ForEach(Sub(i) i.Selected = False)
                           lsv1.Items.Cast(Of ListViewItem).First(Function(i) CStr(i.Tag) = k).Selected = True
                           Run(h, "Button5_Click")
                       Next
                   End Sub)
        Assert.Equal({"первый"}, opened)
    End Sub

    ' A technician's line ticked in the plan (lsv2's check box, written on the mouse press) is kept as done: the plan
    ' reopened shows it ticked, and frmShowPlan (from the work done on the plan) gives it the "done" picture.
    <Fact>
    Public Sub TechnicianTickedInThePlanIsKeptAsDone()
        Setup()
        Plan("pl1", "первый", "h1")
        Dim ticked As New List(Of Boolean)
        For Each i As Integer In {1, 2}
            DeviceItem(Of frmSprPlan)("d1", "MenuItem6_Click",
                       Sub(p)
                           Dim lsv2 As ListView = Ctl(p, "lsv2")
                           ticked.Add(lsv2.Items(0).Checked)
                           Dim r As Drawing.Rectangle = lsv2.Items(0).Bounds
                           If i = 1 Then Run(p, "lsv2_MouseDown", lsv2, New MouseEventArgs(MouseButtons.Left, 1, r.X + 2, r.Y + 2, 0))
                           ' A press on the text beside the box changes nothing.
                           If i = 2 Then Run(p, "lsv2_MouseDown", lsv2, New MouseEventArgs(MouseButtons.Left, 1, r.X + 40, r.Y + 2, 0))
                       End Sub)
        Next
        Assert.Equal({False, True}, ticked)
        Dim picture As Integer = -1
        DeviceItem(Of frmSprHistory)("d1", "item_history_Click",
                   Sub(h)
                       OnOpen(Of frmShowPlan)(Sub(s)
                                                  picture = CType(Ctl(s, "trv1"), TreeView).Nodes(0).ImageIndex
                                                  s.Close()
                                              End Sub)
                       Run(h, "Button5_Click")
                   End Sub)
        Assert.Equal(1, picture)
    End Sub

End Class
