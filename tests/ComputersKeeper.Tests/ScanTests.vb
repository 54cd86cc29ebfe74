' Сетевой проводник NT and the jobs that read its .cfk files, over the three computers in data/scan (PC1 and PC2 in
' WORKGROUP, PC3 in OFFICE) served by the WMI and WinNT: stand-ins.
<Collection("db")>
Public Class ScanTests

    Private wmi As String

    ' As Sub main: the database, the .cfk and log folders, the IP mode setting; the network is a copy of data/scan.
    Private Sub Fresh()
        TestDb.Fresh()
        wmi = Path.Combine(Cur_Dir, "wmi")
        Directory.CreateDirectory(wmi)
        For Each f As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../data/scan"))
            File.Copy(f, Path.Combine(wmi, Path.GetFileName(f)))
        Next
        Environment.SetEnvironmentVariable("CK_WMI_DIR", wmi)
        Cfk_dir = Path.Combine(Cur_Dir, "cfk")
        Log_Dir = Cur_Dir
        Directory.CreateDirectory(Cfk_dir)
        PcIPFix = False
        SaveSetting(MyName, MySection, name162, "False")
        SaveSetting(MyName, MySection, name5, "False")
    End Sub

    ' The scan runs on worker threads and reports through BeginInvoke: pump the message loop until done.
    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim t As Date = Now.AddSeconds(30)
        While Not done() AndAlso Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(done(), "timed out")
    End Sub

    ' Opens Сетевой проводник NT as main's menu does (an MDI child) and waits for the network list. The constructor
    ' asks for the list; it may come back before the window is shown.
    Private Function OpenScan() As frmScan
        Dim f As New frmScan
        Threading.Thread.Sleep(500)
        WItem = New MenuItem ' main's "Окно" menu, where an MDI child lists itself
        f.MdiParent = New Form With {.IsMdiContainer = True, .Visible = True}
        f.Show()
        WaitFor(Function() f.Button1.Enabled)
        Return f
    End Function

    Private Sub ScanAll(ByVal f As frmScan)
        f.Button1.PerformClick()
        WaitFor(Function() f.Button1.Enabled AndAlso Not f.Button3.Enabled)
    End Sub

    <Fact>
    Public Sub ScanOfTheNetworkWritesCfkFilesAndASecondScanAppendsTheChanges()
        Fresh()
        ' A CD drive (WMI gives class GUIDs in lower case) and a startup item.
        File.AppendAllText(Path.Combine(wmi, "PC1.wmi"), String.Join(vbLf, {"", "[Win32_PnPEntity]", "Name = Acme DVD", "ClassGuid = {4d36e965-e325-11ce-bfc1-08002be10318}", "[Win32_StartupCommand]", "Name = Updater", "Command = upd.exe", ""}))
        Dim f As frmScan = OpenScan()
        Assert.Equal({"OFFICE", "WORKGROUP"}, f.viewPC.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).OrderBy(Function(n) n).ToArray)
        ScanAll(f)
        Dim s As String = File.ReadAllText(Path.Combine(Cfk_dir, "PC1.cfk"))
        Assert.Contains("Name = Acme DVD", s)
        Assert.StartsWith(ProgID, s)
        Assert.Contains("---------------[DiskDrive]", s)
        Assert.Contains("Size = 476941", s)
        Assert.Contains("IPAddress = 127.0.0.2", s)
        Assert.DoesNotContain("[" & c_Sect & "]", s)
        Assert.True(File.Exists(Path.Combine(Cfk_dir, "PC3.cfk")))
        File.WriteAllText(Path.Combine(wmi, "PC1.wmi"), File.ReadAllText(Path.Combine(wmi, "PC1.wmi")).Replace("Acme HDD", "Acme SSD").Replace("Browser", "Editor").Replace("Updater", "Agent"))
        ScanAll(f)
        s = File.ReadAllText(Path.Combine(Cfk_dir, "PC1.cfk"))
        Assert.Contains("Добавление в Startup name - Agent", s)
        Assert.Contains("[" & c_Sect & "]", s)
        Assert.Contains("Не найден дисковод Acme HDD", s)
        Assert.Contains("Установлена программа Editor", s)
        Assert.Contains("Сканирование сети завершено", File.ReadAllText(Path.Combine(Log_Dir, Log_Name)))
        f.Close()
    End Sub

    ' Runs act while a timer answers the modal windows it opens: each tick hands the open forms to onForm.
    Private Shared Sub Modal(ByVal act As Action, ByVal onForm As Action(Of Form))
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub() Array.ForEach(Application.OpenForms.Cast(Of Form).ToArray, onForm)
        tm.Start()
        act()
        tm.Stop()
    End Sub

    ' Computer view (Button4) of a scanned computer.
    <Fact>
    Public Sub ViewerFillsItsTabs()
        Fresh()
        Dim f As frmScan = OpenScan()
        ScanAll(f)
        f.viewPC.SelectedNode = f.viewPC.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "WORKGROUP").Nodes(0)
        Dim v As frmShowCfk = Nothing
        Modal(AddressOf f.Button4.PerformClick, Sub(o)
                                                    If TypeOf o Is frmShowCfk Then v = o : o.Close()
                                                End Sub)
        Assert.Equal("PC1", v.t_name.Text)
        Assert.Equal("127.0.0.2", v.g_ip.Text)
        Assert.Equal("Acme HDD", v.l_Drive.Items(0).Text)
        Assert.Equal({"Office", "Browser"}, v.l_prod.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray)
        Assert.Equal({"explorer.exe", "shell.exe"}, v.l_proc.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray)
        ' An empty file (a scan cut short) is named as not recognised, and the view still opens.
        File.WriteAllText(Path.Combine(Cfk_dir, "PC1.cfk"), "")
        Dim said As String = Nothing
        v = Nothing
        Modal(AddressOf f.Button4.PerformClick, Sub(o)
                                                    If o.GetType.Name = "MessageBoxForm" Then said = CStr(o.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(o)) : Ok(o)
                                                    If TypeOf o Is frmShowCfk Then v = o : o.Close()
                                                End Sub)
        Assert.Equal("Формат файла не опознан.", said)
        Assert.NotNull(v)
        f.Close()
    End Sub

    ' The viewer's patch list: each scanned patch on its own row, every field under its column's header.
    <Fact>
    Public Sub ViewerListsEachPatchUnderItsColumns()
        Fresh()
        File.AppendAllText(Path.Combine(wmi, "PC1.wmi"), String.Join(vbLf, {"", "[Win32_Patch]", "Description = Update KB1", "File = kb1.msp", "PatchSize = 1500000", "Product = Office", "ProductCode = {P-Office}", "SettingID = S1", "[Win32_Patch]", "Description = Update KB2", "File = kb2.msp", "PatchSize = 3000000", "Product = Visio", "ProductCode = {P-Visio}", "SettingID = S2", ""}))
        Dim f As frmScan = OpenScan()
        ScanAll(f)
        f.viewPC.SelectedNode = f.viewPC.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "WORKGROUP").Nodes(0)
        Dim v As frmShowCfk = Nothing
        Modal(AddressOf f.Button4.PerformClick, Sub(o)
                                                    If TypeOf o Is frmShowCfk Then v = o : o.Close()
                                                End Sub)
        Assert.Equal({"Update KB1|kb1.msp|2|Office|{P-Office}|S1", "Update KB2|kb2.msp|3|Visio|{P-Visio}|S2"}, v.l_patch.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(v.l_patch.Columns.Count).Select(Function(c) c.Text))).ToArray)
        f.Close()
    End Sub

    ' Изменения конфигурации: the change of a second scan, for all computers (menu) and for one (the viewer's button).
    <Fact>
    Public Sub ChangesListFindsTheChange()
        Fresh()
        Dim f As frmScan = OpenScan()
        ScanAll(f)
        File.WriteAllText(Path.Combine(wmi, "PC2.wmi"), File.ReadAllText(Path.Combine(wmi, "PC2.wmi")).Replace("Browser", "Editor"))
        ScanAll(f)
        f.Close()
        For Each nc As String In {"", "PC2"}
            n_Comp = nc
            Dim c As New frmShowChanges
            c.Show()
            c.d_X1.Value = Today.AddDays(-1) : c.d_X1.Checked = True
            c.Button1.PerformClick()
            Assert.Equal({"PC2: Product : Удалена программа Browser версия 2.0 Web", "PC2: Product : Установлена программа Editor версия 2.0 Web"},
                         c.lsw1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text & ": " & i.SubItems(3).Text).ToArray)
            c.Close()
        Next
    End Sub

    ' A section header line as the scanner writes it.
    Private Shared Function Header(ByVal section As String) As String
        Return (add_B & add_S1 & section & add_S2).PadRight(80, "-"c)
    End Function

    ' Настройка поиска событий: a .cfk file type and an event rule (DiskDrive Model contains SSD); Поиск событий/данных finds it.
    <Fact>
    Public Sub EventRuleFindsItsValue()
        Fresh()
        Dim f As frmScan = OpenScan()
        ScanAll(f)
        f.Close()
        Dim s As New frmSetEvent
        s.Show()
        s.btnAdd.PerformClick()
        s.tName.Text = "Конфигурации" : s.tf.Text = "cfk" : s.tRasd1.Text = add_B & add_S1
        s.btnOk.PerformClick()
        s.btn_Add.PerformClick()
        s.lsv2.Items(0).Selected = True
        s.t_Name.Text = "Диск SSD" : s.t_Gr.Text = Header("DiskDrive") : s.t_Par.Text = "Model" : s.t_Razd.Text = "=" : s.t_T.Text = "=" : s.t_V.Text = "SSD"
        s.btn_OK.PerformClick()
        s.lsv2.Items(0).Checked = True
        s.Close()
        Dim k As New frmSeekEvent
        k.Show()
        k.Button1.PerformClick()
        Assert.Equal({"Диск SSD|PC3.cfk|Acme SSD"}, k.lsv1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "|" & i.SubItems(1).Text & "|" & i.SubItems(2).Text.Trim).ToArray)
        k.Close()
    End Sub

    ' An event's icon changed (btn_Img) to a 48x48 picture from frmIcon is kept whole in tblEvent.
    <Fact>
    Public Sub EventIconIsChanged()
        Fresh()
        Dim s As New frmSetEvent
        s.Show()
        s.btnAdd.PerformClick()
        s.tName.Text = "Конфигурации" : s.tf.Text = "cfk" : s.tRasd1.Text = add_B & add_S1
        s.btnOk.PerformClick()
        s.btn_Add.PerformClick()
        s.lsv2.Items(0).Selected = True
        Dim pic As New Drawing.Bitmap(48, 48)
        For x = 0 To 47 : For y = 0 To 47 : pic.SetPixel(x, y, Drawing.Color.FromArgb((x * 37 + y * 11) Mod 256, (x * 7 + y * 53) Mod 256, (x * y * 13) Mod 256)) : Next : Next
        OnOpen(Of frmIcon)(Sub(i)
                               i.btnSelect.Image = pic
                               i.btnSelect.PerformClick()
                           End Sub)
        s.btn_Img.PerformClick()
        s.Close()
        Assert.True(CInt(tblCommand1("select length(fldImage) from tblEvent")) > 1501)
    End Sub

    ' Настройка импорта данных (frmCfk): the .cfk format, a disk group (type by default, model from "Model") and a program group;
    ' Общий импорт (frmImportMag) then adds the scanned disk and programs to the workplace whose file is PC1.cfk.
    <Fact>
    Public Sub ImportAddsScannedDevicesAndProgramsToAWorkplace()
        Fresh()
        Dim f As frmScan = OpenScan()
        ScanAll(f)
        f.Close()
        tblCommand("insert into tblSprShop (fldKodShop, fldKodFirm, fldName) values ('T1', '1', 'Цех')")
        tblCommand("insert into tblSite (fldKodSite, fldKodShop, fldKodFirm, fldNameSite) values ('T1', 'T1', '1', 'Участок')")
        tblCommand("insert into tblSprPlace (fldKodPlace, fldKodFirm, fldKodShop, fldKodSite, fldName, fldE, fldNFileI) values ('T1', '1', 'T1', 'T1', 'Место 1', 1, 'PC1.cfk')")
        Dim c As New frmCfk
        c.Show()
        c.t_Name.Text = "Конфигурация" : c.t_Rasd1.Text = add_B & add_S1 : c.t_F.Text = "cfk"
        c.Button1.PerformClick()
        For Each g In {({"Диски", "DiskDrive", "Model"}), ({"Программы", "Product", "Name"})}
            c.t_nameGr.Text = g(0) : c.t_Gr.Text = Header(g(1)) : c.ckProg.Checked = g(1) = "Product"
            c.Button3.PerformClick()
            c.cmb2.SelectedIndex = If(c.ckProg.Checked, 5, 1) : c.txt_par.Text = g(2) : c.txt_razd.Text = "="
            c.Button7.PerformClick()
        Next
        c.trv2.SelectedNode = c.trv2.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Диски")
        c.cmb2.SelectedIndex = 0 : c.txt_par.Text = " " : c.txt_default.Text = "Жёсткий диск" : c.txt_razd.Text = " "
        c.Button7.PerformClick()
        c.Close()
        Dim m As New frmImportMag
        m.Show()
        For Each b In {m.CheckBox1, m.CheckBox3, m.CheckBox4, m.CheckBox15, m.CheckBox8, m.CheckBox9, m.CheckBox7}
            b.Checked = True
        Next
        m.Button1.PerformClick()
        WaitFor(Function() m.Button1.Enabled)
        Assert.Equal("Жёсткий диск ( Acme HDD )", tblCommand1("select fldNameType || ' ( ' || trim(fldNameModel) || ' )' from tblDevice, tblSprType, tblSprModel where tblDevice.fldKodPlace='T1' and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel"))
        Assert.Equal("Browser|Office", tblCommand1("select group_concat(trim(fldNameProg), '|') from (select fldNameProg from tblProgramms, tblSprProgramms where tblProgramms.fldKodPlace='T1' and tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm order by fldNameProg)"))
        ' The journal row "Не найдены устройства" shows what was not found (frmShowDevProg).
        m.lsv1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(4).Text.StartsWith("Не найдены устройства")).Selected = True
        Dim d As String() = Nothing
        Modal(AddressOf m.MenuItem2.PerformClick, Sub(o)
                                                      If TypeOf o Is frmShowDevProg Then d = CType(o, frmShowDevProg).trv1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray : o.Close()
                                                  End Sub)
        Assert.Equal({"Жёсткий диск ( Acme HDD )  сер.№ ?"}, d)
        m.Close()
    End Sub

    ' The journal keeps each icon of what was not found as its saved picture, with nothing after it.
    <Fact>
    Public Sub ImportJournalKeepsTheIconsAsSaved()
        ImportAddsScannedDevicesAndProgramsToAWorkplace()
        Assert.NotEqual("0", tblCommand1("select count(*) from tblImportDevProg"))
        ' A PNG file ends with its IEND chunk.
        Assert.Equal("0", tblCommand1("select count(*) from tblImportDevProg where hex(substr(fldIcoTypeI, -8)) <> '49454E44AE426082'"))
    End Sub

    ' With "Удалять" set, the workplace's disk that the next scan no longer finds is deleted with its plan's and work's
    ' technician lines; another device's lines stay.
    <Fact>
    Public Sub DeviceGoneFromTheImportTakesOnlyItsOwnTechnicianLines()
        ImportAddsScannedDevicesAndProgramsToAWorkplace()
        Dim disk As String = tblCommand1("select fldKodDevice from tblDevice where fldKodPlace='T1'")
        For Each k As String In {disk, "other"}
            tblCommand("insert into tblPlanService (fldKodPlan, fldKodDevice) values ('pl" & k & "', '" & k & "')")
            tblCommand("insert into tblPlanServicePeople (fldKodPlanServicePeople, fldKodPlan, fldKodServicePeople) values ('ps" & k & "', 'pl" & k & "', 'sp1')")
            tblCommand("insert into tblHistoryService (fldKodHistory, fldKodDevice) values ('h" & k & "', '" & k & "')")
            tblCommand("insert into tblHistoryServicePeople (fldKodHistoryServicePeople, fldKodHistory, fldKodServicePeople) values ('hs" & k & "', 'h" & k & "', 'sp1')")
        Next
        File.WriteAllText(Path.Combine(wmi, "PC1.wmi"), File.ReadAllText(Path.Combine(wmi, "PC1.wmi")).Replace("[Win32_DiskDrive]" & vbLf & "Model = Acme HDD", "[Win32_DiskDrive]" & vbLf & "Model = Other HDD"))
        Dim f As frmScan = OpenScan()
        ScanAll(f)
        f.Close()
        Dim m As New frmImportMag
        m.Show()
        m.CheckBox4.Checked = False : m.CheckBox5.Checked = True
        m.Button1.PerformClick()
        WaitFor(Function() m.Button1.Enabled)
        m.Close()
        Assert.Equal("0", tblCommand1("select count(*) from tblDevice where fldKodDevice='" & disk & "'"))
        Assert.Equal("psother|hsother", tblCommand1("select ifnull(group_concat(fldKodPlanServicePeople), '') from tblPlanServicePeople") & "|" & tblCommand1("select ifnull(group_concat(fldKodHistoryServicePeople), '') from tblHistoryServicePeople"))
    End Sub

    ' A program named longer than the 150 characters stored keeps its record over the next imports.
    <Fact>
    Public Sub ProgramWithALongNameKeepsItsRecordOverImports()
        ImportAddsScannedDevicesAndProgramsToAWorkplace()
        File.WriteAllText(Path.Combine(wmi, "PC1.wmi"), File.ReadAllText(Path.Combine(wmi, "PC1.wmi")).Replace("Name = Browser", "Name = " & New String("x"c, 160)))
        Dim f As frmScan = OpenScan()
        ScanAll(f)
        f.Close()
        Dim keys As New List(Of String)
        For i As Integer = 1 To 2
            Dim m As New frmImportMag
            m.Show()
            m.Button1.PerformClick()
            WaitFor(Function() m.Button1.Enabled)
            m.Close()
            keys.Add(tblCommand1("select group_concat(fldKodProg) from tblProgramms, tblSprProgramms where tblProgramms.fldKodPlace='T1' and tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm and fldNameProg like 'xxxxx%'"))
        Next
        Assert.DoesNotContain(",", keys(0))
        Assert.Equal(keys(0), keys(1))
    End Sub

    ' Answers the program's question (MsgBox) with OK.
    Private Shared Sub Ok(ByVal o As Form)
        If o.GetType.Name = "MessageBoxForm" Then o.DialogResult = DialogResult.OK
    End Sub

    ' One computer (Button2), deleting its .cfk (Button5) and a stopped network scan (Button3).
    <Fact>
    Public Sub ScanOneComputerDeleteItsFileAndStop()
        Fresh()
        Dim f As frmScan = OpenScan()
        f.viewPC.SelectedNode = f.viewPC.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "OFFICE").Nodes(0)
        f.Button2.PerformClick()
        WaitFor(Function() f.Button2.Enabled)
        Assert.Equal({"PC3.cfk"}, Directory.GetFiles(Cfk_dir).Select(Function(x) Path.GetFileName(x)).ToArray)
        Assert.True(f.Button5.Enabled)
        Modal(AddressOf f.Button5.PerformClick, AddressOf Ok)
        Assert.Empty(Directory.GetFiles(Cfk_dir))
        Assert.False(f.Button5.Enabled)
        f.Button1.PerformClick()
        f.Button3.PerformClick()
        WaitFor(Function() f.Button1.Enabled)
        Assert.Empty(Directory.GetFiles(Cfk_dir))
        Assert.Contains("Отмена операции сканирования", File.ReadAllText(Path.Combine(Log_Dir, Log_Name)))
        f.Close()
    End Sub

    ' IP mode: a range of this machine's addresses added, renamed and deleted in tblIP through the form; the scan
    ' reaches 127.0.0.5 (its WMI file) and reports 127.0.0.6 unreachable.
    <Fact>
    Public Sub IpRangeIsKeptAndScanned()
        Fresh()
        File.Copy(Path.Combine(wmi, "PC3.wmi"), Path.Combine(wmi, "127.0.0.5.wmi"))
        Dim f As frmScan = OpenScan()
        f.checkIPFix.Checked = True
        f.txtNameIP.Text = "Диапазон"
        For Each t In {f.txtIP1, f.txtIP5} : t.Text = "127" : Next
        For Each t In {f.txtIP2, f.txtIP3, f.txtIP6, f.txtIP7} : t.Text = "0" : Next
        f.txtIP4.Text = "5" : f.txtIP8.Text = "6"
        f.Button6.PerformClick()
        f.txtNameIP.Text = "Локальные"
        Modal(AddressOf f.Button7.PerformClick, AddressOf Ok)
        Assert.Equal("Локальные|127.0.0.5|127.0.0.6", tblCommand1("select fldNameIP || '|' || fldIP1 || '.' || fldIP2 || '.' || fldIP3 || '.' || fldIP4 || '|' || fldIP5 || '.' || fldIP6 || '.' || fldIP7 || '.' || fldIP8 from tblIP"))
        ScanAll(f)
        Assert.Equal({"127.0.0.5", "127.0.0.6"}, f.viewPC.Nodes(0).Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)
        Assert.Equal({"127.0.0.5.cfk"}, Directory.GetFiles(Cfk_dir).Select(Function(x) Path.GetFileName(x)).ToArray)
        Assert.Contains("Ошибка подключения к 127.0.0.6", File.ReadAllText(Path.Combine(Log_Dir, Log_Name)))
        f.lsv1.Items(0).Selected = True
        Modal(AddressOf f.Button8.PerformClick, AddressOf Ok)
        Assert.Equal(0, f.lsv1.Items.Count)
        Assert.Null(tblCommand1("select fldKodIP from tblIP"))
        f.Close()
        Assert.True(CBool(GetSetting(MyName, MySection, name162)))
    End Sub

    ' A range that passes the end of the second octet lists every address in it.
    <Fact>
    Public Sub IpRangeOverTheSecondOctetListsEveryAddress()
        Fresh()
        tblCommand("insert into tblIP (fldKodIP, fldNameIP, fldIP, fldIP1, fldIP2, fldIP3, fldIP4, fldIP5, fldIP6, fldIP7, fldIP8) values ('R1', 'Диапазон', 1, '127', '0', '255', '255', '127', '1', '0', '0')")
        Dim f As frmScan = OpenScan()
        f.checkIPFix.Checked = True
        ScanAll(f)
        Assert.Equal({"127.0.255.255", "127.1.0.0"}, f.viewPC.Nodes(0).Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)
        f.Close()
    End Sub

    ' A network scan that finds no computer ends and gives the buttons back.
    <Fact>
    Public Sub ScanOfANetworkWithNoComputerEnds()
        Fresh()
        For Each w As String In Directory.GetFiles(wmi) : File.Delete(w) : Next
        Dim f As frmScan = OpenScan()
        ScanAll(f)
        Assert.True(f.Button2.Enabled)
        f.Close()
    End Sub

    ' Auto-rescan: the switch and the hours are kept for the next opening, and a timer tick after that many hours scans.
    <Fact>
    Public Sub AutoRescanSettingsAreKeptAndStartTheScan()
        Fresh()
        Dim f As frmScan = OpenScan()
        f.CheckBox1.Checked = True
        f.nup1.Value = 6
        f.nup2.Value = 3
        f.Close()
        SaveSetting(MyName, MySection, name4, Now.AddHours(-7).ToString)
        f = OpenScan()
        Assert.True(f.CheckBox1.Checked AndAlso f.nup1.Enabled)
        Assert.Equal({6D, 3D}, {f.nup1.Value, f.nup2.Value})
        f.Timer1.Interval = 100
        WaitFor(Function() Directory.GetFiles(Cfk_dir).Length = 3 AndAlso f.Button1.Enabled)
        f.Close()
    End Sub

End Class
