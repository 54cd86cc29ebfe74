Imports System.Reflection

' Components put into a container (a depot's devices form and the device tree), and the
' workplace and employee forms the tree opens (frmDevicePlace, frmDevicePeople).
<Collection("db")>
Public Class ComponentsTests

    ' DeviceDb's database with the workplace given to the employee, devices without automatic history.
    Private Shared Sub Setup()
        DeviceDb.Setup()
        AutoHistoryForDevice = False
        tblCommand("update tblSprPlace set fldKodPeople='e1' where fldKodPlace='p1'")
        tblCommand("update tblSprPeople set fldKodPlace='p1' where fldKodPeople='e1'")
    End Sub

    ' Closes the next message box, keeping its caption and text.
    Private Shared Function Said() As List(Of String)
        Dim seen As New List(Of String)
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType.Name = "MessageBoxForm")
                                If f Is Nothing Then Exit Sub
                                tm.Stop() : tm.Dispose()
                                seen.Add(f.Text & ": " & CStr(f.GetType.GetField("msgbox_text", BF).GetValue(f)))
                                f.Close()
                            End Sub
        tm.Start()
        Return seen
    End Function

    Private Shared Function Node(ByVal tv As TreeView, ByVal tag As String) As TreeNode
        Return Nodes(tv.Nodes).First(Function(n) CStr(n.Tag) = tag)
    End Function

    ' Takes the device node (Захватить обьект), selects the container node and puts it in (Переместить в контейнер);
    ' frmPlacing asks for the placing details.
    Private Shared Sub PutInto(ByVal f As Form, ByVal tree As String, ByVal item As String, ByVal dev As String, ByVal box As String)
        Dim tv As TreeView = Ctl(f, tree)
        tv.SelectedNode = Node(tv, dev)
        Run(f, "MenuItem1_Click")
        tv.SelectedNode = Node(tv, box)
        OnOpen(Of frmPlacing)(Sub(p) Run(p, "Button1_Click"))
        Run(f, item)
    End Sub

    ' A depot's devices (frmArrival, as the device tree opens it): a system unit added as a container and a
    ' monitor; the monitor is put into the unit and is its component after reopening.
    <Fact>
    Public Sub DepotFormPutsADeviceIntoAContainer()
        Setup()
        strKodDepot = "1" : strWhere = " tbldevice.fldkoddepot='1' "
        Dim f As New frmArrival
        f.Show()
        For Each m As String In {"Корпус A", "LCD 19"}
            OnOpen(Of frmSprModelNew)(Sub(d) PickModel(d, m))
            Run(f, "btnType_Click")
            CType(Ctl(f, "ckbKompl"), CheckBox).Checked = (m = "Корпус A")
            Run(f, "btnAdd_Click")
        Next
        Dim unit As String = Scalar("select fldKodDevice from tblDevice where fldKodModel='M1'")
        Dim mon As String = Scalar("select fldKodDevice from tblDevice where fldKodModel='M2'")
        PutInto(f, "trv1", "MenuItem2_Click", mon, unit)
        f.Close()
        Assert.Null(Failure)
        Assert.Equal(unit, Scalar("select fldKodDevice1 from tblDevice where fldKodDevice='" & mon & "'"))
        f = New frmArrival
        f.Show()
        Dim trv1 As TreeView = Ctl(f, "trv1")
        Assert.Equal({unit}, trv1.Nodes.Cast(Of TreeNode).Select(Function(n) CStr(n.Tag)))
        Assert.Equal(mon, CStr(trv1.Nodes(0).Nodes(0).Tag))
        f.Close() : strWhere = ""
    End Sub

    ' Opens the device tree as the main window does (whole period, no filter) on the holder that fits.
    Private Shared Function Tree(ByVal fits As Func(Of frmTree.TreeNodeF, Boolean)) As frmTree
        d_x1 = d_Def : d_x2 = Today : d_x1_r = d_Def : d_x2_r = Today : s_where1 = "" : s_where2 = "" : s_where3 = ""
        Dim f As New frmTree
        f.Show()
        Dim trv1 As TreeView = Ctl(f, "trv1")
        trv1.SelectedNode = Nodes(trv1.Nodes).OfType(Of frmTree.TreeNodeF).First(fits)
        Return f
    End Function

    ' Дерево устройств: a depot's monitor is put into its system unit and shows under it after reopening.
    <Fact>
    Public Sub TreeAttachesADeviceToAContainer()
        Setup()
        Dev("d1", "M1", "1", "xxx", "xxx", "xxx", True) : Dev("d2", "M2", "1", "xxx", "xxx")
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDevice = "xxx"
        Dim f As frmTree = Tree(Function(n) n.KodDepot = "1")
        PutInto(f, "trv2", "item_move_Click", "d2", "d1")
        f.Close()
        Assert.Null(Failure)
        Assert.Equal("d1", Scalar("select fldKodDevice1 from tblDevice where fldKodDevice='d2'"))
        f = Tree(Function(n) n.KodDepot = "1")
        Dim trv2 As TreeView = Ctl(f, "trv2")
        Assert.Equal("d2", CStr(Node(trv2, "d1").Nodes(0).Tag))
        f.Close()
    End Sub

    ' In a device list form (frmDevicePlace/frmDevicePeople): notes the devices its trv2 lists, selects d2 and moves it
    ' with the item named, choosing the new holder in dialog T, then closes the form.
    Private Shared Function Move(Of T As Form)(ByVal listed As List(Of String), ByVal item As String, ByVal choose As Action(Of T)) As Action(Of Form)
        Return Sub(d As Form)
                   Dim trv2 As TreeView = Ctl(d, "trv2")
                   listed.Add(String.Join(" ", trv2.Nodes.Cast(Of TreeNode).Select(Function(n) CStr(n.Tag))))
                   trv2.SelectedNode = Node(trv2, "d2")
                   OnOpen(Of T)(choose)
                   OnOpen(Of frmPlacing)(Sub(p) Run(p, "Button1_Click"))
                   Run(d, item)
                   d.Close()
               End Sub
    End Function

    ' The tree's Рабочее место (frmDevicePlace) lists the workplace's devices and gives one to the employee;
    ' its Сотрудник (frmDevicePeople) lists the employee's device and hands it in to the depot.
    <Fact>
    Public Sub WorkplaceAndEmployeeFormsListAndMoveTheirDevices()
        Setup()
        Dev("d1", "M1", "xxx", "p1", "xxx") : Dev("d2", "M2", "xxx", "p1", "xxx")
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDevice = "xxx"
        Dim listed As New List(Of String)
        Dim f As frmTree = Tree(Function(n) n.KodPlace = "p1")
        OnOpen(Of frmDevicePlace)(Move(Of frmShowPeople)(listed, "item_People_Click", Sub(p) Pick(p, "trv1", Function(n) TypeOf n Is MTr AndAlso CType(n, MTr).KodPeople = "e1")))
        Run(f, "MenuItem6_Click")
        f.Close()
        Assert.Null(Failure)
        Assert.Equal("xxx|e1|xxx", Holder("d2"))
        f = Tree(Function(n) n.KodPeople = "e1")
        OnOpen(Of frmDevicePeople)(Move(Of frmSeleDepot)(listed, "item_depot_Click", Sub(p) Pick(p, "trv1", Function(n) CStr(n.Tag) = "1")))
        Run(f, "MenuItem7_Click")
        f.Close()
        Assert.Null(Failure)
        Assert.Equal({"d2 d1", "d2"}, listed)
        Assert.Equal("xxx|xxx|1", Holder("d2"))
        Assert.Equal("p1|xxx|xxx", Holder("d1"))
    End Sub

    ' Rules the tree's moves rest on: only a device marked as a container takes another, and not one of its own
    ' components; a component is not moved on its own (the tree says why) but is first taken out of its container
    ' (Убрать из контейнера).
    <Fact>
    Public Sub OnlyAContainerTakesADeviceAndAComponentLeavesItBeforeMoving()
        Setup()
        Dev("d1", "M1", "1", "xxx", "xxx", "xxx", True) : Dev("d2", "M2", "1", "xxx", "xxx") : Dev("d3", "M2", "1", "xxx", "xxx", "xxx", True)
        tblCommand("update tblDevice set fldKodDevice1='d1' where fldKodDevice='d3'")
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDevice = "xxx"
        Dim f As frmTree = Tree(Function(n) n.KodDepot = "1")
        Dim trv2 As TreeView = Ctl(f, "trv2")
        trv2.SelectedNode = Node(trv2, "d1") : Run(f, "MenuItem1_Click")
        trv2.SelectedNode = Node(trv2, "d2") : Run(f, "item_move_Click")
        trv2.SelectedNode = Node(trv2, "d3") : ClosingPlacing(f, "item_move_Click") ' nor into its own component
        Assert.Equal("xxx", Scalar("select fldKodDevice1 from tblDevice where fldKodDevice='d1'"))
        trv2.SelectedNode = Node(trv2, "d3")
        Dim seen As List(Of String) = Said()
        Run(f, "item_Place_Click")
        Assert.Equal({"Внимание ...: Устройство в составе контейнера," & Chr(13) & "и не может быть перемещено."}, seen)
        OnOpen(Of frmPlacing)(Sub(p) Run(p, "Button1_Click"))
        Run(f, "item_remove_Click")
        f.Close()
        Assert.Null(Failure)
        Assert.Equal("xxx", Scalar("select fldKodDevice1 from tblDevice where fldKodDevice='d3'"))
        Assert.Equal("xxx|xxx|1", Holder("d3"))
    End Sub

    ' The device taken (Захватить обьект) is deleted, the last of its holder, so no device is selected;
    ' Переместить в контейнер then does nothing.
    <Fact>
    Public Sub TreeMoveWithNoDeviceSelectedDoesNothing()
        Setup()
        Dev("d1", "M1", "1", "xxx", "xxx")
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDevice = "xxx"
        Dim f As frmTree = Tree(Function(n) n.KodDepot = "1")
        Dim trv2 As TreeView = Ctl(f, "trv2")
        trv2.SelectedNode = Node(trv2, "d1") : Run(f, "MenuItem1_Click")
        Answer(DialogResult.OK)
        Run(f, "MenuItem5_Click")
        Assert.Null(trv2.SelectedNode)
        Run(f, "item_move_Click")
        f.Close()
        Assert.Equal("0", Scalar("select count(*) from tblDevice"))
    End Sub

    ' Runs the item with a timer that closes any placing dialog it opens (none should), then closes the timer.
    Private Shared Sub ClosingPlacing(ByVal f As Form, ByVal item As String)
        Using tm As New Timer With {.Interval = 100}
            AddHandler tm.Tick, Sub()
                                    For Each p As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is frmPlacing OrElse TypeOf x Is frmShowPlacing).ToArray
                                        p.Close()
                                    Next
                                End Sub
            tm.Start()
            Run(f, item)
        End Using
    End Sub

    ' A container is not put into its own component: on На складах (frmShowDevice, the container ticked) the form
    ' says why, and in the workplace's form (frmDevicePlace, the container taken); both devices stay as they were.
    <Fact>
    Public Sub AContainerIsNotPutIntoItsOwnComponent()
        Setup()
        Dev("d1", "M1", "1", "xxx", "xxx", "xxx", True) : Dev("d3", "M1", "1", "xxx", "xxx", "d1", True)
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDepot = "1" : strKodDevice = "xxx"
        Dim fd As New frmShowDevice
        fd.Show()
        Dim trv1 As TreeView = Ctl(fd, "trv1")
        Node(trv1, "d1").Checked = True
        trv1.SelectedNode = Node(trv1, "d3")
        ClosingPlacing(fd, "item_move_Click")
        Assert.EndsWith(" - Не может быть контейнером, т.к. входит в помеченное устройство.", CType(Ctl(fd, "lsv1"), ListView).Items(0).Text)
        fd.Close()
        tblCommand("update tblDevice set fldKodDepot='xxx', fldKodPlace='p1'")
        Dim f As frmTree = Tree(Function(n) n.KodPlace = "p1")
        OnOpen(Of frmDevicePlace)(Sub(d)
                                      Dim trv2 As TreeView = Ctl(d, "trv2")
                                      trv2.SelectedNode = Node(trv2, "d1") : Run(d, "MenuItem1_Click")
                                      trv2.SelectedNode = Node(trv2, "d3")
                                      ClosingPlacing(d, "item_move_Click")
                                      d.Close()
                                  End Sub)
        Run(f, "MenuItem6_Click")
        f.Close()
        Assert.Null(Failure)
        Assert.Equal("xxx|d1", Scalar("select fldKodDevice1 from tblDevice where fldKodDevice='d1'") & "|" & Scalar("select fldKodDevice1 from tblDevice where fldKodDevice='d3'"))
    End Sub

End Class
