' Compares two inventory scans of a computer. test2 runs once per scan, with the scan's column n
' and a table of category/property/value rows. It folds those rows into fixed per-field slots of
' Arr_Data and Proc_Data, and into indexed lists for items that can repeat, such as drives,
' shares, products and devices. Each list's position is tracked by a Cur_* counter that these
' methods advance but never reset. test3 then compares column 0 with column 1 field by field,
' appends a text line to Arr_FileChanges for each difference, and passes every list to test4. Both
' columns must therefore be filled by test2 before test3 runs.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Management
Imports Microsoft.Win32
Imports System.IO
Imports System.Data.SqlClient
Partial Public Class frmScan
    Inherits parent
    ' MAX Data Record Count

    Private Sub test2(n As Integer, ByRef Arr(,) As String)
        ' a walks the rows of Arr. Column 0 of each row is a category, column 1 a property name
        ' and column 2 the value.
        Dim a As Integer = 0
        ' The walk ends at the first row whose category is Nothing, so Arr must have such a row
        ' after the data or indexing runs past the array bound.
        Do While Arr(a, 0) IsNot Nothing
            ' Categories and properties not listed below are skipped without effect.
            Select Case Arr(a, 0)
                Case "ComputerSystem"
                    Select Case Arr(a, 1)
                        ' For fixed fields, column n holds this scan's value and column 2 the
                        ' category name, which test3 puts at the start of every change line for
                        ' that row.
                        Case "Name"
                            Arr_Data(0, n) = Arr(a, 2)
                            Arr_Data(0, 2) = "ComputerSystem"
                        Case "UserName"
                            Arr_Data(1, n) = Arr(a, 2)
                            Arr_Data(1, 2) = "ComputerSystem"
                        Case "Domain"
                            Arr_Data(2, n) = Arr(a, 2)
                            Arr_Data(2, 2) = "ComputerSystem"
                    End Select
                Case "BaseBoard"
                    Select Case Arr(a, 1)
                        ' Name replaces the slot and the later properties append after a space, so
                        ' the text depends on Name arriving first; e.g. Name "A", Manufacturer
                        ' "B", Product "C", Version "D" gives "A B C D".
                        Case "Name"
                            Arr_Data(4, n) = Arr(a, 2)
                            Arr_Data(4, 2) = "BaseBoard"
                        Case "Manufacturer"
                            Arr_Data(4, n) = Arr_Data(4, n) & " " & Arr(a, 2)
                            Arr_Data(4, 2) = "BaseBoard"
                        Case "Product"
                            Arr_Data(4, n) = Arr_Data(4, n) & " " & Arr(a, 2)
                            Arr_Data(4, 2) = "BaseBoard"
                        Case "Version"
                            Arr_Data(4, n) = Arr_Data(4, n) & " " & Arr(a, 2)
                            Arr_Data(4, 2) = "BaseBoard"
                    End Select
                Case "Bios"
                    Select Case Arr(a, 1)
                        Case "Name"
                            ' Bios builds the same way: Name first, then Manufacturer and
                            ' ReleaseDate appended with spaces.
                            Arr_Data(5, n) = Arr(a, 2)
                            Arr_Data(5, 2) = "Bios"
                        Case "Manufacturer"
                            Arr_Data(5, n) = Arr_Data(5, n) & " " & Arr(a, 2)
                            Arr_Data(5, 2) = "Bios"
                        Case "ReleaseDate"
                            Arr_Data(5, n) = Arr_Data(5, n) & " " & Arr(a, 2)
                            Arr_Data(5, 2) = "Bios"
                    End Select
                Case "Processor"
                    Select Case Arr(a, 1)
                        ' ProcessorId is appended to row 6, so if it arrives before Name, the Name
                        ' case below replaces it.
                        Case "ProcessorId"
                            Arr_Data(6, n) = Arr_Data(6, n) & " " & Arr(a, 2)
                            Arr_Data(6, 2) = "Processor"
                        ' Row 6 of Arr_Data (name plus id) is what test3 compares, while
                        ' Proc_Data(0, n) (name, clock and socket) is the text it reports, so a
                        ' change in clock speed or socket alone yields no change line.
                        Case "Name"
                            Proc_Data(0, n) = Arr(a, 2)
                            Proc_Data(0, 2) = "Processor"
                            Arr_Data(6, n) = Arr(a, 2)
                            Arr_Data(6, 2) = "Processor"
                        Case "CurrentClockSpeed"
                            ' e.g. Name "P", CurrentClockSpeed "2400", SocketDesignation "S1"
                            ' gives Proc_Data(0, n) = "P 2400 MHz S1".
                            Proc_Data(0, n) = Proc_Data(0, n) & " " & Arr(a, 2) & " MHz"
                            Proc_Data(0, 2) = "Processor"
                        Case "SocketDesignation"
                            Proc_Data(0, n) = Proc_Data(0, n) & " " & Arr(a, 2)
                            Proc_Data(0, 2) = "Processor"
                    End Select
                Case "OperatingSystem"
                    Select Case Arr(a, 1)
                        Case "Caption"
                            ' Caption starts row 11 and Version is appended after a space.
                            Arr_Data(11, n) = Arr(a, 2)
                            Arr_Data(11, 2) = "OperatingSystem"
                        Case "Version"
                            Arr_Data(11, n) = Arr_Data(11, n) & " " & Arr(a, 2)
                            Arr_Data(11, 2) = "OperatingSystem"
                    End Select
                Case "VideoController"
                    Select Case Arr(a, 1)
                        Case "Name"
                            Arr_Data(12, n) = Arr(a, 2)
                            Arr_Data(12, 2) = "VideoController"
                        Case "AdapterRAM"
                            ' The value is appended as received, followed by the text " Mb";
                            ' nothing is converted.
                            Arr_Data(12, n) = Arr_Data(12, n) & " " & Arr(a, 2) & " Mb"
                            Arr_Data(12, 2) = "VideoController"
                    End Select
                Case "DesktopMonitor"
                    Select Case Arr(a, 1)
                        Case "Name"
                            Arr_Data(13, n) = Arr(a, 2)
                            Arr_Data(13, 2) = "DesktopMonitor"
                        Case "MonitorManufacturer"
                            Arr_Data(13, n) = Arr_Data(13, n) & " " & Arr(a, 2)
                            Arr_Data(13, 2) = "DesktopMonitor"
                    End Select
                Case "Keyboard"
                    Select Case Arr(a, 1)
                        Case "Description"
                            Arr_Data(15, n) = Arr(a, 2)
                            Arr_Data(15, 2) = "Keyboard"
                    End Select
                Case "PointingDevice"
                    Select Case Arr(a, 1)
                        Case "Name"
                            Arr_Data(14, n) = Arr(a, 2)
                            Arr_Data(14, 2) = "PointingDevice"
                        Case "Manufacturer"
                            Arr_Data(14, n) = Arr_Data(14, n) & " " & Arr(a, 2)
                            Arr_Data(14, 2) = "PointingDevice"
                        Case "NumberOfButtons"
                            ' s_m1 is a label placed between the device text and the button count.
                            Arr_Data(14, n) = Arr_Data(14, n) & " " & s_m1 & " - " & Arr(a, 2)
                            Arr_Data(14, 2) = "PointingDevice"
                    End Select
                Case "SoundDevice"
                    Select Case Arr(a, 1)
                        Case "Name"
                            Arr_Data(16, n) = Arr(a, 2)
                            Arr_Data(16, 2) = "SoundDevice"
                        Case "Manufacturer"
                            Arr_Data(16, n) = Arr_Data(16, n) & " " & Arr(a, 2)
                            Arr_Data(16, 2) = "SoundDevice"
                    End Select
                Case "NetworkAdapterConfiguration"
                    Select Case Arr(a, 1)
                        Case "ServiceName"
                            ' ServiceName starts row 7 and Description appends to it. IPAddress,
                            ' MACAddress and DHCPServer each replace rows 8 to 10, so with several
                            ' adapters the last values read are the ones kept.
                            Arr_Data(7, n) = Arr(a, 2)
                            Arr_Data(7, 2) = "NetworkAdapterConfiguration"
                        Case "Description"
                            Arr_Data(7, n) = Arr_Data(7, n) & " " & Arr(a, 2)
                            Arr_Data(7, 2) = "NetworkAdapterConfiguration"
                        Case "IPAddress"
                            Arr_Data(8, n) = Arr(a, 2)
                            Arr_Data(8, 2) = "NetworkAdapterConfiguration"
                        Case "MACAddress"
                            Arr_Data(9, n) = Arr(a, 2)
                            Arr_Data(9, 2) = "NetworkAdapterConfiguration"
                        Case "DHCPServer"
                            Arr_Data(10, n) = Arr(a, 2)
                            Arr_Data(10, 2) = "NetworkAdapterConfiguration"
                    End Select
                Case "PhysicalMemory"
                    Select Case Arr(a, 1)
                        ' Capacities of all memory modules are summed as numbers. Val reads an
                        ' unset or empty slot as 0, so e.g. "4294967296" plus "4294967296" gives
                        ' "8589934592". If the conversion throws, the exception is discarded and
                        ' the total stays as it was.
                        Case "Capacity"
                            Try
                                Arr_Data(3, n) = CStr(Val(Arr_Data(3, n)) + Val(Arr(a, 2)))
                                Arr_Data(3, 2) = "PhysicalMemory"
                            Catch ex As Exception
                            End Try
                    End Select
                Case "DiskDrive"
                    Select Case Arr(a, 1)
                        Case "Model"
                            ' For repeatable items, the shared index advances on each Model before
                            ' writing, so each drive gets its own slot. The index never exceeds 7,
                            ' the same bound test3 passes to test4 for Arr_Drive.
                            If Cur_Drive < 7 Then
                                Cur_Drive += 1
                            End If
                            Arr_Drive(Cur_Drive, n) = Arr(a, 2)
                        Case "Size"
                            ' Size is appended to the current drive's slot, so it must follow that
                            ' drive's Model row.
                            Arr_Drive(Cur_Drive, n) = Arr_Drive(Cur_Drive, n) & " , " & Arr(a, 2) & " Mb "
                    End Select
                Case "LogicalDisk"
                    Select Case Arr(a, 1)
                        Case "Name"
                            ' Logical disks follow the drive pattern: a new slot on each Name,
                            ' bounded at 20, with Description appended to it.
                            If Cur_LDisk < 20 Then
                                Cur_LDisk += 1
                            End If
                            Arr_LDisk(Cur_LDisk, n) = Arr(a, 2)
                        Case "Description"
                            Arr_LDisk(Cur_LDisk, n) = Arr_LDisk(Cur_LDisk, n) & " " & Arr(a, 2)
                    End Select
                Case "Printer"
                    Select Case Arr(a, 1)
                        Case "Name"
                            ' Printers use the same bound of 20, and "Local" is appended as "
                            ' Local = " plus the value.
                            If Cur_LPrin < 20 Then
                                Cur_LPrin += 1
                            End If
                            Arr_LPrin(Cur_LPrin, n) = Arr(a, 2)
                        Case "Local"
                            Arr_LPrin(Cur_LPrin, n) = Arr_LPrin(Cur_LPrin, n) & " Local = " & Arr(a, 2)
                    End Select
                Case "Share"
                    Select Case Arr(a, 1)
                        Case "Name"
                            ' Shares are bounded at 100, with Path and Description appended after
                            ' the name.
                            If Cur_Share < 100 Then
                                Cur_Share += 1
                            End If
                            Arr_Share(Cur_Share, n) = Arr(a, 2)
                        Case "Path"
                            Arr_Share(Cur_Share, n) = Arr_Share(Cur_Share, n) & " " & Arr(a, 2)
                        Case "Description"
                            Arr_Share(Cur_Share, n) = Arr_Share(Cur_Share, n) & " " & Arr(a, 2)
                    End Select
                Case "Product"
                    Select Case Arr(a, 1)
                        Case "Name"
                            ' Products and program groups are bounded by m_Prod and m_Pg, which
                            ' test3 also passes to test4 for these arrays.
                            If Cur_Prod < m_Prod Then
                                Cur_Prod += 1
                            End If
                            Arr_Prod(Cur_Prod, n) = Arr(a, 2)
                        Case "Version"
                            ' s_pr3 and s_pr4 are label texts inserted in front of the Version and
                            ' InstallDate values.
                            Arr_Prod(Cur_Prod, n) = Arr_Prod(Cur_Prod, n) & " " & s_pr3 & " " & Arr(a, 2)
                        Case "Vendor"
                            Arr_Prod(Cur_Prod, n) = Arr_Prod(Cur_Prod, n) & " " & Arr(a, 2)
                        Case "InstallDate"
                            Arr_Prod(Cur_Prod, n) = Arr_Prod(Cur_Prod, n) & " " & s_pr4 & " " & Arr(a, 2)
                    End Select
                Case "LogicalProgramGroup"
                    Select Case Arr(a, 1)
                        Case "GroupName"
                            If Cur_Pg < m_Pg Then
                                Cur_Pg += 1
                            End If
                            Arr_Pg(Cur_Pg, n) = Arr(a, 2)
                        Case "InstallDate"
                            Arr_Pg(Cur_Pg, n) = Arr_Pg(Cur_Pg, n) & " " & s_pg4 & " " & Arr(a, 2)
                        Case "UserName"
                            Arr_Pg(Cur_Pg, n) = Arr_Pg(Cur_Pg, n) & " " & s_pg3 & " " & Arr(a, 2)
                    End Select
                Case "StartupCommand"
                    Select Case Arr(a, 1)
                        Case "Name"
                            ' A startup entry begins with the label s_ps3 rather than the bare
                            ' name. Command, Location and User each get their own label.
                            If Cur_Star < 100 Then
                                Cur_Star += 1
                            End If
                            Arr_Star(Cur_Star, n) = s_ps3 & " " & Arr(a, 2)
                        Case "Command"
                            Arr_Star(Cur_Star, n) = Arr_Star(Cur_Star, n) & " " & s_ps4 & " " & Arr(a, 2)
                        Case "Location"
                            Arr_Star(Cur_Star, n) = Arr_Star(Cur_Star, n) & " " & s_ps5 & " " & Arr(a, 2)
                        Case "User"
                            Arr_Star(Cur_Star, n) = Arr_Star(Cur_Star, n) & " " & s_ps6 & " " & Arr(a, 2)
                    End Select
                Case "Device_CDROM"
                    Select Case Arr(a, 1)
                        Case "Name"
                            ' Device lists use their own bounds (CD-ROM 6, floppy 3, modem 5, the
                            ' rest 10), matching the values test3 passes to test4.
                            If Cur_Cd < 6 Then
                                Cur_Cd += 1
                            End If
                            Arr_Cd(Cur_Cd, n) = Arr(a, 2)
                        Case "Manufacturer"
                            Arr_Cd(Cur_Cd, n) = Arr_Cd(Cur_Cd, n) & " " & Arr(a, 2)
                    End Select
                Case "Device_Floppy"
                    Select Case Arr(a, 1)
                        Case "Name"
                            If Cur_Fl < 3 Then
                                Cur_Fl += 1
                            End If
                            Arr_Fl(Cur_Fl, n) = Arr(a, 2)
                        Case "Manufacturer"
                            Arr_Fl(Cur_Fl, n) = Arr_Fl(Cur_Fl, n) & " " & Arr(a, 2)
                    End Select
                Case "Device_Modem"
                    Select Case Arr(a, 1)
                        Case "Name"
                            If Cur_Mod < 5 Then
                                Cur_Mod += 1
                            End If
                            Arr_Mod(Cur_Mod, n) = Arr(a, 2)
                        Case "Manufacturer"
                            Arr_Mod(Cur_Mod, n) = Arr_Mod(Cur_Mod, n) & " " & Arr(a, 2)
                    End Select
                Case "Device_PCMCIA"
                    Select Case Arr(a, 1)
                        Case "Name"
                            If Cur_PCM < 10 Then
                                Cur_PCM += 1
                            End If
                            ' PCMCIA entries keep only the Name and take no appended properties.
                            Arr_PCM(Cur_PCM, n) = Arr(a, 2)
                    End Select
                Case "Device_Flash"
                    Select Case Arr(a, 1)
                        Case "Name"
                            If Cur_Flash < 10 Then
                                Cur_Flash += 1
                            End If
                            Arr_Flash(Cur_Flash, n) = Arr(a, 2)
                        Case "Manufacturer"
                            Arr_Flash(Cur_Flash, n) = Arr_Flash(Cur_Flash, n) & " " & Arr(a, 2)
                    End Select
                Case "Device_RAID"
                    Select Case Arr(a, 1)
                        Case "Name"
                            If Cur_RAID < 10 Then
                                Cur_RAID += 1
                            End If
                            Arr_RAID(Cur_RAID, n) = Arr(a, 2)
                        Case "Manufacturer"
                            Arr_RAID(Cur_RAID, n) = Arr_RAID(Cur_RAID, n) & " " & Arr(a, 2)
                    End Select
                Case "Device_IR"
                    Select Case Arr(a, 1)
                        Case "Name"
                            If Cur_IR < 10 Then
                                Cur_IR += 1
                            End If
                            Arr_IR(Cur_IR, n) = Arr(a, 2)
                        Case "Manufacturer"
                            Arr_IR(Cur_IR, n) = Arr_IR(Cur_IR, n) & " " & Arr(a, 2)
                    End Select
                Case "Device_Strimmer"
                    Select Case Arr(a, 1)
                        Case "Name"
                            If Cur_Strim < 10 Then
                                Cur_Strim += 1
                            End If
                            Arr_Strim(Cur_Strim, n) = Arr(a, 2)
                        Case "Manufacturer"
                            Arr_Strim(Cur_Strim, n) = Arr_Strim(Cur_Strim, n) & " " & Arr(a, 2)
                    End Select
            End Select
            ' Advance to the next row whatever its category, so rows with unrecognised categories
            ' are also consumed.
            a += 1
        Loop
    End Sub

    ''' <summary>
    ''' test3 turns the differences between scan column 0 and scan column 1 into text lines. Each
    ''' line is stored in Arr_FileChanges at position Cur_Line1, and the index advances once per
    ''' line.
    ''' </summary>
    Private Sub test3()
        Dim a As Integer
        ' The loop runs over rows 0 to m_Data. Columns 3, 4 and 5 of each row are read as the
        ' labels for a changed, added and removed value.
        For a = 0 To m_Data
            ' Row 6 (processor) is compared on Arr_Data but reported with Proc_Data text.
            If a <> 6 Then
                ' Visual Basic string comparison treats Nothing as "", so a slot test2 never
                ' filled counts as empty. Two empty slots match and produce no line.
                If Arr_Data(a, 0) <> Arr_Data(a, 1) Then
                    ' A changed value, e.g. "A" then "B", becomes the column-3 label followed by
                    ' "A --> B". These three tests cover every way two unequal strings can differ,
                    ' so exactly one of them sets s_Z.
                    If Arr_Data(a, 0) <> "" And Arr_Data(a, 1) <> "" Then
                        s_Z = Arr_Data(a, 3) & " " & Arr_Data(a, 0) & " --> " & Arr_Data(a, 1)
                    End If
                    ' A value present only in the second scan is reported with the column-4 label.
                    If Arr_Data(a, 0) = "" And Arr_Data(a, 1) <> "" Then
                        s_Z = Arr_Data(a, 4) & " " & Arr_Data(a, 1)
                    End If
                    ' A value present only in the first scan is reported with the column-5 label.
                    If Arr_Data(a, 0) <> "" And Arr_Data(a, 1) = "" Then
                        s_Z = Arr_Data(a, 5) & " " & Arr_Data(a, 0)
                    End If
                    ' The line is the category name, add_S, add_X1 and the change text, in that
                    ' order.
                    Arr_FileChanges(CInt(Cur_Line1)) = Arr_Data(a, 2) & Module_main.add_S & add_X1 & s_Z
                    ' Cur_Line1 is kept as text and incremented numerically, e.g. "5" becomes "6".
                    Cur_Line1 = CStr(CDbl(Cur_Line1) + 1)
                End If
            Else
                If Arr_Data(a, 0) <> Arr_Data(a, 1) Then
                    If Arr_Data(a, 0) <> "" And Arr_Data(a, 1) <> "" Then
                        ' The emptiness tests use Arr_Data row 6, but the labels and values shown
                        ' come from Proc_Data row 0.
                        s_Z = Proc_Data(0, 3) & " " & Proc_Data(0, 0) & " --> " & Proc_Data(0, 1)
                    End If
                    If Arr_Data(a, 0) = "" And Arr_Data(a, 1) <> "" Then
                        s_Z = Proc_Data(0, 4) & " " & Proc_Data(0, 1)
                    End If
                    If Arr_Data(a, 0) <> "" And Arr_Data(a, 1) = "" Then
                        s_Z = Proc_Data(0, 5) & " " & Proc_Data(0, 0)
                    End If
                    Arr_FileChanges(CInt(Cur_Line1)) = Arr_Data(a, 2) & Module_main.add_S & add_X1 & s_Z
                    Cur_Line1 = CStr(CDbl(Cur_Line1) + 1)
                End If
            End If
        Next
        ' Each list is handed to test4 with the same upper bound test2 applied when filling it,
        ' its category name and two label strings. List arrays have no category column, so the
        ' name is passed in here instead.
        test4(Arr_Drive, 7, "DiskDrive", s_d1, s_d2)
        test4(Arr_LDisk, 20, "LogicalDisk", s_ld1, s_ld2)
        test4(Arr_LPrin, 20, "Printer", s_pd1, s_pd2)
        test4(Arr_Share, 100, "Share", s_sd1, s_sd2)
        test4(Arr_Prod, m_Prod, "Product", s_pr1, s_pr2)
        test4(Arr_Pg, m_Pg, "LogicalProgramGroup", s_pg1, s_pg2)
        test4(Arr_Star, 100, "StartupCommand", s_ps1, s_ps2)
        test4(Arr_Cd, 6, "Device_CDROM", s_cd1, s_cd2)
        test4(Arr_Fl, 3, "Device_Floppy", s_fl1, s_fl2)
        test4(Arr_Mod, 5, "Device_Modem", s_mod1, s_mod2)
        test4(Arr_PCM, 10, "Device_PCMCIA", s_pcm1, s_pcm2)
        test4(Arr_Flash, 10, "Device_Flash", s_flash1, s_flash2)
        test4(Arr_RAID, 10, "Device_RAID", s_raid1, s_raid2)
        test4(Arr_IR, 10, "Device_IR", s_ir1, s_ir2)
        test4(Arr_Strim, 10, "Device_Strimmer", s_strim1, s_strim2)
    End Sub
End Class
