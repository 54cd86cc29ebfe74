Imports System.Reflection

' Issue 13, job 2 (На рабочих местах / Выданные сотрудникам, as main's People(place, kod) opens them) and job 7 (Корзина устройств).
<Collection("db")>
Public Class SeleDeviceTests

    Private Const Ico As String = "X'89504E470D0A1A0A0000000D4948445200000001000000010802000000907753DE0000000C49444154789C63F8FFFF3F0005FE02FE0DEF46B80000000049454E44AE426082'"
    Private Const BF As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ' A depot, a workplace, an employee, two device types with a model each, a device at the workplace and one with
    ' the employee, rows put straight into the database as an import does; signed in as the administrator.
    Private Shared Sub Setup()
        TestDb.Fresh()
        NameGr = Str_Name_Adm : KodGr = "1" : PEnableShow = True : PEnableMod = True : PEnableDele = True
        strWhere = ""
        tblCommand("update tblSprFirm set fldName='Фирма', fldIconFirm=" & Ico & " where fldKodFirm='1'")
        tblCommand("insert into tblSprShop (fldKodShop, fldName, fldKodFirm, fldIcoShop) values ('s1', 'Отдел', '1', " & Ico & ")")
        tblCommand("insert into tblSite (fldKodSite, fldNameSite, fldKodShop, fldKodFirm, fldIconSite) values ('t1', 'Участок', 's1', '1', " & Ico & ")")
        tblCommand("insert into tblSprPlace (fldKodPlace, fldName, fldKodFirm, fldKodShop, fldKodSite, fldKodPeople, fldKodDomain, fldHar, fldAdr, fldNetName, fldNote, fldIconPlace) values ('p1', 'Кабинет 1', '1', 's1', 't1', 'xxx', '1', '', '', '', '', " & Ico & ")")
        tblCommand("insert into tblSprPeople (fldKodPeople, fldFio, fldKodFirm, fldKodShop, fldKodSite, fldKodPlace, fldKodDomain, fldDol, fldAdr, fldPhone, fldTn, fldNetName, fldNote, fldIco) values ('e1', 'Иванов И.И.', '1', 's1', 't1', 'xxx', '1', '', '', '', '', '', '', " & Ico & ")")
        tblCommand("insert into tblSprType (fldKodType, fldNameType, fldIcoType) values ('T1', 'Системный блок', " & Ico & ")")
        tblCommand("insert into tblSprType (fldKodType, fldNameType, fldIcoType) values ('T2', 'Монитор', " & Ico & ")")
        tblCommand("insert into tblSprModel (fldKodModel, fldKodType, fldNameModel, fldKodCorp, fldKodEdizm, fldCapacity, fldIcoModel) values ('M1', 'T1', 'Корпус A', '1', '1', 0, " & Ico & ")")
        tblCommand("insert into tblSprModel (fldKodModel, fldKodType, fldNameModel, fldKodCorp, fldKodEdizm, fldCapacity, fldIcoModel) values ('M2', 'T2', 'LCD 19', '1', '1', 0, " & Ico & ")")
        Dev("d1", "M1", "p1", "xxx") : Dev("d2", "M2", "xxx", "e1")
    End Sub

    ' A device row as the forms write one (DevicesTests.Dev), at a workplace or with an employee.
    Private Shared Sub Dev(ByVal kod As String, ByVal model As String, ByVal place As String, ByVal people As String)
        tblCommand("insert into tblDevice (fldKodDevice, fldKodType, fldKodModel, fldKodDepot, fldKodPlace, fldKodPeople, fldKodFirm, fldKodShop, fldKodSite, fldKodDevice1, fldKodState, fldKodSupplier, fldKodDriver, fldKodLiquidate, fldKodPlacing, fldKodDeviceOld, fldKodAdd, fldKodPayer, fldSerNom, fldInvNom, fldDatePost, fldDatePlacing, fldPrice, fldCourseU, fldPriceU, fldUser, fldOperator, fldChange) values ('" &
                   kod & "', 'T" & model.Substring(1) & "', '" & model & "', 'xxx', '" & place & "', '" & people & "', 'xxx', 'xxx', 'xxx', 'xxx', '1', '1', '1', '1', '1', 'xxx', '1', '1', 'SN-" & kod & "', 'INV-" & kod & "', '2024-01-10 00:00:00', '2024-01-10 00:00:00', 100, 0, 0, 'Администратор', 'tester', '" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "')")
        tblCommand("update tblDevice set " & String.Join(", ", "WayBillNom WayBillDate BillNom BillDate PayNom PayDate GarNom GarDate GarPeriod GarTo MakeDate Liquidate FioPlacing Prof Note".Split(" "c).Select(Function(c) "fld" & c & "=' '")) & " where fldKodDevice='" & kod & "'")
    End Sub

    Private Shared Function Ctl(ByVal f As Object, ByVal name As String) As Object
        Dim p As PropertyInfo = f.GetType().GetProperty(name, BF)
        If p IsNot Nothing Then Return p.GetValue(f, Nothing)
        Return f.GetType().GetField(name, BF).GetValue(f)
    End Function

    ' Job 2: the dialog (modal, owned by the main window) offers only the model held at workplaces (1) or by
    ' employees (2); the model picked goes to the card (frmSprPeopleNew) as its filter.
    ' This copy is unregistered: count_Place = count_People = m_place = m_people = 0, and a card that would list
    ' one workplace or employee says "Максимальное количество для данной версии = 0" / "Число пользователей для
    ' данной версии = 0" and ends the program (`End`, frmSprPeopleNew.4.vb). So the test stops short of that: the
    ' device is back in the depot (as another user on the network may do) before "Выбрать", and the card opens
    ' with nothing in it.
    <Fact>
    Public Sub ModelPickedAtWorkplacesOrWithEmployeesFiltersTheCard()
        For Each c In {New With {.Kod = 1, .Dev = "d1", .Type = "Системный блок", .Model = "Корпус A", .Card = "Картотека рабочих мест"},
                       New With {.Kod = 2, .Dev = "d2", .Type = "Монитор", .Model = "LCD 19", .Card = "Картотека сотрудников"}}
            Setup()
            ' The main window and its "Окно" menu, where an MDI child lists itself.
            Dim owner As New Form With {.IsMdiContainer = True}
            WItem = New MenuItem
            owner.Show()
            ' What main.People(c.Kod = 1, c.Kod) sets before it shows the dialog.
            PublicEnablePlace = c.Kod = 1 : PublicEnablePeople = c.Kod = 2
            PublicEnableDepot = False : PublicEnableDevice = False : PublicEnableTree = False
            strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDepot = "xxx" : strKodDevice = "xxx"
            kod_ShowDevice = c.Kod
            Dim sel As New frmShowSeleDevice
            Dim offered As String = "", failure As Exception = Nothing
            Dim tm As New Timer With {.Interval = 100}
            AddHandler tm.Tick, Sub()
                                    tm.Stop()
                                    Try
                                        Dim trv1 As TreeView = Ctl(sel, "trv1")
                                        offered = String.Join(";", trv1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text.Trim & "/" & String.Join(",", n.Nodes.Cast(Of TreeNode).Select(Function(m) m.Text.Trim))))
                                        trv1.Nodes(0).Nodes(0).Checked = True
                                        tblCommand("update tblDevice set fldKodDepot='1', fldKodPlace='xxx', fldKodPeople='xxx' where fldKodDevice='" & c.Dev & "'")
                                        CType(Ctl(sel, "btn1"), Button).PerformClick()
                                    Catch ex As Exception
                                        failure = ex : sel.Close()
                                    End Try
                                End Sub
            tm.Start()
            ' Should the card find a holder after all, its licence message is closed rather than left to hang the run
            ' (the program then ends, and so does the run).
            Dim guard As New Timer With {.Interval = 500}
            AddHandler guard.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.Contains("MessageBox")).ToArray
                                           f.Close()
                                       Next
                                   End Sub
            guard.Start()
            sel.ShowDialog(owner)
            guard.Stop()
            sel.Dispose()
            kod_ShowDevice = 0
            Assert.Null(failure)
            Assert.Equal(c.Type & "/" & c.Model, offered)
            Assert.Equal("", strWhere)
            Dim card As frmSprPeopleNew = owner.MdiChildren.OfType(Of frmSprPeopleNew).Single
            Assert.StartsWith(c.Card, card.Text)
            Assert.Equal(0, card.trv1.Nodes.Count)
            owner.Close()
        Next
    End Sub

    ' Answers the next message box with the button that gives r.
    Private Shared Sub Answer(ByVal r As DialogResult)
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType.Name.Contains("MessageBox"))
                                If f Is Nothing Then Exit Sub
                                tm.Stop() : tm.Dispose()
                                Dim b As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(x) x.DialogResult = r)
                                If b IsNot Nothing Then b.PerformClick() Else f.DialogResult = r
                            End Sub
        tm.Start()
    End Sub

    ' Job 7 with two devices at once: the workplace's and the employee's devices, deleted to the bin, are restored
    ' together to where they were, then (deleted again) purged together; each time the list empties and the bin,
    ' reopened, is empty.
    <Fact>
    Public Sub RecycleBinRestoresAndPurgesTwoDevicesAtOnce()
        Setup()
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
                                           f.GetType.GetMethod(button, BF).Invoke(f, {Nothing, EventArgs.Empty})
                                           Assert.Equal(0, lsv.Items.Count)
                                           f.Close()
                                           f = New frmRecycleDevice
                                           Assert.Equal(0, CType(Ctl(f, "lsvDevice"), ListView).Items.Count)
                                           f.Dispose()
                                       End Sub
        bin("Button8_Click")
        Dim holder As Func(Of String, String) = Function(k) tblCommand1("select fldKodPlace || '|' || fldKodPeople || '|' || fldKodDepot from tblDevice where fldKodDevice='" & k & "'")
        Assert.Equal("p1|xxx|xxx", holder("d1"))
        Assert.Equal("xxx|e1|xxx", holder("d2"))
        bin("Button9_Click")
        Assert.Equal("0", tblCommand1("select count(*) from tblDevice"))
        Assert.Equal("0", tblCommand1("select count(*) from tblRecycleDevice"))
    End Sub

End Class
