' Routes one text line into the form, keyed by a section name and a parameter name. fill hands the
' line to set_par1, then branches on Name_Section and Name_Par and writes Value_Par into a text
' box or into a slot of the shared s_Item array. Sections that can hold several records use k_Name
' and k_NameOld to notice when a new record starts. At that point they call add_item to pass the
' buffered s_Item row to that section's list before refilling it. Some sections also build a short
' summary in s_z and a manufacturer in t_z. Lines must arrive record by record, with each record's
' opening parameter first.
Partial Public Class frmShowCfk
    Inherits parent

    ''' <summary>
    ''' The line s is used only as the argument to set_par1. Everything after that reads
    ''' Name_Section, Name_Par and Value_Par. A section or parameter not listed here falls through
    ''' every Select Case and changes nothing.
    ''' </summary>
    Private Sub fill(ByVal s As String)
        ' This call stays ahead of the Select Case, because the branches below read Name_Section,
        ' Name_Par and Value_Par rather than s.
        set_par1(s)
        ' Section and parameter names are compared as whole strings. k_Name, k_NameOld, s_Item,
        ' s_z and t_z are shared by all sections and are never reset in this method, so their
        ' values carry over from one section into the next.
        Select Case Name_Section
            Case "Processor"
                Select Case Name_Par
                    Case "Name"
                        ' This is the record boundary. k_Name is raised after each opening field,
                        ' so it runs one ahead of k_NameOld until the next opening field arrives.
                        ' Example with both at 0: the first Name skips the flush and leaves k_Name
                        ' at 1. The second Name sees 0 ≠ 1, flushes the first record, sets
                        ' k_NameOld to 1 and raises k_Name to 2. A section's last record is
                        ' therefore never flushed here and stays in s_Item.
                        If k_NameOld <> k_Name Then
                            ' add_item receives whatever s_Item holds now. The Processor fields
                            ' below go to text boxes and to s_z/t_z, not into s_Item.
                            add_item(s_Item, l_proc)
                            k_NameOld = k_Name
                        End If
                        ' s_z restarts with the processor name, and CurrentClockSpeed later
                        ' appends to it. This gives one summary string per processor as long as
                        ' the name arrives before the clock speed.
                        s_z = Value_Par
                        k_Name += 1
                        pr_name.Text = Value_Par
                        ' pr_c shows k_Name after the increment, so it counts the Name lines seen
                        ' since k_Name was last set elsewhere.
                        pr_c.Text = CStr(k_Name)
                    Case "Description"
                        pr_descr.Text = Value_Par
                    Case "CurrentClockSpeed"
                        pr_clCur.Text = Value_Par
                        ' Example: name "CPU A" and clock value " 2400 " give s_z = "CPU A 2400
                        ' MHz". Trim removes the padding around the number, but one space is
                        ' always inserted before it.
                        s_z += " " & Value_Par.Trim() & " MHz"
                    Case "MaxClockSpeed"
                        pr_Max.Text = Value_Par
                    Case "Manufacturer"
                        pr_man.Text = Value_Par
                        ' t_z keeps the manufacturer apart from the s_z summary. A later section
                        ' that also sets t_z overwrites it.
                        t_z = Value_Par
                    Case "ExtClock"
                        pr_ext.Text = Value_Par
                    Case "L2CacheSize"
                        pr_l2.Text = Value_Par
                    Case "SocketDesignation"
                        pr_soc.Text = Value_Par
                    Case "AddressWidth"
                        pr_adr.Text = Value_Par
                    Case "DataWidth"
                        pr_data.Text = Value_Par
                    Case "ProcessorId"
                        pr_id.Text = Value_Par
                    Case "Version"
                        pr_ver.Text = Value_Par
                    Case "CurrentVoltage"
                        ' The raw value is shown first, so if the conversion below fails the text
                        ' box still holds the unconverted value.
                        pr_v.Text = Value_Par
                        Try
                            ' The value is read as tenths of a volt: "33" becomes 3.3 and then
                            ' "3.3 V". CDbl parses using the current culture. A non-numeric or
                            ' empty value throws, and the empty Catch leaves the raw text from the
                            ' line above.
                            pr_v.Text = CStr(CDbl(Value_Par) / 10)
                            pr_v.Text = pr_v.Text & " V"
                        Catch ex As Exception

                        End Try
                    Case "ProcessorType"
                        pr_type.Text = Value_Par
                    Case "Status"
                        pr_status.Text = Value_Par
                End Select
            ' LogicalDisk records go into s_Item columns 0 to 8 and are flushed to l_Log when the
            ' next Name arrives.
            Case "LogicalDisk"
                Select Case Name_Par
                    Case "Name"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_Log)
                            k_NameOld = k_Name
                        End If
                        ' Name is stored only after the flush, so it lands in the new record's
                        ' row. s_Item is never cleared between records, so any column a record
                        ' does not supply keeps the previous record's value.
                        s_Item(0) = Value_Par
                        k_Name += 1
                    Case "Description"
                        s_Item(1) = Value_Par
                    Case "DriveType"
                        s_Item(2) = Value_Par
                    Case "FileSystem"
                        s_Item(3) = Value_Par
                    Case "Size"
                        s_Item(4) = Value_Par
                    Case "FreeSpace"
                        s_Item(5) = Value_Par
                    Case "VolumeName"
                        s_Item(6) = Value_Par
                    Case "VolumeSerialNumber"
                        s_Item(7) = Value_Par
                    Case "Status"
                        s_Item(8) = Value_Par
                End Select
            Case "PhysicalMemory"
                Select Case Name_Par
                    ' PhysicalMemory opens its records on DeviceLocator instead of Name. Its rows
                    ' are flushed into l_Log, the same list LogicalDisk uses.
                    Case "DeviceLocator"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_Log)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par
                        k_Name += 1
                    Case "BankLabel"
                        s_Item(1) = Value_Par
                    Case "Capacity"
                        s_Item(2) = Value_Par
                        ' Capacities are summed into g_mint, converted through Double and rounded
                        ' by CInt. No Try guards this line, so a non-numeric Capacity throws out
                        ' of fill. A total above Integer.MaxValue raises OverflowException.
                        ' Example: four values of 536870912 reach 2147483648, which is one more
                        ' than Integer.MaxValue, so the fourth overflows.
                        g_mint = CInt(g_mint + CDbl(Value_Par))
                    Case "Datawidth"
                        s_Item(3) = Value_Par
                    Case "FormFactor"
                        s_Item(4) = Value_Par
                    Case "MemoryType"
                        s_Item(5) = Value_Par
                    Case "TotalWidth"
                        s_Item(6) = Value_Par
                    Case "Tag"
                        s_Item(7) = Value_Par
                End Select
            ' ComputerSystem, BaseBoard, Bios and OperatingSystem write straight to text boxes
            ' with no record counting. If a parameter repeats, the last value wins.
            Case "ComputerSystem"
                Select Case Name_Par
                    Case "Name"
                        t_name.Text = Value_Par
                    Case "UserName"
                        t_user.Text = Value_Par
                    Case "Domain"
                        t_domain.Text = Value_Par
                    Case "Manufacturer"
                        t_Manufacturer.Text = Value_Par
                    Case "Model"
                        t_Model.Text = Value_Par
                    Case "Description"
                        t_Description.Text = Value_Par
                    Case "SystemType"
                        t_SystemType.Text = Value_Par
                    Case "TotalPhysicalMemory"
                        t_Memory.Text = Value_Par
                    Case "Status"
                        t_status.Text = Value_Par
                End Select
            Case "BaseBoard"
                Select Case Name_Par
                    Case "Name"
                        b_name.Text = Value_Par
                    Case "Manufacturer"
                        b_manuf.Text = Value_Par
                    Case "Model"
                        b_Model.Text = Value_Par
                    Case "Product"
                        b_product.Text = Value_Par
                    Case "SerialNumber"
                        b_SerialNumber.Text = Value_Par
                    Case "Version"
                        b_version.Text = Value_Par
                End Select
            Case "Bios"
                Select Case Name_Par
                    Case "Name"
                        bi_Name.Text = Value_Par
                    Case "Manufacturer"
                        bi_man.Text = Value_Par
                    Case "ReleaseDate"
                        bi_date.Text = Value_Par
                    Case "SerialNumber"
                        bi_numb.Text = Value_Par
                    Case "SMBIOSBIOSVersion"
                        bi_smbios.Text = Value_Par
                    Case "Version"
                        bi_ver.Text = Value_Par
                    Case "Status"
                        bi_stat.Text = Value_Par
                End Select
            Case "OperatingSystem"
                Select Case Name_Par
                    Case "Caption"
                        w_cap.Text = Value_Par
                    Case "BuildNumber"
                        w_build.Text = Value_Par
                    Case "BuildType"
                        w_type.Text = Value_Par
                    Case "Version"
                        w_ver.Text = Value_Par
                    Case "CountryCode"
                        w_code.Text = Value_Par
                    Case "CodeSet"
                        w_set.Text = Value_Par
                    Case "Manufacturer"
                        w_man.Text = Value_Par
                    Case "InstallDate"
                        w_date.Text = Value_Par
                    Case "Organization"
                        w_org.Text = Value_Par
                    Case "OSType"
                        w_ostype.Text = Value_Par
                    Case "FreePhysicalMemory"
                        w_physmem.Text = Value_Par
                    Case "FreeVirtualMemory"
                        w_virtmem.Text = Value_Par
                    Case "TotalVirtualMemorySize"
                        w_virtmemsize.Text = Value_Par
                    Case "TotalVisibleMemorySize"
                        w_totalvizmemsize.Text = Value_Par
                    Case "SerialNumber"
                        w_sn.Text = Value_Par
                    Case "ServicePackMajorVersion"
                        w_packm.Text = Value_Par
                    Case "ServicePackMinorVersion"
                        w_packMim.Text = Value_Par
                    Case "WindowsDirectory"
                        w_dir.Text = Value_Par
                    Case "Status"
                        w_status.Text = Value_Par
                End Select
            ' VideoController follows the Processor pattern. The name starts s_z,
            ' AdapterCompatibility goes to t_z, and record boundaries flush s_Item into l_proc.
            Case "VideoController"
                Select Case Name_Par
                    Case "Name"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_proc)
                            k_NameOld = k_Name
                        End If
                        s_z = Value_Par
                        k_Name += 1
                        v_name.Text = Value_Par
                    Case "AdapterCompatibility"
                        v_comp.Text = Value_Par
                        t_z = Value_Par
                    Case "AdapterDACType"
                        v_dac.Text = Value_Par
                    Case "AdapterRAM"
                        v_Ram.Text = Value_Par
                    Case "CurrentHorizontalResolution"
                        v_curres.Text = Value_Par
                    Case "CurrentVerticalResolution"
                        v_curvert.Text = Value_Par
                    Case "CurrentRefreshRate"
                        v_curRate.Text = Value_Par
                    Case "MaxRefreshRate"
                        v_maxrate.Text = Value_Par
                    Case "MinRefreshRate"
                        v_min.Text = Value_Par
                    Case "DriverVersion"
                        v_driver.Text = Value_Par
                    Case "InfFileName"
                        v_inf.Text = Value_Par
                    Case "VideoProcessor"
                        v_videoproc.Text = Value_Par
                    Case "Status"
                        v_stat.Text = Value_Par
                End Select
            ' DesktopMonitor, PointingDevice and Keyboard repeat that pattern: Name opens a record
            ' and starts s_z, a manufacturer field sets t_z, and the rest go to text boxes.
            Case "DesktopMonitor"
                Select Case Name_Par
                    Case "Name"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_proc)
                            k_NameOld = k_Name
                        End If
                        s_z = Value_Par
                        k_Name += 1
                        m_name.Text = Value_Par
                    Case "MonitorManufacturer"
                        m_man.Text = Value_Par
                        t_z = Value_Par
                    Case "ScreenHeight"
                        m_scr.Text = Value_Par
                    Case "ScreenWidth"
                        m_vidt.Text = Value_Par
                    Case "Status"
                        m_stat.Text = Value_Par
                End Select
            Case "PointingDevice"
                Select Case Name_Par
                    Case "Name"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_proc)
                            k_NameOld = k_Name
                        End If
                        s_z = Value_Par
                        k_Name += 1
                        p_name.Text = Value_Par
                    Case "Manufacturer"
                        p_man.Text = Value_Par
                        t_z = Value_Par
                    Case "NumberOfButtons"
                        p_but.Text = Value_Par
                    Case "Status"
                        p_stat.Text = Value_Par
                End Select
            Case "Keyboard"
                Select Case Name_Par
                    Case "Name"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_proc)
                            k_NameOld = k_Name
                        End If
                        s_z = Value_Par
                        k_Name += 1
                        key_Name.Text = Value_Par
                    Case "Description"
                        key_desc.Text = Value_Par
                    Case "NumberOfFunctionKeys"
                        key_number.Text = Value_Par
                    Case "PowerManagementSupported"
                        key_power.Text = Value_Par
                    Case "Manufacturer"
                        key_man.Text = Value_Par
                        t_z = Value_Par
                    Case "Status"
                        key_status.Text = Value_Par
                End Select
            ' DiskDrive opens on Model. It fills both an s_Item row for l_Log (columns 0 to 9) and
            ' the s_z summary.
            Case "DiskDrive"
                Select Case Name_Par
                    Case "Model"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_Log)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par
                        s_z = Value_Par
                        k_Name += 1
                    Case "Size"
                        s_Item(1) = Value_Par
                        ' Unlike the clock speed, Size is appended untrimmed. Example: Model
                        ' "DiskA" and Size "500" give "DiskA 500 Mb".
                        s_z += " " & Value_Par & " Mb"
                    Case "InterfaceType"
                        s_Item(2) = Value_Par
                    Case "Manufacturer"
                        s_Item(3) = Value_Par
                        t_z = Value_Par
                    Case "TotalCylinders"
                        s_Item(4) = Value_Par
                    Case "TotalHeads"
                        s_Item(5) = Value_Par
                    Case "TotalSectors"
                        s_Item(6) = Value_Par
                    Case "TotalTracks"
                        s_Item(7) = Value_Par
                    Case "Signature"
                        s_Item(8) = Value_Par
                    Case "Status"
                        s_Item(9) = Value_Par
                End Select
            ' NetworkAdapterConfiguration opens on ServiceName. Raising k_Name before assigning
            ' s_z has no effect on either value.
            Case "NetworkAdapterConfiguration"
                Select Case Name_Par
                    Case "ServiceName"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_proc)
                            k_NameOld = k_Name
                        End If
                        k_Name += 1
                        s_z = Value_Par
                        n_Service.Text = Value_Par
                    Case "Description"
                        n_desc.Text = Value_Par
                    Case "DHCPEnabled"
                        n_dhcp.Text = Value_Par
                    Case "DHCPServer"
                        n_dhcp1.Text = Value_Par
                    Case "DNSHostName"
                        n_dns.Text = Value_Par
                    Case "IPAddress"
                        n_ip.Text = Value_Par
                    Case "MACAddress"
                        n_mac.Text = Value_Par
                End Select
            ' Printer fills columns 0 to 11. This is the highest index used here, so s_Item needs
            ' at least 12 elements or this branch throws IndexOutOfRangeException.
            Case "Printer"
                Select Case Name_Par
                    Case "Name"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_prin)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par
                        k_Name += 1
                    Case "Default"
                        s_Item(1) = Value_Par
                    Case "Local"
                        s_Item(2) = Value_Par
                    Case "PortName"
                        s_Item(3) = Value_Par
                    Case "NetWork"
                        s_Item(4) = Value_Par
                    Case "Shared"
                        s_Item(5) = Value_Par
                    Case "ShareName"
                        s_Item(6) = Value_Par
                    Case "HorizontalResolution"
                        s_Item(7) = Value_Par
                    Case "VerticalResolution"
                        s_Item(8) = Value_Par
                    Case "PrintProcessor"
                        s_Item(9) = Value_Par
                    Case "WorkOffline"
                        s_Item(10) = Value_Par
                    Case "Status"
                        s_Item(11) = Value_Par
                End Select
            ' Share, MappedLogicalDisk, Product and LogicalProgramGroup each flush into their own
            ' list: l_share, l_mapp, l_prod and l_prog.
            Case "Share"
                Select Case Name_Par
                    Case "Name"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_share)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par
                        k_Name += 1
                    Case "Path"
                        s_Item(1) = Value_Par
                    Case "Description"
                        s_Item(2) = Value_Par
                    Case "Type"
                        s_Item(3) = Value_Par
                    Case "Status"
                        s_Item(4) = Value_Par
                End Select
            ' MappedLogicalDisk uses the same nine-column layout as LogicalDisk but flushes into
            ' l_mapp.
            Case "MappedLogicalDisk"
                Select Case Name_Par
                    Case "Name"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_mapp)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par
                        k_Name += 1
                    Case "Description"
                        s_Item(1) = Value_Par
                    Case "DriveType"
                        s_Item(2) = Value_Par
                    Case "FileSystem"
                        s_Item(3) = Value_Par
                    Case "Size"
                        s_Item(4) = Value_Par
                    Case "FreeSpace"
                        s_Item(5) = Value_Par
                    Case "VolumeName"
                        s_Item(6) = Value_Par
                    Case "VolumeSerialNumber"
                        s_Item(7) = Value_Par
                    Case "Status"
                        s_Item(8) = Value_Par
                End Select
            Case "Product"
                Select Case Name_Par
                    Case "Name"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_prod)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par
                        k_Name += 1
                    Case "Version"
                        s_Item(1) = Value_Par
                    Case "Vendor"
                        s_Item(2) = Value_Par
                    Case "InstallDate"
                        s_Item(3) = Value_Par
                End Select
            ' Program groups open on GroupName, so a GroupName must come first in each group's
            ' lines.
            Case "LogicalProgramGroup"
                Select Case Name_Par
                    Case "GroupName"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_prog)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par
                        k_Name += 1
                    Case "InstallDate"
                        s_Item(1) = Value_Par
                    Case "UserName"
                        s_Item(2) = Value_Par
                End Select
            ' StartupCommand columns do not follow the arrival order of the fields. Location goes
            ' to 0, Command to 1, the opening Name to 2 and User to 3.
            Case "StartupCommand"
                Select Case Name_Par
                    Case "Name"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_star)
                            k_NameOld = k_Name
                        End If
                        s_Item(2) = Value_Par
                        k_Name += 1
                    Case "Command"
                        s_Item(1) = Value_Par
                    Case "Location"
                        s_Item(0) = Value_Par
                    Case "User"
                        s_Item(3) = Value_Par
                End Select
            ' Process rows go to l_proc. That list also receives flushes from the Processor,
            ' VideoController, DesktopMonitor, PointingDevice, Keyboard and
            ' NetworkAdapterConfiguration sections.
            Case "Process"
                Select Case Name_Par
                    Case "Name"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_proc)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par
                        k_Name += 1
                    Case "CommandLine"
                        s_Item(1) = Value_Par
                    Case "WorkingSetSize"
                        s_Item(2) = Value_Par
                End Select
            ' Every device section passes the same two parameter names to dev. fill does nothing
            ' else for these sections, and none of the shared counters change here.
            Case "Device_CDROM" : dev("Manufacturer", "Name")
            Case "Device_IDE" : dev("Manufacturer", "Name")
            Case "Device_Floppy" : dev("Manufacturer", "Name")
            Case "SoundDevice" : dev("Manufacturer", "Name")
            Case "Device_Computer" : dev("Manufacturer", "Name")
            Case "Device_FloppyController" : dev("Manufacturer", "Name")
            Case "Device_USB" : dev("Manufacturer", "Name")
            Case "Device_COM" : dev("Manufacturer", "Name")
            Case "Device_System" : dev("Manufacturer", "Name")
            Case "Device_Modem" : dev("Manufacturer", "Name")
            Case "Device_PCMCIA" : dev("Manufacturer", "Name")
            Case "Device_Flash" : dev("Manufacturer", "Name")
            Case "Device_RAID" : dev("Manufacturer", "Name")
            Case "Device_IR" : dev("Manufacturer", "Name")
            Case "Device_Strimmer" : dev("Manufacturer", "Name")
            Case "Patch"
                Select Case Name_Par
                    Case "Description"
                        ' Patches open on Description, the first field written for a patch,
                        ' which goes to column 0; the others follow in the columns' order.
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_patch)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par
                        k_Name += 1
                    ' The remaining patch fields fill columns 1 to 5. Any that arrive before the
                    ' next Description are written over the previous patch's row before that row
                    ' is flushed.
                    Case "File"
                        s_Item(1) = Value_Par
                    Case "PatchSize"
                        s_Item(2) = Value_Par
                    Case "Product"
                        s_Item(3) = Value_Par
                    Case "ProductCode"
                        s_Item(4) = Value_Par
                    Case "SettingID"
                        s_Item(5) = Value_Par
                End Select
        End Select
    End Sub
End Class
