' Collects a hardware and software inventory of the machine named by comp_Name through WMI. save
' walks a fixed list of WMI classes; for each it refills the shared Arr field with the property
' names wanted, then passes the class name and Arr to d, or to d1 for Win32_PnPEntity. Between
' groups it raises Complete3 with a rising percentage. d1 and get_prog write each value as a line
' through Sw, in the form name, add_S, value. get_prog reads installed programs from the remote
' Uninstall registry key and falls back to the Win32_Product query if that read fails.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Management
Imports Microsoft.Win32.RegistryKey
Imports System.Object
Imports Microsoft.Win32

Partial Public Class frmScan
    Inherits parent
    ''' <summary>
    ''' Runs the whole query sequence in a fixed order. Progress events go out at 5, 10, 20 and so
    ''' on up to 100, and each one is raised only while End_Scan is False.
    ''' </summary>
    Private Sub save()
        Try
            If End_Scan = False Then RaiseEvent Complete3(5)
            ReDim Arr(8)
            Array.Clear(Arr, 0, 9)
            ' Arr is sized to exactly the number of names it holds, because the whole array is
            ' passed on and every slot is treated as a property name.
            Arr(0) = "Name" : Arr(1) = "UserName" : Arr(2) = "Domain" : Arr(3) = "Manufacturer" : Arr(4) = "Model" : Arr(5) = "Description" : Arr(6) = "SystemType" : Arr(7) = "TotalPhysicalMemory" : Arr(8) = "Status"
            d("Win32_ComputerSystem", Arr)
            Array.Clear(Arr, 0, 9)
            ' b_OK is read right after the Win32_ComputerSystem query. When it is False, a message
            ' with code 5 is raised, and every later section, the closing of Sw and the follow-up
            ' calls are all skipped.
            If b_OK = False AndAlso End_Scan = False Then RaiseEvent Complete2(sm_d7 & " " & comp_Name, 5)
            If b_OK Then
                ReDim Arr(5)
                Array.Clear(Arr, 0, 6)
                Arr(0) = "Name" : Arr(1) = "Manufacturer" : Arr(2) = "Model" : Arr(3) = "Product" : Arr(4) = "SerialNumber" : Arr(5) = "Version"
                d("Win32_BaseBoard", Arr)
                Array.Clear(Arr, 0, 6)
                If End_Scan = False Then RaiseEvent Complete3(10)

                ReDim Arr(6)
                Array.Clear(Arr, 0, 7)
                Arr(0) = "Name" : Arr(1) = "Manufacturer" : Arr(2) = "ReleaseDate" : Arr(3) = "SerialNumber" : Arr(4) = "SMBIOSBIOSVersion" : Arr(5) = "Version" : Arr(6) = "Status"
                d("Win32_Bios", Arr)
                Array.Clear(Arr, 0, 7)

                ReDim Arr(7)
                Array.Clear(Arr, 0, 8)
                Arr(0) = "DeviceLocator" : Arr(1) = "BankLabel" : Arr(2) = "Capacity" : Arr(3) = "Datawidth" : Arr(4) = "FormFactor" : Arr(5) = "MemoryType" : Arr(6) = "TotalWidth" : Arr(7) = "Tag"
                d("Win32_PhysicalMemory", Arr)
                Array.Clear(Arr, 0, 8)

                ReDim Arr(15)
                Array.Clear(Arr, 0, 16)
                Arr(0) = "DeviceID" : Arr(1) = "Name" : Arr(2) = "Description" : Arr(3) = "CurrentClockSpeed" : Arr(4) = "MaxClockSpeed" : Arr(5) = "Manufacturer" : Arr(6) = "ExtClock" : Arr(7) = "L2CacheSize" : Arr(8) = "SocketDesignation" : Arr(9) = "AddressWidth" : Arr(10) = "DataWidth" : Arr(11) = "ProcessorId" : Arr(12) = "Version" : Arr(13) = "CurrentVoltage" : Arr(14) = "ProcessorType" : Arr(15) = "Status"
                d("Win32_Processor", Arr)
                Array.Clear(Arr, 0, 16)
                If End_Scan = False Then RaiseEvent Complete3(20)

                d_n()

                ReDim Arr(18)
                Array.Clear(Arr, 0, 19)
                Arr(0) = "Caption" : Arr(1) = "BuildNumber" : Arr(2) = "BuildType" : Arr(3) = "Version" : Arr(4) = "CountryCode" : Arr(5) = "CodeSet" : Arr(6) = "Manufacturer" : Arr(7) = "InstallDate" : Arr(8) = "Organization" : Arr(9) = "OSType" : Arr(10) = "FreePhysicalMemory" : Arr(11) = "FreeVirtualMemory" : Arr(12) = "TotalVirtualMemorySize" : Arr(13) = "TotalVisibleMemorySize" : Arr(14) = "SerialNumber" : Arr(15) = "ServicePackMajorVersion" : Arr(16) = "ServicePackMinorVersion" : Arr(17) = "WindowsDirectory" : Arr(18) = "Status"
                d("Win32_OperatingSystem", Arr)
                Array.Clear(Arr, 0, 19)

                ReDim Arr(5)
                Array.Clear(Arr, 0, 6)
                Arr(0) = "Description" : Arr(1) = "File" : Arr(2) = "PatchSize" : Arr(3) = "Product" : Arr(4) = "ProductCode" : Arr(5) = "SettingID"
                d("Win32_Patch", Arr)
                Array.Clear(Arr, 0, 6)

                ReDim Arr(12)
                Array.Clear(Arr, 0, 13)
                Arr(0) = "Name" : Arr(1) = "AdapterCompatibility" : Arr(2) = "AdapterDACType" : Arr(3) = "AdapterRAM" : Arr(4) = "CurrentHorizontalResolution" : Arr(5) = "CurrentVerticalResolution" : Arr(6) = "CurrentRefreshRate" : Arr(7) = "MaxRefreshRate" : Arr(8) = "MinRefreshRate" : Arr(9) = "DriverVersion" : Arr(10) = "InfFileName" : Arr(11) = "VideoProcessor" : Arr(12) = "Status"
                d("Win32_VideoController", Arr)
                Array.Clear(Arr, 0, 13)

                If End_Scan = False Then RaiseEvent Complete3(30)

                ReDim Arr(4)
                Array.Clear(Arr, 0, 5)
                Arr(0) = "Name" : Arr(1) = "MonitorManufacturer" : Arr(2) = "ScreenHeight" : Arr(3) = "ScreenWidth" : Arr(4) = "Status"
                d("Win32_DesktopMonitor", Arr)
                Array.Clear(Arr, 0, 5)

                ReDim Arr(9)
                Array.Clear(Arr, 0, 10)
                Arr(0) = "Model" : Arr(1) = "Size" : Arr(2) = "InterfaceType" : Arr(3) = "Manufacturer" : Arr(4) = "TotalCylinders" : Arr(5) = "TotalHeads" : Arr(6) = "TotalSectors" : Arr(7) = "TotalTracks" : Arr(8) = "Signature" : Arr(9) = "Status"
                d("Win32_DiskDrive", Arr)
                Array.Clear(Arr, 0, 10)

                ReDim Arr(8)
                Array.Clear(Arr, 0, 9)
                Arr(0) = "Name" : Arr(1) = "Description" : Arr(2) = "DriveType" : Arr(3) = "FileSystem" : Arr(4) = "Size" : Arr(5) = "FreeSpace" : Arr(6) = "VolumeName" : Arr(7) = "VolumeSerialNumber" : Arr(8) = "Status"
                ' Win32_LogicalDisk here and Win32_MappedLogicalDisk below request the same nine
                ' property names.
                d("Win32_LogicalDisk", Arr)
                Array.Clear(Arr, 0, 9)

                If End_Scan = False Then RaiseEvent Complete3(40)

                ReDim Arr(8)
                Array.Clear(Arr, 0, 9)
                Arr(0) = "Name" : Arr(1) = "Description" : Arr(2) = "DriveType" : Arr(3) = "FileSystem" : Arr(4) = "Size" : Arr(5) = "FreeSpace" : Arr(6) = "VolumeName" : Arr(7) = "VolumeSerialNumber" : Arr(8) = "Status"
                d("Win32_MappedLogicalDisk", Arr)
                Array.Clear(Arr, 0, 9)

                ReDim Arr(3)
                Array.Clear(Arr, 0, 4)
                Arr(0) = "Name" : Arr(1) = "Manufacturer" : Arr(2) = "NumberOfButtons" : Arr(3) = "Status"
                d("Win32_PointingDevice", Arr)
                Array.Clear(Arr, 0, 4)

                ReDim Arr(6)
                Array.Clear(Arr, 0, 6)
                Arr(0) = "Name" : Arr(1) = "Description" : Arr(2) = "NumberOfFunctionKeys" : Arr(3) = "PowerManagementSupported" : Arr(4) = "Manufacturer" : Arr(5) = "Status"
                d("Win32_Keyboard", Arr)
                Array.Clear(Arr, 0, 6)


                ReDim Arr(2)
                Array.Clear(Arr, 0, 3)
                Arr(0) = "Name" : Arr(1) = "Manufacturer" : Arr(2) = "Status"
                d("Win32_SoundDevice", Arr)
                Array.Clear(Arr, 0, 3)

                If End_Scan = False Then RaiseEvent Complete3(50)

                ReDim Arr(11)
                Array.Clear(Arr, 0, 12)
                Arr(0) = "Name" : Arr(1) = "Default" : Arr(2) = "Local" : Arr(3) = "PortName" : Arr(4) = "NetWork" : Arr(5) = "Shared" : Arr(6) = "ShareName" : Arr(7) = "HorizontalResolution" : Arr(8) = "VerticalResolution" : Arr(9) = "PrintProcessor" : Arr(10) = "WorkOffline" : Arr(11) = "Status"
                d("Win32_Printer", Arr)
                Array.Clear(Arr, 0, 12)

                ReDim Arr(2)
                Array.Clear(Arr, 0, 3)
                Arr(0) = "Name" : Arr(1) = "Manufacturer" : Arr(2) = "State"
                ' One Arr serves all four calls. Each call re-enumerates every Win32_PnPEntity
                ' instance and keeps only those whose ClassGuid equals the given GUID, written
                ' under the paired section name.
                d1("Win32_PnPEntity", Arr, "{4D36E965-E325-11CE-BFC1-08002BE10318}", "Device_CDROM")
                d1("Win32_PnPEntity", Arr, "{4D36E980-E325-11CE-BFC1-08002BE10318}", "Device_Floppy")
                d1("Win32_PnPEntity", Arr, "{4D36E96D-E325-11CE-BFC1-08002BE10318}", "Device_Modem")
                d1("Win32_PnPEntity", Arr, "{4D36E966-E325-11CE-BFC1-08002BE10318}", "Device_Computer")

                If End_Scan = False Then RaiseEvent Complete3(60)

                Array.Clear(Arr, 0, 3)
                ' Controller-type device classes get a shorter list with Name and State only, so
                ' Arr is resized before these calls.
                ReDim Arr(1)
                Array.Clear(Arr, 0, 2)
                Arr(0) = "Name" : Arr(1) = "State"
                d1("Win32_PnPEntity", Arr, "{4D36E96A-E325-11CE-BFC1-08002BE10318}", "Device_IDE")
                d1("Win32_PnPEntity", Arr, "{4D36E969-E325-11CE-BFC1-08002BE10318}", "Device_FloppyController")
                d1("Win32_PnPEntity", Arr, "{36FC9E60-C465-11CF-8056-444553540000}", "Device_USB")
                d1("Win32_PnPEntity", Arr, "{4D36E978-E325-11CE-BFC1-08002BE10318}", "Device_COM")
                d1("Win32_PnPEntity", Arr, "{4D36E977-E325-11CE-BFC1-08002BE10318}", "Device_PCMCIA")
                d1("Win32_PnPEntity", Arr, "{4D36E97D-E325-11CE-BFC1-08002BE10318}", "Device_System")
                d1("Win32_PnPEntity", Arr, "{4D36E970-E325-11CE-BFC1-08002BE10318}", "Device_Flash")
                d1("Win32_PnPEntity", Arr, "{4D36E97B-E325-11CE-BFC1-08002BE10318}", "Device_RAID")
                d1("Win32_PnPEntity", Arr, "{6BDD1FC5-810F-11D0-BEC7-08002BE2092F}", "Device_IR")
                d1("Win32_PnPEntity", Arr, "{6D807884-7D21-11CF-801C-08002BE10318}", "Device_Strimmer")

                If End_Scan = False Then RaiseEvent Complete3(70)

                Array.Clear(Arr, 0, 2)
                ReDim Arr(4)
                Array.Clear(Arr, 0, 5)
                Arr(0) = "Name" : Arr(1) = "Path" : Arr(2) = "Description" : Arr(3) = "Type" : Arr(4) = "Status"
                d("Win32_Share", Arr)
                Array.Clear(Arr, 0, 5)

                ReDim Arr(3)
                Array.Clear(Arr, 0, 4)
                Arr(0) = "Name" : Arr(1) = "Version" : Arr(2) = "Vendor" : Arr(3) = "InstallDate"
                ' Win32_Product is queried directly through d here, the same call get_prog makes
                ' when its registry read fails.
                d("Win32_Product", Arr)
                Array.Clear(Arr, 0, 4)

                ReDim Arr(2)
                Array.Clear(Arr, 0, 3)
                Arr(0) = "GroupName" : Arr(1) = "InstallDate" : Arr(2) = "UserName"
                d("Win32_LogicalProgramGroup", Arr)
                Array.Clear(Arr, 0, 3)

                If End_Scan = False Then RaiseEvent Complete3(80)

                ReDim Arr(3)
                Array.Clear(Arr, 0, 4)
                Arr(0) = "Name" : Arr(1) = "Command" : Arr(2) = "Location" : Arr(3) = "User"
                d("Win32_StartupCommand", Arr)
                Array.Clear(Arr, 0, 4)

                ReDim Arr(2)
                Array.Clear(Arr, 0, 3)
                Arr(0) = "Name" : Arr(1) = "CommandLine" : Arr(2) = "WorkingSetSize"
                d("Win32_Process", Arr)
                Array.Clear(Arr, 0, 3)

                If End_Scan = False Then RaiseEvent Complete3(90)

                ' Closing steps run only if the scan was not ended. Sw is closed before the
                ' file_Name3 checks, and Add_Arr1 and test each run only when that file exists.
                If End_Scan = False Then
                    Sw.Close()
                    If File.Exists(file_Name3) Then Add_Arr1()

                    If End_Scan = False Then RaiseEvent Complete3(100)

                    ' test runs after the 100 percent event has been raised.
                    If File.Exists(file_Name3) Then test()
                End If
            End If
        Catch ex As Exception
            ' Any exception escaping the sequence abandons all sections not yet queried. It is
            ' reported with code 2, unlike the code 5 used when b_OK is False.
            If End_Scan = False Then RaiseEvent Complete2(sm_d8 & ex.Message, 2)
        End Try
    End Sub
    ''' <summary>
    ''' Writes properties of the c_N instances on comp_Name whose ClassGuid matches Name. The
    ''' section heading n goes out through zag only if at least one instance matches, so a device
    ''' class with no devices leaves no heading at all.
    ''' </summary>
    Private Sub d1(ByVal c_N As String, ByVal p_Arr() As String, ByVal Name As String, ByVal n As String)
        If End_Scan = False Then
            Dim b_OK_0 As Boolean = False
            Try
                ' The path is built from the machine name, the Root\Cimv2 namespace and the class
                ' name, so each call opens its own connection to the remote machine.
                Dim oClass As ManagementClass = New ManagementClass("\\" & comp_Name & "\Root\Cimv2:" & c_N)
                Dim oSuit As ManagementObjectCollection = oClass.GetInstances()
                Dim oSuitItem As ManagementObject
                ' Every instance of the class is fetched and filtered here in the loop, not by a
                ' WMI query. Fourteen calls from save therefore mean fourteen full enumerations of
                ' Win32_PnPEntity.
                For Each oSuitItem In oSuit
                    Dim oProps As PropertyDataCollection = oSuitItem.Properties

                    ' Case-insensitive comparison, so the class GUIDs passed in need not
                    ' match the case WMI returns them in.
                    If String.Equals(Convert.ToString(oProps("ClassGuid").Value), Name, StringComparison.OrdinalIgnoreCase) Then
                        ' b_OK_0 is local, so the heading is written at most once per call, before
                        ' the first matching device.
                        If b_OK_0 = False Then zag(n) : b_OK_0 = True
                        For Each s As String In p_Arr
                            ' Each property is guarded on its own. A Nothing value makes ToString
                            ' throw, and a name the class lacks makes the indexer throw; either
                            ' way only that line is dropped, and the device's other properties are
                            ' still written.
                            Try
                                Sw.WriteLine(s & add_S & oProps(s).Value.ToString())
                            Catch ex As Exception
                            End Try
                        Next
                    End If
                Next
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Lists installed programs from the Uninstall subkeys through StdRegProv, which is reached by
    ''' late binding on an Object. Each subkey yields Name, Version and Vendor lines, which are
    ''' written even when empty, plus an InstallDate line only when a date was read.
    ''' </summary>
    Private Sub get_prog()
        If End_Scan = False Then
            Dim namep As String
            Dim b_OK0 As Boolean = False
            Dim key_Name As String = comp_Name
            Dim Prog_Key_name As String = "Win32_Product"
            Dim sKeyNames() As Object = Nothing
            Dim value As String
            Dim Showing_value As String
            Dim index As Integer
            value = ""
            Try
                Dim Key As Object = GetObject("winmgmts://" & key_Name & "/root/default:StdRegProv")
                ' EnumKey fills sKeyNames by reference. If it stays Nothing, the For Each throws,
                ' and the outer Catch then switches to the WMI query.
                Key.EnumKey(&H80000002, "Software\Microsoft\Windows\CurrentVersion\Uninstall\", sKeyNames)
                For Each namep In sKeyNames
                    Showing_value = ""
                    Dim Version_str As String = ""
                    Dim Vendor_str As String = ""
                    Dim date0 As String = ""
                    If b_OK0 = False Then
                        ' Prog_Key_name.Substring(6) drops the first six characters of
                        ' "Win32_Product", giving "Product". The heading is written on the first
                        ' subkey, so no subkeys means no heading.
                        zag(Prog_Key_name.Substring(6))
                        b_OK0 = True
                    End If
                    Try
                        ' GetStringValue returns 0 on success. When DisplayName cannot be read,
                        ' QuietDisplayName is tried under the same subkey.
                        index = Key.GetStringValue(&H80000002, "Software\Microsoft\Windows\CurrentVersion\Uninstall\" & namep, "DisplayName", value)
                        If index <> 0 Then index = Key.GetStringValue(&H80000002, "Software\Microsoft\Windows\CurrentVersion\Uninstall\" & namep, "QuietDisplayName", value)
                        ' Both the return code and a non-empty value are required, otherwise the
                        ' Name line is written with an empty value.
                        If value <> "" And index = 0 Then Showing_value = value
                        Sw.WriteLine("Name" & add_S & Showing_value)
                    Catch ex As Exception
                    End Try

                    Try
                        index = Key.GetStringValue(&H80000002, "Software\Microsoft\Windows\CurrentVersion\Uninstall\" & namep, "DisplayVersion", value)
                        ' Same rule as for Name: a failed or empty DisplayVersion still writes a
                        ' Version line, with an empty value.
                        If value <> "" And index = 0 Then Version_str = value
                        Sw.WriteLine("Version" & add_S & Version_str)
                    Catch ex As Exception
                    End Try

                    Try
                        index = Key.GetStringValue(&H80000002, "Software\Microsoft\Windows\CurrentVersion\Uninstall\" & namep, "Publisher", value)
                        If value <> "" And index = 0 Then Vendor_str = value
                        Sw.WriteLine("Vendor" & add_S & Vendor_str)
                    Catch ex As Exception
                    End Try

                    Try
                        index = Key.GetStringValue(&H80000002, "Software\Microsoft\Windows\CurrentVersion\Uninstall\" & namep, "InstallDate", value)
                        ' Both statements after Then belong to the If. An eight-character yyyyMMdd
                        ' string is cut into year, month and day joined with dots, parsed by
                        ' CDate, and written in the current culture's short date form. A shorter
                        ' string makes Substring throw, and only this line is lost.
                        If value <> "" And index = 0 Then date0 = value : Sw.WriteLine("InstallDate" & add_S & CDate(date0.Substring(0, 4) & "." & date0.Substring(4, 2) & "." & date0.Substring(6, 2)).ToShortDateString())
                    Catch ex As Exception
                    End Try
                Next
            Catch ex As Exception
                ' Runs when the registry connection or enumeration fails. Arr is refilled with the
                ' four Win32_Product names, so the programs come from WMI instead.
                ReDim Arr(3)
                Array.Clear(Arr, 0, 4)
                Arr(0) = "Name" : Arr(1) = "Version" : Arr(2) = "Vendor" : Arr(3) = "InstallDate"
                d("Win32_Product", Arr)
            End Try
        End If
    End Sub
End Class
