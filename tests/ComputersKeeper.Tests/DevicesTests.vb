Imports System.Reflection

' Devices in depots, at workplaces and with employees, the device tree, moves, history, service, acts and
' the recycle bin, driven through the forms as the main window's menu opens them.
<Collection("db")>
Public Class DevicesTests

    Private Shared Sub SetFld(ByVal f As Object, ByVal name As String, ByVal v As Object)
        f.GetType().GetField(name, BF).SetValue(f, v)
    End Sub

    ' Closes any message box that opens (none should), keeping its text for the test to show.
    Private Shared Function Guard() As List(Of String)
        Dim seen As New List(Of String)
        Dim tm As New Timer With {.Interval = 500}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.Contains("MessageBox")).ToArray
                                    seen.Add(f.Text & ": " & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text))) : f.Close()
                                Next
                            End Sub
        tm.Start()
        Return seen
    End Function

    Private Shared Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).Last
    End Function

    ' На складах → frmShowDevice: add a device, fill its details, clone it, delete to the recycle bin.
    <Fact>
    Public Sub DepotDevicesAreAddedDetailedClonedAndDeleted()
        Setup()
        Dev("d0", "M2", "1", "xxx", "xxx")
        Dim sel As New frmShowSeleDevice1
        sel.Show()
        Dim trv2 As TreeView = Ctl(sel, "trv2")
        Assert.Equal("Склад 1", trv2.Nodes(0).Text)
        trv2.Nodes(0).Checked = True
        Run(sel, "btn1_Click")
        Dim fd As frmShowDevice = Open(Of frmShowDevice)()
        Dim trv1 As TreeView = Ctl(fd, "trv1")
        Assert.Equal(1, trv1.Nodes.Count)
        OnOpen(Of frmSprModelNew)(Sub(f) PickModel(f, "Корпус A"))
        Run(fd, "MenuItem1_Click")
        Assert.Equal(2, trv1.Nodes.Count)
        Dim kod As String = Scalar("select fldKodDevice from tblDevice where fldKodModel='M1'")
        Assert.Equal("1", Scalar("select fldKodDepot from tblDevice where fldKodDevice='" & kod & "'"))
        OnOpen(Of frmDetailsDevice)(Sub(f)
                                         CType(Ctl(f, "txtSerNom"), TextBox).Text = "SN-1"
                                         CType(Ctl(f, "txtInvNom"), TextBox).Text = "INV-1"
                                         CType(Ctl(f, "txtBillNom"), TextBox).Text = "Б-7"
                                         CType(Ctl(f, "txtPrice"), TextBox).Text = "1500"
                                         CType(Ctl(f, "txtGarPeriod"), TextBox).Text = "12"
                                         Run(f, "btnSave_Click")
                                     End Sub)
        Run(fd, "item_Details_Click")
        Assert.Equal("INV-1", Scalar("select fldInvNom from tblDevice where fldKodDevice='" & kod & "'"))
        Assert.Equal("1500", Scalar("select fldPrice from tblDevice where fldKodDevice='" & kod & "'"))
        OnOpen(Of frmCopysOfClone)(Sub(f)
                                       CType(Ctl(f, "txt"), TextBox).Text = "2"
                                       Run(f, "btn_Click")
                                   End Sub)
        Run(fd, "MenuItem8_Click")
        Assert.Equal("3", Scalar("select count(*) from tblDevice where fldKodModel='M1'"))
        Assert.Equal(4, trv1.Nodes.Count)
        trv1.Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = "d0").Checked = True
        Answer(DialogResult.OK)
        Run(fd, "Button5_Click")
        Assert.Equal(3, trv1.Nodes.Count)
        Assert.Equal("0", Scalar("select count(*) from tblDevice where fldKodDevice='d0'"))
        Assert.Equal("1", Scalar("select count(*) from tblRecycleDevice where fldKodDevice='d0'"))
        fd.Close()
        sel.Close()
    End Sub

    ' Настройка программы: with new devices numbered and numbers padded to 6 digits, a device added and its clone take
    ' the largest numeric inventory number plus one (a text number such as "INV-d1" does not count).
    <Fact>
    Public Sub NewDevicesTakeTheNextPaddedInventoryNumber()
        Setup()
        Dev("d0", "M2", "1", "xxx", "xxx") : Dev("d1", "M2", "1", "xxx", "xxx")
        tblCommand("update tblDevice set fldInvNom='41' where fldKodDevice='d0'")
        P_InvNom = True : P_InvNumber = True : P_TNumber = 6
        Try
            strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDepot = "1"
            Dim fd As New frmShowDevice
            fd.Show()
            OnOpen(Of frmSprModelNew)(Sub(f) PickModel(f, "Корпус A"))
            Run(fd, "MenuItem1_Click")
            Assert.Equal("000042", Scalar("select fldInvNom from tblDevice where fldKodModel='M1'"))
            OnOpen(Of frmCopysOfClone)(Sub(f)
                                           CType(Ctl(f, "txt"), TextBox).Text = "1"
                                           Run(f, "btn_Click")
                                       End Sub)
            Run(fd, "MenuItem8_Click")
            Assert.Equal("000042|000043", String.Join("|", Enumerable.Range(0, 2).Select(Function(i) Scalar("select fldInvNom from tblDevice where fldKodModel='M1' order by fldInvNom limit 1 offset " & i))))
            fd.Close()
        Finally
            P_InvNom = False : P_InvNumber = False : P_TNumber = 0
        End Try
    End Sub

    ' Корзина устройств: one deleted device is restored to its depot, the other deleted for good.
    <Fact>
    Public Sub RecycleBinRestoresAndPurges()
        Setup()
        Dev("d1", "M1", "1", "xxx", "xxx") : Dev("d2", "M2", "1", "xxx", "xxx")
        For Each k As String In {"d1", "d2"}
            Save_RecycleDevice(k) : tblCommand("delete from tblDevice where fldKodDevice='" & k & "'")
        Next
        Dim f As New frmRecycleDevice
        f.Show()
        Dim lsv As ListView = Ctl(f, "lsvDevice")
        Assert.Equal(2, lsv.Items.Count)
        lsv.Items.Cast(Of ListViewItem).First(Function(i) CStr(i.Tag) = "d1").Checked = True
        Answer(DialogResult.OK)
        Run(f, "Button8_Click")
        lsv.Items.Cast(Of ListViewItem).First(Function(i) CStr(i.Tag) = "d2").Checked = True
        Answer(DialogResult.OK)
        Run(f, "Button9_Click")
        Assert.Equal(0, lsv.Items.Count)
        f.Close()
        Assert.Equal("1", Scalar("select fldKodDepot from tblDevice where fldKodDevice='d1'"))
        Assert.Equal("0", Scalar("select count(*) from tblDevice where fldKodDevice='d2'"))
        Assert.Equal("0", Scalar("select count(*) from tblRecycleDevice"))
    End Sub

    ' Корзина устройств with two devices at once: the workplace's and the employee's devices, deleted to the bin, are restored
    ' together to where they were, then (deleted again) purged together; each time the list empties and the bin,
    ' reopened, is empty.
    <Fact>
    Public Sub RecycleBinRestoresAndPurgesTwoDevicesAtOnce()
        Setup()
        Dev("d1", "M1", "xxx", "p1", "xxx") : Dev("d2", "M2", "xxx", "xxx", "e1")
        Dim bin As Action(Of String) = Sub(button)
                                           For Each k As String In {"d1", "d2"}
                                               Save_RecycleDevice(k) : tblCommand("delete from tblDevice where fldKodDevice='" & k & "'")
                                           Next
                                           Dim f As New frmRecycleDevice
                                           f.Show()
                                           Dim lsv As ListView = Ctl(f, "lsvDevice")
                                           Assert.Equal(2, lsv.Items.Count)
                                           For Each i As ListViewItem In lsv.Items : i.Checked = True : Next
                                           Answer(DialogResult.OK)
                                           Run(f, button)
                                           Assert.Equal(0, lsv.Items.Count)
                                           f.Close()
                                           f = New frmRecycleDevice
                                           Assert.Equal(0, CType(Ctl(f, "lsvDevice"), ListView).Items.Count)
                                           f.Dispose()
                                       End Sub
        bin("Button8_Click")
        Assert.Equal("p1|xxx|xxx", Holder("d1"))
        Assert.Equal("xxx|e1|xxx", Holder("d2"))
        bin("Button9_Click")
        Assert.Equal("0", tblCommand1("select count(*) from tblDevice"))
        Assert.Equal("0", tblCommand1("select count(*) from tblRecycleDevice"))
    End Sub

    ' Дерево устройств: a depot's container with a component goes to a workplace, then to an employee, then
    ' back to the depot (frmShowPlace/frmShowPeople/frmSeleDepot, then frmPlacing); the component follows each time.
    <Fact>
    Public Sub TreeMovesAContainerWithItsComponentBetweenHolders()
        Setup()
        Dev("d1", "M1", "1", "xxx", "xxx") : Dev("d2", "M2", "1", "xxx", "xxx", "d1")
        d_x1 = d_Def : d_x2 = Today : d_x1_r = d_Def : d_x2_r = Today : s_where1 = "" : s_where2 = "" : s_where3 = ""
        Dim placing As Action(Of frmPlacing) = Sub(p) Run(p, "Button1_Click")
        ' Opens the tree (again, as a user does after a move) on the holder that fits and selects its first device.
        Dim f As frmTree = Nothing, trv2 As TreeView = Nothing
        Dim open As Action(Of Func(Of frmTree.TreeNodeF, Boolean)) = Sub(fits)
                                                                      If f IsNot Nothing Then f.Close()
                                                                      f = New frmTree : f.Show()
                                                                      Dim trv1 As TreeView = Ctl(f, "trv1")
                                                                      trv1.SelectedNode = Nodes(trv1.Nodes).OfType(Of frmTree.TreeNodeF).First(fits)
                                                                      trv2 = Ctl(f, "trv2")
                                                                      trv2.SelectedNode = trv2.Nodes(0)
                                                                  End Sub
        open(Function(n) n.KodDepot = "1")
        Assert.Equal("d2", CStr(trv2.Nodes(0).Nodes(0).Tag))
        OnOpen(Of frmShowPlace)(Sub(p) Pick(p, "trv1", Function(n) TypeOf n Is MTr AndAlso CType(n, MTr).KodPlace = "p1"))
        OnOpen(placing)
        Run(f, "item_Place_Click")
        Assert.Equal("p1|xxx|xxx", Holder("d2"))
        open(Function(n) n.KodPlace = "p1")
        OnOpen(Of frmShowPeople)(Sub(p) Pick(p, "trv1", Function(n) TypeOf n Is MTr AndAlso CType(n, MTr).KodPeople = "e1"))
        OnOpen(placing)
        Run(f, "item_People_Click")
        Assert.Equal("xxx|e1|xxx", Holder("d2"))
        open(Function(n) n.KodPeople = "e1")
        OnOpen(Of frmSeleDepot)(Sub(p) Pick(p, "trv1", Function(n) CStr(n.Tag) = "1"))
        OnOpen(placing)
        Run(f, "item_Depot_Click")
        Assert.Equal("xxx|xxx|1", Holder("d2"))
        f.Close()
    End Sub

    ' На рабочих местах / Выданные сотрудникам: frmShowSeleDevice offers the types and models of the devices at
    ' workplaces (1) or with employees (2) only.
    <Fact>
    Public Sub DevicesByModelAtWorkplacesOrWithEmployees()
        Setup()
        Dev("d1", "M1", "xxx", "p1", "xxx") : Dev("d2", "M2", "xxx", "xxx", "e1") : Dev("d3", "M2", "1", "xxx", "xxx")
        For Each c In {New With {.Kod = 1, .Type = "Системный блок", .Model = "Корпус A"}, New With {.Kod = 2, .Type = "Монитор", .Model = "LCD 19"}}
            PublicEnablePlace = c.Kod = 1 : PublicEnablePeople = c.Kod = 2
            kod_ShowDevice = c.Kod
            Dim sel As New frmShowSeleDevice
            Dim trv1 As TreeView = Ctl(sel, "trv1")
            Assert.Equal({c.Type}, trv1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text.Trim))
            Assert.Equal({c.Model}, trv1.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text.Trim))
            sel.Dispose()
        Next
        kod_ShowDevice = 0
    End Sub

    ' A move with automatic history (AutoHistoryForDevice) from the depot to a workplace in frmShowDevice: the
    ' record keeps the old place, the device (and its component) the new one; frmShowHistoryMove lists the record.
    <Fact>
    Public Sub MoveWritesHistoryOfTheOldPlaceAndTheListShowsIt()
        Setup()
        Dev("d1", "M1", "1", "xxx", "xxx") : Dev("d2", "M2", "1", "xxx", "xxx", "d1")
        AutoHistoryForDevice = True
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDepot = "1" : strKodFirm = "xxx" : strKodShop = "xxx" : strKodSite = "xxx" : strKodDevice = "xxx"
        Dim fd As New frmShowDevice
        fd.Show()
        Dim trv1 As TreeView = Ctl(fd, "trv1")
        trv1.Nodes(0).Checked = True
        OnOpen(Of frmShowPlace)(Sub(p) Pick(p, "trv1", Function(n) TypeOf n Is MTr AndAlso CType(n, MTr).KodPlace = "p1"))
        OnOpen(Of frmShowNoteHM)(Sub(n)
                                     CType(Ctl(n, "txtNote"), TextBox).Text = "в кабинет"
                                     Run(n, "Button1_Click")
                                 End Sub)
        OnOpen(Of frmShowPlacing)(Sub(p) Run(p, "Button1_Click"))
        Run(fd, "Button1_Click")
        AutoHistoryForDevice = False
        Assert.Equal(0, trv1.Nodes.Count)
        Assert.Equal("p1|xxx|xxx", Holder("d1"))
        Assert.Equal("p1|xxx|xxx", Holder("d2"))
        Assert.Equal("1", Scalar("select fldKodDepot from tblHistoryMove where fldKodDevice='d1' and fldKodPlace='xxx' and fldNote='в кабинет'"))
        fd.Close()
        strKodDevice = "d1"
        Dim h As New frmShowHistoryMove
        Assert.Equal(1, CType(Ctl(h, "lsv1"), ListView).Items.Count)
        h.Dispose()
    End Sub

    ' A device an employee holds, moved to a workplace with automatic history in frmShowDevice: the record has the
    ' move type of a move from a workplace (2), not one left unset.
    <Fact>
    Public Sub MoveFromAnEmployeeWritesHistoryOfTheWorkplaceType()
        Setup()
        Dev("d1", "M1", "xxx", "xxx", "e1")
        AutoHistoryForDevice = True
        strKodPlace = "xxx" : strKodPeople = "e1" : strKodDepot = "xxx" : strKodFirm = "1" : strKodShop = "s1" : strKodSite = "t1" : strKodDevice = "xxx"
        Dim fd As New frmShowDevice
        fd.Show()
        Dim trv1 As TreeView = Ctl(fd, "trv1")
        trv1.Nodes(0).Checked = True
        OnOpen(Of frmShowPlace)(Sub(p) Pick(p, "trv1", Function(n) TypeOf n Is MTr AndAlso CType(n, MTr).KodPlace = "p1"))
        OnOpen(Of frmShowNoteHM)(Sub(n) Run(n, "Button1_Click"))
        OnOpen(Of frmShowPlacing)(Sub(p) Run(p, "Button1_Click"))
        Run(fd, "Button1_Click")
        AutoHistoryForDevice = False
        Assert.Equal("p1|xxx|xxx", Holder("d1"))
        Assert.Equal("2", Scalar("select fldTypeMove from tblHistoryMove where fldKodDevice='d1' and fldKodPeople='e1'"))
        fd.Close()
    End Sub

    ' A device added in На складах (frmShowDevice) is edited in the depot form (frmArrival) and saved: its
    ' price and inventory number reach tblDevice.
    <Fact>
    Public Sub DepotFormSavesADeviceAddedInTheDepotList()
        Setup()
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDepot = "1"
        Dim fd As New frmShowDevice
        fd.Show()
        OnOpen(Of frmSprModelNew)(Sub(m) PickModel(m, "Корпус A"))
        Run(fd, "MenuItem1_Click")
        fd.Close()
        strWhere = " tbldevice.fldkoddepot='1' "
        Dim f As New frmArrival
        f.Show()
        Dim trv1 As TreeView = Ctl(f, "trv1")
        trv1.SelectedNode = trv1.Nodes(0)
        CType(Ctl(f, "txtInvNom"), TextBox).Text = "INV-8"
        CType(Ctl(f, "txtPrice"), TextBox).Text = "900"
        Answer(DialogResult.OK)
        Run(f, "btnSave_Click")
        f.Close() : strWhere = ""
        Assert.Equal("INV-8|900.0", Scalar("select fldInvNom || '|' || fldPrice from tblDevice"))
    End Sub

    ' Устройства › Дерево устройств opens again after the depot's form (Склад) was opened and a device went from
    ' the depot to a workplace through the tree's own menu (the other device stays in the depot).
    <Fact>
    Public Sub TreeOpensAgainAfterAMove()
        StartAdmTests.FirstStart()
        Setup()
        Dev("d1", "M1", "1", "xxx", "xxx") : Dev("d2", "M2", "1", "xxx", "xxx")
        Dim m As main = StartAdmTests.LogIn("Администратор", "")
        m.Show()
        Run(m, "Tree")
        Dim f As frmTree = m.MdiChildren.OfType(Of frmTree).Single
        Dim trv1 As TreeView = Ctl(f, "trv1"), trv2 As TreeView = Ctl(f, "trv2")
        trv1.SelectedNode = Nodes(trv1.Nodes).OfType(Of frmTree.TreeNodeF).First(Function(n) n.KodDepot = "1")
        OnOpen(Of frmArrival)(Sub(a) a.Close())
        Run(f, "MenuItem8_Click")
        trv2.SelectedNode = trv2.Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = "d1")
        OnOpen(Of frmShowPlace)(Sub(p) Pick(p, "trv1", Function(n) TypeOf n Is MTr AndAlso CType(n, MTr).KodPlace = "p1"))
        OnOpen(Of frmPlacing)(Sub(p) Run(p, "Button1_Click"))
        Run(f, "item_Place_Click")
        f.Close()
        Run(m, "Tree")
        Assert.Equal(2, CType(Ctl(m.MdiChildren.OfType(Of frmTree).Single, "trv1"), TreeView).Nodes.Count)
        m.Dispose()
    End Sub

    ' A move through the tree of a device with movement history on, with a note; История перемещений lists
    ' the move with its note and its user.
    <Fact>
    Public Sub TreeMoveWithHistoryIsListedWithItsNote()
        Setup()
        Dev("d1", "M1", "1", "xxx", "xxx")
        tblCommand("update tblDevice set fldHistoryMove=1")
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDepot = "xxx"
        d_x1 = d_Def : d_x2 = Today : d_x1_r = d_Def : d_x2_r = Today : s_where1 = "" : s_where2 = "" : s_where3 = ""
        Dim f As New frmTree
        f.Show()
        Dim trv1 As TreeView = Ctl(f, "trv1"), trv2 As TreeView = Ctl(f, "trv2")
        trv1.SelectedNode = Nodes(trv1.Nodes).OfType(Of frmTree.TreeNodeF).First(Function(n) n.KodDepot = "1")
        trv2.SelectedNode = trv2.Nodes(0)
        OnOpen(Of frmShowPlace)(Sub(p) Pick(p, "trv1", Function(n) TypeOf n Is MTr AndAlso CType(n, MTr).KodPlace = "p1"))
        Answer(DialogResult.OK)
        OnOpen(Of frmAddHistoryMove)(Sub(h)
                                         CType(Ctl(h, "txtNote"), TextBox).Text = "в кабинет"
                                         Run(h, "Button1_Click")
                                     End Sub)
        OnOpen(Of frmPlacing)(Sub(p) Run(p, "Button1_Click"))
        Run(f, "item_Place_Click")
        f.Close()
        strKodDevice = "d1"
        Dim h1 As New frmShowHistoryMove
        Dim it As ListViewItem = CType(Ctl(h1, "lsv1"), ListView).Items(0)
        Assert.Equal({"в кабинет", "Администратор"}, {it.SubItems(10).Text, it.SubItems(11).Text})
        h1.Dispose()
    End Sub

    ' The receipt order and the requisition of a depot's devices (frmShowDevice → frmYourSelect → frmArrivalOrder
    ' / frmArrivalDemand) list the devices checked, with inventory number and price, and name the depot.
    <Fact>
    Public Sub ReceiptOrderAndRequisitionListTheCheckedDevices()
        Setup()
        Dev("d1", "M1", "1", "xxx", "xxx") : Dev("d2", "M2", "1", "xxx", "xxx")
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDepot = "1" : strKodFirm = "xxx" : strKodShop = "xxx" : strKodSite = "xxx" : strKodDevice = "xxx"
        Dim fd As New frmShowDevice
        fd.Show()
        Dim lines As New List(Of String), holder As String = ""
        Dim check As Action(Of frmYourSelect, String) = Sub(y, item)
                                                            Nodes(CType(Ctl(y, "trv1"), TreeView).Nodes).First(Function(n) CStr(n.Tag) = "d2").Checked = True
                                                            Run(y, item)
                                                            y.Close()
                                                        End Sub
        OnOpen(Of frmYourSelect)(Sub(y) check(y, "MenuItem1_Click"))
        OnOpen(Of frmArrivalOrder)(Sub(o)
                                       lines.AddRange(CType(Ctl(o, "lsv1"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text & "/" & i.SubItems(2).Text & "/" & i.SubItems(5).Text))
                                       holder = CType(Ctl(o, "txtTo"), TextBox).Text
                                       o.Close()
                                   End Sub)
        Run(fd, "MenuItem10_Click")
        Assert.Equal({"Монитор (LCD 19)/INV-d2/100"}, lines)
        Assert.Equal("Склад 1", holder)
        lines.Clear()
        OnOpen(Of frmYourSelect)(Sub(y) check(y, "MenuItem2_Click"))
        OnOpen(Of frmArrivalDemand)(Sub(o)
                                        lines.AddRange(CType(Ctl(o, "lsv1"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text))
                                        o.Close()
                                    End Sub)
        Run(fd, "MenuItem11_Click")
        Assert.Equal({"INV-d2"}, lines)
        fd.Close()
    End Sub

    ' The first service record of a device (frmShowDevice → "История обслуживания", asked to start one →
    ' frmSprHistory) is kept with its price, and its technician gets a pay line.
    <Fact>
    Public Sub ServiceHistoryIsStartedWithTheTechnician()
        Setup()
        Dev("d1", "M1", "1", "xxx", "xxx")
        tblCommand("insert into tblSprServicePeople (fldKodServicePeople, fldKodPeople, fldDop, fldNote) values ('sp1', 'e1', '', '')")
        tblCommand("insert into tblDeviceServicePeople (fldKodDeviceServicePeople, fldKodServicePeople, fldKodDevice) values ('ds1', 'sp1', 'd1')")
        tblCommand("update tblSprService set fldNameService='Чистка' where fldKodService='1'")
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDepot = "1" : strKodFirm = "xxx" : strKodShop = "xxx" : strKodSite = "xxx" : strKodDevice = "xxx"
        Dim fd As New frmShowDevice
        fd.Show()
        Dim trv1 As TreeView = Ctl(fd, "trv1")
        trv1.SelectedNode = trv1.Nodes(0)
        Dim people As Integer = -1, afterPress As String = "", afterDouble As String = ""
        Answer(DialogResult.OK)
        OnOpen(Of frmSprHistory)(Sub(h)
                                     CType(Ctl(h, "txtHar"), TextBox).Text = "Замена вентилятора"
                                     CType(Ctl(h, "txtPrice"), TextBox).Text = "500"
                                     CType(Ctl(h, "txtPay"), TextBox).Text = "0"
                                     Run(h, "Button3_Click")
                                     Dim lsv2 As ListView = Ctl(h, "lsv2")
                                     people = lsv2.Items.Count
                                     ' A press on the technician's text, beside his check box, leaves him not done.
                                     Dim r As Drawing.Rectangle = lsv2.Items(0).Bounds
                                     Run(h, "lsv2_MouseDown", lsv2, New MouseEventArgs(MouseButtons.Left, 1, r.X + 40, r.Y + 2, 0))
                                     afterPress = Scalar("select count(*) from tblHistoryServicePeople where fldCheck<>0")
                                     ' The second press of a double-click there ticks the box, and so marks him done.
                                     Run(h, "lsv2_MouseDown", lsv2, New MouseEventArgs(MouseButtons.Left, 2, r.X + 40, r.Y + 2, 0))
                                     afterDouble = Scalar("select count(*) from tblHistoryServicePeople where fldCheck<>0")
                                     h.Close()
                                 End Sub)
        Run(fd, "item_history_Click")
        fd.Close()
        Assert.Equal(1, people)
        Assert.Equal("0", afterPress)
        Assert.Equal("1", afterDouble)
        Assert.Equal("500", Scalar("select fldPrice from tblHistoryService where fldKodDevice='d1' and fldHar='Замена вентилятора'"))
        Assert.Equal("sp1", Scalar("select fldKodServicePeople from tblHistoryServicePeople"))
    End Sub

    ' The OS-1 act for a device (repo_SeleCertificateInput, asked to load the device's data) is saved in
    ' tblCertificate and reaches the act's viewer (repo_CertificateInput).
    <Fact>
    Public Sub CertificateActTakesTheDeviceAndReachesItsViewer()
        Setup()
        Dev("d1", "M1", "1", "p1", "xxx")
        strKodDevice = "d1"
        Dim owner As New Form With {.IsMdiContainer = True}
        owner.Show()
        Answer(DialogResult.OK)
        Dim f As New repo_SeleCertificateInput
        f.Show(owner)
        Assert.Equal("INV-d1", CType(Ctl(f, "inv"), TextBox).Text)
        Run(f, "Button1_Click")
        Assert.Equal("INV-d1", Scalar("select fldIn from tblCertificate"))
        Dim v As repo_CertificateInput = Open(Of repo_CertificateInput)()
        Assert.Contains("INV-d1", v.Controls.Find("rv1", True)(0).Controls(0).Text)
        v.Close() : owner.Close()
    End Sub

    ' A depot's devices (frmArrival, as the device tree opens it): a device added with its bill, price,
    ' warranty and inventory number is kept in that depot.
    <Fact>
    Public Sub DepotFormAddsADeviceWithBillPriceAndWarranty()
        Setup()
        strKodDepot = "1" : strWhere = " tbldevice.fldkoddepot='1' "
        Dim f As New frmArrival
        f.Show()
        OnOpen(Of frmSprModelNew)(Sub(m) PickModel(m, "LCD 19"))
        Run(f, "btnType_Click")
        CType(Ctl(f, "txtInvNom"), TextBox).Text = "INV-7"
        CType(Ctl(f, "txtBillNom"), TextBox).Text = "Б-9"
        CType(Ctl(f, "txtPrice"), TextBox).Text = "2500"
        CType(Ctl(f, "txtGarPeriod"), TextBox).Text = "24"
        Run(f, "btnAdd_Click")
        f.Close() : strWhere = ""
        Assert.Equal("M2|1|INV-7|Б-9|24", Scalar("select fldKodModel || '|' || fldKodDepot || '|' || fldInvNom || '|' || fldBillNom || '|' || fldGarPeriod from tblDevice"))
        Assert.Equal("2500", Scalar("select fldPrice from tblDevice"))
    End Sub

    ' With no supplier in the list the supplier box stays empty, and a device is still added to the depot.
    <Fact>
    Public Sub DepotFormAddsADeviceWhenNoSupplierIsListed()
        Setup()
        tblCommand("delete from tblSprSupplier")
        strKodDepot = "1" : strWhere = " tbldevice.fldkoddepot='1' "
        Dim f As New frmArrival
        f.Show()
        OnOpen(Of frmSprModelNew)(Sub(m) PickModel(m, "LCD 19"))
        Run(f, "btnType_Click")
        Run(f, "btnAdd_Click")
        f.Close() : strWhere = ""
        Assert.Equal("M2|1", Scalar("select fldKodModel || '|' || fldKodDepot from tblDevice"))
    End Sub

End Class
