' Картотеки: the card files and reference lists, opened as main's menu items open them.
<Collection("db")>
Public Class CardsTests

    Private Shared Sub SignIn()
        ' Every test here calls SignIn before opening any form; the globals set on the next line
        ' are what the forms check for user and group, so they must be in place before a form is
        ' created.
        TestDb.Fresh()
        ' Signs in as user "1" in group "1" named Str_Name_Adm; the licence test later switches
        ' KodGr and NameGr to another group and restores these same values in its Finally.
        KodUs = "1" : KodGr = "1" : NameGr = Str_Name_Adm
    End Sub

    ' Answers every message box with its default button and keeps the texts shown.
    Private Shared Function Answer(ByVal a As Action) As List(Of String)
        ' Texts of the boxes answered, in the order they appeared; empty when the action shows
        ' none, which some tests assert.
        Dim said As New List(Of String)
        ' This is a Windows Forms timer, so it ticks on the test's own thread. It can only tick
        ' while a modal loop, such as a message box, is pumping messages inside a(). It checks
        ' every 200 ms.
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                ' ToArray takes a copy first, because clicking a box's button
                                ' closes it and changes OpenForms while the loop is still running.
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                    If f.GetType.Name = "MessageBoxForm" Then
                                        ' The box's text is not public, so it is read from the
                                        ' private field msgbox_text of the MessageBoxForm found by
                                        ' type name.
                                        said.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                        ' AcceptButton is the box's default button; clicking it
                                        ' closes the box and lets a() carry on from the line that
                                        ' showed it.
                                        CType(f.AcceptButton, Button).PerformClick()
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            a()
        Finally
            tm.Stop()
        End Try
        Return said
    End Function

    ' Runs a while the timer does what a user does in the dialog that a opens.
    Private Shared Sub InDialog(Of T As Form)(ByVal a As Action, ByVal user As Action(Of T))
        ' Like Answer, this relies on a() opening a modal dialog of type T, whose loop lets the
        ' timer tick. If a() returns first, user never runs.
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                Dim d As T = Application.OpenForms.OfType(Of T).FirstOrDefault
                                ' The timer stops before user runs, so it cannot fire again while
                                ' user opens further dialogs or message boxes of its own.
                                ' FirstOrDefault takes the first open form of type T, so no other
                                ' T may be open when a() runs.
                                If d IsNot Nothing Then tm.Stop() : user(d)
                            End Sub
        tm.Start()
        a()
        tm.Stop()
    End Sub

    Private Shared Function StaffCard(Optional ByVal place As Boolean = False) As frmSprPeopleNew
        ' place=True opens the workplace card and False the employee card; exactly one of the two
        ' flags is on, and depots, devices and the tree are off.
        PublicEnablePlace = place : PublicEnablePeople = Not place
        PublicEnableDepot = False : PublicEnableDevice = False : PublicEnableTree = False
        ' Every code is reset to "xxx", the same value Imported stores as an unset workplace, so
        ' no code left by an earlier test carries into this card.
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDepot = "xxx" : strKodDevice = "xxx"
        Dim f As New frmSprPeopleNew
        ' Show rather than ShowDialog returns at once, so the test drives the card directly.
        f.Show()
        Return f
    End Function

    Private Shared Sub Rename(ByVal f As frmSprPeopleNew, ByVal n As TreeNode, ByVal name As String)
        ' The node is selected before the name is typed, so whatever the form does on selection
        ' cannot overwrite the new text; saving runs under Answer in case a box is shown.
        f.trv1.SelectedNode = n
        f.txtName.Text = name
        Answer(Sub() f.Button1.PerformClick())
    End Sub

    ' Картотека сотрудников: organisations, divisions and departments are added, named, moved and deleted and kept;
    ' this unregistered copy refuses employees and workplaces beyond the limits the code gives it.
    <Fact>
    Public Sub StaffCardKeepsTheTreeAndRefusesEmployeesBeyondTheLimit()
        SignIn()
        Dim f As frmSprPeopleNew = StaffCard()
        Assert.Equal(0, f.trv1.Nodes.Count)
        ' Each click adds one organisation at the top level; a and b are the first and second
        ' added.
        f.MenuItem1.PerformClick()
        f.MenuItem1.PerformClick()
        Dim a As MTr = f.trv1.Nodes(0), b As MTr = f.trv1.Nodes(1)
        Rename(f, a, "ООО Ромашка")
        Rename(f, b, "ООО Лютик")
        f.trv1.SelectedNode = a
        ' MenuItem2 adds a division under the selected organisation, a.
        f.MenuItem2.PerformClick()
        Dim shop As MTr = a.Nodes(0)
        Rename(f, shop, "Бухгалтерия")
        ' MenuItem3 acts on the node Rename left selected, the division, and adds a department
        ' under it.
        f.MenuItem3.PerformClick()
        Rename(f, shop.Nodes(0), "Расчётный отдел")
        ' The department's row in tblSite is found through its division's code and holds the new
        ' name.
        Assert.Equal("Расчётный отдел", tblCommand1("select fldNameSite from tblSite where fldKodShop='" & shop.KodShop & "'"))
        ' The limits: no employee, no workplace.
        f.trv1.SelectedNode = shop.Nodes(0)
        ' MenuItem4 on a department tries to add an employee; the only box shown states the limit
        ' of 0, and tblSprPeople stays empty.
        Assert.Equal({"Число пользователей для данной версии = 0"}, Answer(Sub() f.MenuItem4.PerformClick()))
        Assert.Equal("0", tblCommand1("select count(*) from tblSprPeople"))
        ' A division moves to the other organisation (frmMoving).
        f.trv1.SelectedNode = shop
        ' MenuItem24 opens frmMoving. In it, the node of b is found by firm code and MenuItem1
        ' moves the division there.
        InDialog(Of frmMoving)(Sub() f.MenuItem24.PerformClick(),
                               Sub(d)
                                   d.trv1.SelectedNode = d.trv1.Nodes.Cast(Of MTr).First(Function(n) n.KodFirm = b.KodFirm)
                                   d.MenuItem1.PerformClick()
                               End Sub)
        ' The check is on tblSite, the department's row, so moving a division must also carry the
        ' firm code of the departments under it.
        Assert.Equal(b.KodFirm, tblCommand1("select fldKodFirm from tblSite where fldKodShop='" & shop.KodShop & "'"))
        ' An organisation with a division cannot be deleted; the empty one can.
        f.trv1.SelectedNode = b
        ' The texts are joined because the refusal may come with other boxes; b now owns the
        ' division, so deleting it is refused.
        Assert.Contains("ссылки", String.Join("", Answer(Sub() f.Button2.PerformClick())))
        f.trv1.SelectedNode = a
        ' a, emptied by the move, is deleted; any confirmation is answered with its default
        ' button.
        Answer(Sub() f.Button2.PerformClick())
        f.Close()
        f = StaffCard()
        ' Reopening shows what was saved: only b remains, with the moved division under it. Texts
        ' are trimmed before comparing.
        Assert.Equal({"ООО Лютик"}, f.trv1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text.Trim).ToArray)
        Assert.Equal("Бухгалтерия", f.trv1.Nodes(0).Nodes(0).Text.Trim)
        ' The search text is lower case, so finding the department shows the search ignores case.
        f.TextBoxName.Text = "расчётный"
        f.Button10.PerformClick()
        Assert.Equal("Расчётный отдел", f.trv1.SelectedNode.Text.Trim)
        f.Close()
        ' Картотека рабочих мест: no workplace either.
        f = StaffCard(True)
        ' In the workplace card the path organisation, division, department reaches the moved
        ' department under b.
        f.trv1.SelectedNode = f.trv1.Nodes(0).Nodes(0).Nodes(0)
        Assert.Equal({"Максимальное количество для данной версии = 0"}, Answer(Sub() f.MenuItem5.PerformClick()))
        Assert.Equal("0", tblCommand1("select count(*) from tblSprPlace"))
        f.Close()
    End Sub

    ' Добавить отдел selects the new department: the name typed and saved names it, not its division.
    <Fact>
    Public Sub NewDepartmentIsNamedOnSave()
        SignIn()
        Dim f As frmSprPeopleNew = StaffCard()
        f.MenuItem1.PerformClick()
        f.trv1.SelectedNode = f.trv1.Nodes(0)
        f.MenuItem2.PerformClick()
        Dim shop As MTr = f.trv1.Nodes(0).Nodes(0)
        Rename(f, shop, "Бухгалтерия")
        ' No Rename follows: the department added here is selected, so the name typed next must be
        ' stored on it and leave the division's name alone.
        f.MenuItem3.PerformClick()
        f.txtName.Text = "Расчётный отдел"
        Answer(Sub() f.Button1.PerformClick())
        ' The || operator joins the two names, so one query checks the division and the department
        ' together.
        Assert.Equal("Бухгалтерия|Расчётный отдел", tblCommand1("select fldName || '|' || fldNameSite from tblSprShop, tblSite where tblSprShop.fldKodShop='" & shop.KodShop & "' and tblSite.fldKodShop=tblSprShop.fldKodShop"))
        f.Close()
    End Sub

    ' Иконка организации: a picture file of more than 1501 bytes, as most .ico files are, is stored whole.
    <Fact>
    Public Sub FirmIconFromALargerFileIsStoredWhole()
        SignIn()
        ' Firm "1" is named before the card opens; the test then takes the card's first node as
        ' that firm.
        tblCommand("update tblSprFirm set fldName='ООО Ромашка' where fldKodFirm='1'")
        Dim file As String = Path.GetTempFileName
        ' A fixed seed makes the noise the same on every run. 32×32 pixels of random colour give
        ' 3072 bytes of colour that PNG cannot shrink much, so the file ends up over 1501 bytes,
        ' as asserted below.
        Dim r As New Random(1)
        Using b As New Drawing.Bitmap(32, 32)
            For x As Integer = 0 To 31
                For y As Integer = 0 To 31
                    b.SetPixel(x, y, Drawing.Color.FromArgb(255, r.Next(256), r.Next(256), r.Next(256)))
                Next
            Next
            b.Save(file, Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim f As frmSprPeopleNew = StaffCard()
        f.trv1.SelectedNode = f.trv1.Nodes(0)
        ' Button5 opens frmIcon; f_Name is set to the picture before btnSelect is clicked.
        InDialog(Of frmIcon)(Sub() f.Button5.PerformClick(), Sub(d)
                                                                 f_Name = file
                                                                 d.btnSelect.PerformClick()
                                                             End Sub)
        f.Close()
        Assert.True(New FileInfo(file).Length > 1501)
        ' The stored blob's length equals the file's length, so nothing past 1501 bytes was cut.
        ' It is compared as text, as tblCommand1 returns it.
        Assert.Equal(CStr(New FileInfo(file).Length), tblCommand1("select length(fldIconFirm) from tblSprFirm where fldKodFirm='1'"))
    End Sub

    ' Список моделей › a type's icon (frmIcon) from a picture file smaller than 1501 bytes is stored at its own length.
    <Fact>
    Public Sub TypeIconFromASmallerFileIsStoredAtItsLength()
        SignIn()
        Dim file As String = Path.GetTempFileName
        ' A blank 16×16 PNG compresses to well under 1501 bytes, which is asserted below.
        Using b As New Drawing.Bitmap(16, 16) : b.Save(file, Drawing.Imaging.ImageFormat.Png) : End Using
        Dim f As frmSprModelNew = Kid(New frmSprModelNew)
        ' MenuItem2 adds a type and selects it; its code is read from the selected node cast to
        ' Tout.
        f.MenuItem2.PerformClick()
        Dim type As String = CType(f.trvType.SelectedNode, frmSprModelNew.Tout).KodType
        InDialog(Of frmIcon)(Sub() f.btnImg1.PerformClick(), Sub(d)
                                                                 f_Name = file
                                                                 d.btnSelect.PerformClick()
                                                             End Sub)
        f.Close()
        Assert.True(New FileInfo(file).Length < 1501)
        Assert.Equal(CStr(New FileInfo(file).Length), tblCommand1("select length(fldIcoType) from tblSprType where fldKodType='" & type & "'"))
    End Sub

    ' Картотека видов with an empty list of makers (its blank entry deleted): a maker added and picked through "..."
    ' (ShowSprX, frmSpr) is chosen in the list.
    <Fact>
    Public Sub MakerPickedIntoAnEmptyListIsChosen()
        SignIn()
        ' Every maker row is deleted, so the combo has nothing to select, as the assertion shows.
        tblCommand("delete from tblSprCorp")
        Dim g As frmSprModelOutlayNew = Kid(New frmSprModelOutlayNew)
        g.MenuItem2.PerformClick()
        g.MenuItem3.PerformClick()
        Assert.Equal(-1, g.cmbCorp.SelectedIndex)
        InDialog(Of frmSpr)(Sub() g.Button3.PerformClick(),
                            Sub(d)
                                ' Button3 in frmSpr adds the typed name. The double-click handler
                                ' is then called directly, since a real double click cannot be
                                ' performed here, and it picks the entry into the combo.
                                d.txtName.Text = "HP" : d.Button3.PerformClick()
                                Raise(d, "lsv1_DoubleClick")
                            End Sub)
        Assert.Equal("HP", g.cmbCorp.Text)
        g.Close()
    End Sub

    Private Shared Sub Raise(ByVal f As Form, ByVal handler As String)
        ' The handler is found by name among the form's private instance methods and called with
        ' the form as sender. If no method has that name, GetMethod returns Nothing and the call
        ' throws NullReferenceException.
        f.GetType.GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
    End Sub

    Private Shared Function RefList(ByVal table As String) As frmSpr
        ' A bare MDI container plays main's part. ShowSpr opens the list as its child, which is
        ' read back as the first MDI child, so m must have no other child before.
        Dim m As New Form With {.IsMdiContainer = True}
        ' The global WItem gets a new MenuItem before ShowSpr runs.
        WItem = New MenuItem
        m.Show()
        ShowSpr(table, m)
        Return CType(m.MdiChildren(0), frmSpr)
    End Function

    Private Shared Function Names(ByVal l As ListView) As String()
        ' Blank texts are dropped and the rest sorted, so the comparison ignores item order and
        ' blank entries; for items "", "Б" and "А" it gives {"А", "Б"}.
        Return l.Items.Cast(Of ListViewItem).Select(Function(it) it.Text).Where(Function(t) t.Trim <> "").OrderBy(Function(t) t).ToArray
    End Function

    ' Должности (frmSpr through ShowSpr): add two, change one, find one through frmSeekSpr, delete one, kept on reopening.
    <Fact>
    Public Sub ReferenceListAddsChangesFindsAndDeletes()
        SignIn()
        Dim f As frmSpr = RefList("tblSprPost")
        f.txtName.Text = "Инженер" : f.Button3.PerformClick()
        f.txtName.Text = "Бухгалтер" : f.Button3.PerformClick()
        ' The new name goes to the record added last. The reopened list below holds "Главный
        ' бухгалтер" and no "Бухгалтер", which shows that record was the one selected.
        f.txtName.Text = "Главный бухгалтер"
        Answer(Sub() f.Button1.PerformClick())
        f.TextBoxName.Text = "инж"
        ' Button6 searches for the typed text through frmSeekSpr; double-clicking its result
        ' selects the match in lsv1, which is then deleted.
        InDialog(Of frmSeekSpr)(Sub() f.Button6.PerformClick(), Sub(d) Raise(d, "lsv_DoubleClick"))
        Assert.Equal("Инженер", f.lsv1.SelectedItems(0).Text)
        Answer(Sub() f.Button2.PerformClick())
        f.Close()
        f = RefList("tblSprPost")
        Assert.Equal({"Главный бухгалтер"}, Names(f.lsv1))
        f.Close()
        ' A depot's devices (frmShowDevice) open from Картотека складов.
        f = RefList("tblSprDepot")
        f.txtName.Text = "Склад 1" : f.Button3.PerformClick()
        Dim opened As Boolean = False
        ' frmShowDevice opens modally from MenuItem1. The flag set inside the dialog is the proof
        ' that it opened, since it is closed at once.
        InDialog(Of frmShowDevice)(Sub() f.MenuItem1.PerformClick(),
                                   Sub(d)
                                       opened = True
                                       d.Close()
                                   End Sub)
        Assert.True(opened)
        f.Close()
    End Sub

    ' A list keeps its last record and the records other tables use.
    <Fact>
    Public Sub ReferenceListKeepsItsLastRecordAndRecordsInUse()
        SignIn()
        Dim f As frmSpr = RefList("tblSprState")
        f.lsv1.Items(0).Selected = True
        ' Last is taken because the refusal is the final box shown for this delete.
        Assert.Equal("Данные не удалены, т.к. в базе не может быть меньше одной записи.", Answer(Sub() f.Button2.PerformClick()).Last)
        f.Close()
        f = RefList("tblEdizm")
        f.txtName.Text = "шт" : f.Button3.PerformClick()
        ' Tag of the selected item, the unit just added, is its code. A model row that refers to
        ' it makes the unit a record in use.
        tblCommand("insert into tblSprModel (fldKodModel, fldNameModel, fldKodEdizm) values ('m1', 'Модель', '" & CStr(f.lsv1.SelectedItems(0).Tag) & "')")
        ' Deleting a unit in use answers two boxes; the count taken afterwards shows the row is
        ' still there.
        Assert.Equal(2, Answer(Sub() f.Button2.PerformClick()).Count)
        Assert.Equal("2", tblCommand1("select count(*) from tblEdizm"))
        f.Close()
    End Sub

    ' Производители оборудования: a manufacturer's WWW link opens its address in the browser through xdg-open (here one
    ' that writes down what it is given); a text that is no web address is refused with the program's message.
    <Fact>
    Public Sub ManufacturerLinkOpensItsAddress()
        SignIn()
        ' A new folder with a unique name per run, holding a fake xdg-open and the file it writes.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "ckxdg" & Guid.NewGuid.ToString("N")), opened As String = Path.Combine(dir, "opened")
        Directory.CreateDirectory(dir)
        ' The script writes its first argument, the address it is given, into the file opened.
        File.WriteAllText(Path.Combine(dir, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > '" & opened & "'" & vbLf)
        Process.Start("chmod", "+x '" & Path.Combine(dir, "xdg-open") & "'").WaitForExit()
        Dim path0 As String = Environment.GetEnvironmentVariable("PATH")
        ' The folder goes first on PATH, so this script is found before any real xdg-open; PATH is
        ' shared by the whole process and is restored in the Finally.
        Environment.SetEnvironmentVariable("PATH", dir & ":" & path0)
        Dim f As frmSpr = RefList("tblSprCorp")
        ' click is kept as an Action so Answer can run it for both texts.
        Dim click As Action = Sub() Run(f, "llb_www_LinkClicked", f.llb_www, New LinkLabelLinkClickedEventArgs(Nothing))
        Try
            f.TextBox1.Text = "example.org/drivers"
            Assert.Empty(Answer(click))
            ' The browser is started as a separate process, so the file is polled for up to 50 ×
            ' 100 ms = 5 s before reading.
            For i As Integer = 1 To 50
                If File.Exists(opened) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal("http://example.org/drivers", File.ReadAllText(opened).Trim)
            f.TextBox1.Text = ""
            Assert.Equal({"Адрес введен не верно."}, Answer(click))
        Finally
            Environment.SetEnvironmentVariable("PATH", path0)
            f.Close()
            Directory.Delete(dir, True)
        End Try
    End Sub

    Private Shared Function Kid(Of T As Form)(ByVal f As T) As T
        ' The form is shown without a modal loop, and the same typed instance is returned, so it
        ' can be created, shown and kept in one expression.
        f.Show()
        Return f
    End Function

    ' Контрагенты and Программное обеспечение: add two, change one, find one, delete one, kept on reopening; the list
    ' keeps its last contractor.
    <Fact>
    Public Sub ContractorsAndSoftwareAreKept()
        SignIn()
        Dim s As frmSprSupplierNew = Kid(New frmSprSupplierNew)
        s.lsv1.Items(0).Selected = True
        ' The fresh base holds one supplier, and deleting it is refused; Last takes the refusal
        ' after any confirmation.
        Assert.Equal("Запись не удалена, т.к. в базе должен быть, по крайней мере, один поставщик.", Answer(Sub() s.Button2.PerformClick()).Last)
        s.txtName.Text = "ООО Поставка" : s.txtInn.Text = "7701" : s.Button3.PerformClick()
        s.txtName.Text = "ИП Сидоров" : s.Button3.PerformClick()
        ' The phone is typed on the supplier added last, which is still selected, and saved with
        ' Button1.
        s.txtPhone.Text = "555-10-10"
        Answer(Sub() s.Button1.PerformClick())
        s.lsv1.Items.Cast(Of ListViewItem).First(Function(it) it.Text = "ООО Поставка").Selected = True
        Answer(Sub() s.Button2.PerformClick())
        s.Close()
        s = Kid(New frmSprSupplierNew)
        Assert.Equal({"ИП Сидоров"}, Names(s.lsv1))
        ' The phone saved before the other supplier was deleted is still on the remaining one's
        ' row.
        Assert.Equal("555-10-10", tblCommand1("select fldPhone from tblSprSupplier where fldName='ИП Сидоров'"))
        s.Close()

        ' A type of software first (Типы программного обеспечения), then the software; its maker is picked from the list.
        Dim t As frmSpr = RefList("tblTypeProgram")
        t.txtName.Text = "Офисные" : t.Button3.PerformClick()
        ' Closed before the program form opens its own frmSpr, because InDialog picks the first
        ' open frmSpr and would otherwise drive this one.
        t.Close()
        Dim p As frmSprPrograms = Kid(New frmSprPrograms)
        ' Button8 opens the maker list; a maker is added there and picked into cmbCorp the same
        ' way as in the kinds card.
        InDialog(Of frmSpr)(Sub() p.Button8.PerformClick(),
                            Sub(d)
                                d.txtName.Text = "Корпорация" : d.Button3.PerformClick()
                                Raise(d, "lsv1_DoubleClick")
                            End Sub)
        Assert.Equal("Корпорация", p.cmbCorp.Text)
        p.txtName.Text = "Офисный пакет" : p.Button3.PerformClick()
        p.txtName.Text = "Антивирус" : p.Button3.PerformClick()
        ' The key is typed on the program added last, which stays selected, and kept on reopening
        ' below.
        p.txtKey.Text = "AAAA-BBBB"
        Answer(Sub() p.Button1.PerformClick())
        p.TextBoxName.Text = "офис"
        InDialog(Of frmSeekSpr)(Sub() p.Button6.PerformClick(), Sub(d) Raise(d, "lsv_DoubleClick"))
        Assert.Equal("Офисный пакет", p.lsv1.SelectedItems(0).Text)
        Answer(Sub() p.Button2.PerformClick())
        p.Close()
        p = Kid(New frmSprPrograms)
        Assert.Equal({"Антивирус"}, Names(p.lsv1))
        Assert.Equal("AAAA-BBBB", tblCommand1("select fldKey from tblSprProgramms where fldNameProg='Антивирус'"))
        Assert.Equal("Корпорация", tblCommand1("select tblSprCorp.fldName from tblSprProgramms, tblSprCorp where tblSprCorp.fldKodCorp=tblSprProgramms.fldKodCorp and fldNameProg='Антивирус'"))
        p.Close()
    End Sub

    ' An organisation with a division, a department, a workplace and an employee, as an import leaves them (this copy
    ' adds none itself).
    Private Shared Sub Imported()
        ' Each insert copies firm "1"'s icon through INSERT … SELECT, so it adds one row for each
        ' firm row with that code; none is added if that firm is missing.
        Const icon As String = " fldIconFirm from tblSprFirm where fldKodFirm='1'"
        tblCommand("update tblSprFirm set fldName='ООО Ромашка' where fldKodFirm='1'")
        tblCommand("insert into tblSprShop (fldKodShop, fldKodFirm, fldName, fldIcoShop) select 's1', '1', 'Бухгалтерия'," & icon)
        ' The codes chain: department t1 belongs to division s1, which belongs to firm "1".
        tblCommand("insert into tblSite (fldKodSite, fldKodShop, fldKodFirm, fldNameSite, fldIconSite) select 't1', 's1', '1', 'Расчётный отдел'," & icon)
        tblCommand("insert into tblSprPlace (fldKodPlace, fldKodSite, fldKodShop, fldKodFirm, fldName, fldIconPlace) select 'p1', 't1', 's1', '1', 'Кабинет 5'," & icon)
        ' Both employees sit in department t1 with workplace code "xxx", so they are not seated at
        ' workplace p1.
        tblCommand("insert into tblSprPeople (fldKodPeople, fldKodSite, fldKodShop, fldKodFirm, fldKodPlace, fldFio, fldIco) select 'e1', 't1', 's1', '1', 'xxx', 'Петров П.П.'," & icon)
        tblCommand("insert into tblSprPeople (fldKodPeople, fldKodSite, fldKodShop, fldKodFirm, fldKodPlace, fldFio, fldIco) select 'e2', 't1', 's1', '1', 'xxx', 'Сидоров С.С.'," & icon)
    End Sub

    Private Shared Function Node(ByVal nodes As TreeNodeCollection, ByVal found As Func(Of MTr, Boolean)) As MTr
        ' Every node is cast to MTr, so a node of another type throws InvalidCastException.
        For Each n As MTr In nodes
            ' A depth-first search: a node is tested before its children, and the first match in
            ' tree order is returned; Nothing if none matches.
            If found(n) Then Return n
            Dim d As MTr = Node(n.Nodes, found)
            If d IsNot Nothing Then Return d
        Next
        Return Nothing
    End Function

    Private Shared Sub Pick(ByVal trv As TreeView, ByVal found As Func(Of MTr, Boolean), ByVal choose As MenuItem)
        ' If nothing matches, SelectedNode becomes Nothing, and the menu item is still clicked.
        trv.SelectedNode = Node(trv.Nodes, found)
        choose.PerformClick()
    End Sub

    ' Картотека лицензий на ПО: a licence for two installs goes to a workplace and to an employee, then none is free.
    <Fact>
    Public Sub LicenceIsInstalledToAWorkplaceAndAnEmployeeUntilNoneIsFree()
        SignIn()
        Imported()
        Dim t As frmSpr = RefList("tblTypeProgram")
        t.txtName.Text = "Офисные" : t.Button3.PerformClick()
        ' The MDI container from RefList is reused as the owner of the licence forms.
        Dim m As Form = t.MdiParent
        ' The filter dialog is shown modally with m as owner, and its Button1 opens
        ' frmShowLicense; Answer answers any boxes this raises.
        Answer(Sub() InDialog(Of frmShowLicenseFilter)(Sub() Call New frmShowLicenseFilter().ShowDialog(m), Sub(d) d.Button1.PerformClick()))
        ' Single also checks that exactly one licence list was opened.
        Dim l As frmShowLicense = m.MdiChildren.OfType(Of frmShowLicense).Single
        l.txtNameL.Text = "Пакет на двоих" : l.txtNameP.Text = "Офисный пакет" : l.txtQ.Text = "2" : l.txtQUsers.Text = "1"
        l.btnAdd.PerformClick()
        ' A second licence is added and deleted at once, so the list reopened below must hold only
        ' the first.
        l.txtNameL.Text = "Лишняя" : l.btnAdd.PerformClick()
        Answer(Sub() l.btnDel.PerformClick())
        l.lsv1.Items(0).Selected = True
        ' The licence's code is taken from its item's Tag to look up its row later.
        Dim kod As String = CStr(l.lsv1.SelectedItems(0).Tag)
        l.txtInvNom.Text = "ИНВ-7"
        Answer(Sub() l.btnSave.PerformClick())
        ' MenuItem2 installs to a workplace picked in frmShowPlace, and MenuItem3 installs to an
        ' employee picked in frmShowPeople.
        InDialog(Of frmShowPlace)(Sub() l.MenuItem2.PerformClick(), Sub(d) Pick(d.trv1, Function(n) n.KodPlace = "p1", d.MenuItem1))
        InDialog(Of frmShowPeople)(Sub() l.MenuItem3.PerformClick(), Sub(d) Pick(d.trv1, Function(n) n.KodPeople = "e1", d.MenuItem1))
        ' Two installs were allowed and two were made, so 2 − 2 leaves 0 free.
        Assert.Equal("0", tblCommand1("select fldRest from tblLicense where fldKodLicense='" & kod & "'"))
        Assert.Equal("2", tblCommand1("select count(*) from tblProgramms where fldKodPlace='p1' or fldKodPeople='e1'"))
        ' A third install is refused before any dialog opens; the only box is the zero-rest
        ' message.
        Assert.Equal({"Остаток в картотеке нулевой"}, Answer(Sub() l.MenuItem2.PerformClick()))
        InDialog(Of frmSeekLicense)(Sub() l.MenuItem4.PerformClick(), Sub(d) d.Close())
        ' The software directory shows the licence of the software it installed (frmShowLicenseDetail).
        Dim p As frmSprPrograms = Kid(New frmSprPrograms)
        p.lsv1.Items.Cast(Of ListViewItem).First(Function(it) it.Text = "Офисный пакет").Selected = True
        Dim shown As String = ""
        ' MenuItem1 on the selected program opens frmShowLicenseDetail; the licence name is read
        ' before closing it.
        InDialog(Of frmShowLicenseDetail)(Sub() p.MenuItem1.PerformClick(), Sub(d)
                                                                                        shown = d.txtNameL.Text
                                                                                        d.Close()
                                                                                    End Sub)
        Assert.Equal("Пакет на двоих", shown)
        p.Close()
        Assert.Equal("ИНВ-7", tblCommand1("select fldInvNom from tblLicense where fldKodLicense='" & kod & "'"))
        l.Close()
        ' Reopened through the filter as before, the list reads the saved licences again.
        Answer(Sub() InDialog(Of frmShowLicenseFilter)(Sub() Call New frmShowLicenseFilter().ShowDialog(m), Sub(d) d.Button1.PerformClick()))
        Assert.Equal({"Пакет на двоих"}, Names(m.MdiChildren.OfType(Of frmShowLicense).Single.lsv1))
        ' A group that may see every user's licences but not one other firm's still gets this firm's list.
        tblCommand("insert into tblGrTables (fldKodGrTables, fldKodGr, fldItemName, fldItemRead, fldItemE) values ('b1', 'g2', 'tblLicense', 1, 1)")
        tblCommand("insert into tblGrFirm (fldKodGrFirm, fldKodGr, fldKodFirm) values ('b1', 'g2', 'f2')")
        ' PEnableShow is saved here and restored in the Finally, along with the administrator's
        ' group, so later tests are unaffected.
        Dim show As Boolean = PEnableShow
        NameGr = "Бухгалтерия" : KodGr = "g2" : PEnableShow = True
        Try
            Assert.Equal({"Пакет на двоих"}, Names(Kid(New frmShowLicense).lsv1))
        Finally
            NameGr = Str_Name_Adm : KodGr = "1" : PEnableShow = show
        End Try
    End Sub

    Private Shared Sub Save(ByVal trv As TreeView, ByVal n As TreeNode, ByVal box As TextBox, ByVal name As String, ByVal save As Button)
        ' Same order as Rename, for any tree, name box and save button.
        trv.SelectedNode = n
        box.Text = name
        Answer(Sub() save.PerformClick())
    End Sub

    ' Список моделей: a type with two models, its maker picked from the list, an icon (frmIcon) and a picture
    ' (frmPict); a type with models is kept, a model goes; the same in Картотека видов (frmSprModelOutlayNew).
    <Fact>
    Public Sub ModelsAndGoodsKindsAreKept()
        SignIn()
        ' ImageDevices points to a folder under Cur_Dir, where the model's picture file is looked
        ' up by name.
        ImageDevices = Path.Combine(Cur_Dir, "pict")
        Directory.CreateDirectory(ImageDevices)
        Using b As New Drawing.Bitmap(40, 30) : b.Save(Path.Combine(ImageDevices, "lj.png"), Drawing.Imaging.ImageFormat.Png) : End Using
        Dim f As frmSprModelNew = Kid(New frmSprModelNew)
        f.MenuItem2.PerformClick()
        Dim type As TreeNode = f.trvType.SelectedNode
        Save(f.trvType, type, f.txtNameType, "Принтеры", f.btnSaveModel)
        ' MenuItem3 adds a model under the selected type and selects it.
        f.MenuItem3.PerformClick()
        Dim one As TreeNode = f.trvType.SelectedNode
        ' The type is selected again before the second model is added, so that model also goes
        ' under the type.
        f.trvType.SelectedNode = type
        f.MenuItem3.PerformClick()
        Dim two As TreeNode = f.trvType.SelectedNode
        ' Model one is selected before Button4, so the maker picked goes to it.
        f.trvType.SelectedNode = one
        InDialog(Of frmSpr)(Sub() f.Button4.PerformClick(),
                            Sub(d)
                                d.txtName.Text = "HP" : d.Button3.PerformClick()
                                Raise(d, "lsv1_DoubleClick")
                            End Sub)
        f.txtNFile.Text = "lj.png"
        Save(f.trvType, one, f.txtNameModel, "LaserJet 1020", f.btnSaveModel)
        Save(f.trvType, two, f.txtNameModel, "LaserJet 1018", f.btnSaveModel)
        f.trvType.SelectedNode = one
        InDialog(Of frmIcon)(Sub() f.btnImg1.PerformClick(), Sub(d) d.btnSelect.PerformClick())
        Dim shown As Integer = 0
        InDialog(Of frmPict)(Sub() f.btnShow.PerformClick(),
                             Sub(d)
                                 shown = d.pct.Image.Width
                                 d.Close()
                             End Sub)
        ' Width 40 shows frmPict loaded lj.png, the file named in txtNFile.
        Assert.Equal(40, shown)
        f.trvType.SelectedNode = type
        ' An own icon file larger than 1501 bytes is kept whole.
        Dim big As String = Path.Combine(ImageDevices, "big.bmp")
        ' An uncompressed 40×30 BMP holds at least 1200 × 3 = 3600 bytes of pixels, far above
        ' 1501.
        Using b As New Drawing.Bitmap(40, 30) : b.Save(big, Drawing.Imaging.ImageFormat.Bmp) : End Using
        InDialog(Of frmIcon)(Sub() f.btnImg1.PerformClick(),
                             Sub(d)
                                 f_Name = big : d.btnSelect.PerformClick()
                             End Sub)
        Assert.Equal(New FileInfo(big).Length, CLng(tblCommand1("select length(fldIcoType) from tblSprType where fldNameType='Принтеры'")))
        ' A type that still has models is refused; the refusal is the last box.
        Assert.Contains("есть модели устройств", Answer(Sub() f.btnDelModel.PerformClick()).Last)
        f.trvType.SelectedNode = two
        Answer(Sub() f.btnDelModel.PerformClick())
        f.Close()
        f = Kid(New frmSprModelNew)
        Dim t As TreeNode = f.trvType.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text.Trim = "Принтеры")
        Assert.Equal({"LaserJet 1020"}, t.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text.Trim).ToArray)
        Assert.Equal("HP", tblCommand1("select tblSprCorp.fldName from tblSprModel, tblSprCorp where tblSprCorp.fldKodCorp=tblSprModel.fldKodCorp and fldNameModel='LaserJet 1020'"))
        f.Close()

        Dim g As frmSprModelOutlayNew = Kid(New frmSprModelOutlayNew)
        g.MenuItem2.PerformClick()
        Dim kind As TreeNode = g.trvType.SelectedNode
        Save(g.trvType, kind, g.txtNameType, "Картриджи", g.btnSaveModel)
        g.MenuItem3.PerformClick()
        Save(g.trvType, g.trvType.SelectedNode, g.txtNameModel, "Картридж 12A", g.btnSaveModel)
        ' Selecting the kind again adds the second entry beside the saved one. That new entry is
        ' deleted at once, so reopening shows only the saved one.
        g.trvType.SelectedNode = kind
        g.MenuItem3.PerformClick()
        Answer(Sub() g.btnDelModel.PerformClick())
        g.Close()
        g = Kid(New frmSprModelOutlayNew)
        Dim k As TreeNode = g.trvType.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text.Trim = "Картриджи")
        Assert.Equal({"Картридж 12A"}, k.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text.Trim).ToArray)
        g.Close()
    End Sub

    ' Специалисты по обслуживанию and Ответственные лица: two employees are chosen (frmShowPeople), one note changed,
    ' one entry deleted, an employee already listed is not added twice; kept on reopening.
    <Fact>
    Public Sub ServiceSpecialistsAndResponsiblePersonsAreChosenFromStaff()
        SignIn()
        Imported()
        For Each link As String In {"tblSprServicePeople", "tblSprMolPeople"}
            ' Both forms are handled as parent, so one loop body serves both tables.
            Dim f As parent = If(link = "tblSprMolPeople", CType(New frmSprMol, parent), New frmSprServicePeople)
            f.Show()
            ' Controls are found by name, searching nested containers too; a missing name would
            ' throw on index 0.
            Dim lsv As ListView = CType(f.Controls.Find("lsv1", True)(0), ListView)
            Dim add As Button = CType(f.Controls.Find("Button3", True)(0), Button)
            ' e1 comes twice; the count of 2 below shows the second choice of it is not added.
            For Each e As String In {"e1", "e2", "e1"}
                ' Answer wraps InDialog to answer any box an added or refused employee brings.
                Answer(Sub() InDialog(Of frmShowPeople)(Sub() add.PerformClick(), Sub(d) Pick(d.trv1, Function(n) n.KodPeople = e, d.MenuItem1)))
            Next
            Assert.Equal(2, lsv.Items.Count)
            lsv.Items(0).Selected = True
            CType(f.Controls.Find("tNote", True)(0), TextBox).Text = "Выезд по вторникам"
            Answer(Sub() CType(f.Controls.Find("Button1", True)(0), Button).PerformClick())
            lsv.Items(1).Selected = True
            Answer(Sub() CType(f.Controls.Find("Button2", True)(0), Button).PerformClick())
            f.Close()
            ' After the note is saved on one entry and the other is deleted, one row is left in
            ' the table, holding that note.
            Assert.Equal("1", tblCommand1("select count(*) from " & link))
            Assert.Equal("Выезд по вторникам", tblCommand1("select fldNote from " & link))
        Next
    End Sub

End Class
