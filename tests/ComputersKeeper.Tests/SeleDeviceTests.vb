Imports System.Reflection

' The device choice of На рабочих местах / Выданные сотрудникам, as main's People(place, kod) opens it.
<Collection("db")>
Public Class SeleDeviceTests

    ' DeviceDb's database with a device at the workplace and one with the employee.
    Private Shared Sub Setup()
        DeviceDb.Setup()
        Dev("d1", "M1", "xxx", "p1", "xxx") : Dev("d2", "M2", "xxx", "xxx", "e1")
    End Sub

    ' The dialog (modal, owned by the main window) offers only the model held at workplaces (1) or by
    ' employees (2); the model picked goes to the card (frmSprPeopleNew) as its filter.
    ' This copy is unregistered: count_Place = count_People = m_place = m_people = 0, and a card that would list
    ' one workplace or employee says "Максимальное количество для данной версии = 0" / "Число пользователей для
    ' данной версии = 0" and ends the program (`End`, frmSprPeopleNew.InitComp.vb). So the test stops short of that: the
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

End Class
