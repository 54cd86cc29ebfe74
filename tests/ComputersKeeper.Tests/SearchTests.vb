Imports System.Reflection

' Search, merge and import, started as main.vb's menu items start them.
<Collection("db")>
Public Class SearchTests
    Implements IDisposable

    ''' <summary>
    ''' Texts of every message box the timer closed, in the order seen. Tests compare the whole
    ''' list, which works because xUnit builds a new instance of the class for each test, so each
    ''' test starts with an empty list.
    ''' </summary>
    Private Msgs As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks only while a message loop runs: Wait's DoEvents, or the loop of
    ''' a modal dialog that a clicked button opened. So it can answer windows shown with ShowDialog
    ''' while the test's own call is still blocked.
    ''' </summary>
    Private WithEvents Tm As New Timer With {.Interval = 150}
    ''' <summary>
    ''' Windows the test expects to open, each paired with what to do to it. Entries are matched in
    ''' the order added and removed once used, so a window awaited twice needs OnOpen twice, as the
    ''' depot test does.
    ''' </summary>
    Private Pending As New List(Of KeyValuePair(Of String, Action(Of Form)))

    ' Closes each message box (noting its text) and hands each awaited window, found by type name or caption, to its action.
    Private Sub Tm_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tm.Tick
        ' Snapshot with ToArray: closing a box inside the loop changes Application.OpenForms,
        ' which would break a live enumeration.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
            If f.GetType.Name = "MessageBoxForm" Then
                ' The box's text is kept in a non-public field of the framework's message box
                ' form; when that field isn't found, the caption is noted instead.
                Dim fi As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Msgs.Add(If(fi Is Nothing, f.Text, CStr(fi.GetValue(f))))
                f.Close()
            Else
                ' Matches by type name (such as "frmModel") or by caption (such as a file dialog's
                ' title). With no match, FirstOrDefault gives the default pair, whose Value is
                ' Nothing, hence the check on Value.
                Dim p = Pending.FirstOrDefault(Function(x) x.Key = f.GetType.Name OrElse x.Key = f.Text)
                ' Removed before it runs, so a window that stays open over several ticks is
                ' handled once. BeginInvoke queues the action on the form's message loop, so it
                ' runs after this loop over the forms ends rather than nested inside it.
                If p.Value IsNot Nothing Then Pending.Remove(p) : f.BeginInvoke(p.Value, f)
            End If
        Next
    End Sub

    ''' <summary>
    ''' xUnit disposes the instance after its test; stopping the timer keeps this instance's handler
    ''' from acting on windows that later tests open.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Tm.Stop()
    End Sub

    Private Sub OnOpen(ByVal name As String, ByVal act As Action(Of Form))
        Pending.Add(New KeyValuePair(Of String, Action(Of Form))(name, act))
    End Sub

    ''' <summary>
    ''' Pumps messages until done holds or a minute passes. On timeout it just returns, and the
    ''' assertion that follows reports the failure.
    ''' </summary>
    Private Sub Wait(ByVal done As Func(Of Boolean))
        Dim t As Date = Now.AddSeconds(60)
        While Not done() And Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ' The window main.vb's Kid/Dlg put forms in.
    Private Function Mdi() As Form
        ' Every test that shows windows calls this, so the timer starts here. The user group is
        ' set to the administrator's name; the test that changes it restores it.
        Tm.Start()
        NameGr = Str_Name_Adm
        ' A classic MainMenu whose "Окно" item becomes WItem, the menu where an MDI child lists
        ' itself.
        Dim m As New Form With {.IsMdiContainer = True, .Menu = New MainMenu}
        WItem = m.Menu.MenuItems.Add("Окно")
        m.Show()
        Return m
    End Function

    ''' <summary>
    ''' Copies firm '1''s icon into the new row instead of writing picture bytes, by selecting the
    ''' values alongside fldIconFirm. The shop call, for example, gives "insert into tblSprShop
    ''' (fldKodShop, fldKodFirm, fldName, fldIcoShop) select 's1', '1', 'Бухгалтерия', fldIconFirm
    ''' from tblSprFirm where fldKodFirm='1'". If firm '1' is missing, the select yields no row and
    ''' nothing is inserted.
    ''' </summary>
    Private Shared Function Icon(ByVal t As String, ByVal cols As String, ByVal vals As String, ByVal ico As String) As String
        Return "insert into " & t & " (" & cols & ", " & ico & ") select " & vals & ", fldIconFirm from tblSprFirm where fldKodFirm='1'"
    End Function

    ' One shop and site under the first firm.
    Private Shared Sub AddShopAndSite()
        ' Shop 's1' and site 't1' are the keys that Person and Place hang their rows on.
        tblCommand(Icon("tblSprShop", "fldKodShop, fldKodFirm, fldName", "'s1', '1', 'Бухгалтерия'", "fldIcoShop"))
        tblCommand(Icon("tblSite", "fldKodSite, fldKodShop, fldKodFirm, fldNameSite", "'t1', 's1', '1', 'Комната 5'", "fldIconSite"))
    End Sub

    ' A person as frmSprPeopleNew adds one: the first entry of each list.
    Private Shared Sub Person(ByVal kod As String, ByVal fio As String)
        ' The four trailing '1' keys take the first entry of the education, nation, family status
        ' and nationality lists. All values are pasted into the SQL as literals.
        tblCommand(Icon("tblSprPeople", "fldKodPeople, fldKodFirm, fldKodShop, fldKodSite, fldFio, fldDol, fldKodEducation, fldKodNation, fldKodFamilyStatus, fldKodNationality", _
                        "'" & kod & "', '1', 's1', 't1', '" & fio & "', 'Бухгалтер', '1', '1', '1', '1'", "fldIco"))
    End Sub

    Private Shared Sub Place(ByVal kod As String, ByVal name As String)
        ' The network name is "pc-" plus the key, so Place("w1", ...) gets "pc-w1".
        tblCommand(Icon("tblSprPlace", "fldKodPlace, fldKodFirm, fldKodShop, fldKodSite, fldName, fldNetName", "'" & kod & "', '1', 's1', 't1', '" & name & "', 'pc-" & kod & "'", "fldIconPlace"))
    End Sub

    Private Shared Sub Model(ByVal kod As String, ByVal type As String, ByVal name As String, ByVal capacity As Integer)
        ' Capacity is written unquoted, as a number. The saved-search test filters on it: 17 and
        ' 24 checked against 20 to 30.
        tblCommand(Icon("tblSprModel", "fldKodModel, fldKodType, fldKodCorp, fldKodEdizm, fldNameModel, fldCapacity", "'" & kod & "', '" & type & "', '1', '1', '" & name & "', " & capacity, "fldIcoModel"))
    End Sub

    ' A device in the first depot; its placing date is short-date text, as frmArrival writes it.
    Private Shared Sub Device(ByVal kod As String, ByVal type As String, ByVal model As String, ByVal ser As String, ByVal inv As String)
        ' Depot '1' with empty place and people keys puts the device in the depot, not on a
        ' workplace. fldDatePost is ISO text with a time and fldDatePlacing is the current
        ' culture's short date, both three days back.
        tblCommand("insert into tblDevice (fldKodDevice, fldKodType, fldKodModel, fldKodDepot, fldKodPlace, fldKodPeople, fldKodSupplier, fldKodDriver, fldKodLiquidate, fldKodState, fldKodAdd, fldKodPlacing, fldKodFirm, fldSerNom, fldInvNom, fldPrice, fldCourseU, fldPriceU, fldDatePost, fldDatePlacing) " & _
                   "values ('" & kod & "', '" & type & "', '" & model & "', '1', '', '', '1', '1', '1', '1', '1', '1', '', '" & ser & "', '" & inv & "', 0, 0, 0, '" & Today.AddDays(-3).ToString("yyyy-MM-dd") & " 00:00:00', '" & Today.AddDays(-3).ToShortDateString & "')")
    End Sub

    <Fact>
    Public Sub EmployeeAndWorkplaceSearchListMatchesAndSayWhenNoneIs()
        TestDb.Fresh()
        AddShopAndSite()
        Person("p1", "Иванов Иван")
        Person("p2", "Петров Пётр")
        Place("w1", "Касса")
        Place("w2", "Склад")
        Dim m As Form = Mdi()

        ' EnSeekPeople is on only while the form is built and is off again before Show.
        EnSeekPeople = True
        Dim fp As New frmShowPeople With {.MdiParent = m}
        EnSeekPeople = False
        fp.Show()
        fp.cFio.Checked = True
        ' Lower-case "иван" is expected to find "Иванов Иван" but not "Петров Пётр", a match on
        ' part of the name regardless of case.
        fp.txtFio.Text = "иван"
        fp.Button1.PerformClick()
        Assert.Equal({"Иванов Иван"}, fp.lsv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray)
        fp.txtFio.Text = "Сидоров"
        fp.Button1.PerformClick()
        ' The no-match notice comes in a message box, which the timer closes and records.
        Wait(Function() Msgs.Count > 0)
        Assert.Equal({"По Вашему запросу данные не найдены."}, Msgs.ToArray)

        EnSeekPlace = True
        Dim fw As New frmShowPlace With {.MdiParent = m}
        EnSeekPlace = False
        fw.Show()
        fw.cName.Checked = True
        ' "клад" is part of "Склад" only.
        fw.txtName.Text = "клад"
        fw.Button1.PerformClick()
        Assert.Equal({"Склад"}, fw.lsv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray)
        m.Close()
    End Sub

    <Fact>
    Public Sub WorkplaceSearchLeavesOutTheFirmsTheUsersGroupMayNotSee()
        TestDb.Fresh()
        AddShopAndSite()
        ' A second firm f2 with its own shop, site and workplace "Касса 2". Both workplaces
        ' contain "Касса", so only the group's firm rights tell them apart.
        tblCommand(Icon("tblSprFirm", "fldKodFirm, fldName", "'f2', 'Филиал'", "fldIconFirm"))
        tblCommand(Icon("tblSprShop", "fldKodShop, fldKodFirm, fldName", "'s2', 'f2', 'Касса'", "fldIcoShop"))
        tblCommand(Icon("tblSite", "fldKodSite, fldKodShop, fldKodFirm, fldNameSite", "'t2', 's2', 'f2', 'Зал'", "fldIconSite"))
        tblCommand(Icon("tblSprPlace", "fldKodPlace, fldKodFirm, fldKodShop, fldKodSite, fldName", "'w2', 'f2', 's2', 't2', 'Касса 2'", "fldIconPlace"))
        Place("w1", "Касса 1")
        ' Group g2 may read and edit the four tables of the workplace chain. The tblGrFirm row
        ' ties g2 to firm f2, whose workplace the search is expected to leave out.
        For Each t As String In {"tblSprFirm", "tblSprShop", "tblSite", "tblSprPlace"}
            tblCommand("insert into tblGrTables (fldKodGrTables, fldKodGr, fldItemName, fldItemRead, fldItemE) values ('" & t & "', 'g2', '" & t & "', 1, 1)")
        Next
        tblCommand("insert into tblGrFirm (fldKodGrFirm, fldKodGr, fldKodFirm) values ('b1', 'g2', 'f2')")
        Dim m As Form = Mdi()
        ' Switches to a non-administrator group. The Finally puts the administrator back even when
        ' the assertion fails, since later tests read these globals.
        NameGr = "Бухгалтерия" : KodGr = "g2"
        Try
            EnSeekPlace = True
            Dim fw As New frmShowPlace With {.MdiParent = m}
            EnSeekPlace = False
            fw.Show()
            fw.cName.Checked = True
            fw.txtName.Text = "касса"
            fw.Button1.PerformClick()
            Assert.Equal({"Касса 1"}, fw.lsv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray)
        Finally
            NameGr = Str_Name_Adm : KodGr = "1"
            m.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SavedSearchByTypeAndCapacityListsTheDevicesItMatches()
        TestDb.Fresh()
        tblCommand(Icon("tblSprType", "fldKodType, fldNameType", "'t1', 'Монитор'", "fldIcoType"))
        tblCommand(Icon("tblSprType", "fldKodType, fldNameType", "'t2', 'Принтер'", "fldIcoType"))
        Model("m1", "t1", "Samsung 17", 17)
        Model("m2", "t1", "Samsung 24", 24)
        Device("d1", "t1", "m1", "S-17", "I-1")
        Device("d2", "t1", "m2", "S-24", "I-2")
        Dim m As Form = Mdi()
        Dim q As New frmQuery With {.MdiParent = m}
        q.Show()
        q.txtName.Text = "Большие мониторы"
        q.btnAdd.PerformClick()
        ' The criteria: monitors of 20 to 30 inches.
        OnOpen("frmModel", Sub(f)
                               Dim fm As frmModel = CType(f, frmModel)
                               fm.cmbType.SelectedIndex = 0
                               fm.txtCapacity1.Text = "20" : fm.txtCapacity2.Text = "30"
                               fm.btnAdd.PerformClick()
                               fm.Close()
                           End Sub)
        ' MenuItem1 opens frmModel, which the pending action registered above fills and closes; it
        ' had to be registered first because the window may open modally.
        q.MenuItem1.PerformClick()
        ' The criterion row is stored under t1, showing that index 0 of cmbType is the monitor
        ' type.
        Assert.Equal("20", tblCommand1("select fldCapacity1 from tblModel where fldKodType='t1'"))
        q.MenuItem2.PerformClick()
        ' Running the query opens one frmList as an MDI child of m. Of the two monitors, only the
        ' 24-inch one falls in 20 to 30; the fifth column holds the serial number.
        Dim l As frmList = m.MdiChildren.OfType(Of frmList).Single
        Assert.Equal({"S-24"}, l.lsv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text).ToArray)
        m.Close()
    End Sub

    <Fact>
    Public Sub DepotDeviceIsFoundBySerialOrInventoryNumber()
        TestDb.Fresh()
        tblCommand(Icon("tblSprType", "fldKodType, fldNameType", "'t1', 'Монитор'", "fldIcoType"))
        Model("m1", "t1", "Samsung 17", 17)
        Device("d1", "t1", "m1", "S-17", "I-1")
        Device("d2", "t1", "m1", "S-18", "I-2")
        ' Called only to start the timer and set WItem; the returned window isn't needed.
        Mdi()
        strKodDepot = "1"
        ' frmArrival reads the depot key and filter from globals; strWhere is put back empty at
        ' the end.
        strWhere = " tbldevice.fldkoddepot='1' "
        Dim a As New frmArrival
        a.Show()
        Dim found As String() = Nothing
        ' The list opens as a window the test has no handle on, so the action copies its serial
        ' and inventory columns into found and closes it.
        Dim look As Action(Of Form) = Sub(f)
                                          found = CType(f, frmList).lsv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text & "/" & i.SubItems(5).Text).ToArray
                                          f.Close()
                                      End Sub
        OnOpen("frmList", look)
        a.txtSerNom.Text = "S-18"
        a.Button1.PerformClick()
        Assert.Equal({"S-18/I-2"}, found)
        ' Registered again because the first entry was removed when used.
        OnOpen("frmList", look)
        a.txtInvNom.Text = "I-1"
        a.Button2.PerformClick()
        Assert.Equal({"S-17/I-1"}, found)
        a.Close()
        strWhere = ""
    End Sub


    ''' <summary>
    ''' fldChange is what the merge compares; only the date part differs between the rows below.
    ''' </summary>
    Private Shared Sub Unit(ByVal kod As String, ByVal name As String, ByVal stamp As String)
        tblCommand("insert into tblEdizm (fldKodEdizm, fldName, fldKod100, fldKod200, fldChange) values ('" & kod & "', '" & name & "', '1', '2', '" & stamp & " 10:00:00')")
    End Sub

    ''' <summary>
    ''' Names of k1 to k4 in order, joined with commas, read through the current connection.
    ''' </summary>
    Private Shared Function Units() As String
        Return String.Join(",", {"k1", "k2", "k3", "k4"}.Select(Function(k) tblCommand1("select fldName from tblEdizm where fldKodEdizm='" & k & "'")))
    End Function

    <Fact>
    Public Sub MergeWithASecondDatabaseKeepsTheNewerRecordBothWaysAndJournalsIt()
        TestDb.Fresh()
        ' The branch is a file copy taken before any unit is added, so both databases start alike
        ' and differ only in the rows added next.
        Dim work As String = Cur_Dir, branch As String = Path.Combine(Cur_Dir, "branch")
        Directory.CreateDirectory(branch)
        File.Copy(Path.Combine(work, name_Data), Path.Combine(branch, name_Data))
        ' Work has k1 older (2024), k2 newer (2025) and k4 only here. The branch has k1 newer as
        ' "Штуки", k2 older as "Метры" and k3 only there. With the newer row winning both ways,
        ' the result is Штуки, Метр, Грамм, Литр.
        Unit("k1", "Штука", "2024-01-01") : Unit("k2", "Метр", "2025-01-01") : Unit("k4", "Литр", "2025-01-01")
        ' tblCommand writes to whatever database Cur_Dir and set_Con point at, so the branch rows
        ' need this switch, and the switch back comes before any form opens.
        Cur_Dir = branch : set_Con()
        Unit("k1", "Штуки", "2025-01-01") : Unit("k2", "Метры", "2024-01-01") : Unit("k3", "Грамм", "2025-01-01")
        Cur_Dir = work : set_Con()
        Dim m As Form = Mdi()
        Dim f As New frmMerge With {.MdiParent = m}
        f.Show()
        ' Started with no database ticked, the merge only notes that there is nothing to merge.
        f.Button5.PerformClick()
        Assert.Equal("Нет баз для объединения", tblCommand1("select fldMessage from tblMerge where fldTypeRec='003'"))
        ' The working database is refused as a source.
        OnOpen("Укажите путь к файлу Computers Keeper.mdb", Sub(d) ChooseFile(d, Path.Combine(work, name_Data)))
        f.Button1.PerformClick()
        Wait(Function() Msgs.Count > 0)
        Assert.Equal({"Нельзя выбирать рабочую базу."}, Msgs.ToArray)
        OnOpen("Укажите путь к файлу Computers Keeper.mdb", Sub(d) ChooseFile(d, Path.Combine(branch, name_Data)))
        f.Button1.PerformClick()
        ' The merge runs on the selected and ticked database.
        f.trv1.SelectedNode = f.trv1.Nodes.Cast(Of TreeNode).Single
        f.trv1.Nodes(0).Checked = True
        f.Button5.PerformClick()
        Wait(Function() f.Button5.Enabled)
        Assert.Null(tblCommand1("select fldMessage from tblMerge where fldTypeRec='004'"))
        Assert.Equal("Штуки,Метр,Грамм,Литр", Units())
        ' Five rows: k1 to k4 plus one row the database held already.
        Assert.Equal("5", tblCommand1("select count(*) from tblEdizm"))
        ' The branch is checked as well, showing the merge wrote both ways.
        Cur_Dir = branch : set_Con()
        Assert.Equal("Штуки,Метр,Грамм,Литр", Units())
        Cur_Dir = work : set_Con()
        f.Button3.PerformClick()
        Dim j As frmShowMerge = m.MdiChildren.OfType(Of frmShowMerge).Single
        Assert.Contains("Старт процедуры объединения баз", j.lsv1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text))
        m.Close()
    End Sub

    ' A tick put on a database that is not the selected one is kept for the next opening.
    <Fact>
    Public Sub MergeKeepsTheTickOfADatabaseThatIsNotSelected()
        TestDb.Fresh()
        For Each k As String In {"a", "b"}
            ' Two database entries saved unticked, with paths under folders this test does not
            ' create.
            tblCommand("insert into tblFiles (fldKodFiles, fldChecked, fldPatch, fldNameSQL, fldNameUser, fldPass, fldDataBase, fldNT) values ('" & k & "', 0, '" & Path.Combine(Cur_Dir, k, name_Data) & "', '', '', '', '', 0)")
        Next
        Dim m As Form = Mdi()
        Dim f As New frmMerge With {.MdiParent = m}
        f.Show()
        ' Node 0 is selected while node 1 gets the tick, so the tick lands on a node other than
        ' the current one.
        f.trv1.SelectedNode = f.trv1.Nodes(0)
        f.trv1.Nodes(1).Checked = True
        f.Close()
        f = New frmMerge With {.MdiParent = m}
        f.Show()
        Assert.Equal({False, True}, f.trv1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Checked).ToArray)
        m.Close()
    End Sub

    <Fact>
    Public Sub SqlServerSourceAsksForItsServerAndAddsNothingWhenCancelled()
        TestDb.Fresh()
        Dim m As Form = Mdi()
        Dim f As New frmMerge With {.MdiParent = m}
        f.Show()
        ' Choosing the database option and confirming with no server name brings the message
        ' asserted below.
        OnOpen("frmSetSQL", Sub(d)
                                Dim q As frmSetSQL = CType(d, frmSetSQL)
                                q.r_database.PerformClick()
                                q.Button2.PerformClick()
                            End Sub)
        f.Button4.PerformClick()
        ' No Wait here: the message box opens while Button4's dialog runs, and the timer closes it
        ' inside that dialog's loop, before PerformClick returns.
        Assert.Equal({"Введите имя SQL сервера."}, Msgs.ToArray)
        Assert.Equal(0, f.trv1.Nodes.Count)
        Assert.Equal("0", tblCommand1("select count(*) from tblFiles"))
        m.Close()
    End Sub

    <Fact>
    Public Sub MergingModelsMovesTheirDevicesToTheChosenOne()
        TestDb.Fresh()
        tblCommand(Icon("tblSprType", "fldKodType, fldNameType", "'t1', 'Принтер'", "fldIcoType"))
        ' Two spellings of one model and a third model; the device uses the second spelling.
        Model("m1", "t1", "HP 1010", 0)
        Model("m2", "t1", "HP-1010", 0)
        Model("m3", "t1", "HP 2020", 0)
        Device("d1", "t1", "m2", "S-1", "I-1")
        Dim m As Form = Mdi()
        Dim f As New frmMergeModel With {.MdiParent = m}
        f.Show()
        Dim n As Func(Of String, TreeNode) = Function(t) f.trv1.Nodes.Cast(Of TreeNode).Single(Function(x) x.Text = t)
        ' The selected node is the model the other ticked models merge into.
        f.trv1.SelectedNode = n("HP 1010")
        n("HP 1010").Checked = True
        f.Button1.PerformClick()
        Wait(Function() Msgs.Count > 0)
        Assert.Equal({"Для объединения должны быть отмечены несколько моделей устройств."}, Msgs.ToArray)
        n("HP-1010").Checked = True
        f.Button1.PerformClick()
        ' The device moves to m1, the selected model. m2 is gone while m1 and m3 remain, since the
        ' Where keeps only keys still found in tblSprModel.
        Assert.Equal("m1", tblCommand1("select fldKodModel from tblDevice where fldKodDevice='d1'"))
        Assert.Equal("m1,m3", String.Join(",", {"m1", "m2", "m3"}.Where(Function(k) tblCommand1("select fldKodModel from tblSprModel where fldKodModel='" & k & "'") = k)))
        ' With no kind of device chosen, choosing a model fails nothing.
        f.lsv1.SelectedItems.Clear()
        ' With the device-kind list cleared, selecting a model must still take effect without an
        ' error.
        f.trv1.SelectedNode = n("HP 2020")
        Assert.Same(n("HP 2020"), f.trv1.SelectedNode)
        m.Close()
    End Sub

    ' Devices from an import file (frmImport's "To compare devices") of a new kind but of a model already listed are added
    ' with that model, and no second model of the same name is made.
    <Fact>
    Public Sub ImportedDeviceOfANewKindTakesTheModelAlreadyListed()
        TestDb.Fresh()
        AddShopAndSite()
        Person("e1", "Иванов И.И.")
        tblCommand(Icon("tblSprType", "fldKodType, fldNameType", "'t1', 'Принтер'", "fldIcoType"))
        Model("m1", "t1", "HP 1010", 0)
        ' Globals the compare form uses for the new device: place, person, depot, firm chain, the
        ' supplier and other codes, and both dates.
        strKodPlace = "xxx" : strKodPeople = "e1" : strKodDepot = "xxx"
        strKodFirm = "1" : strKodShop = "s1" : strKodSite = "t1"
        PKodSupplier = "1" : PKodPayer = "1" : PKodAdd = "1" : PKodPlacing = "1" : PKodState = "1" : PKodDriver = "1" : PKodLiquidate = "1"
        PDatePost = Today : PDatePlacing = Today
        ImgProg = New ImageList
        ImgProg.Images.Add(New Drawing.Bitmap(16, 16))
        ProgTree = New TreeView
        ' The imported device names kind "МФУ", which isn't in tblSprType, but model "HP 1010",
        ' which m1 already is under "Принтер".
        ProgTree.Nodes.Add(New MytreeNode With {.Text = "HP 1010", .NameCorp = "HP", .NameType = "МФУ", .NameModel = "HP 1010", .SerNom = "S-9", .Note = "", .ImageIndex = 0})
        Dim m As Form = Mdi()
        Dim f As New frmCompareDevice With {.MdiParent = m}
        f.Show()
        f.MenuItem3.PerformClick()
        Assert.Equal("m1", tblCommand1("select fldKodModel from tblDevice where fldSerNom='S-9'"))
        Assert.Equal("1", tblCommand1("select count(*) from tblSprModel where fldNameModel='HP 1010'"))
        m.Close()
        ' The shared tree and image list are cleared so later tests don't see them.
        ProgTree = Nothing : ImgProg = Nothing
    End Sub

    <Fact>
    Public Sub ImportJournalListsTheTickedMessagesOfThePeriod()
        TestDb.Fresh()
        ' Each string is key=message. Two rows share a message, so the period window offers two
        ' kinds, and fldChange is now, so all rows fall in the period.
        For Each r As String In {"i1=Добавлено устройство", "i2=Добавлено устройство", "i3=Модель не найдена"}
            tblCommand("insert into tblImportMag (fldKodImportMag, fldKodMgEvent, fldKodPeople, fldKodPlace, fldMgMessage, fldChange, fldUser, fldOperator) values ('" & r.Split("="c)(0) & "', '1', 'xxx', 'xxx', '" & r.Split("="c)(1) & "', '" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "', 'Администратор', 'tester')")
        Next
        Dim m As Form = Mdi()
        Dim kinds As String() = Nothing
        OnOpen("frmPeriodImpMag", Sub(d)
                                      Dim p As frmPeriodImpMag = CType(d, frmPeriodImpMag)
                                      kinds = p.trv2.Nodes.Cast(Of TreeNode).Select(Function(x) x.Text).ToArray
                                      ' Ticking the first kind and pressing Button4 opens the
                                      ' journal with the two rows of that message.
                                      p.trv2.Nodes(0).Checked = True
                                      p.Button4.PerformClick()
                                  End Sub)
        Dim f As New frmPeriodImpMag
        ' ShowDialog blocks here; the pending action runs inside its modal loop.
        f.ShowDialog(m)
        Assert.Equal({"Добавлено устройство", "Модель не найдена"}, kinds)
        Dim j As frmMagazineImport = m.MdiChildren.OfType(Of frmMagazineImport).Single
        Assert.Equal(2, j.lsv1.Items.Count)
        ' An entry with no devices or programs left over says so.
        j.lsv1.Items(0).Selected = True
        ' These rows carry no left-over devices or programs, so the detail view only reports that.
        j.MenuItem2.PerformClick()
        Wait(Function() Msgs.Count > 0)
        Assert.Equal({"Данных нет."}, Msgs.ToArray)
        m.Close()
    End Sub

    <Fact>
    Public Sub ImportSettingsAreAddedAndAColumnThatIsNoNumberIsKeptAsZero()
        TestDb.Fresh()
        Dim m As Form = Mdi()
        Dim f As New frmCfk With {.MdiParent = m}
        f.Show()
        ' t_ColumnRasd1 is text: a number is stored as is, and anything else becomes 0.
        f.t_Name.Text = "Отчёт A" : f.t_ColumnRasd1.Text = "3"
        f.Button1.PerformClick()
        f.t_Name.Text = "Отчёт B" : f.t_ColumnRasd1.Text = "три"
        f.Button1.PerformClick()
        Assert.Equal(2, f.trv1.Nodes(0).Nodes.Count)
        Assert.Equal("3", tblCommand1("select fldColumnRasd1 from tblCfk where fldName='Отчёт A'"))
        Assert.Equal("0", tblCommand1("select fldColumnRasd1 from tblCfk where fldName='Отчёт B'"))
        ' A group of the report and two of its fields: the serial and the model. The key the group is given first is
        ' taken already (two keys made in one second can be alike), so it is saved under another, and its fields too.
        f.t_nameGr.Text = "Мониторы" : f.t_Gr.Text = "[Monitor]"
        ' Waits for a fresh second, so the key worked out here and the key the form makes fall in
        ' the same second.
        Dim s As Date = TimeOfDay
        While TimeOfDay = s : Threading.Thread.Sleep(5) : End While
        ' Rnd(-1) then Randomize(7) restarts the generator at a fixed sequence. The key is built
        ' from its first number, then the generator is reset again, so the form's first Rnd gives
        ' the same number and its first key is already taken.
        Rnd(-1) : Randomize(7)
        Dim taken As String = CStr(Today) + CStr(TimeOfDay) + Trim(Str(CInt(Int(99 * Rnd() + 1))))
        Rnd(-1) : Randomize(7)
        ' Placeholder row holding the taken key; its other fields are dummies.
        tblCommand("insert into tblImportGr (fldKodGr, fldKodCfk, fldGr, fldNameGr, fldKodGr1) values ('" & taken & "', 'x', 'x', 'x', 'xxx')")
        f.Button3.PerformClick()
        For Each p As String In {"2=Серийный номер", "1=Модель"}
            ' Each entry is combo index=field name, and both fields read column 2.
            f.cmb2.SelectedIndex = CInt(p.Split("="c)(0)) : f.txt_par.Text = p.Split("="c)(1) : f.t_ColumnPar.Text = "2"
            f.Button7.PerformClick()
        Next
        Assert.Equal(2, f.lsv1.Items.Count)
        ' Both fields land under report B's group, whichever key the group was saved under.
        Assert.Equal("2", tblCommand1("select count(*) from tblImportPar, tblImportGr, tblCfk where tblImportPar.fldKodGr=tblImportGr.fldKodGr and tblImportGr.fldKodCfk=tblCfk.fldKodCfk and tblCfk.fldName='Отчёт B' and tblImportGr.fldNameGr='Мониторы'"))
        ' The group captured (Захватить объект) and moved (Переместить в контейнер) into itself stays where it was.
        Dim mon As TreeNode = f.trv2.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Мониторы")
        f.trv2.SelectedNode = mon
        ' MenuItem1 captures the selected group, and item_move moves it into the selected node,
        ' which is the group itself.
        f.MenuItem1.PerformClick()
        f.item_move.PerformClick()
        Assert.Contains(mon, f.trv2.Nodes.Cast(Of TreeNode))
        ' The group's parent key stays 'xxx'; the move changed nothing in tblImportGr.
        Assert.Equal("xxx", tblCommand1("select fldKodGr1 from tblImportGr where fldNameGr='Мониторы'"))
        m.Close()
    End Sub

End Class
