' Builds an inventory of the local machine into tR's nodes at construction time, reading the
' registry and WMI. The constructor calls init_comp, which loads the node images and then calls s.
' s clears the nodes, sets the Win flag from one registry value and calls the section builders in
' a fixed order, each adding its own top-level node. Win gates most registry reads: when it is 2,
' the computer entries show empty values, the printer and program nodes get no children, and no
' network-drive node is added. Network adapter properties go to TreeView1 as flat nodes.
Imports Microsoft.Win32
Imports System.Management


Public Class main1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' init_comp must follow InitializeComponent because it reads p0 to p24 and tR, which the
        ' designer code creates.
        init_comp()
        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Index n holds the image of pN, because init_comp adds them in order, so the integer image
    ''' indexes passed below (7, 13, 17 and so on) pick from p0 to p24.
    ''' </summary>
    Private iml2 As ImageList
    Private j As Integer = 0
    ''' <summary>
    ''' Set in s before any section builder reads it: 1 when ProductName under
    ''' SOFTWARE\Microsoft\Windows\CurrentVersion is empty or absent, otherwise 2.
    ''' </summary>
    Private Win As Integer = 0
    ''' <summary>
    ''' init_comp starts these as empty strings rather than Nothing, so the label concatenations in
    ''' add_s still give text such as "Домен - " when Win is not 1.
    ''' </summary>
    Private s_User, s_Comp, s_Win, s_KWin, s_WVer, s_Domain, p_Win, CPU_Name, CPU_F, s_Bios, v_Bios As String
    Private CPU_k, Memory_Size As String
    ''' <summary>
    ''' Devices root node created by add_d. add_tree appends to it, so add_tree is only valid after
    ''' add_d has set it.
    ''' </summary>
    Private td As TreeNode
    Private net As Integer = 0

    Private Sub init_comp()
        s_User = "" : s_Comp = "" : s_Win = "" : s_KWin = "" : s_WVer = "" : s_Domain = "" : p_Win = ""
        CPU_Name = "" : CPU_F = "" : s_Bios = "" : v_Bios = "" : CPU_k = "" : Memory_Size = ""

        iml2 = New ImageList

        iml2.Images.Add(p0.Image) : iml2.Images.Add(p1.Image) : iml2.Images.Add(p2.Image) : iml2.Images.Add(p3.Image)
        iml2.Images.Add(p4.Image) : iml2.Images.Add(p5.Image) : iml2.Images.Add(p6.Image) : iml2.Images.Add(p7.Image)
        iml2.Images.Add(p8.Image) : iml2.Images.Add(p9.Image) : iml2.Images.Add(p10.Image) : iml2.Images.Add(p11.Image)
        iml2.Images.Add(p12.Image) : iml2.Images.Add(p13.Image) : iml2.Images.Add(p14.Image) : iml2.Images.Add(p15.Image)
        iml2.Images.Add(p16.Image) : iml2.Images.Add(p17.Image) : iml2.Images.Add(p18.Image) : iml2.Images.Add(p19.Image)
        iml2.Images.Add(p20.Image) : iml2.Images.Add(p21.Image) : iml2.Images.Add(p22.Image) : iml2.Images.Add(p23.Image)
        iml2.Images.Add(p24.Image)
        tR.ImageList = iml2 : tR.ImageIndex = 0
        s()

    End Sub

    Private Sub s()
        ' Clearing first lets s be run again without duplicating the top-level sections.
        tR.Nodes.Clear()
        Dim rk As RegistryKey, rk_u As RegistryKey

        rk = Registry.LocalMachine : rk_u = Registry.CurrentUser
        Dim rkt As RegistryKey
        rkt = rk.OpenSubKey("SOFTWARE", False).OpenSubKey("Microsoft", False).OpenSubKey("Windows", False).OpenSubKey("CurrentVersion", False)
        ' In Visual Basic, a missing value (Nothing) compares equal to "", so an absent
        ' ProductName and an empty one both give Win = 1.
        If rkt.GetValue("ProductName") = "" Then Win = 1 Else Win = 2

        ' add_s must run before add_s1, because both copy s_Comp to t_comp.Text and only add_s
        ' fills s_Comp. The call order also fixes the order of the top-level nodes.
        add_s(rk) : add_s1(rk)
        add_d(rk)
        add_pr(rk)
        add_soft(rk, rk_u)
        add_NetDrive(rk_u)


    End Sub

    ''' <summary>
    ''' Walks Enum\enumerator\device\instance three levels deep. Each instance whose ClassGUID
    ''' appears in table d is listed under a group node named after its class, with the image from
    ''' table k.
    ''' </summary>
    Private Sub add_d(ByRef rK As RegistryKey)
        td = New TreeNode("2-Устройства", 20, 20)
        tR.Nodes.Add(td)

        Dim d() As String
        Dim k() As Integer
        Dim cn As String

        Dim g() As String, h() As String, i() As String
        Dim rk_X As RegistryKey, rk_C As RegistryKey
        Dim j As Integer
        Dim a, b, c As String
        Dim m, o As String
        Dim s As String
        Dim v As String


        ' d and k are parallel: d(n) is a class GUID and k(n) is the image index for devices of
        ' that class. d(0) and d(5) hold the same GUID, and both map to image 0.
        ReDim d(21) : ReDim k(21)
        d(0) = "{4D36E965-E325-11CE-BFC1-08002BE10318}" : k(0) = 0
        d(1) = "{4D36E96A-E325-11CE-BFC1-08002BE10318}" : k(1) = 1
        d(2) = "{4D36E968-E325-11CE-BFC1-08002BE10318}" : k(2) = 2
        d(3) = "{4D36E980-E325-11CE-BFC1-08002BE10318}" : k(3) = 3
        d(4) = "{4D36E96C-E325-11CE-BFC1-08002BE10318}" : k(4) = 5
        d(5) = "{4D36E965-E325-11CE-BFC1-08002BE10318}" : k(5) = 0
        d(6) = "{4D36E96B-E325-11CE-BFC1-08002BE10318}" : k(6) = 6
        d(7) = "{4D36E966-E325-11CE-BFC1-08002BE10318}" : k(7) = 7
        d(8) = "{4D36E969-E325-11CE-BFC1-08002BE10318}" : k(8) = 8
        d(9) = "{36FC9E60-C465-11CF-8056-444553540000}" : k(9) = 9
        d(10) = "{4D36E96E-E325-11CE-BFC1-08002BE10318}" : k(10) = 10
        d(11) = "{4D36E96F-E325-11CE-BFC1-08002BE10318}" : k(11) = 11
        d(12) = "{4D36E978-E325-11CE-BFC1-08002BE10318}" : k(12) = 12
        d(13) = "{4D36E977-E325-11CE-BFC1-08002BE10318}" : k(13) = 13
        d(14) = "{4D36E972-E325-11CE-BFC1-08002BE10318}" : k(14) = 14
        d(15) = "{4D36E97D-E325-11CE-BFC1-08002BE10318}" : k(15) = 15
        d(16) = "{4D36E96D-E325-11CE-BFC1-08002BE10318}" : k(16) = 14
        d(17) = "{4D36E970-E325-11CE-BFC1-08002BE10318}" : k(17) = 14
        d(18) = "{4D36E97B-E325-11CE-BFC1-08002BE10318}" : k(18) = 14
        d(19) = "{6BDD1FC5-810F-11D0-BEC7-08002BE2092F}" : k(19) = 14
        d(20) = "{6D807884-7D21-11CF-801C-08002BE10318}" : k(20) = 1
        d(21) = "{4D36E967-E325-11CE-BFC1-08002BE10318}" : k(21) = 4

        rk_C = rK.OpenSubKey("System", False).OpenSubKey("CurrentControlSet", False).OpenSubKey("Enum", False)
        rk_X = rK.OpenSubKey("System", False).OpenSubKey("CurrentControlSet", False).OpenSubKey("Control", False).OpenSubKey("Class", False)

        i = rk_C.GetSubKeyNames()
        For Each a In i
            ' The SW enumerator is skipped entirely, including all of its devices.
            If a <> "SW" Then
                Dim rk_C1 As RegistryKey
                rk_C1 = rk_C.OpenSubKey(a, False)
                g = rk_C1.GetSubKeyNames()
                For Each b In g
                    Dim rk_C2 As RegistryKey
                    rk_C2 = rk_C1.OpenSubKey(b, False)
                    h = rk_C2.GetSubKeyNames()
                    For Each c In h
                        Dim rk_C3 As RegistryKey = rk_C2.OpenSubKey(c, False)
                        cn = rk_C3.GetValue("ClassGUID")
                        ' Under the Root enumerator, instances of these two classes are left out;
                        ' under other enumerators they are listed as usual.
                        If Not (a = "Root" And cn = "{4D36E972-E325-11CE-BFC1-08002BE10318}") _
                        And Not (a = "Root" And cn = "{4D36E97D-E325-11CE-BFC1-08002BE10318}") Then


                            ' This local j shadows the field. LastIndexOf returns the later index
                            ' for the duplicate GUID (5, not 0), which gives the same image. A
                            ' missing ClassGUID gives -1, because no element of d is Nothing. For
                            ' example, a match on d(20) gives j = 20 and image k(20) = 1.
                            j = Array.LastIndexOf(d, cn)

                            If j >= 0 Then
                                ' The Control subkey is opened only to test that it exists.
                                ' Instances without it are not listed.
                                Dim rk_Ct As RegistryKey = rk_C3.OpenSubKey("Control", False)
                                If rk_Ct IsNot Nothing Then
                                    rk_Ct.Close()
                                    m = rk_C3.GetValue("DeviceDesc")
                                    o = rk_C3.GetValue("FriendlyName")
                                    ' These turn missing values into "" so that Length works. The
                                    ' longer text wins: a 10-character DeviceDesc and a
                                    ' 25-character FriendlyName give the FriendlyName, and equal
                                    ' lengths keep DeviceDesc.
                                    If m = "" Then m = ""
                                    If o = "" Then o = ""
                                    If o.Length > m.Length Then m = o
                                    Dim rk_X1 As RegistryKey = rk_X.OpenSubKey(cn, False)
                                    ' GetValue("") reads the class key's default value, which
                                    ' becomes the group heading in add_tree.
                                    s = rk_X1.GetValue("")
                                    v = rk_X1.GetValue("Mfg")
                                    rk_X1.Close()
                                    add_tree(s, m, k(j))
                                End If
                            End If
                        End If
                        rk_C3.Close()
                    Next
                    rk_C2.Close()
                Next
                rk_C1.Close()
            End If
        Next
        rk_C.Close() : rk_X.Close()
    End Sub

    ''' <summary>
    ''' Looks through td's direct children for one whose text equals t, and adds the device under
    ''' the first match. Otherwise it creates that group, whose image is the k of the first device
    ''' placed in it.
    ''' </summary>
    Private Sub add_tree(ByVal t As String, ByVal m As String, ByVal k As Integer)
        Dim pr As Boolean = False
        Dim dt As TreeNode = New TreeNode(m, k, k)
        Dim do1 As TreeNode
        For Each do1 In td.Nodes
            If do1.Text = t Then
                pr = True : do1.Nodes.Add(dt) : Exit For
            End If
        Next
        If pr = False Then
            Dim dg As TreeNode = New TreeNode(t, k, k)
            dg.Nodes.Add(dt)
            td.Nodes.Add(dg)
        End If
    End Sub

    ''' <summary>
    ''' The printers node is always added, but it gets children only when Win = 1: local printers
    ''' first, then printers found under the LanMan print provider.
    ''' </summary>
    Private Sub add_pr(ByRef rK As RegistryKey)
        Dim a() As String, b As String, c() As String, d As String
        Dim rk1, rk2 As RegistryKey, t As TreeNode

        t = New TreeNode("3-Установленные принтеры", 17, 17)
        tR.Nodes.Add(t)

        If Win = 1 Then
            rk1 = rK.OpenSubKey("SOFTWARE", False).OpenSubKey("Microsoft", False).OpenSubKey("Windows NT", False).OpenSubKey("CurrentVersion", False).OpenSubKey("Print", False).OpenSubKey("Printers", False)
            a = rk1.GetSubKeyNames()
            For Each b In a
                ' Each local printer's text is its Name and Port values, joined by ", ".
                Dim dg As TreeNode = New TreeNode(rk1.OpenSubKey(b, False).GetValue("Name") + ", " + rk1.OpenSubKey(b, False).GetValue("Port"), 17, 17)
                t.Nodes.Add(dg)
            Next

            rk1 = rK.OpenSubKey("SOFTWARE", False).OpenSubKey("Microsoft", False).OpenSubKey("Windows NT", False).OpenSubKey("CurrentVersion", False).OpenSubKey("Print", False).OpenSubKey("Providers", False)
            ' Each level is checked for Nothing, so if the provider path is missing, only the
            ' local printers are listed.
            If rk1 IsNot Nothing Then rk1 = rk1.OpenSubKey("LanMan Print Services", False)
            If rk1 IsNot Nothing Then rk1 = rk1.OpenSubKey("Servers", False)
            If rk1 IsNot Nothing Then
                a = rk1.GetSubKeyNames()
                For Each b In a
                    If rk1.OpenSubKey(b, False).OpenSubKey("Printers", False) IsNot Nothing Then
                        c = rk1.OpenSubKey(b, False).OpenSubKey("Printers", False).GetSubKeyNames()
                        For Each d In c
                            rk2 = rk1.OpenSubKey(b, False).OpenSubKey("Printers", False).OpenSubKey(d, False).OpenSubKey("Configuration", False)
                            If rk2 IsNot Nothing Then
                                ' A network printer is listed only when both its Configuration and
                                ' DsSpooler subkeys exist.
                                If rk1.OpenSubKey(b, False).OpenSubKey("Printers", False).OpenSubKey(d, False).OpenSubKey("DsSpooler", False) IsNot Nothing Then
                                    ' portName is a multi-string value, and (0) takes its first
                                    ' element. The text has the form "\\server\printer, port".
                                    Dim dh As TreeNode = New TreeNode("\\" + rk1.OpenSubKey(b, False).OpenSubKey("Printers", False).OpenSubKey(d, False).OpenSubKey("DsSpooler", False).GetValue("shortServerName") + "\" + rk1.OpenSubKey(b, False).OpenSubKey("Printers", False).OpenSubKey(d, False).OpenSubKey("DsSpooler", False).GetValue("printerName") + ", " + rk1.OpenSubKey(b, False).OpenSubKey("Printers", False).OpenSubKey(d, False).OpenSubKey("DsSpooler", False).GetValue("portName")(0), 17, 17)
                                    t.Nodes.Add(dh)
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        End If
    End Sub


    ''' <summary>
    ''' Adds the programs node with two children: startup entries from the Run keys and installed
    ''' programs from the Uninstall key. Both are filled only when Win = 1.
    ''' </summary>
    Private Sub add_soft(ByRef r As RegistryKey, ByRef r_u As RegistryKey)
        Dim a As String, rk As RegistryKey, s() As String

        Dim t, dd, m, com1 As TreeNode, c, d As String, s_s As Integer
        t = New TreeNode("4-Установленные программы", 19, 19)
        tR.Nodes.Add(t)
        dd = New TreeNode("Автозагрузка", 18, 18)
        t.Nodes.Add(dd)
        m = New TreeNode("Программы", 18, 18)
        t.Nodes.Add(m)


        If Win = 1 Then
            rk = r_u.OpenSubKey("Software", False).OpenSubKey("Microsoft", False).OpenSubKey("Windows", False).OpenSubKey("CurrentVersion", False).OpenSubKey("Run", False)
            ' Current-user Run values come first, then machine-wide ones, each as a prefix, then
            ' the value name, then its command text.
            s = rk.GetValueNames() : For Each a In s : add_t(dd, "User\Run " + a + " " + rk.GetValue(a), 18) : Next
            rk = r.OpenSubKey("SOFTWARE", False).OpenSubKey("Microsoft", False).OpenSubKey("Windows", False).OpenSubKey("CurrentVersion", False).OpenSubKey("Run", False)
            s = rk.GetValueNames() : For Each a In s : add_t(dd, "Machine\Run " + a + " " + rk.GetValue(a), 18) : Next
        End If

        If Win = 1 Then
            rk = r.OpenSubKey("SOFTWARE", False).OpenSubKey("Microsoft", False).OpenSubKey("Windows", False).OpenSubKey("CurrentVersion", False).OpenSubKey("Uninstall", False)
            s = rk.GetSubKeyNames()
            For Each a In s
                ' Uninstall subkeys without a DisplayName are skipped, because a missing value
                ' also compares equal to "".
                If rk.OpenSubKey(a, False).GetValue("DisplayName") <> "" Then
                    c = rk.OpenSubKey(a, False).GetValue("DisplayName")
                    d = rk.OpenSubKey(a, False).GetValue("DisplayVersion")
                    If d <> "" Then c = c + ", версия-" + d
                    d = rk.OpenSubKey(a, False).GetValue("Publisher")
                    If d <> "" Then c = c + ", " + d
                    ' A missing EstimatedSize converts to 0, which leaves the size out. Str puts a
                    ' leading space before non-negative numbers, so 2048 gives "размер- 2048 Kb ".
                    s_s = rk.OpenSubKey(a, False).GetValue("EstimatedSize")
                    If s_s <> 0 Then c = c + ", размер-" + Str(s_s) + " Kb "

                    com1 = New TreeNode(c, 18, 18)
                    m.Nodes.Add(com1)
                End If

            Next
        End If


    End Sub

    ''' <summary>
    ''' Fills the computer, OS, user and domain fields only when Win = 1, then always adds the
    ''' computer node with four entries built from those fields.
    ''' </summary>
    Private Sub add_s(ByRef r As RegistryKey)
        If Win = 1 Then
            s_Comp = r.OpenSubKey("SYSTEM", False).OpenSubKey("CurrentControlSet", False).OpenSubKey("Control", False).OpenSubKey("ComputerName", False).OpenSubKey("ActiveComputerName", False).GetValue("ComputerName")
            s_Win = r.OpenSubKey("SOFTWARE", False).OpenSubKey("Microsoft", False).OpenSubKey("Windows NT", False).OpenSubKey("CurrentVersion", False).GetValue("ProductName")
            s_KWin = r.OpenSubKey("SOFTWARE", False).OpenSubKey("Microsoft", False).OpenSubKey("Windows NT", False).OpenSubKey("CurrentVersion", False).GetValue("ProductID")
            ' The version text has the form CurrentVersion + "." + CurrentBuildNumber.
            s_WVer = r.OpenSubKey("SOFTWARE", False).OpenSubKey("Microsoft", False).OpenSubKey("Windows NT", False).OpenSubKey("CurrentVersion", False).GetValue("CurrentVersion") + "." + r.OpenSubKey("SOFTWARE", False).OpenSubKey("Microsoft", False).OpenSubKey("Windows NT", False).OpenSubKey("CurrentVersion", False).GetValue("CurrentBuildNumber")
            s_User = r.OpenSubKey("SOFTWARE", False).OpenSubKey("Microsoft", False).OpenSubKey("Windows NT", False).OpenSubKey("CurrentVersion", False).OpenSubKey("Winlogon", False).GetValue("DefaultUserName")
            s_Domain = r.OpenSubKey("SOFTWARE", False).OpenSubKey("Microsoft", False).OpenSubKey("Windows NT", False).OpenSubKey("CurrentVersion", False).OpenSubKey("Winlogon", False).GetValue("DefaultDomainName")
        End If
        Dim t As TreeNode = New TreeNode("1-Компьютер", 7, 7)
        tR.Nodes.Add(t)

        t_comp.Text = s_Comp
        add_t(t, "Операционная система - " + s_Win + " " + s_WVer, 21)
        add_t(t, "Пользователь - " + s_User, 22)
        add_t(t, "Компьютер - " + s_Comp, 7)
        add_t(t, "Домен - " + s_Domain, 7)
    End Sub

    ''' <summary>
    ''' Adds a child node to t that uses image k both normally and when selected.
    ''' </summary>
    Private Sub add_t(ByRef t As TreeNode, ByVal s As String, ByVal k As Integer)
        Dim dp As TreeNode = New TreeNode(s, k, k)
        t.Nodes.Add(dp)
    End Sub

    ''' <summary>
    ''' The whole section, node included, exists only when Win = 1. Each subkey of the current
    ''' user's Network key becomes one entry.
    ''' </summary>
    Private Sub add_NetDrive(ByRef r As RegistryKey)
        Dim rk As RegistryKey, rk1 As String, s() As String

        If Win = 1 Then
            Dim p As TreeNode = New TreeNode("5-Подключённые сетевые диски", 23, 23)
            tR.Nodes.Add(p)

            rk = r.OpenSubKey("Network", False)
            If rk IsNot Nothing Then
                s = rk.GetSubKeyNames()
                ' The text is the subkey name, a colon and RemotePath; a subkey "Z" gives "Z:"
                ' followed by the stored path.
                For Each rk1 In s : add_t(p, rk1 + ":" + rk.OpenSubKey(rk1, False).GetValue("RemotePath"), 23) : Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the system node: processor, BIOS and memory entries. It also sends every network
    ''' adapter configuration property to TreeView1.
    ''' </summary>
    Private Sub add_s1(ByRef r As RegistryKey)


        ' Name and speed come from processor subkey 0 only. Because Str adds a leading space, the
        ' label shows two spaces before the speed.
        CPU_Name = Trim(r.OpenSubKey("HARDWARE", False).OpenSubKey("DESCRIPTION", False).OpenSubKey("System", False).OpenSubKey("CentralProcessor", False).OpenSubKey("0", False).GetValue("ProcessorNameString"))
        CPU_F = Str(r.OpenSubKey("HARDWARE", False).OpenSubKey("DESCRIPTION", False).OpenSubKey("System", False).OpenSubKey("CentralProcessor", False).OpenSubKey("0", False).GetValue("~MHz"))

        Dim m() As String, m1 As String


        Dim p As TreeNode = New TreeNode("1-Система", 7, 7)
        tR.Nodes.Add(p)

        t_comp.Text = s_Comp

        add_t(p, "Процессор - " + CPU_Name + " " + CPU_F + " Мгц ", 13)
        ' The processor count is the number of subkeys under CentralProcessor; subkeys 0 to 3 give
        ' "4".
        m = r.OpenSubKey("HARDWARE", False).OpenSubKey("DESCRIPTION", False).OpenSubKey("System", False).OpenSubKey("CentralProcessor", False).GetSubKeyNames()
        CPU_k = m.Length.ToString
        add_t(p, "Процессоров - " + CPU_k, 13)


        ' SystemBiosVersion is a multi-string value and comes back as String(). Each line is
        ' followed by a space, then one more space and the date come after, so {"A","B"} with date
        ' D gives "A B  D".
        m = CType(r.OpenSubKey("HARDWARE", False).OpenSubKey("DESCRIPTION", False).OpenSubKey("System", False).GetValue("SystemBiosVersion"), String())

        s_Bios = ""
        For Each m1 In m : s_Bios = s_Bios + m1 + " " : Next
        s_Bios = s_Bios + " " + r.OpenSubKey("HARDWARE", False).OpenSubKey("DESCRIPTION", False).OpenSubKey("System", False).GetValue("SystemBiosDate")

        ' Only the first line of VideoBiosVersion is used.
        v_Bios = r.OpenSubKey("HARDWARE", False).OpenSubKey("DESCRIPTION", False).OpenSubKey("System", False).GetValue("VideoBiosVersion")(0)
        v_Bios = v_Bios + " " + r.OpenSubKey("HARDWARE", False).OpenSubKey("DESCRIPTION", False).OpenSubKey("System", False).GetValue("VideoBiosDate")

        add_t(p, "BIOS - " + s_Bios, 13)
        add_t(p, "Video BIOS - " + v_Bios, 13)


        ' One entry per Win32_PhysicalMemory instance, showing its Capacity in bytes. The modules
        ' are not added together.
        Dim oSearch As ObjectQuery = _
          New ObjectQuery("select * from Win32_PhysicalMemory")
        Dim Searcher As ManagementObjectSearcher = _
          New ManagementObjectSearcher(oSearch)
        Dim WmiObject As ManagementObject
        Dim oResults As ManagementObjectCollection = Searcher.Get()
        For Each WmiObject In oResults
            add_t(p, WmiObject.Item("Capacity").ToString, 13)
            WmiObject.Dispose()
        Next
        oResults.Dispose() : Searcher.Dispose()


        ' Every property of every adapter configuration instance becomes a top-level node of
        ' TreeView1, with no grouping per adapter. Array-valued properties show the array's type
        ' name, because that is what ToString returns for them.
        Dim objMC As New ManagementClass("\\.\Root\Cimv2:Win32_NetworkAdapterConfiguration")
        Dim objMOC As ManagementObjectCollection = objMC.GetInstances()
        Dim objMO As ManagementObject
        For Each objMO In objMOC
            Dim objPDC As PropertyDataCollection = objMO.Properties
            Dim objPD As PropertyData
            For Each objPD In objPDC
                ' Each property is listed in the second tree. ToString throws on properties whose
                ' Value is Nothing. The empty Catch skips those properties.
                Try
                    TreeView1.Nodes.Add(objPD.Name & " - " & objPD.Value.ToString)
                Catch e As Exception
                End Try
            Next
            objMO.Dispose()
        Next
        objMOC.Dispose() : objMC.Dispose()
    End Sub



End Class
