' Collects hardware and network data from a remote computer over WMI and writes it as a sectioned
' text report. It then reads a stored report and the fresh one back into arrays for comparison. d
' opens the report file when it queries Win32_ComputerSystem and writes a five-line header, and
' every section starts with a padded header line like the one zag writes. Add_Arr and Add_Arr1
' skip that header, use section1 to track the current section and store name/value pairs as rows.
' test runs the comparison passes through test1 and appends the carried-over change lines as a
' c_Sect section.
Imports System.Net.Dns
Imports System
Imports System.IO
Imports System.DirectoryServices
Imports System.Management
Imports System.Drawing
Partial Public Class frmScan
  Inherits parent

  'Объеявляем переменные объектов
  'Объеявляем переменные величин
  '--------------------------------------------------------------------------------------
  '#####################################################################################################################
  'Получение данных компьютера
  '#####################################################################################################################
  Private Sub d(ByVal c_N As String, ByVal arr() As String)
    ' Queries every instance of WMI class c_N on comp_Name and writes the properties named in arr
    ' as "name + add_S + value" lines under one section header. A failure on a single property is
    ' swallowed and that property is skipped, while a failure to connect or enumerate skips the
    ' whole class. Nothing runs once End_Scan is set.
    Dim s As String
    Dim t As String
    Dim zap_0 As Boolean
    Dim WmiObject As ManagementObject
    Dim WMIClass As ManagementClass
    Dim oCollection As ManagementObjectCollection
    Dim oProperties As PropertyDataCollection
    If End_Scan = False Then
      Try
        WMIClass = New _
        ManagementClass("\\" + Me.comp_Name + "\Root\Cimv2:" + c_N)
        oCollection = WMIClass.GetInstances()
        zap_0 = False
        For Each WmiObject In oCollection
          oProperties = WmiObject.Properties
          For Each s In arr
            Try
              If zap_0 = False Then
                ' Within this file the report writer is created only here, so Win32_ComputerSystem
                ' has to be queried before any other class. b_OK keeps a later call from
                ' recreating and truncating the file. The five lines written here are the ones
                ' Add_Arr and Add_Arr1 skip after checking ProgID.
                If (c_N = "Win32_ComputerSystem") AndAlso (Me.b_OK = False) Then
                  Me.F = New FileInfo(Me.file_Name)
                  Me.Sw = Me.F.CreateText()
                  Me.Sw.WriteLine(Module_main.ProgID)
                  Me.Sw.WriteLine(Me.Author)
                  Me.Sw.WriteLine(Me.txt_Ver & Module_main.add_S & Me.Ver)
                  Me.Sw.WriteLine(Me.txt_Date & Module_main.add_S & Me.Dat.ToShortDateString())
                  Me.Sw.WriteLine(Me.txt_Time & Module_main.add_S & Me.Dat.ToLongTimeString())
                  If Module_main.End_Scan = False Then
                    RaiseEvent Complete2(Me.sm_d6 & " " & Me.comp_Name, 3)
                  End If
                  Me.b_OK = True
                End If
                ' Substring(6) drops the "Win32_" prefix, so "Win32_ComputerSystem" becomes the
                ' section name "ComputerSystem". zap_0 limits the header to once per class even
                ' when several instances are written.
                zag(c_N.Substring(6))
                zap_0 = True
              End If
              ' Any property whose name contains "Date" is taken as a WMI datetime string, whose
              ' first eight characters are year, month and day. They are rejoined with dots,
              ' converted to Date and written in the short date format.
              If s.IndexOf("Date") >= 0 Then
                t = oProperties(s).Value.ToString()
                Me.Sw.WriteLine(s & Module_main.add_S & CType(t.Substring(0, 4) & "." & t.Substring(4, 2) & "." & t.Substring(6, 2), Date).ToShortDateString())
                Continue For
              ElseIf ((s.IndexOf("TotalPhysicalMemory") >= 0) Or (s.IndexOf("Capacity") >= 0) Or (s.IndexOf("AdapterRAM") >= 0) Or (s.IndexOf("Size") >= 0) Or (s.IndexOf("FreeSpace") >= 0)) Then
                ' The first branch takes every matching name except the four listed and converts
                ' bytes to megabytes, rounding up: 8589934592 / 1048576 = 8192. Because the ElseIf
                ' excludes three of the four again, only WorkingSetSize reaches the second branch
                ' and is divided by 1024, so 5000 gives 4.88, rounded up to 5. The other three
                ' names are written unchanged.
                If ((s <> "WorkingSetSize") And (s <> "TotalVirtualMemorySize") And (s <> "TotalVisibleMemorySize") And (s <> "L2CacheSize")) Then
                  t = Math.Ceiling(Val(oProperties(s).Value.ToString) / (1024 * 1024)).ToString
                ElseIf ((s <> "TotalVirtualMemorySize") And (s <> "TotalVisibleMemorySize") And (s <> "L2CacheSize")) Then
                  t = Math.Ceiling(Val(oProperties(s).Value.ToString) / (1024)).ToString
                Else
                  t = oProperties(s).Value.ToString
                End If
              Else
                t = oProperties(s).Value.ToString.Trim
              End If
              ' Empty values produce no line at all, so a property can be absent from the report
              ' even when WMI returned it.
              If t <> "" Then
                Me.Sw.WriteLine(s & Module_main.add_S & t)
              End If
            Catch ex As Exception
            End Try
          Next
        Next
      Catch ex As Exception
      End Try
    End If
  End Sub
  '#####################################################################################################################
  'Получение данных компьютера
  '#####################################################################################################################
  Private Sub d_n()
    Dim s, st As String
    Dim zap_0 As Boolean
    Dim WmiObject As ManagementObject
    Dim WMIClass As ManagementClass
    Dim oCollection As ManagementObjectCollection
    Dim oProperties As PropertyDataCollection
    Dim ipHostEntry As System.Net.IPHostEntry
    Dim ipAddresses() As System.Net.IPAddress
    Dim ii As Integer
    ' Writes a NetworkAdapterConfiguration section for the first adapter whose DNSHostName is
    ' non-empty and returns right after it, so at most one adapter is reported. Adapters whose
    ' properties throw are passed over by the inner Catch.
    If End_Scan = False Then
      s = "Win32_NetworkAdapterConfiguration"
      Try
        WMIClass = New _
        ManagementClass("\\" + Me.comp_Name + "\Root\Cimv2:" + s)
        oCollection = WMIClass.GetInstances()
        zap_0 = False
        For Each WmiObject In oCollection
          oProperties = WmiObject.Properties
          Try
            If oProperties("DNSHostName").Value.ToString <> "" Then
              If zap_0 = False Then
                zag(s.Substring(6))
                zap_0 = True
              End If
              st = "ServiceName"
              Me.Sw.WriteLine(st & Module_main.add_S & oProperties(st).Value.ToString())
              st = "Description"
              Me.Sw.WriteLine(st & Module_main.add_S & oProperties(st).Value.ToString())
              st = "DHCPEnabled"
              Me.Sw.WriteLine(st & Module_main.add_S & oProperties(st).Value.ToString())
              st = "DHCPServer"
              ' Convert.ToString turns a missing DHCPServer value into an empty string instead of
              ' throwing, which matters for adapters without DHCP.
              Me.Sw.WriteLine(st & Module_main.add_S & Convert.ToString(oProperties(st).Value))
              st = "DNSHostName"
              Me.Sw.WriteLine(st & Module_main.add_S & oProperties(st).Value.ToString())
              st = "IPAddress"
              ' Only the first address in the IPAddress array is used.
              st = oProperties(st).Value(0).ToString
              ' When WMI gives no usable address, PcIPFix chooses between two fallbacks: resolve
              ' comp_Name through DNS and take the first address returned, or write comp_Name
              ' itself. If the lookup returns no addresses, the original value stays.
              If (st.Trim = "0.0.0.0") Or (st.Trim = "") Then
                If Module_main.PcIPFix = False Then
                  ipHostEntry = System.Net.Dns.GetHostEntry(Me.comp_Name)
                  ipAddresses = ipHostEntry.AddressList

                  For ii = 0 To ipAddresses.Length - 1
                    st = ipAddresses(ii).ToString
                    Exit For
                  Next
                Else
                  st = Me.comp_Name
                End If
              End If
              Me.Sw.WriteLine("IPAddress" & Module_main.add_S & st)
              st = "MACAddress"
              Me.Sw.WriteLine(st & Module_main.add_S & oProperties(st).Value.ToString())
              Exit Sub
            End If
          Catch ex As Exception
          End Try
        Next
      Catch ex As Exception
      End Try
    End If
  End Sub
  ''' <summary>
  ''' Writes a blank line, the section header padded on the right with add_B1 to Me.Len characters,
  ''' and another blank line. section1 later recognizes the header by its add_S1 and add_S2 markers
  ''' and add_B.
  ''' </summary>
  Private Sub zag(ByVal c_N As String)
    Dim ss As String

    'Запись заголовка
    ss = Module_main.add_B & Module_main.add_S1 & c_N & Module_main.add_S2

    Me.Sw.WriteLine("")
    Me.Sw.WriteLine(ss.PadRight(Me.Len, Me.add_B1))
    Me.Sw.WriteLine("")

  End Sub
  ''' <summary>
  ''' Returns the "name" property of the last instance of c_N. An instance whose name cannot be read
  ''' sets Err_Name, and a blank result or a failed query also ends as Err_Name, so callers never
  ''' get an empty string.
  ''' </summary>
  Private Function d_File(ByVal c_N As String) As String
    Dim WmiObject As ManagementObject
    Dim WMIClass As ManagementClass
    Dim oCollection As ManagementObjectCollection
    Dim oProperties As PropertyDataCollection
    d_File = ""
    Try
      WMIClass = New _
      ManagementClass("\\" + Me.comp_Name + "\Root\Cimv2:" + c_N)
      oCollection = WMIClass.GetInstances()
      Dim zap_0 As Boolean = False
      For Each WmiObject In oCollection
        oProperties = WmiObject.Properties
        Try
          d_File = oProperties("name").Value.ToString
        Catch ex As Exception
          d_File = Me.Err_Name
        End Try
      Next
    Catch ex As Exception
    End Try
    If d_File.Trim = "" Then d_File = Me.Err_Name
  End Function
  ''' <summary>
  ''' Loads the report at file_Name2 into Arr_File in two passes: the first counts lines to size the
  ''' arrays, the second parses them. Arr_File gets Line_File + 1 rows of four columns, and the
  ''' clear length (Line_File + 1) * 4 covers every element.
  ''' </summary>
  Private Sub Add_Arr()
    Me.F2 = New FileInfo(Me.file_Name2)
    Dim s As String
    Dim Sr As StreamReader

    'Определение количества строк
    Sr = Me.F2.OpenText()
    Me.Line_File = 0
    While Sr.Peek > -1
      Sr.ReadLine()
      Me.Line_File = Me.Line_File + 1
    End While
    Sr.Close()

    'Определение и очистка массива
    ReDim Me.Arr_File(Me.Line_File, 3)
    Array.Clear(Me.Arr_File, 0, (Me.Line_File + 1) * 4)

    'Определение и очистка массива
    Me.Max_ArrChan = Math.Ceiling(Me.Line_File * 1.5) + 25
    ReDim Me.Arr_FileChanges(Me.Max_ArrChan)
    Array.Clear(Me.Arr_FileChanges, 0, Me.Max_ArrChan + 1)

    ' Cur_Line indexes Arr_File rows and Cur_Line1 indexes Arr_FileChanges, and both must start at
    ' zero before the parsing loop.
    Me.Cur_Line = 0
    Me.Cur_Line1 = 0
    'проверка ко всей информацию
    Me.init_data()

    Array.Clear(Me.Arr_Pg, 0, 1506)
    Array.Clear(Me.Arr_Star, 0, 606)
    Array.Clear(Me.Arr_Drive, 0, 2 * 24)
    Array.Clear(Me.Arr_LDisk, 0, 2 * 63)
    Array.Clear(Me.Arr_LPrin, 0, 2 * 63)
    Array.Clear(Me.Arr_Share, 0, 3 * 202)
    Array.Clear(Me.Arr_Prod, 0, 60006)
    Array.Clear(Me.Arr_Cd, 0, 2 * 21)
    Array.Clear(Me.Arr_Fl, 0, 2 * 12)

    Array.Clear(Me.Arr_Mod, 0, m_m)
    Array.Clear(Me.Arr_PCM, 0, 1 * 66)
    Array.Clear(Me.Arr_Flash, 0, 1 * 66)
    Array.Clear(Me.Arr_RAID, 0, 1 * 66)
    Array.Clear(Me.Arr_IR, 0, 1 * 66)
    Array.Clear(Me.Arr_Strim, 0, 1 * 66)


    Sr = Me.F2.OpenText()
    s = Sr.ReadLine()
    If s IsNot Nothing Then
      ' The file is parsed only if its first line contains ProgID, ignoring case. The four
      ' following reads skip the author, version, date and time lines written by d. Blank lines
      ' are dropped after trimming.
      If s.ToUpper.IndexOf(Module_main.ProgID.ToUpper) >= 0 Then
        s = Sr.ReadLine()
        s = Sr.ReadLine()
        s = Sr.ReadLine()
        s = Sr.ReadLine()
        While Sr.Peek > -1
          s = Sr.ReadLine.Trim
          If s <> "" Then
            section1(s)
            set_par2(s)
          End If
        End While
      End If
    End If
    Sr.Close()
  End Sub
  ''' <summary>
  ''' Sets Name_Section when the line is a header for one of the names in a_S. A header for any
  ''' other name clears Name_Section, so set_par2 and set_par3 ignore the lines under it until a
  ''' known header appears. Ordinary lines leave the current section unchanged.
  ''' </summary>
  Private Sub section1(ByVal s1 As String)
    Dim s As String
    For Each s In Me.a_S
      If (s1.IndexOf(Module_main.add_S1 & s & Module_main.add_S2) >= 0) And (s1.IndexOf(Module_main.add_B) >= 0) Then
        Me.Name_Section = s
        Exit Sub
      ElseIf (s1.IndexOf(Module_main.add_S1) >= 0) And (s1.IndexOf(Module_main.add_S2) >= 0) And (s1.IndexOf(Module_main.add_B) >= 0) Then
        Me.Name_Section = ""
      End If
    Next
  End Sub
  ''' <summary>
  ''' Splits a line at the first occurrence of the separator into a name and a trimmed value, then
  ''' stores section, name, value and "0" as one Arr_File row. Lines in the c_Sect section are
  ''' instead kept whole in Arr_FileChanges, so changes already recorded are carried forward.
  ''' </summary>
  Private Sub set_par2(ByVal s As String)
    Dim index As Integer
    If Me.Name_Section <> "" Then
      index = s.IndexOf(Module_main.add_S.ToUpper())
      If index >= 0 Then
        If Me.Name_Section <> Module_main.c_Sect Then
          Me.Name_Par = s.Substring(0, index)
          Me.Value_Par = s.Substring(index + Module_main.add_S.Length).Trim()
          Me.Arr_File(Me.Cur_Line, 0) = Me.Name_Section
          Me.Arr_File(Me.Cur_Line, 1) = Me.Name_Par
          Me.Arr_File(Me.Cur_Line, 2) = Me.Value_Par
          Me.Arr_File(Me.Cur_Line, 3) = "0"
          Me.Cur_Line = Me.Cur_Line + 1
        Else
          If s.Trim <> "" Then
            Me.Arr_FileChanges(Me.Cur_Line1) = s.Trim
            Me.Cur_Line1 = Me.Cur_Line1 + 1
          End If
        End If
      Else
        ' A line without the separator clears Name_Par and Value_Par and adds no row.
        Me.Name_Par = ""
        Me.Value_Par = ""
      End If
    End If
  End Sub
  ''' <summary>
  ''' Does the same two-pass load as Add_Arr, but for the freshly written report at file_Name into
  ''' Arr_File1. Lines of the c_Sect section are not stored here, and Cur_Line1 is left untouched,
  ''' so the change list from Add_Arr keeps its count.
  ''' </summary>
  Private Sub Add_Arr1()
    Me.F2 = New FileInfo(Me.file_Name)
    Dim s As String
    Dim Sr As StreamReader

    'Определение количества строк
    Sr = Me.F2.OpenText()
    Me.Line_File1 = 0
    While Sr.Peek > -1
      Sr.ReadLine()
      Me.Line_File1 = Me.Line_File1 + 1
    End While
    Sr.Close()

    'Определение и очистка массива
    ReDim Me.Arr_File1(Me.Line_File1, (3))
    Array.Clear(Me.Arr_File1, 0, (Me.Line_File1 + 1) * 4)


    Me.Cur_Line = 0
    Sr = Me.F2.OpenText()
    s = Sr.ReadLine()

    If s IsNot Nothing Then
      If s.ToUpper.IndexOf(Module_main.ProgID.ToUpper) >= 0 Then
        s = Sr.ReadLine()
        s = Sr.ReadLine()
        s = Sr.ReadLine()
        s = Sr.ReadLine()

        While Sr.Peek > -1
          s = Sr.ReadLine.Trim
          If s <> "" Then
            section1(s)
            set_par3(s)
          End If
        End While
      End If
    End If
    Sr.Close()
  End Sub
  Private Sub set_par3(ByVal s As String)
    Dim index As Integer
    If Me.Name_Section <> "" Then
      index = s.IndexOf(Module_main.add_S.ToUpper())
      If index >= 0 Then
        If Me.Name_Section <> Module_main.c_Sect Then
          Me.Name_Par = s.Substring(0, index)
          Me.Value_Par = s.Substring(index + Module_main.add_S.Length).Trim()
          Me.Arr_File1(Me.Cur_Line, 0) = Me.Name_Section
          Me.Arr_File1(Me.Cur_Line, 1) = Me.Name_Par
          Me.Arr_File1(Me.Cur_Line, 2) = Me.Value_Par
          Me.Arr_File1(Me.Cur_Line, 3) = "0"
          Me.Cur_Line = Me.Cur_Line + 1
        End If
      Else
        Me.Name_Par = ""
        Me.Value_Par = ""
      End If
    End If
  End Sub
  ''' <summary>
  ''' After the comparison passes, appends the collected change lines to the new report under a
  ''' c_Sect header. Me.Sr here is a writer field, separate from the local readers named Sr in
  ''' Add_Arr and Add_Arr1.
  ''' </summary>
  Private Sub test()

    'заполнение массивов проверки
    Me.test1()

    Me.Fs = New FileStream(Me.file_Name, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
    Me.Sr = New StreamWriter(Me.Fs)

    Dim cur As Integer = 0
    Dim zap_0 As Boolean
    Dim ss As String = ""
    zap_0 = False
    ' Unused slots were cleared to Nothing, and in Visual Basic Nothing compares equal to "". The
    ' loop therefore stops at the first unused slot, and if the first slot is unused, no header is
    ' written.
    While Me.Arr_FileChanges(cur) <> ""
      If zap_0 = False Then
        ss = Module_main.add_B & Module_main.add_S1 & Module_main.c_Sect & Module_main.add_S2
        Me.Sr.WriteLine("")
        Me.Sr.WriteLine(ss.PadRight(Me.Len, Me.add_B1))
        Me.Sr.WriteLine("")
        zap_0 = True
      End If
      Me.Sr.WriteLine(Me.Arr_FileChanges(cur))
      cur = cur + 1
    End While
    Me.Sr.Close()
  End Sub
  ''' <summary>
  ''' All counters are set to -1 before each test2 pass, so the pass with flag 0 over Arr_File and
  ''' the pass with flag 1 over Arr_File1 start from the same state. test3 runs after both.
  ''' </summary>
  Private Sub test1()
    'Setting -1 to all counters
    Me.Cur_Drive = -1
    Me.Cur_LDisk = -1
    Me.Cur_LPrin = -1
    Me.Cur_Share = -1
    Me.Cur_Prod = -1
    Me.Cur_Pg = -1
    Me.Cur_Cd = -1
    Me.Cur_Fl = -1
    Me.Cur_Mod = -1
    Me.Cur_PCM = -1
    Me.Cur_Flash = -1
    Me.Cur_RAID = -1
    Me.Cur_IR = -1
    Me.Cur_Strim = -1
    Me.Cur_Star = -1
    Me.test2(0, Me.Arr_File)

    'Setting -1 to all counters
    Me.Cur_Drive = -1
    Me.Cur_LDisk = -1
    Me.Cur_LPrin = -1
    Me.Cur_Share = -1
    Me.Cur_Prod = -1
    Me.Cur_Pg = -1
    Me.Cur_Cd = -1
    Me.Cur_Fl = -1
    Me.Cur_Mod = -1
    Me.Cur_PCM = -1
    Me.Cur_Flash = -1
    Me.Cur_RAID = -1
    Me.Cur_IR = -1
    Me.Cur_Strim = -1
    Me.Cur_Star = -1
    Me.test2(1, Me.Arr_File1)
    Me.test3()
  End Sub
End Class
