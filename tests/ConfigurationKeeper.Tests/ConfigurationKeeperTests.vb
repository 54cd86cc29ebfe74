Imports System.Threading
Imports Configuration_Keeper

' The three windows of ConfigurationKeeper, each built by its own code from the input in data/.
Public Class ConfigurationKeeperTests

    ''' <summary>
    ''' Fixture folder copied next to the test assembly; it holds pcuser.cfk, pcuser.wmi and the
    ''' registry tree the tests feed to the windows.
    ''' </summary>
    Private ReadOnly Data As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")

    Private Shared Function ControlNamed(ByVal f As Form, ByVal name As String) As Control
        ' Find searches nested controls too; a name that matches nothing gives an empty array, so
        ' the index fails the test, and with several matches the first found is taken.
        Return f.Controls.Find(name, True)(0)
    End Function

    Private Shared Function NewDir() As String
        ' GetRandomFileName gives a new name on each call, so every test works in its own empty
        ' folder under the temp path and deletes it afterwards.
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    Private Shared Sub WaitFor(ByVal ok As Func(Of Boolean))
        Dim sw = Stopwatch.StartNew()
        ' Pumps the message loop so the window's queued events can run between checks; after 30
        ' seconds it stops silently, leaving the next assertion to fail.
        Do Until ok() OrElse sw.Elapsed.TotalSeconds > 30
            Application.DoEvents() : Thread.Sleep(5)
        Loop
    End Sub

    <Fact>
    Public Sub Form1ShowsEveryRecordOfCfkFile()
        Dim d = NewDir(), old = Directory.GetCurrentDirectory()
        File.Copy(Path.Combine(Data, "pcuser.cfk"), Path.Combine(d, "pcuser.cfk"))
        ' Form1 reads pcuser.cfk from the working folder while it is built, so the folder is
        ' switched only around the constructor and put back before any assertion runs.
        Directory.SetCurrentDirectory(d)
        Using f As New Form1
            Directory.SetCurrentDirectory(old)
            Assert.Equal("PCUSER", ControlNamed(f, "g_name").Text)
            Dim cpu = CType(ControlNamed(f, "trv1"), TreeView).Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Процессор")
            Assert.Equal(2, cpu.Nodes.Count)
            Assert.Equal("2", ControlNamed(f, "g_c").Text)
            Assert.Equal(2, CType(ControlNamed(f, "l_Drive"), ListView).Items.Count)
            Assert.Equal("150000", ControlNamed(f, "g_t_hdd").Text)
            Assert.Equal({"HP LaserJet 1020", "\\srv1\hp2"}, CType(ControlNamed(f, "l_prin"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            ' Each row becomes its first six cells joined by "|", e.g. "Update
            ' KB1|kb1.msp|2|Office|{P-Office}|S-kb1.msp", so one comparison checks both order and
            ' content.
            Dim rows = CType(ControlNamed(f, "l_patch"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(6).Select(Function(s) s.Text)))
            Assert.Equal({"Update KB1|kb1.msp|2|Office|{P-Office}|S-kb1.msp", "Update KB2|kb2.msp|2|Office|{P-Office}|S-kb2.msp", "Update KB3|kb3.msp|2|Visio|{P-Visio}|S-kb3.msp"}, rows)
        End Using
        Directory.Delete(d, True)
    End Sub

    ' The registry fixture and this machine's WMI file (pcuser.wmi plus the lines given) for main1; returns the WMI folder.
    Private Function Main1Input(Optional ByVal moreWmi As String = "") As String
        Dim reg = Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".mono", "registry"), w = NewDir()
        Assert.Contains("ConfigurationKeeper.Tests", reg) ' HOME and MONO_REGISTRY_PATH come from the .vbproj's run settings
        ' Any registry left by an earlier test is removed first, so only the fixture's keys are
        ' seen.
        If Directory.Exists(reg) Then Directory.Delete(reg, True)
        For Each s In Directory.GetFiles(Path.Combine(Data, "registry"), "*", SearchOption.AllDirectories)
            ' Mirrors the file's path below data/registry under reg: data/registry/a/b becomes reg
            ' & "/a/b".
            Dim t = reg & s.Substring(Path.Combine(Data, "registry").Length)
            Directory.CreateDirectory(Path.GetDirectoryName(t)) : File.Copy(s, t)
        Next
        ' The WMI file is named after this machine and gets the extra lines appended, so a test
        ' can add sections without another fixture.
        File.WriteAllText(Path.Combine(w, Environment.MachineName & ".wmi"), File.ReadAllText(Path.Combine(Data, "pcuser.wmi")) & moreWmi)
        ' The variable is set for the whole process and stays set after the test.
        Environment.SetEnvironmentVariable("CK_WMI_DIR", w)
        Return w
    End Function

    <Fact>
    Public Sub Main1BuildsTreeFromRegistryAndWmi()
        Dim w = Main1Input()
        Using m As New main1
            Dim all As New List(Of String)
            Dim walk As Action(Of TreeNodeCollection) = Sub(ns)
                                                            ' Records every node at any depth by FullPath, whose
                                                            ' parts are joined with "\", the TreeView's default
                                                            ' separator.
                                                            For Each n As TreeNode In ns : all.Add(n.FullPath) : walk(n.Nodes) : Next
                                                        End Sub
            walk(CType(ControlNamed(m, "tR"), TreeView).Nodes)
            Assert.Equal("PCUSER", ControlNamed(m, "t_comp").Text)
            For Each s In {"1-Компьютер\Операционная система - Microsoft Windows XP 5.1.2600", "1-Компьютер\Пользователь - ivanov",
                           "1-Система\536870912", "1-Система\268435456", "1-Система\Процессоров - 2", "1-Система\Video BIOS - NVIDIA VGA BIOS 01/01/06",
                           "2-Устройства\DVD/CD-ROM drives\HL-DT-ST DVD-RAM GSA-H22N", "2-Устройства\Network adapters\Intel(R) PRO/1000 MT",
                           "3-Установленные принтеры\HP LaserJet 1020, USB001", "3-Установленные принтеры\\\srv1\hp2, IP_127.0.0.5",
                           "4-Установленные программы\Автозагрузка\User\Run Skype skype.exe /minimized", "4-Установленные программы\Автозагрузка\Machine\Run ctfmon ctfmon.exe",
                           "4-Установленные программы\Программы\7-Zip 4.57, версия-4.57, Igor Pavlov, размер- 2048 Kb ", "5-Подключённые сетевые диски\z:\\srv1\share"}
                Assert.Contains(s, all)
            Next
            ' Of the 28 paths, the 14 listed above are checked by content; the count catches any
            ' extra or missing node.
            Assert.Equal(28, all.Count) ' the device with no Control key and the update with no DisplayName are left out
        End Using
        Directory.Delete(w, True)
    End Sub

    ' The settings of a network adapter are listed in main1's second tree as the window opens, with no message box for each.
    <Fact>
    Public Sub Main1ListsANetworkAdaptersSettingsWithoutAMessageBoxEach()
        ' Adds a Win32_NetworkAdapterConfiguration section with vbLf line ends, matching the
        ' adapter named in the fixture.
        Dim w = Main1Input(vbLf & "[Win32_NetworkAdapterConfiguration]" & vbLf & "Description = Intel(R) PRO/1000 MT" & vbLf & "IPAddress = 192.168.0.5" & vbLf)
        Dim boxes As New List(Of String), tm As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                    ' A message box shown while main1 is built runs its own modal
                                    ' loop, in which this timer ticks, records the box's title and
                                    ' closes it; an empty list therefore means none was shown.
                                    If f.GetType.Name.Contains("MessageBox") Then boxes.Add(f.Text) : f.DialogResult = DialogResult.OK
                                Next
                            End Sub
        tm.Start()
        Try
            Using m As New main1
                Assert.Empty(boxes)
                Assert.Equal({"Description - Intel(R) PRO/1000 MT", "IPAddress - 192.168.0.5"}, CType(ControlNamed(m, "TreeView1"), TreeView).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            End Using
        Finally
            tm.Stop()
        End Try
        Directory.Delete(w, True)
    End Sub

    <Fact>
    Public Sub Form2Returns20PlusNAndCancelEndsTheCount()
        Using f As New Form2
            f.Show()
            Dim b1 = CType(ControlNamed(f, "b1"), Button), sw = Stopwatch.StartNew()
            ControlNamed(f, "t1").Text = "5"
            b1.PerformClick()
            WaitFor(Function() b1.Enabled)
            ' The whole count's time is the yardstick for the cancelled run below.
            Dim full = sw.ElapsedMilliseconds
            Assert.Equal("25", ControlNamed(f, "l1").Text)

            ControlNamed(f, "t1").Text = "7"
            sw.Restart()
            b1.PerformClick()
            ' Cancel is pressed at once after the start, while the count is still running.
            CType(ControlNamed(f, "b2"), Button).PerformClick()
            WaitFor(Function() b1.Enabled)
            Assert.Equal("27", ControlNamed(f, "l1").Text)
            ' The result is still 20 + 7 = 27, but it must arrive in under half the time a whole
            ' count took.
            Assert.True(sw.ElapsedMilliseconds < full / 2, sw.ElapsedMilliseconds & " ms after a cancel, " & full & " ms for a whole count")
        End Using
    End Sub

    <Fact>
    Public Sub Form2ClosedDuringTheCountLetsTheCountEnd()
        Dim f As New Form2
        f.Show()
        ControlNamed(f, "t1").Text = "5"
        f.Close()
        ' Sets the flag as the closed window leaves it, then calls job directly on the test
        ' thread, standing in for the count's thread.
        f.Otm = True
        f.job() ' what the count's thread runs last, after its window is gone
        Assert.True(f.IsDisposed)
    End Sub

End Class
