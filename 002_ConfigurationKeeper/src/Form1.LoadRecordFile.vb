' Loads a saved configuration record for this computer into the form. init_comp resets each
' category, lists the section names in a_S, then opens the file built from the working directory,
' n_Comp and r, or warns that it is missing; add_gener runs in both cases. check_File reads the
' header and passes each later line to section, which detects headers and flushes the previous
' record through prov, and then to fill.
Imports System.Management
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub init_comp()

        init_LDrive()
        init_mem()
        init_drive()
        init_prin()
        init_share()
        init_mapp()

        init_prod()
        init_prog()
        init_startup()
        init_proc()
        init_trv()
        init_patch()

        ' Clears indices 0 through m_m, so a_S needs at least m_m + 1 slots; section tests a line
        ' against these names in this order.
        System.Array.Clear(a_S, 0, m_m + 1)
        a_S(0) = "ComputerSystem"
        a_S(1) = "BaseBoard"
        a_S(2) = "Bios"
        a_S(3) = "PhysicalMemory"
        a_S(4) = "Processor"
        a_S(5) = "NetworkAdapterConfiguration"
        a_S(6) = "OperatingSystem"
        a_S(7) = "Patch"
        a_S(8) = "VideoController"
        a_S(9) = "DesktopMonitor"
        a_S(10) = "DiskDrive"
        a_S(11) = "LogicalDisk"
        a_S(12) = "MappedLogicalDisk"
        a_S(13) = "PointingDevice"
        a_S(14) = "Keyboard"
        a_S(15) = "SoundDevice"
        a_S(16) = "Printer"
        a_S(17) = "Device_CDROM"
        a_S(18) = "Device_Floppy"
        a_S(19) = "Device_Modem"
        a_S(20) = "Device_IDE"
        a_S(21) = "Device_FloppyController"
        a_S(22) = "Device_USB"
        a_S(23) = "Device_COM"
        a_S(24) = "Device_PCMCIA"
        a_S(25) = "Device_System"
        a_S(26) = "Device_Flash"
        a_S(27) = "Device_RAID"
        a_S(28) = "Device_IR"
        a_S(29) = "Device_Strimmer"

        a_S(30) = "Share"
        a_S(31) = "Product"
        a_S(32) = "LogicalProgramGroup"
        a_S(33) = "StartupCommand"
        a_S(34) = "Process"
        a_S(m_m) = "Device_Computer"

        f_Path = System.IO.Directory.GetCurrentDirectory()

        n_Comp = "pcuser"

        f_N = f_Path & "\" & n_Comp & r

        If System.IO.File.Exists(f_N) Then
            check_File()
        Else
            MsgBox(s1, MsgBoxStyle.Exclamation, s2)
        End If
        add_gener()

    End Sub

    Private Sub check_File()
        F2 = New System.IO.FileInfo(f_N)
        Dim s1 As String
        Dim sr As System.IO.StreamReader = F2.OpenText()
        Try
        s1 = sr.ReadLine()

        ' The ProgID match ignores case and may sit anywhere in the line; an empty file gives
        ' Nothing and reaches the warning.
        If s1 IsNot Nothing AndAlso s1.ToUpper.IndexOf(ProgID.ToUpper) >= 0 Then

            ' The second line is skipped; lines three to five should carry version, date and time,
            ' and a line without its label leaves that value unchanged.
            s1 = sr.ReadLine()
            s1 = sr.ReadLine()

            set_par(s1, txt_Ver, Version)

            s1 = sr.ReadLine()
            set_par(s1, txt_Date, d_S)

            s1 = sr.ReadLine()
            set_par(s1, txt_Time, t_S)

            ' Each line is trimmed before section and fill see it.
            While sr.Peek > -1
                s1 = sr.ReadLine().Trim()
                If s1 <> "" Then
                    section(s1)
                    fill(s1)
                End If
            End While
            ' No header follows the last record of the file, so it is written out here.
            prov()
        Else
            MsgBox(s3, MsgBoxStyle.Exclamation, s2)
        End If
        Finally
        ' Closing in Finally releases the file even if parsing throws.
        sr.Close()
        End Try

    End Sub

    Private Sub set_par(ByVal s As String, ByVal p As String, ByRef v As String)
        ' With a separator ":", "Version: 1.2 " yields "1.2".
        If s IsNot Nothing AndAlso s.ToUpper.IndexOf(p.ToUpper) >= 0 Then
            Dim i As Integer = s.IndexOf(add_S.ToUpper)
            If i >= 0 Then
                v = s.Substring(i + add_S.Length).Trim
            Else
                v = ""
            End If
        End If
    End Sub

    Private Sub section(ByVal s1 As String)
        Dim a As String
        begin_section = False
        For Each a In a_S
            ' The first listed name found between add_S1 and add_S2 on a line that also holds
            ' add_B flushes the current record, becomes Name_Section and ends the scan.
            If s1.IndexOf(add_S1 & a & add_S2) >= 0 And s1.IndexOf(add_B) >= 0 Then
                begin_section = True
                prov()
                Name_Section = a
                Exit For
            ElseIf s1.IndexOf(add_S1) >= 0 And s1.IndexOf(add_S2) >= 0 And s1.IndexOf(add_B) >= 0 Then
                begin_section = True
                prov()
                Name_Section = ""
            Else
                begin_section = False
            End If
        Next
    End Sub

End Class
