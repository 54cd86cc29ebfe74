' Routes one line of a saved configuration listing into the form. After set_par1(s), the section
' in Name_Section and the parameter in Name_Par decide where Value_Par goes. Sections with a
' single instance, such as ComputerSystem, BaseBoard, Bios and OperatingSystem, write straight
' into text boxes. Sections with many records fill the shared s_Item array slot by slot, and each
' record begins at its key parameter; when k_NameOld and k_Name differ there, the previous record
' is passed to add_item before the new one overwrites the slots, so the key line must come first
' in each record. Several sections also build a summary in s_z and a maker in t_z, and every
' Device_ section goes through dev.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called once per line and keeps no local state, so everything that links one line to the next
    ''' lives in the form fields k_Name, k_NameOld, s_Item, s_z, t_z and g_mint.
    ''' </summary>
    Private Sub fill(ByVal s As String)
        ' This call must come first, because every branch below reads Name_Section, Name_Par and
        ' Value_Par as they stand after it.
        set_par1(s)

        ' Neither this Select nor the inner ones has a Case Else, so a section or parameter that
        ' matches no literal is dropped without effect.
        Select Case Name_Section
            Case "Processor"
                Select Case Name_Par
                    Case "Name"

                        ' The previous record is added only when the next key arrives. If both
                        ' counters are equal at the first Name, nothing is added and k_Name
                        ' becomes 1. At the second Name, 0 <> 1, so add_item gets the first
                        ' record, k_NameOld becomes 1 and k_Name becomes 2. The last record of the
                        ' section therefore is still held in s_Item when the lines end.
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_proc)
                            k_NameOld = k_Name
                        End If

                        ' s_z restarts with the processor name and is extended by
                        ' CurrentClockSpeed, so that line has to follow Name within the same
                        ' record.
                        s_z = Value_Par

                        k_Name = k_Name + 1

                        ' The pr_ text boxes hold one processor only, so each new Name overwrites
                        ' them and they end up showing the last processor read.
                        pr_name.Text = Value_Par

                        ' The value is shown after the increment and k_Name is never reset here.
                        ' For example, if k_Name was 0 before the section, the second processor
                        ' shows 2.
                        pr_c.Text = CStr(k_Name)

                    Case "Description" : pr_descr.Text = Value_Par
                    Case "CurrentClockSpeed"
                        pr_clCur.Text = Value_Par
                        ' Trim removes padding around the speed. For example, name "CPU" and value
                        ' " 2400 " give s_z = "CPU 2400 MHz", while pr_clCur keeps the untrimmed
                        ' value.
                        s_z = s_z + " " + Value_Par.Trim() + " MHz"

                    Case "MaxClockSpeed" : pr_Max.Text = Value_Par
                    ' t_z holds the maker of the current record and is overwritten by each later
                    ' record.
                    Case "Manufacturer" : pr_man.Text = Value_Par : t_z = Value_Par
                    Case "ExtClock" : pr_ext.Text = Value_Par
                    Case "L2CacheSize" : pr_l2.Text = Value_Par
                    Case "SocketDesignation" : pr_soc.Text = Value_Par
                    Case "AddressWidth" : pr_adr.Text = Value_Par
                    Case "DataWidth" : pr_data.Text = Value_Par
                    Case "ProcessorId" : pr_id.Text = Value_Par
                    Case "Version" : pr_ver.Text = Value_Par
                    Case "CurrentVoltage"
                        ' The raw value is written first so that it stays visible if the
                        ' conversion below fails.
                        pr_v.Text = Value_Par
                        Try
                            ' The value is divided by ten, so "33" becomes 3.3 and then "3.3 V";
                            ' parsing and formatting follow the current culture. A non-numeric
                            ' value throws, the empty Catch swallows the exception, and pr_v keeps
                            ' the raw text without the unit.
                            pr_v.Text = CStr(CDbl(Value_Par) / 10)
                            pr_v.Text = pr_v.Text + " V"
                        Catch At As Exception
                        End Try

                    Case "ProcessorType" : pr_type.Text = Value_Par
                    Case "Status"
                        pr_status.Text = Value_Par
                End Select

            ' Each disk is a record in slots 0 to 8, keyed by Name. This method does not clear
            ' s_Item between records, so a field that is absent from one record leaves its slot
            ' holding the earlier value.
            Case "LogicalDisk"
                Select Case Name_Par
                    Case "Name"

                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_Log)
                            k_NameOld = k_Name
                        End If

                        s_Item(0) = Value_Par

                        k_Name = k_Name + 1

                    Case "Description" : s_Item(1) = Value_Par
                    Case "DriveType" : s_Item(2) = Value_Par
                    Case "FileSystem" : s_Item(3) = Value_Par
                    Case "Size" : s_Item(4) = Value_Par
                    Case "FreeSpace" : s_Item(5) = Value_Par
                    Case "VolumeName" : s_Item(6) = Value_Par
                    Case "VolumeSerialNumber"
                        s_Item(7) = Value_Par

                    Case "Status" : s_Item(8) = Value_Par
                End Select

            Case "PhysicalMemory"
                Select Case Name_Par
                    ' Memory modules are keyed by DeviceLocator, not Name, so that line must open
                    ' each module's record.
                    Case "DeviceLocator"

                        ' add_item picks its list by Name_Section, so memory modules go to l_mem
                        ' although l_Log is passed.
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_Log)
                            k_NameOld = k_Name
                        End If

                        s_Item(0) = Value_Par

                        k_Name = k_Name + 1

                    Case "BankLabel" : s_Item(1) = Value_Par
                    Case "Capacity"

                        s_Item(2) = Value_Par
                        ' g_mint is a running total over all modules, and this method never resets
                        ' it. For example, two modules of 536870912 give 1073741824. Neither
                        ' failure is caught here: a non-numeric Capacity makes CDbl throw, and
                        ' CInt throws OverflowException once the total passes 2147483647.
                        g_mint = CInt(g_mint + CDbl(Value_Par))

                    Case "Datawidth" : s_Item(3) = Value_Par
                    Case "FormFactor" : s_Item(4) = Value_Par
                    Case "MemoryType" : s_Item(5) = Value_Par
                    Case "TotalWidth" : s_Item(6) = Value_Par
                    Case "Tag" : s_Item(7) = Value_Par
                End Select


            ' The sections from here to OperatingSystem never touch k_Name, k_NameOld or s_Item.
            ' They can therefore sit between sections that have many records without disturbing
            ' the record still held in s_Item, and a repeated value simply overwrites its text
            ' box.
            Case "ComputerSystem"
                Select Case Name_Par
                    Case "Name" : t_name.Text = Value_Par
                    Case "UserName" : t_user.Text = Value_Par
                    Case "Domain" : t_domain.Text = Value_Par
                    Case "Manufacturer" : t_Manufacturer.Text = Value_Par
                    Case "Model" : t_Model.Text = Value_Par
                    Case "Description" : t_Description.Text = Value_Par
                    Case "SystemType" : t_SystemType.Text = Value_Par
                    Case "TotalPhysicalMemory" : t_Memory.Text = Value_Par

                    Case "Status" : t_status.Text = Value_Par
                End Select


            Case "BaseBoard"
                Select Case Name_Par
                    Case "Name" : b_name.Text = Value_Par
                    Case "Manufacturer" : b_manuf.Text = Value_Par
                    Case "Model" : b_Model.Text = Value_Par
                    Case "Product" : b_product.Text = Value_Par
                    Case "SerialNumber" : b_SerialNumber.Text = Value_Par
                    Case "Version" : b_version.Text = Value_Par
                End Select


            Case "Bios"
                Select Case Name_Par
                    Case "Name" : bi_Name.Text = Value_Par
                    Case "Manufacturer" : bi_man.Text = Value_Par
                    Case "ReleaseDate" : bi_date.Text = Value_Par
                    Case "SerialNumber" : bi_numb.Text = Value_Par
                    Case "SMBIOSBIOSVersion" : bi_smbios.Text = Value_Par
                    Case "Version" : bi_ver.Text = Value_Par
                    Case "Status" : bi_stat.Text = Value_Par
                End Select

            ' Memory sizes, dates and codes are shown exactly as read; unlike CurrentVoltage, no
            ' conversion or unit is applied.
            Case "OperatingSystem"
                Select Case Name_Par

                    Case "Caption" : w_cap.Text = Value_Par
                    Case "BuildNumber" : w_build.Text = Value_Par
                    Case "BuildType" : w_type.Text = Value_Par
                    Case "Version" : w_ver.Text = Value_Par
                    Case "CountryCode" : w_code.Text = Value_Par
                    Case "CodeSet" : w_set.Text = Value_Par
                    Case "Manufacturer" : w_man.Text = Value_Par
                    Case "InstallDate" : w_date.Text = Value_Par
                    Case "Organization" : w_org.Text = Value_Par
                    Case "OSType" : w_ostype.Text = Value_Par
                    Case "FreePhysicalMemory" : w_physmem.Text = Value_Par
                    Case "FreeVirtualMemory" : w_virtmem.Text = Value_Par
                    Case "TotalVirtualMemorySize" : w_virtmemsize.Text = Value_Par
                    Case "TotalVisibleMemorySize" : w_totalvizmemsize.Text = Value_Par
                    Case "SerialNumber" : w_sn.Text = Value_Par
                    Case "ServicePackMajorVersion" : w_packm.Text = Value_Par
                    Case "ServicePackMinorVersion" : w_packMim.Text = Value_Par
                    Case "WindowsDirectory" : w_dir.Text = Value_Par
                    Case "Status" : w_status.Text = Value_Par
                End Select

            ' VideoController, DesktopMonitor, PointingDevice and Keyboard repeat the processor
            ' pattern. Name passes the previous record to add_item with l_proc, resets s_z to the
            ' name, and leaves the per-device text boxes showing only the last device read.
            Case "VideoController"
                Select Case Name_Par
                    Case "Name"

                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_proc)
                            k_NameOld = k_Name
                        End If

                        s_z = Value_Par

                        k_Name = k_Name + 1

                        v_name.Text = Value_Par

                    Case "AdapterCompatibility"
                        v_comp.Text = Value_Par
                        ' For video, t_z comes from AdapterCompatibility, since no Manufacturer
                        ' field is matched in this section.
                        t_z = Value_Par
                    Case "AdapterDACType" : v_dac.Text = Value_Par
                    Case "AdapterRAM" : v_Ram.Text = Value_Par
                    Case "CurrentHorizontalResolution" : v_curres.Text = Value_Par
                    Case "CurrentVerticalResolution" : v_curvert.Text = Value_Par
                    Case "CurrentRefreshRate" : v_curRate.Text = Value_Par
                    Case "MaxRefreshRate" : v_maxrate.Text = Value_Par
                    Case "MinRefreshRate" : v_min.Text = Value_Par
                    Case "DriverVersion" : v_driver.Text = Value_Par
                    Case "InfFileName" : v_inf.Text = Value_Par
                    Case "VideoProcessor" : v_videoproc.Text = Value_Par
                    Case "Status" : v_stat.Text = Value_Par
                End Select

            Case "DesktopMonitor"
                Select Case Name_Par
                    Case "Name"

                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_proc)
                            k_NameOld = k_Name
                        End If

                        s_z = Value_Par

                        k_Name = k_Name + 1

                        m_name.Text = Value_Par
                    Case "MonitorManufacturer"
                        m_man.Text = Value_Par
                        t_z = Value_Par
                    Case "ScreenHeight" : m_scr.Text = Value_Par
                    ' ScreenWidth goes to m_vidt and ScreenHeight to m_scr, both unchanged.
                    Case "ScreenWidth" : m_vidt.Text = Value_Par
                    Case "Status" : m_stat.Text = Value_Par
                End Select

            Case "PointingDevice"
                Select Case Name_Par
                    Case "Name"

                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_proc)
                            k_NameOld = k_Name
                        End If

                        s_z = Value_Par

                        k_Name = k_Name + 1

                        p_name.Text = Value_Par
                    Case "Manufacturer"
                        p_man.Text = Value_Par
                        t_z = Value_Par
                    Case "NumberOfButtons" : p_but.Text = Value_Par
                    Case "Status" : p_stat.Text = Value_Par
                End Select

            Case "Keyboard"
                Select Case Name_Par
                    Case "Name"

                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_proc)
                            k_NameOld = k_Name
                        End If

                        s_z = Value_Par

                        k_Name = k_Name + 1

                        key_Name.Text = Value_Par
                    Case "Description" : key_desc.Text = Value_Par
                    Case "NumberOfFunctionKeys" : key_number.Text = Value_Par
                    Case "PowerManagementSupported" : key_power.Text = Value_Par
                    Case "Manufacturer"
                        key_man.Text = Value_Par
                        t_z = Value_Par
                    Case "Status" : key_status.Text = Value_Par
                End Select

            ' Disk drives are keyed by Model, not Name, and use ten slots, 0 to 9.
            Case "DiskDrive"
                Select Case Name_Par
                    Case "Model"

                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_Log)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par
                        s_z = Value_Par

                        k_Name = k_Name + 1

                    Case "Size"
                        s_Item(1) = Value_Par
                        ' The size is appended untrimmed with " Mb", so model "DiskA" and size
                        ' "500" give "DiskA 500 Mb"; the number is not rescaled from the units in
                        ' the file. Size must follow Model, because Model resets s_z.
                        s_z = s_z + " " + Value_Par + " Mb"

                    Case "InterfaceType" : s_Item(2) = Value_Par
                    Case "Manufacturer" : s_Item(3) = Value_Par : t_z = Value_Par

                    Case "TotalCylinders" : s_Item(4) = Value_Par
                    Case "TotalHeads" : s_Item(5) = Value_Par
                    Case "TotalSectors" : s_Item(6) = Value_Par
                    Case "TotalTracks" : s_Item(7) = Value_Par
                    Case "Signature" : s_Item(8) = Value_Par
                    Case "Status" : s_Item(9) = Value_Par
                End Select



            Case "NetworkAdapterConfiguration"
                Select Case Name_Par
                    ' Adapters are keyed by ServiceName. The counter is incremented before s_z is
                    ' set here, which changes nothing, since s_z does not read k_Name.
                    Case "ServiceName"

                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_proc)
                            k_NameOld = k_Name
                        End If
                        k_Name = k_Name + 1

                        s_z = Value_Par

                        n_Service.Text = Value_Par

                    Case "Description" : n_desc.Text = Value_Par
                    Case "DHCPEnabled" : n_dhcp.Text = Value_Par
                    Case "DHCPServer" : n_dhcp1.Text = Value_Par
                    Case "DNSHostName" : n_dns.Text = Value_Par
                    Case "IPAddress" : n_ip.Text = Value_Par
                    Case "MACAddress" : n_mac.Text = Value_Par
                End Select


            ' Each printer fills twelve slots, 0 to 11. Default, Local, NetWork, Shared and
            ' WorkOffline are stored as text, not converted to Boolean.
            Case "Printer"
                Select Case Name_Par
                    Case "Name"

                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_prin)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par
                        k_Name = k_Name + 1

                    Case "Default" : s_Item(1) = Value_Par
                    Case "Local" : s_Item(2) = Value_Par
                    Case "PortName" : s_Item(3) = Value_Par
                    Case "NetWork" : s_Item(4) = Value_Par
                    Case "Shared" : s_Item(5) = Value_Par
                    Case "ShareName" : s_Item(6) = Value_Par
                    Case "HorizontalResolution" : s_Item(7) = Value_Par
                    Case "VerticalResolution" : s_Item(8) = Value_Par
                    Case "PrintProcessor" : s_Item(9) = Value_Par
                    Case "WorkOffline" : s_Item(10) = Value_Par
                    Case "Status" : s_Item(11) = Value_Par
                End Select


            ' Each share fills five slots, 0 to 4, keyed by Name.
            Case "Share"
                Select Case Name_Par
                    Case "Name"

                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_share)
                            k_NameOld = k_Name
                        End If

                        s_Item(0) = Value_Par

                        k_Name = k_Name + 1

                    Case "Path" : s_Item(1) = Value_Par
                    Case "Description" : s_Item(2) = Value_Par
                    Case "Type" : s_Item(3) = Value_Par
                    Case "Status" : s_Item(4) = Value_Par
                End Select

            ' Uses the same slot layout as LogicalDisk (0 to 8), but its records go with l_mapp.
            Case "MappedLogicalDisk"
                Select Case Name_Par
                    Case "Name"

                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_mapp)
                            k_NameOld = k_Name
                        End If

                        s_Item(0) = Value_Par

                        k_Name = k_Name + 1


                    Case "Description" : s_Item(1) = Value_Par
                    Case "DriveType" : s_Item(2) = Value_Par
                    Case "FileSystem" : s_Item(3) = Value_Par
                    Case "Size" : s_Item(4) = Value_Par
                    Case "FreeSpace" : s_Item(5) = Value_Par
                    Case "VolumeName" : s_Item(6) = Value_Par
                    Case "VolumeSerialNumber"
                        s_Item(7) = Value_Par

                    Case "Status" : s_Item(8) = Value_Par
                End Select

            ' Each product fills four slots, 0 to 3; InstallDate is kept as the raw text.
            Case "Product"
                Select Case Name_Par
                    Case "Name"

                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_prod)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par

                        k_Name = k_Name + 1

                    Case "Version" : s_Item(1) = Value_Par
                    Case "Vendor" : s_Item(2) = Value_Par
                    Case "InstallDate" : s_Item(3) = Value_Par
                End Select

            Case "LogicalProgramGroup"
                Select Case Name_Par
                    ' Program groups are keyed by GroupName and use three slots, 0 to 2.
                    Case "GroupName"

                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_prog)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par

                        k_Name = k_Name + 1

                    Case "InstallDate" : s_Item(1) = Value_Par
                    Case "UserName" : s_Item(2) = Value_Par
                End Select

            Case "StartupCommand"

                Select Case Name_Par
                    Case "Name"

                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_star)
                            k_NameOld = k_Name
                        End If
                        ' Slot order here does not follow the order in which lines arrive:
                        ' Location fills slot 0, Command slot 1, Name slot 2 and User slot 3.
                        s_Item(2) = Value_Par

                        k_Name = k_Name + 1

                    Case "Command" : s_Item(1) = Value_Par
                    Case "Location" : s_Item(0) = Value_Par
                    Case "User" : s_Item(3) = Value_Par
                End Select

            Case "Process"
                Select Case Name_Par
                    ' Process records go with l_proc, the same list these branches pass for
                    ' processors and the other devices. Slots 0 to 2 hold name, command line and
                    ' working set size as text.
                    Case "Name"

                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_proc)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par

                        k_Name = k_Name + 1

                    Case "CommandLine" : s_Item(1) = Value_Par
                    Case "WorkingSetSize" : s_Item(2) = Value_Par
                End Select


            ' Every Device_ section and SoundDevice makes the same dev call for each of its lines,
            ' whatever Name_Par holds; this method does nothing else for them.
            Case "Device_CDROM"
                dev("Manufacturer", "Name")

            Case "Device_IDE"
                dev("Manufacturer", "Name")

            Case "Device_Floppy"

                dev("Manufacturer", "Name")

            Case "SoundDevice"

                dev("Manufacturer", "Name")

            Case "Device_Computer"
                dev("Manufacturer", "Name")

            Case "Device_FloppyController"
                dev("Manufacturer", "Name")

            Case "Device_USB"
                dev("Manufacturer", "Name")

            Case "Device_COM"
                dev("Manufacturer", "Name")

            Case "Device_System"
                dev("Manufacturer", "Name")

            Case "Device_Modem"
                dev("Manufacturer", "Name")

            Case "Device_PCMCIA"
                dev("Manufacturer", "Name")

            Case "Device_Flash"
                dev("Manufacturer", "Name")

            Case "Device_RAID"
                dev("Manufacturer", "Name")

            Case "Device_IR"
                dev("Manufacturer", "Name")

            Case "Device_Strimmer"
                dev("Manufacturer", "Name")

            ' Each patch fills six slots, 0 to 5, and its records go with l_patch.
            Case "Patch"
                Select Case Name_Par
                    ' Description, the first line of a patch in the file, starts a patch record
                    ' and fills slot 0.
                    Case "Description"
                        If k_NameOld <> k_Name Then
                            add_item(s_Item, l_patch)
                            k_NameOld = k_Name
                        End If
                        s_Item(0) = Value_Par

                        k_Name = k_Name + 1

                    Case "File" : s_Item(1) = Value_Par
                    Case "PatchSize" : s_Item(2) = Value_Par
                    ' Product and ProductCode are kept apart, in slots 3 and 4.
                    Case "Product" : s_Item(3) = Value_Par
                    Case "ProductCode" : s_Item(4) = Value_Par
                    Case "SettingID" : s_Item(5) = Value_Par
                End Select

        End Select
    End Sub

End Class
