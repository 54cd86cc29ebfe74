' Goods: arrivals (Картотека поступлений), stock in depots (На складе), goods issued and their moves.
<Collection("db")>
Public Class GoodsTests
    Implements IDisposable

    ''' <summary>
    ''' An SQL blob literal (X'...') put into every icon column of the seed rows, so no inserted
    ''' reference row leaves its icon empty.
    ''' </summary>
    Private Const Ico As String = "X'89504e470d0a1a0a0000000d494844520000001000000010080200000090916836000000144944415478da63f84f226018d530aa61f86a0000afadfd1f6de8a0ca0000000049454e44ae426082'"
    ''' <summary>
    ''' The MDI parent made in Seed and set as MainF; the tests find the lists the code under test
    ''' opens through mdi.MdiChildren, and Dispose closes it.
    ''' </summary>
    Private mdi As Form
    ''' <summary>
    ''' Holds the first failure seen inside a timer tick: an exception from an OnOpen action, or the
    ''' text of a message box the guard had to close. An exception thrown in a tick never reaches
    ''' the test method, so each test checks Assert.Null(failed) after the step that shows dialogs.
    ''' </summary>
    Private failed As Exception
    ''' <summary>
    ''' Started at the end of Seed and stopped first in Dispose.
    ''' </summary>
    Private guard As Timer

    ' A depot, a supplier, a workplace, an employee, a device and two kinds of goods, rows a card would add.
    Private Sub Seed()
        ' The counts asserted later, such as count(*) being 1 or 2, only add up if the database
        ' holds just what this Seed and the test insert.
        TestDb.Fresh()
        ' Cleared so that Assert.Null(failed) reflects only the dialogs of the current test.
        failed = Nothing
        ' Globals the forms under test read are set before any of them is built.
        NameGr = Str_Name_Adm : KodGr = "1" : Lang = "1" : PEnableShow = True
        ' The codes must match across statements: models point to types T1/T2, the workplace P1 to
        ' SH1 and ST1, the employee W1 to P1, and the devices to DT and DM. 'xxx' fills a code
        ' that does not apply, as in Batch. DV sits in depot D1, DW is held by W1 and DP is at P1;
        ' later tests pick exactly these nodes.
        For Each s As String In {
            "insert into tblSprDepot (fldKodDepot, fldName) values ('D1', 'Главный склад')",
            "insert into tblSprDepot (fldKodDepot, fldName) values ('D2', 'Второй склад')",
            "insert into tblSprSupplier (fldKodSupplier, fldName) values ('S1', 'Поставщик')",
            "insert into tblEdizm (fldKodEdizm, fldName) values ('E1', 'шт.')",
            "insert into tblTypeOutlay (fldKodTypeOutlay, fldNameTypeOutlay, fldIcoTypeOutlay) values ('T1', 'Картриджи', " & Ico & ")",
            "insert into tblTypeOutlay (fldKodTypeOutlay, fldNameTypeOutlay, fldIcoTypeOutlay) values ('T2', 'Бумага', " & Ico & ")",
            "insert into tblModelOutlay (fldKodModelOutlay, fldKodTypeOutlay, fldNameModelOutlay, fldIcoModelOutlay) values ('M1', 'T1', 'HP 12A', " & Ico & ")",
            "insert into tblModelOutlay (fldKodModelOutlay, fldKodTypeOutlay, fldNameModelOutlay, fldIcoModelOutlay) values ('M2', 'T2', 'A4', " & Ico & ")",
            "insert into tblSprShop (fldKodShop, fldKodFirm, fldName, fldIcoShop) values ('SH1', '1', 'Отдел', " & Ico & ")",
            "insert into tblSite (fldKodSite, fldKodShop, fldKodFirm, fldNameSite, fldIconSite) values ('ST1', 'SH1', '1', 'Участок', " & Ico & ")",
            "insert into tblSprPlace (fldKodPlace, fldKodFirm, fldKodShop, fldKodSite, fldName, fldIconPlace) values ('P1', '1', 'SH1', 'ST1', 'Место 1', " & Ico & ")",
            "insert into tblSprPeople (fldKodPeople, fldKodFirm, fldKodShop, fldKodSite, fldKodPlace, fldFio, fldIco) values ('W1', '1', 'SH1', 'ST1', 'P1', 'Иванов', " & Ico & ")",
            "insert into tblSprType (fldKodType, fldNameType, fldIcoType) values ('DT', 'Принтер', " & Ico & ")",
            "insert into tblSprModel (fldKodModel, fldKodType, fldNameModel, fldIcoModel) values ('DM', 'DT', 'LaserJet', " & Ico & ")",
            "update tblSprState set fldR=0, fldG=0, fldB=0, fldColor=0",
            "insert into tblDevice (fldKodDevice, fldKodType, fldKodModel, fldKodState, fldKodDepot, fldKodPlace, fldKodPeople, fldKodDevice1, fldRas) values ('DV', 'DT', 'DM', '1', 'D1', 'xxx', 'xxx', 'xxx', 1)",
            "insert into tblDevice (fldKodDevice, fldKodType, fldKodModel, fldKodState, fldKodDepot, fldKodPlace, fldKodPeople, fldKodDevice1, fldRas) values ('DW', 'DT', 'DM', '1', 'xxx', 'xxx', 'W1', 'xxx', 1)",
            "insert into tblDevice (fldKodDevice, fldKodType, fldKodModel, fldKodState, fldKodDepot, fldKodPlace, fldKodPeople, fldKodDevice1, fldRas) values ('DP', 'DT', 'DM', '1', 'xxx', 'P1', 'xxx', 'xxx', 1)"}
            ' Each statement is run on its own, in list order.
            tblCommand(s)
        Next
        ' Later tests assert on mdi.MdiChildren, so lists the code under test opens in the main
        ' window must land here.
        mdi = New Form With {.IsMdiContainer = True}
        ' A fresh MenuItem per test; Dispose closes the child lists while this one is still in
        ' place.
        WItem = New MenuItem
        MainF = mdi
        ' Shown so the MDI children opened later can be shown.
        mdi.Show()
        ' A message nobody waits for is closed after a while and fails the test instead of hanging it.
        guard = New Timer With {.Interval = 3000}
        ' The guard's 3000 ms interval is far longer than the 50 ms of OnMessage, so a box a test
        ' expects is taken by OnMessage first. Only a box nobody waits for reaches this handler.
        AddHandler guard.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name = "MessageBoxForm").ToArray
                                       ' The text comes from a non-public field read by
                                       ' reflection. Only the first text is kept, so an earlier
                                       ' failure is not overwritten by later boxes.
                                       If failed Is Nothing Then failed = New Exception(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                       ' Closing the box ends its modal loop, so the code that
                                       ' showed it returns and the test goes on instead of
                                       ' hanging.
                                       f.Close()
                                   Next
                               End Sub
        guard.Start()
    End Sub

    ' The main window and the lists left in it close while their window menu is still this test's.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopped before the window closes so no tick runs against forms being torn down.
        guard.Stop()
        ' Closing the MDI parent also closes the child lists still open in it.
        mdi.Close()
    End Sub

    ' Runs act on the first shown form of type T once it opens (a dialog the code under test shows).
    Private Sub OnOpen(Of T As Form)(ByVal act As Action(Of T))
        ' This is a WinForms timer, whose ticks run on the UI thread whenever messages are pumped,
        ' including inside a modal dialog's loop. The caller must therefore register OnOpen before
        ' the click that shows the dialog; the action then runs while that click is still blocked.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                ' Only a visible form counts, so a form of type T that is merely
                                ' built, or is closing, is not acted on.
                                Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                ' Until a matching form appears, each tick does nothing.
                                If f IsNot Nothing Then
                                    ' Stopped before act runs, because act may click buttons that
                                    ' pump messages again; a running timer would then call act a
                                    ' second time on the same form.
                                    tm.Stop()
                                    Try
                                        ' The action may register further OnOpen or OnMessage
                                        ' handlers and click a button that opens a nested dialog.
                                        act(f)
                                    Catch ex As Exception
                                        ' The exception is kept for the test to assert on.
                                        failed = ex
                                        ' The dialog is closed so its modal call returns and the
                                        ' test is not left waiting.
                                        f.Close()
                                    End Try
                                End If
                            End Sub
        ' From here the timer polls every 50 ms.
        tm.Start()
    End Sub

    ' Closes the next message box and keeps its text.
    Private Function OnMessage() As Func(Of String)
        ' Stays Nothing until a box has been seen, so calling the returned function too early
        ' gives Nothing.
        Dim text As String = Nothing
        ' This is one-shot. Call OnMessage before the action that shows the box, then read the
        ' result afterwards. A test that expects two boxes calls it twice.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                ' Matched by the type name, as the guard does, and only once
                                ' visible.
                                Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType.Name = "MessageBoxForm" AndAlso x.Visible)
                                If f IsNot Nothing Then
                                    tm.Stop()
                                    ' The box's private text field is read by reflection, because
                                    ' the box offers no public way to get it.
                                    text = CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                                    f.Close()
                                End If
                            End Sub
        tm.Start()
        ' The lambda closes over text, so it returns whatever the tick has stored by the time it
        ' is called.
        Return Function() text
    End Function

    ' A batch of a kind already received and put somewhere (depot, workplace, employee or device), as the card leaves it.
    Private Sub Batch(ByVal kod As String, ByVal typ As String, ByVal q As Integer, ByVal depot As String, ByVal place As String, ByVal people As String, ByVal device As String, Optional ByVal n As Integer = 20)
        ' Keys are padded with zeros to n characters. With Batch("MO1", ...) the arrival key is
        ' "AMO10000000000000000" and the motion key "MO100000000000000000", both 20 long. The
        ' tests' asserts spell out these padded forms.
        Dim a As String = ("A" & kod).PadRight(n, "0"c)
        kod = kod.PadRight(n, "0"c)
        ' Dated today at midnight, so a period ending today covers it, while a period ending 10 or
        ' 30 days ago leaves it out.
        Dim d As String = Today.ToString("yyyy-MM-dd") & " 00:00:00"
        ' Every batch costs 100 a unit, so its sum is q*100 (4 units give 400). Its rest is 0: the
        ' whole quantity already sits in the one motion row below. RestNeverGoesBelowZero relies
        ' on that zero rest.
        tblCommand("insert into tblArrivalOutlay (fldKodArrivalOutlay, fldKodTypeOutlay, fldKodModelOutlay, fldKodSupplier, fldKodEdizm, fldKodPayer, fldKodAdd, fldQuantity, fldRest, fldPrice, fldSum, fldDate, fldBillNom, fldBillDate, fldWayBillNom, fldWayBillDate, fldPayNom, fldPayDate, fldNote, fldCourseU, fldPriceU) values ('" & a & "', 'T" & typ & "', 'M" & typ & "', 'S1', 'E1', '1', '1', " & q & ", 0, 100, " & q * 100 & ", '" & d & "', '', '', '', '', '', '', '', 0, 0)")
        ' The single motion row carries the full quantity q at the depot, workplace, employee or
        ' device given; the other three codes are 'xxx'.
        tblCommand("insert into tblMotionOutlay (fldKodMotion, fldKodArrivalOutlay, fldDateMotion, fldKodDepot, fldKodPlace, fldKodPeople, fldKodDevice, fldQMotion, fldSMotion, fldPrice2, fldPrice3, fldUser) values ('" & kod & "', '" & a & "', '" & d & "', '" & depot & "', '" & place & "', '" & people & "', '" & device & "', " & q & ", 0, 0, 0, 'Администратор')")
    End Sub

    ' Selects the first node of a tree (at any depth) that matches, as a click on it does.
    Private Function Pick(ByVal t As TreeView, ByVal match As Func(Of TreeNode, Boolean)) As TreeNode
        ' The walk is pre-order and depth-first: a node is added before its children, so First
        ' finds the topmost match.
        Dim all As New List(Of TreeNode)
        Dim walk As Action(Of TreeNodeCollection) = Sub(ns)
                                                        For Each n As TreeNode In ns
                                                            all.Add(n) : walk(n.Nodes)
                                                        Next
                                                    End Sub
        walk(t.Nodes)
        ' First throws if no node matches, which fails the test at once.
        Dim found As TreeNode = all.First(match)
        ' Setting SelectedNode raises the tree's selection events as a click would; callers then
        ' press the dialog's menu item.
        t.SelectedNode = found
        Return found
    End Function

    Private Function Scalar(ByVal sql As String) As String
        ' Returns the result as a string, so the asserts compare text such as "6", not numbers.
        Return tblCommand1(sql)
    End Function

    ' Картотека поступлений: two arrivals; a hand-over above the rest is refused, a part of one goes to a depot.
    <Fact>
    Public Sub ArrivalIsRecordedAndPartHandedToADepot()
        Seed()
        Dim fs As New frmShowArr
        fs.Show(mdi)
        ' The button opens the arrival card as an MDI child of mdi; Single fails if none or more
        ' than one is open.
        fs.Button1.PerformClick()
        Dim fa As frmArrivalOutlay = mdi.MdiChildren.OfType(Of frmArrivalOutlay).Single
        For Each g In {New With {.T = "T1", .M = "M1", .N = "Картриджи", .Q = "10", .S = "1000", .Bill = "B-1"},
                       New With {.T = "T2", .M = "M2", .N = "Бумага", .Q = "5", .S = "250", .Bill = "B-2"}}
            ' Type and model codes go into the Tag properties, matching the seeded T1/M1 and T2/M2
            ' rows.
            fa.txtType.Tag = g.T : fa.txtType.Text = g.N : fa.txtModel.Tag = g.M : fa.txtModel.Text = g.M
            fa.cmbSupp.SelectedIndex = fa.cmbSupp.Items.IndexOf("Поставщик")
            ' Price is sum over quantity: 1000/10 = 100 and 250/5 = 50.
            fa.txtQuantity.Text = g.Q : fa.txtSum.Text = g.S : fa.txtPrice.Text = CStr(CDbl(g.S) / CDbl(g.Q))
            fa.txtBillNom.Text = g.Bill : fa.txtPayNom.Text = "П-" & g.Bill
            fa.btnAdd.PerformClick()
        Next
        Assert.Equal("2", Scalar("select count(*) from tblArrivalOutlay where fldKodSupplier='S1'"))
        Dim arr As String = Scalar("select fldKodArrivalOutlay from tblArrivalOutlay where fldBillNom='B-1'")

        ' 12 is above the rest of 10: the dialog says so and keeps the rest; then 4 go to the second depot.
        Dim msg As Func(Of String) = Nothing
        ' Registered before the click on the menu item below, because that click shows the depot
        ' dialog modally.
        OnOpen(Of frmSelectDepot)(Sub(d)
                                      TypeOver(d.txtQ, "12")
                                      ' Registered inside the dialog, just before the handler that
                                      ' shows the box, so the guard never sees it.
                                      msg = OnMessage()
                                      ' The private Leave handler is invoked directly; Leave does
                                      ' not fire when the box never held focus.
                                      d.GetType.GetMethod("txtQ_Leave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {d.txtQ, EventArgs.Empty})
                                      ' 12 is above the rest of 10, so the box is set back to the
                                      ' rest.
                                      Assert.Equal("10", d.txtQ.Text)
                                      d.txtQ.Text = "4"
                                      d.cmbDepot.SelectedIndex = d.cmbDepot.Items.IndexOf("Второй склад")
                                      d.Button1.PerformClick()
                                  End Sub)
        ' The list item is found by its Tag, the arrival key read back for bill B-1.
        fa.lsv1.Items.Cast(Of ListViewItem).First(Function(i) i.Tag = arr).Selected = True
        fa.itemDepot.PerformClick()
        Assert.Null(failed)
        Assert.StartsWith("Количество не может превышать остаток", msg())
        ' The rest drops from 10 to 6 after 4 go to D2.
        Assert.Equal("6", Scalar("select fldRest from tblArrivalOutlay where fldKodArrivalOutlay='" & arr & "'"))
        Assert.Equal("4", Scalar("select fldQMotion from tblMotionOutlay where fldKodArrivalOutlay='" & arr & "' and fldKodDepot='D2'"))
        fa.Close()

        ' The card below reads this global when it is built, so its dataset is filled without
        ' showing it.
        strKodArrivalOutlay = arr
        Dim card As New frmShowArrivalOutlay1
        Dim t As DataRow = card.Ds_showArrivalOutlay1.tblArrivalOutlay(0)
        Assert.Equal("B-1", t("fldBillNom"))
        Assert.Equal("Поставщик", t("fldName"))
        Assert.Equal(6.0, CDbl(t("fldRest")))
        card.Dispose()
    End Sub

    ' На складе: the stock of one kind in a depot for a period; part moves to an employee and part to a device, and the
    ' batch goes down each time. A quantity above the batch typed in is refused (by the item and by Tab), the box back at 10.
    <Fact>
    Public Sub StockOfADepotIsMovedToAnEmployeeAndADevice()
        Seed()
        ' Both batches are in D1; only the kind chosen in trv1 below is listed.
        Batch("MO1", "1", 10, "D1", "xxx", "xxx", "xxx")
        Batch("MO2", "2", 5, "D1", "xxx", "xxx", "xxx")
        ' strKodDepot is "xxx" here, while a later test sets it to "D1" before showing the same
        ' form from a card.
        strKodDepot = "xxx"
        Dim fd As New frmShowOutlayDepot
        fd.Show(mdi)
        ' Ticking one kind and one depot leaves a single row, MO1 with 10 units, which Single at
        ' the assert below needs.
        fd.trv1.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Картриджи").Checked = True
        fd.trv2.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Главный склад").Checked = True
        ' The period runs from a week ago to today, covering the batches dated today.
        fd.txt_d_x1.Value = Today.AddDays(-7) : fd.txt_d_x1.Checked = True : fd.txt_d_x2.Value = Today
        fd.Button1.PerformClick()
        Assert.Null(failed)
        Dim fo As frmOutlayDepot = mdi.MdiChildren.OfType(Of frmOutlayDepot).Single
        Assert.Equal("10", fo.lsv1.Items.Cast(Of ListViewItem).Single.SubItems(4).Text)

        Dim msg As Func(Of String) = Nothing
        ' Two refusals are checked with 15 against the 10 in stock: one by the People item, one by
        ' the box's Leave handler. Each puts the box back at 10.
        OnOpen(Of frmMove)(Sub(m)
                               TypeOver(m.txtQ, "15")
                               msg = OnMessage()
                               m.People.PerformClick()
                               Assert.Equal("10", m.txtQ.Text)
                               TypeOver(m.txtQ, "15")
                               ' The second box is only closed; its text is not read.
                               OnMessage()
                               ' Run is the path a Tab out of the box takes.
                               Run(m, "txtQ_Leave")
                               Assert.Equal("10", m.txtQ.Text)
                               m.txtQ.Text = "3"
                               ' Registered before the second People click, which opens the
                               ' employee picker.
                               OnOpen(Of frmShowPeople)(Sub(p)
                                                            Pick(p.trv1, Function(n) CType(n, MTr).KodPeople = "W1")
                                                            p.MenuItem1.PerformClick()
                                                        End Sub)
                               m.People.PerformClick()
                           End Sub)
        fo.lsv1.Items(0).Selected = True
        fo.ItemMove.PerformClick()
        Assert.Null(failed)
        Assert.StartsWith("Количество не может превышать наличие", msg())
        ' 10 - 3 = 7 left in the batch row.
        Assert.Equal("7", fo.lsv1.Items(0).SubItems(4).Text)

        OnOpen(Of frmMove)(Sub(m)
                               m.txtQ.Text = "2"
                               OnOpen(Of frmShowDeviceDepot)(Sub(d)
                                                                 Pick(d.trv2, Function(n) n.Tag = "D1")
                                                                 Pick(d.trv3, Function(n) n.Tag = "DV")
                                                                 d.MenuItem1.PerformClick()
                                                             End Sub)
                               m.deviceDepot.PerformClick()
                           End Sub)
        fo.ItemMove.PerformClick()
        Assert.Null(failed)
        ' 7 - 2 = 5.
        Assert.Equal("5", fo.lsv1.Items(0).SubItems(4).Text)
        ' The source motion row of MO1 itself holds the 5 that remain.
        Assert.Equal("5", Scalar("select fldQMotion from tblMotionOutlay where fldKodMotion='MO100000000000000000'"))
        ' The 3 moved to W1 form a new row of the same arrival, no longer at a depot.
        Assert.Equal("3", Scalar("select fldQMotion from tblMotionOutlay where fldKodArrivalOutlay='AMO10000000000000000' and fldKodPeople='W1' and fldKodDepot='xxx'"))
        Assert.Equal("2", Scalar("select fldQMotion from tblMotionOutlay where fldKodArrivalOutlay='AMO10000000000000000' and fldKodDevice='DV' and fldKodDepot='xxx'"))
        fo.Close()
    End Sub

    ' A whole batch moved to the depot it already sits in is not offered a merge with itself and keeps its quantity.
    <Fact>
    Public Sub StockMovedToItsOwnDepotIsKept()
        Seed()
        Batch("MO1", "1", 10, "D1", "xxx", "xxx", "xxx")
        strKodDepot = "xxx"
        Dim fd As New frmShowOutlayDepot
        fd.Show(mdi)
        fd.trv1.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Картриджи").Checked = True
        fd.trv2.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Главный склад").Checked = True
        fd.txt_d_x1.Value = Today.AddDays(-7) : fd.txt_d_x1.Checked = True : fd.txt_d_x2.Value = Today
        fd.Button1.PerformClick()
        Dim fo As frmOutlayDepot = mdi.MdiChildren.OfType(Of frmOutlayDepot).Single
        OnOpen(Of frmMove)(Sub(m)
                               ' The target depot is D1, the same depot the batch already sits in.
                               m.cmbDepot.SelectedIndex = m.cmbDepot.Items.IndexOf("Главный склад")
                               m.Depot.PerformClick()
                           End Sub)
        fo.lsv1.Items(0).Selected = True
        fo.ItemMove.PerformClick()
        Assert.Null(failed)
        ' The row in D1 still holds the full 10.
        Assert.Equal("10", Scalar("select fldQMotion from tblMotionOutlay where fldKodDepot='D1'"))
        fo.Close()
    End Sub

    ' Goods issued: the lists of a workplace, an employee and a device (frmShow → frmShowOutlay), with a kind that has
    ' none at first; a move from the workplace to a depot and a requisition; a depot's list opened from a card.
    <Fact>
    Public Sub GoodsIssuedAreListedMovedAndRequested()
        Seed()
        ' Kind 1 is issued to a workplace (4), an employee (2) and a device (1). Kind 2 is only in
        ' depot D1 (6), so it is never listed for them.
        Batch("MP", "1", 4, "xxx", "P1", "xxx", "xxx")
        Batch("MW", "1", 2, "xxx", "xxx", "W1", "xxx")
        Batch("MD", "1", 1, "xxx", "xxx", "xxx", "DV")
        Batch("MS", "2", 6, "D1", "xxx", "xxx", "xxx")
        ' A plain form stands in as the owner the lists are shown from.
        Dim card As New Form
        card.Show()
        For Each c In {New With {.Kod = 1, .Place = "P1", .People = "xxx", .Device = "xxx", .Motion = "MP", .Q = "4"},
                       New With {.Kod = 1, .Place = "xxx", .People = "W1", .Device = "xxx", .Motion = "MW", .Q = "2"},
                       New With {.Kod = 3, .Place = "xxx", .People = "xxx", .Device = "DV", .Motion = "MD", .Q = "1"}}
            ' kod_show is 1 for a workplace or employee and 3 for a device; type_Move is set from
            ' it as these forms read it.
            kod_show = c.Kod : type_Move = If(c.Kod = 1, 3, 5)
            strKodPlace = c.Place : strKodPeople = c.People : strKodDevice = c.Device : strKodDepot = "xxx"
            Dim fs As New frmShow
            fs.Show(card)
            ' Only the kind issued to that holder appears in the tree; Бумага sits only in a
            ' depot.
            Assert.Equal({"Картриджи"}, fs.trv1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            fs.txt_d_x1.Value = Today.AddDays(-7) : fs.txt_d_x1.Checked = True : fs.txt_d_x2.Value = Today
            Dim listed As String = Nothing
            Dim motion As String = c.Motion
            ' Registered before Button1 at the end of the loop, which opens the issued-goods list.
            OnOpen(Of frmShowOutlay)(Sub(o)
                                         Dim it As ListViewItem = o.lsv1.Items.Cast(Of ListViewItem).Single
                                         ' Quantity and sum of the single row: "4/400" for the
                                         ' workplace.
                                         listed = it.SubItems(3).Text & "/" & it.SubItems(4).Text
                                         If motion = "MP" Then
                                             ' 3 of the 4 go to the second depot; then an M-11 requisition for what is left.
                                             it.Selected = True
                                             OnOpen(Of frmMove)(Sub(m)
                                                                    m.txtQ.Text = "3"
                                                                    m.cmbDepot.SelectedIndex = m.cmbDepot.Items.IndexOf("Второй склад")
                                                                    m.Depot.PerformClick()
                                                                End Sub)
                                             ' This moves 3 of the 4, so the row's quantity
                                             ' becomes 1.
                                             o.MenuItem2.PerformClick()
                                             listed &= "/" & it.SubItems(3).Text
                                             OnOpen(Of frmArrivalDemand)(Sub(a)
                                                                             ' The requisition's first line (1 left) and its
                                                                             ' recipient are appended, giving "4/400/1/1/Место
                                                                             ' 1".
                                                                             listed &= "/" & a.lsv1.Items(0).SubItems(4).Text & "/" & a.txtTo.Text
                                                                             a.Close()
                                                                         End Sub)
                                             ' The requisition form is opened here.
                                             o.MenuItem5.PerformClick()
                                         End If
                                         ' Closing the list ends its modal call so Button1
                                         ' returns.
                                         o.Close()
                                     End Sub)
            fs.Button1.PerformClick()
            Assert.Null(failed)
            ' For the employee and the device the string is quantity/quantity×100, "2/200" and
            ' "1/100".
            Assert.Equal(If(motion = "MP", "4/400/1/1/Место 1", c.Q & "/" & c.Q & "00"), listed)
            fs.Close()
        Next
        ' The workplace row keeps 1 after the move; the new D2 row holds the 3.
        Assert.Equal("1", Scalar("select fldQMotion from tblMotionOutlay where fldKodMotion='MP000000000000000000'"))
        Assert.Equal("3", Scalar("select fldQMotion from tblMotionOutlay where fldKodArrivalOutlay='AMP00000000000000000' and fldKodDepot='D2'"))

        ' A period before anything was issued to the employee: the form says so and stays open.
        kod_show = 1 : strKodPlace = "xxx" : strKodPeople = "W1" : strKodDevice = "xxx"
        Dim fw As New frmShow
        fw.Show(card)
        ' Registered before the click, whose search finds nothing because every batch is dated
        ' today, outside a period that ends 30 days ago.
        Dim msg As Func(Of String) = OnMessage()
        fw.txt_d_x1.Value = Today.AddDays(-60) : fw.txt_d_x1.Checked = True : fw.txt_d_x2.Value = Today.AddDays(-30)
        fw.Button1.PerformClick()
        Assert.Equal("Выбранные вами товары не найдены.", msg())
        fw.Close()

        ' A depot chosen on a card opens its stock list in the main window.
        strKodDepot = "D1"
        Dim fd As New frmShowOutlayDepot
        fd.Show(card)
        fd.txt_d_x1.Value = Today.AddDays(-7) : fd.txt_d_x1.Checked = True : fd.txt_d_x2.Value = Today
        ' The list opens in mdi even though this form is owned by card.
        fd.Button1.PerformClick()
        Assert.Null(failed)
        ' 6 is the MS batch, the only one in D1.
        Assert.Equal("6", mdi.MdiChildren.OfType(Of frmOutlayDepot).Single.lsv1.Items(0).SubItems(4).Text)
        ' Closing the owner also closes the forms it owns, fd among them.
        card.Close()
    End Sub

    ' A batch all handed over has no rest to hand over again, and its quantity may not drop below what was handed.
    <Fact>
    Public Sub RestNeverGoesBelowZero()
        Seed()
        ' The batch's rest is 0, as Batch always leaves it.
        Batch("R", "1", 10, "D1", "xxx", "xxx", "xxx")
        ' An empty start date leaves the period open at the start, so the batch is listed.
        d_x1 = "" : d_x2 = CStr(Today) : s_where = ""
        Dim fa As New frmArrivalOutlay
        fa.Show()
        Dim msg As Func(Of String) = OnMessage()
        ' With rest 0 nothing can be handed over, and the form says so.
        fa.itemDepot.PerformClick()
        Assert.Equal("Остаток в картотеке нулевой.", msg())
        msg = OnMessage()
        fa.txtQuantity.Text = "8"
        ' 8 is below the 10 already moved, so the save is refused.
        fa.btnSave.PerformClick()
        Assert.Equal("Количество не может быть меньше 10", msg())
        ' Quantity and rest stay 10 and 0.
        Assert.Equal("10/0", Scalar("select fldQuantity from tblArrivalOutlay") & "/" & Scalar("select fldRest from tblArrivalOutlay"))
        ' The refusal adds no motion row.
        Assert.Equal("1", Scalar("select count(*) from tblMotionOutlay"))
        Assert.Null(failed)
        fa.Close()
    End Sub

    ' A batch added with a date after the list's period stays in the list with its data, and is kept.
    <Fact>
    Public Sub ABatchAddedOutsideTheListsPeriodStaysListed()
        Seed()
        ' The list's period ends 10 days ago, while the new batch is dated today.
        d_x1 = CStr(Today.AddDays(-30)) : d_x2 = CStr(Today.AddDays(-10)) : s_where = ""
        Dim fa As New frmArrivalOutlay
        fa.Show()
        fa.txtType.Tag = "T1" : fa.txtType.Text = "Картриджи" : fa.txtModel.Tag = "M1" : fa.txtModel.Text = "HP 12A"
        fa.txtQuantity.Text = "2" : fa.txtSum.Text = "50" : fa.txtNote.Text = "новая"
        fa.btnAdd.PerformClick()
        Assert.Null(failed)
        ' The added batch is still shown even though its date falls outside the period.
        Assert.Equal(1, fa.lsv1.Items.Count)
        fa.txtNote.Text = ""
        ' Deselecting and reselecting reloads the card's fields from the row, so the note cleared
        ' above comes back.
        fa.lsv1.Items(0).Selected = False : fa.lsv1.Items(0).Selected = True
        Assert.Null(failed)
        Assert.Equal("новая", fa.txtNote.Text)
        ' Adding left exactly one row, with no duplicate.
        Assert.Equal("1", Scalar("select count(*) from tblArrivalOutlay"))
        fa.Close()
    End Sub

    ' Each move from a depot writes a motion row for the place, the employee's device or the workplace's device and
    ' lowers the batch it came from; the last move takes the whole rest and rewrites the row. The key is 19
    ' characters long, as the keys the program makes often are.
    <Fact>
    Public Sub AMoveWritesTheMotionAndLowersTheSourceBatch()
        Seed()
        ' With n = 19 the motion key is "K000000000000000000" and the arrival key
        ' "AK00000000000000000".
        Batch("K", "1", 10, "D1", "xxx", "xxx", "xxx", 19)
        Dim kod As String = "K".PadRight(19, "0"c)
        d_x1 = CStr(Today.AddDays(-1)) : d_x2 = CStr(Today) : s_where = "" : strKodDepot = "xxx"
        ' Built directly; it reads the period and depot from the globals just set.
        Dim fo As New frmOutlayDepot
        fo.Show()
        ' The row stays selected for all three moves.
        fo.lsv1.Items(0).Selected = True
        ' The moves take 3 to the workplace, 2 to W1's device and 5 to P1's device: 10 → 7 → 5 →
        ' 0. At 0 the depot list is empty, hence Left "".
        For Each mv In {New With {.Q = "3", .Left = "7"}, New With {.Q = "2", .Left = "5"}, New With {.Q = "5", .Left = ""}}
            Dim q As String = mv.Q
            ' A new handler is registered for each pass, before the ItemMove click that opens the
            ' dialog.
            OnOpen(Of frmMove)(Sub(m)
                                   m.txtQ.Text = q
                                   Select Case q
                                       Case "3"
                                           OnOpen(Of frmShowPlace)(Sub(p)
                                                                       Pick(p.trv1, Function(n) CType(n, MTr).KodPlace = "P1")
                                                                       p.MenuItem1.PerformClick()
                                                                   End Sub)
                                           m.Place.PerformClick()
                                       Case "2"
                                           OnOpen(Of frmShowDevicePeople)(Sub(d)
                                                                              Pick(d.trv2, Function(n) CType(n, MTr).KodPeople = "W1")
                                                                              Pick(d.trv3, Function(n) n.Tag = "DW")
                                                                              d.MenuItem1.PerformClick()
                                                                          End Sub)
                                           m.devicePeople.PerformClick()
                                       Case Else
                                           OnOpen(Of frmShowDivicePlace)(Sub(d)
                                                                             Pick(d.trv2, Function(n) CType(n, MTr).KodPlace = "P1")
                                                                             Pick(d.trv3, Function(n) n.Tag = "DP")
                                                                             d.MenuItem1.PerformClick()
                                                                         End Sub)
                                           m.devicePlace.PerformClick()
                                   End Select
                               End Sub)
            ' Opens the move dialog that the handler above fills in.
            fo.ItemMove.PerformClick()
            Assert.Null(failed)
            Assert.Equal(mv.Left, If(fo.lsv1.Items.Count > 0, fo.lsv1.Items(0).SubItems(4).Text, ""))
        Next
        Assert.Equal("3", Scalar("select fldQMotion from tblMotionOutlay where fldKodPlace='P1'"))
        Assert.Equal("2", Scalar("select fldQMotion from tblMotionOutlay where fldKodDevice='DW'"))
        ' The last move takes the whole rest. The original row keeps its key and now points to DP,
        ' outside any depot, instead of a new row being added.
        Assert.Equal("5", Scalar("select fldQMotion from tblMotionOutlay where fldKodMotion='" & kod & "' and fldKodDevice='DP' and fldKodDepot='xxx'"))
        fo.Close()
    End Sub

    ' The card takes the VAT rate from the settings; the price is the sum (with VAT) over the quantity, and the goods
    ' issued list shows quantity times price.
    <Fact>
    Public Sub SumsWithVatFromTheSettings()
        Seed()
        ' 20 is the VAT rate the card reads; the country and the other rates are set to fixed
        ' values alongside it.
        P_ONDS = 20 : P_ONP = 0 : P_OA = 0 : P_OCountry = "РФ"
        d_x1 = "" : d_x2 = CStr(Today) : s_where = ""
        Dim fa As New frmArrivalOutlay
        fa.Show()
        fa.txtType.Tag = "T1" : fa.txtType.Text = "Картриджи" : fa.txtModel.Tag = "M1" : fa.txtModel.Text = "HP 12A"
        fa.txtQuantity.Text = "3" : fa.txtSum.Text = "100"
        ' Calling the protected OnLeave raises the box's Leave handlers, as tabbing out would, so
        ' the card recomputes from the sum before Add.
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fa.txtSum, {EventArgs.Empty})
        fa.btnAdd.PerformClick()
        fa.Close()
        ' The VAT rate 20 is stored, the sum stays 100, and the price is 100/3, asserted as
        ' "33,333".
        Assert.Equal("20/100/33,333", Scalar("select fldKONDS from tblArrivalOutlay") & "/" & Scalar("select fldSum from tblArrivalOutlay") & "/" & Scalar("select fldPrice from tblArrivalOutlay"))
        ' One motion row per arrival, holding all 3 units at P1 with key 'X'; the insert copies
        ' the arrival key and date.
        tblCommand("insert into tblMotionOutlay (fldKodMotion, fldKodArrivalOutlay, fldDateMotion, fldKodDepot, fldKodPlace, fldKodPeople, fldKodDevice, fldQMotion) select 'X', fldKodArrivalOutlay, fldDate, 'xxx', 'P1', 'xxx', 'xxx', 3 from tblArrivalOutlay")
        d_x1 = CStr(Today.AddDays(-1)) : d_x2 = CStr(Today) : s_where = ""
        Dim fo As New frmShowOutlay
        ' The sum shown for the 3 units is 100, the sum typed, not 3 × 33,333 = 99,999.
        Assert.Equal("100", fo.lsv1.Items(0).SubItems(4).Text)
        fo.Dispose()
    End Sub

End Class
