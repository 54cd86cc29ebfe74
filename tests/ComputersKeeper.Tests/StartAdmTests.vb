' The start (Sub main's part before the main window), the login and the Установки/Помощь jobs: administration,
' password, journal, settings, default period, database care.
<Collection("db")>
Public Class StartAdmTests

    ' Answers the message boxes a job asks with OK (Mono's message box is a form with buttons) and returns their texts.
    Private Shared Function AnswerOk() As Timer
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                    If f.GetType.Name = "MessageBoxForm" Then
                                        Asked.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                        f.DialogResult = DialogResult.OK
                                    End If
                                Next
                            End Sub
        Asked.Clear()
        tm.Start()
        Return tm
    End Function
    Private Shared Asked As New List(Of String)

    ' Runs the start (Sub main's part before the main window) as on a new user's first start: the working folder is the
    ' output folder, the user's folder App_Dir is new, the settings section is new. Returns the user's program folder.
    Friend Shared Function FirstStart() As String
        Dim home As String = Path.Combine(Path.GetTempPath(), "cks" & Guid.NewGuid.ToString("N"))
        StartIn(home, "Settings" & home.GetHashCode)
        Return Path.Combine(home, "Keepers", "Computers Keeper")
    End Function

    ' A start in a new process: MySection/MySectionP as declared (here unique to the test), then start().
    Private Shared Sub StartIn(ByVal home As String, ByVal sect As String)
        Dim was As String = Environment.CurrentDirectory
        App_Dir = home : TypeOfVersion = "0"
        MySection = sect : MySectionP = "Forms" & sect
        Environment.CurrentDirectory = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../001_ComputersKeeper/src/bin/Debug/net48"))
        Dim tm As Timer = AnswerOk()
        Try
            start()
        Finally
            tm.Stop()
            Environment.CurrentDirectory = was
        End Try
        Assert.Empty(Asked)
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ru-RU")
    End Sub

    ' First start: the database and folders go to App_Dir/Keepers/Computers Keeper, S_Con points there, the default
    ' folders are saved in the user's section, which is named after the machine and the user.
    <Fact>
    Public Sub FirstStartCopiesTheDatabaseAndSavesTheFolders()
        Dim dir As String = FirstStart()
        Assert.True(File.Exists(Path.Combine(dir, name_Data)))
        Assert.True(Directory.Exists(Path.Combine(dir, "XLT")))
        Assert.Contains("Data Source=" & dir & "/" & name_Data & ";", S_Con)
        Assert.EndsWith(" " & Environment.UserDomainName.ToUpper & " " & Environment.UserName.ToUpper, MySection)
        Assert.Equal(dir, GetSetting(MyName, MySection, name1, ""))
        Assert.Equal(dir, GetSetting(MyName, MySection, name3, ""))
        Assert.Equal(Path.Combine(dir, "XLT"), GetSetting(MyName, MySection, name19, ""))
        Assert.Equal("1", tblCommand1("select count(*) from tblUsers where fldUsName='Администратор'"))
        DeleteSetting(MyName, MySection)
    End Sub

    ' Logs in through frmP as main does (PUs2 set: frmP waits for OK) and returns the main window built for that user.
    Friend Shared Function LogIn(ByVal user As String, ByVal pass As String) As main
        PUs1 = "" : UsDomName = False
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                For Each p As frmP In Application.OpenForms.OfType(Of frmP).ToArray
                                    tm.Stop()
                                    p.tU.Text = user : p.tP.Text = pass
                                    p.Button1.PerformClick()
                                Next
                            End Sub
        tm.Start()
        LogIn = New main
        tm.Stop()
    End Function

    Private Shared Function Item(ByVal m As main, ByVal top As String, ByVal caption As String) As MenuItem
        Dim t As MenuItem = m.Menu.MenuItems.Cast(Of MenuItem).First(Function(i) i.Text = top)
        Return If(caption = "", t, t.MenuItems.Cast(Of MenuItem).First(Function(i) i.Text = caption))
    End Function

    ' Установки › Администрирование: a group "Операторы" with the user "Оператор" may use Помощь › Журнал регистрации and
    ' is denied Администрирование (its box unchecked, saved at once), and may not delete arrivals; logging in as that user
    ' disables what is denied. The administrator keeps every item.
    <Fact>
    Public Sub AdministrationGivesAGroupItsMenuAndTheLoginAppliesIt()
        FirstStart()
        Dim adm As main = LogIn("Администратор", "")
        Assert.True(Item(adm, "Установки", "Администрирование").Enabled)
        adm.Dispose()
        Dim f As New frmAdm
        f.Show()
        f.MenuItem1.PerformClick()
        Dim g As TreeNode = f.trv1.Nodes(f.trv1.Nodes.Count - 1)
        f.trv1.SelectedNode = g
        f.tGrName.Text = "Операторы"
        f.MenuItem2.PerformClick()
        f.trv1.SelectedNode = g.Nodes(0)
        f.tUsName.Text = "Оператор" : f.tFio.Text = "Петров"
        For Each c As String In {"Помощь", "Журнал регистрации", "Администрирование"}
            f.trv2.SelectedNode = f.trv2.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = c)
            f.Button4.PerformClick()
        Next
        f.trv3.Nodes(2).Checked = False ' a click on its box: under Mono AfterCheck comes before the click selects the node
        f.trv4.SelectedNode = f.trv4.Nodes(0)
        f.Button6.PerformClick()
        f.trv5.Nodes(0).Nodes(3).Checked = False ' the table's "Удаление данных", the same way
        f.Close()
        Assert.Equal("Операторы", tblCommand1("select fldGrName from tblGrUsers where fldKodGr='" & g.Tag & "'"))
        Assert.Equal("False", tblCommand1("select fldItemDel from tblGrTables where fldKodGr='" & g.Tag & "'"))
        Dim m As main = LogIn("Оператор", "")
        Assert.Equal("Операторы", NameGr)
        Assert.True(Item(m, "Помощь", "Журнал регистрации").Enabled)
        Assert.False(Item(m, "Помощь", "Активные пользователи").Enabled)
        Assert.False(Item(m, "Установки", "").Enabled)
        Assert.False(Item(m, "Установки", "Администрирование").Enabled)
        m.Dispose()
        ' No right to the journal's table: its rows and its clearing buttons are hidden from the group.
        d_x1 = "" : d_x2 = Today.ToShortDateString
        Dim j As New frmMagazine
        j.Show()
        Assert.False(j.Button1.Visible)
        Assert.Empty(j.lsv1.Items)
        j.Close()
    End Sub

    ' Администрирование: a table added to a group through add_2tmp (the table's node and the group's code) is written with
    ' full rights for that group and shown in the group's tables; the same table is not added twice.
    <Fact>
    Public Sub TableAddedThroughAdd2tmpIsWrittenForTheGroup()
        FirstStart()
        LogIn("Администратор", "").Dispose()
        Dim f As New frmAdm
        f.Show()
        f.MenuItem1.PerformClick()
        Dim g As TreeNode = f.trv1.Nodes(f.trv1.Nodes.Count - 1)
        f.trv1.SelectedNode = g
        Dim add As Reflection.MethodInfo = GetType(frmAdm).GetMethod("add_2tmp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        add.Invoke(f, {f.trv4.Nodes(0), g.Tag})
        add.Invoke(f, {f.trv4.Nodes(0), g.Tag})
        Assert.Equal(f.trv4.Nodes(0).Text, f.trv5.Nodes.Cast(Of TreeNode).Single.Text)
        f.Close()
        Assert.Equal("1", tblCommand1("select count(*) from tblGrTables where fldKodGr='" & g.Tag & "' and fldItemRead<>0 and fldItemDel<>0"))
        Assert.Equal(f.trv4.Nodes(0).Text.Substring(f.trv4.Nodes(0).Text.IndexOf("-") + 1).Trim, tblCommand1("select fldItemName from tblGrTables where fldKodGr='" & g.Tag & "'"))
    End Sub

    ' Помощь › Период по умолчанию: "period" chosen through frmPeriod's OK, then saved and kept.
    <Fact>
    Public Sub DefaultPeriodTakesThePeriodChosenInFrmPeriod()
        TestDb.Fresh()
        PRadioValue = "0" : PDatePeriod1 = " " : PDatePeriod2 = Today.ToString : PQuantityDay = 10 ' as start leaves them for a new user
        Dim f As New frmSavePeriod
        f.Show()
        f.RadioButton5.Checked = True
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                For Each p As frmPeriod In Application.OpenForms.OfType(Of frmPeriod).ToArray
                                    tm.Stop()
                                    p.txtD1.Value = #3/1/2024# : p.txtD2.Value = #3/31/2024#
                                    p.Button1.PerformClick()
                                Next
                            End Sub
        tm.Start()
        f.Button7.PerformClick()
        tm.Stop()
        Assert.Equal(#3/1/2024#, f.txtD1.Value.Date)
        Assert.Equal(#3/31/2024#, f.txtD2.Value.Date)
        f.Button3.PerformClick()
        Assert.Equal("4", PRadioValue)
        Assert.Equal("4", GetSetting(MyName, MySection, name163, ""))
        Assert.Equal(#3/1/2024#, CDate(PDatePeriod1))
        Assert.Equal(#3/31/2024#, CDate(GetSetting(MyName, MySection, name165, "")))
    End Sub

    ' Установки › Изменение пароля: a password of small letters goes through the code's encoder (letters outside its
    ' withheld table pass as "x#") and back at login; a confirmation that differs is refused and changes nothing.
    <Fact>
    Public Sub ChangePasswordIsCheckedAndTakenAtTheNextLogin()
        FirstStart()
        LogIn("Администратор", "").Dispose()
        Dim tm As Timer = AnswerOk()
        Dim f As New frmCP
        f.Show()
        f.tP2.Text = "пароль" : f.tP3.Text = "пароли"
        f.Button1.PerformClick()
        Assert.Equal(" ", tblCommand1("select fldP from tblUsers where fldKodUsers='1'"))
        f.tP3.Text = "пароль"
        f.Button1.PerformClick()
        tm.Stop()
        Assert.Equal({"Новый пароль и подтверждение не совпадают.", "Пароль был успешно изменён."}, Asked.ToArray)
        Assert.Equal("п#а#р#о#л#ь#", tblCommand1("select fldP from tblUsers where fldKodUsers='1'"))
        LogIn("Администратор", "пароль").Dispose()
        Assert.Equal("п#а#р#о#л#ь#", PUs)
    End Sub

    ' The main window with the journal flags on: Помощь › Журнал регистрации (frmFilter → frmMagazine, both users ticked,
    ' one with a hyphen in the name) lists the login and that user's entry,
    ' Помощь › Активные пользователи (frmMagazine with TypeShowJur) the session; Окно lists both windows and arranges them;
    ' closing the window ends the session in the journal and in tblActiveUsers.
    <Fact>
    Public Sub MainWindowJournalActiveUsersAndWindowMenu()
        FirstStart()
        BEnter = True : BEnterMenu = True : BExit = True : PRadioValue = "1" ' journal flags on, default period today
        Dim m As main = LogIn("Администратор", "")
        m.Show()
        tblCommand("insert into tblMagazine (fldKodMagazine, fldEvent, fldObject, fldAddition, fldChange, fldUser, fldOperator) values ('m1', 'Вход', '', '', '" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "', 'Анна-Мария', 'PC1\anna')")
        Dim tm As New Timer With {.Interval = 300}
        AddHandler tm.Tick, Sub()
                                For Each d As frmFilter In Application.OpenForms.OfType(Of frmFilter).ToArray
                                    tm.Stop()
                                    For Each n As TreeNode In d.trv1.Nodes : n.Checked = True : Next
                                    d.Button4.PerformClick()
                                Next
                            End Sub
        tm.Start()
        Item(m, "Помощь", "Журнал регистрации").PerformClick()
        tm.Stop()
        Item(m, "Помощь", "Активные пользователи").PerformClick()
        Dim j() As frmMagazine = m.MdiChildren.OfType(Of frmMagazine).ToArray
        Assert.Equal(2, j.Length)
        Assert.True(j(0).Button1.Visible)
        Assert.Contains(j(0).lsv1.Items.Cast(Of ListViewItem), Function(i) i.SubItems(3).Text = SEnter And i.SubItems(0).Text = "Администратор")
        Assert.Contains(j(0).lsv1.Items.Cast(Of ListViewItem), Function(i) i.SubItems(0).Text = "Анна-Мария")
        Assert.Contains(j(1).lsv1.Items.Cast(Of ListViewItem), Function(i) i.SubItems(3).Text = SEnter)
        Assert.EndsWith("Активные пользователи", j(1).Text)
        Item(m, "Окно", "Каскадом").PerformClick()
        Assert.True(j(1).Top > j(0).Top)
        Assert.Equal(j.Select(Function(x) x.Text), WItem.MenuItems.Cast(Of MenuItem).Skip(4).Select(Function(x) x.Text))
        m.Close()
        Assert.Equal("0", tblCommand1("select count(*) from tblActiveUsers"))
        Assert.Equal("1", tblCommand1("select count(*) from tblMagazine where fldEvent='" & SExit & "'"))
        BEnter = False : BEnterMenu = False : BExit = False : s_where = ""
    End Sub

    ' Установки › Проверка базы: empty text fields are filled with EmptyString.
    <Fact>
    Public Sub DatabaseCheckRepairsEmptyFields()
        TestDb.Fresh()
        tblCommandC("update tblSprCorp set fldNote=null where fldKodCorp='1'", S_Con, S_Con1)
        Dim tm As Timer = AnswerOk()
        Dim f As New frmTest
        f.Show()
        f.Button1.PerformClick()
        tm.Stop()
        Assert.Equal({"Выполнить проверку данных?", "Проверка завершена."}, Asked.ToArray)
        Assert.Equal("1", tblCommand1("select count(*) from tblSprCorp where fldKodCorp='1' and fldNote is not null"))
    End Sub

    ' A database without one of the checked tables (tblDomain, the first) is still checked to the end.
    <Fact>
    Public Sub DatabaseCheckGoesOnPastAMissingTable()
        TestDb.Fresh()
        tblCommandC("drop table tblDomain", S_Con, S_Con1)
        tblCommandC("update tblSprCorp set fldNote=null where fldKodCorp='1'", S_Con, S_Con1)
        Dim tm As Timer = AnswerOk()
        Dim f As New frmTest
        f.Show()
        f.Button1.PerformClick()
        tm.Stop()
        Assert.Equal({"Выполнить проверку данных?", "Проверка завершена."}, Asked.ToArray)
        Assert.Equal("1", tblCommand1("select count(*) from tblSprCorp where fldKodCorp='1' and fldNote is not null"))
    End Sub

    ' Установки › Настройка программы: a journal flag, a display field, inventory numbering with a length out of range
    ' (55, kept within 40) and the VAT rate are saved and read back by the next start.
    <Fact>
    Public Sub SettingsAreSavedAndReadBackByTheNextStart()
        Dim home As String = Path.Combine(Path.GetTempPath(), "cks" & Guid.NewGuid.ToString("N"))
        Dim sect As String = "Settings" & home.GetHashCode
        StartIn(home, sect)
        Dim list0 As Boolean = PcList0
        Dim f As New frmSetup
        f.Show()
        f.CEnter.Checked = True
        f.cList0.Checked = Not list0
        f.CheckNumber.Checked = True
        f.tNumber.Text = "55"
        f.ActiveControl = f.txt_ONDS
        f.txt_ONDS.Text = "20"
        f.ActiveControl = f.tNumber
        f.Close()
        BEnter = False : PcList0 = list0 : P_InvNumber = False : P_TNumber = 0 : P_ONDS = 0
        StartIn(home, sect)
        Assert.True(BEnter)
        Assert.Equal(Not list0, PcList0)
        Assert.True(P_InvNumber)
        Assert.Equal(40, P_TNumber)
        Assert.Equal(20.0, P_ONDS)
        Dim g As New frmSetup
        Assert.True(g.CEnter.Checked)
        Assert.Equal("40", g.tNumber.Text)
        g.Dispose()
        DeleteSetting(MyName, MySection)
        BEnter = False : PcList0 = list0 : P_InvNumber = False : P_TNumber = 0 : P_ONDS = 0
    End Sub

    ' Настройка программы › Дополнения: a length "xx" typed over the new user's 0 is refused with the program's
    ' message, and the box holds the number again, kept within 1 to 40 (8).
    <Fact>
    Public Sub LengthNotANumberIsRefusedAndTheNumberKept()
        FirstStart()
        Dim f As New frmSetup
        f.Show()
        f.CheckNumber.Checked = True
        TypeOver(f.tNumber, "xx")
        Dim tm As Timer = AnswerOk()
        Run(f, "tNumber_Leave")
        tm.Stop()
        Assert.Equal({"Введите число в формате 999,99"}, Asked)
        Assert.Equal(8, P_TNumber)
        Assert.Equal("8", f.tNumber.Text)
        f.Close()
        P_InvNumber = False : P_TNumber = 0
    End Sub

    ' Установки › Очистка баз данных with every part chosen: the lists and the data are emptied and each list gets its
    ' one blank entry back.
    <Fact>
    Public Sub ClearingEmptiesTheDatabaseAndRefillsTheBlankEntries()
        FirstStart()
        LogIn("Администратор", "").Dispose()
        tblCommandC("insert into tblEdizm (fldKodEdizm, fldName) values ('k9', 'Литр')", S_Con, S_Con1)
        tblCommandC("insert into tblSprDepot (fldKodDepot, fldName) values ('d2', 'Склад 2')", S_Con, S_Con1)
        Dim tm As Timer = AnswerOk()
        Dim f As New frmClearNew
        f.Show()
        f.btn1.PerformClick()
        tm.Stop()
        Assert.Single(Asked)
        Assert.Equal("0", tblCommand1("select count(*) from tblEdizm where fldName='Литр'"))
        Assert.Equal("1", tblCommand1("select count(*) from tblEdizm"))
        Assert.Equal("1", tblCommand1("select count(*) from tblSprDepot"))
    End Sub

    ' Администрирование › a group's banned depots (frmGrDepot from frmAdm): the depot chosen is written for the group and
    ' leaves the list of depots still allowed.
    <Fact>
    Public Sub DepotBanIsWrittenForTheGroup()
        FirstStart()
        LogIn("Администратор", "").Dispose()
        tblCommandC("insert into tblSprDepot (fldKodDepot, fldName) values ('d2', 'Склад 2')", S_Con, S_Con1)
        Dim f As New frmAdm
        f.Show()
        f.MenuItem1.PerformClick()
        Dim g As TreeNode = f.trv1.Nodes(f.trv1.Nodes.Count - 1)
        f.trv1.SelectedNode = g
        Dim ok As Timer = AnswerOk()
        Dim tm As New Timer With {.Interval = 300}
        AddHandler tm.Tick, Sub()
                                For Each d As frmGrDepot In Application.OpenForms.OfType(Of frmGrDepot).ToArray
                                    tm.Stop()
                                    d.trv2.SelectedNode = d.trv2.Nodes.Cast(Of TreeNode).First(Function(n) n.Text.Contains("Склад 2"))
                                    d.Button1.PerformClick()
                                    Assert.DoesNotContain(d.trv2.Nodes.Cast(Of TreeNode), Function(n) n.Text.Contains("Склад 2"))
                                    d.Close()
                                Next
                            End Sub
        tm.Start()
        f.MenuItem6.PerformClick()
        tm.Stop() : ok.Stop()
        f.Close()
        Assert.Equal("1", tblCommand1("select count(*) from tblGrDepot where fldKodGr='" & g.Tag & "' and fldKodDepot='d2'"))
        Assert.Empty(Asked)
    End Sub

    ' Администрирование: once the chosen user is deleted no node is chosen, and Добавить (a person for a user) waits for
    ' a user: nothing is linked, nothing fails, and the window closes.
    <Fact>
    Public Sub AddPersonAfterTheUserIsDeletedLinksNothing()
        FirstStart()
        LogIn("Администратор", "").Dispose()
        Const icon As String = " fldIconFirm from tblSprFirm where fldKodFirm='1'"
        tblCommand("insert into tblSprShop (fldKodShop, fldKodFirm, fldName, fldIcoShop) select 's1', '1', 'Бухгалтерия'," & icon)
        tblCommand("insert into tblSite (fldKodSite, fldKodShop, fldKodFirm, fldNameSite, fldIconSite) select 't1', 's1', '1', 'Расчётный отдел'," & icon)
        tblCommand("insert into tblSprPeople (fldKodPeople, fldKodSite, fldKodShop, fldKodFirm, fldKodPlace, fldFio, fldIco) select 'e1', 't1', 's1', '1', 'xxx', 'Петров П.П.'," & icon)
        Dim f As New frmAdm
        f.Show()
        f.MenuItem1.PerformClick()
        Dim g As TreeNode = f.trv1.Nodes(f.trv1.Nodes.Count - 1)
        f.trv1.SelectedNode = g
        f.MenuItem2.PerformClick()
        f.trv1.SelectedNode = g.Nodes(0)
        Dim ok As Timer = AnswerOk()
        AddHandler ok.Tick, Sub()
                                For Each d As frmShowPeople In Application.OpenForms.OfType(Of frmShowPeople).ToArray
                                    d.trv1.SelectedNode = d.trv1.Nodes(0).Nodes(0).Nodes(0).Nodes(0)
                                    d.MenuItem1.PerformClick()
                                Next
                            End Sub
        Try
            f.MenuItem3.PerformClick()
            Assert.Null(f.trv1.SelectedNode)
            f.btnAdd.PerformClick()
            f.Close()
        Finally
            ok.Stop()
        End Try
        Assert.Equal("0", tblCommand1("select count(*) from tblUsersPeople"))
    End Sub

    ' Настройка программы › the database file (open_file): another "Computers Keeper.mdb" chosen in the dialog becomes the
    ' database and is kept for the next start.
    <Fact>
    Public Sub AnotherDatabaseFileIsChosenAndKept()
        FirstStart()
        Dim other As String = Path.Combine(Path.GetTempPath(), "cko" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(other)
        File.Copy(Path.Combine(Cur_Dir, name_Data), Path.Combine(other, name_Data))
        Dim f As New frmSetup
        f.Show()
        Dim tm As New Timer With {.Interval = 300}
        AddHandler tm.Tick, Sub()
                                For Each d As Form In Application.OpenForms.Cast(Of Form).ToArray
                                    If d.GetType.Name = "DialogForm" Then
                                        tm.Stop()
                                        ChooseFile(d, Path.Combine(other, name_Data))
                                    End If
                                Next
                            End Sub
        tm.Start()
        f.Button1.PerformClick()
        tm.Stop()
        f.Close()
        Assert.Equal(other, Cur_Dir)
        Assert.Contains("Data Source=" & other & "/" & name_Data & ";", S_Con)
        Assert.Equal(other, GetSetting(MyName, MySection, name1, ""))
    End Sub

    ' Настройка программы › "Показывать после старта устр., у которых истёк срок гарантии": after the login the main
    ' window lists the devices whose warranty ends within 30 days or ended within the last 20 (the defaults), no other.
    <Fact>
    Public Sub WarrantyEndingDevicesAreListedAfterTheStart()
        FirstStart()
        tblCommand("insert into tblSprType (fldKodType, fldNameType) values ('T1', 'Монитор')")
        tblCommand("insert into tblSprModel (fldKodModel, fldKodType, fldNameModel, fldKodCorp, fldKodEdizm, fldCapacity, fldIcoModel) values ('M1', 'T1', 'LCD 19', '1', '1', 0, " & Ico & ")")
        For Each d As Integer In {10, -5, 90, -40}
            tblCommand("insert into tblDevice (fldKodDevice, fldKodType, fldKodModel, fldKodDepot, fldKodPlace, fldKodPeople, fldKodDevice1, fldKodState, fldSerNom, fldInvNom, fldGarTo) values ('D" & d & "', 'T1', 'M1', '1', 'xxx', 'xxx', 'xxx', '1', 'SN" & d & "', '', '" & Today.AddDays(d).ToShortDateString & "')")
        Next
        PCGarTo = True
        Dim m As main = LogIn("Администратор", "")
        Try
            m.Show()
            Application.DoEvents()
            Dim f As frmShowDevice = m.MdiChildren.OfType(Of frmShowDevice).Single
            Assert.Equal("Данные по устройствам с истекающим сроком гарантии", f.Text)
            Dim shown As String = String.Join("|", f.trv1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Tag))
            Assert.Equal("D10|D-5", shown)
        Finally
            PCGarTo = False
            m.Dispose()
        End Try
    End Sub

    ' Окно › the name of an open window brings that window to the front; with the active window maximized, the menu
    ' Mono shows is a copy of the main window's, made when that window was maximized, and its Окно, as it opens, lists
    ' every window open now with the active one ticked. After an error Mono's Application.Exit closes the main window,
    ' which closes its windows, and then raises Closing on each window once more: that passes.
    <Fact>
    Public Sub WindowMenuBringsTheChosenWindowToTheFront()
        FirstStart()
        Dim m As main = LogIn("Администратор", "")
        m.Show()
        Dim shown As Func(Of MenuItem) = Function()
                                             Dim w As MenuItem = CType(Ctl(m, "ActiveMenu"), Menu).MenuItems.Cast(Of MenuItem).First(Function(i) i.Text = "Окно")
                                             Run(w, "PerformPopup")
                                             Return w
                                         End Function
        Item(m, "Устройства", "Список моделей").PerformClick()
        Dim first As Form = m.ActiveMdiChild
        first.WindowState = FormWindowState.Maximized
        shown()
        Item(m, "Картотеки", "Специалисты по обслуживанию").PerformClick()
        shown().MenuItems.Cast(Of MenuItem).First(Function(i) i.Text = first.Text).PerformClick()
        Assert.Same(first, m.ActiveMdiChild)
        Assert.Equal(m.MdiChildren.Select(Function(x) x.Text & If(x Is first, "+", "")), shown().MenuItems.Cast(Of MenuItem).Skip(4).Select(Function(x) x.Text & If(x.Checked, "+", "")))
        m.Close()
        Run(first, "OnClosing", New ComponentModel.CancelEventArgs)
    End Sub

End Class
