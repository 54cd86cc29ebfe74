' Builds the scan form and finds the computers to scan. init_comp sets up the lists and icons,
' loads the IP ranges from tblIP in Access or SQL Server, fills the a_S names, restores settings
' with GetSetting, and ends with add_dom, which starts job on Thread1. job either walks the WinNT:
' provider's domains and computers or turns each enabled tblIP range into one address per host. It
' stores the names in Arr_dom and Arr_comp under SyncLock(Me), then raises Complete. jobHandler
' uses BeginInvoke to hand that result to J1Handler on the UI thread, which builds the tree and,
' when All is set, goes on to scan_all.
Imports System.Threading
Imports System.Net.Dns
Imports Microsoft.Win32
Imports System.Net.Sockets
Imports System.DirectoryServices
Partial Public Class frmScan
    Inherits Computers_Keeper.parent


    ''' <summary>
    ''' The order matters: the list views, data, name table and image lists are all set up before
    ''' add_dom runs as the last step and starts the background search.
    ''' </summary>
    Private Sub init_comp()
        clearIml1()
        ' The name box gets the shared RefrTxt handler, and all eight octet boxes share RefrTxtIP
        ' on Leave.
        AddHandler txtNameIP.Leave, AddressOf Module_main.RefrTxt
        AddHandler txtIP1.Leave, AddressOf RefrTxtIP
        AddHandler txtIP2.Leave, AddressOf RefrTxtIP
        AddHandler txtIP3.Leave, AddressOf RefrTxtIP
        AddHandler txtIP4.Leave, AddressOf RefrTxtIP
        AddHandler txtIP5.Leave, AddressOf RefrTxtIP
        AddHandler txtIP6.Leave, AddressOf RefrTxtIP
        AddHandler txtIP7.Leave, AddressOf RefrTxtIP
        AddHandler txtIP8.Leave, AddressOf RefrTxtIP


        checkIPFix.Checked = GetEvent(name162)
        checkIP.Checked = True
        imlIP = New ImageList
        imlIP.Images.Add(pctIP.Image)
        lsv1.SmallImageList = imlIP
        lsv1.View = View.Details

        'Ширины и позиции колонок
        lsv1.Columns.Add("Наименование", 110, HorizontalAlignment.Left)

        ' IP1 and IP2 hold the start and end address of a range, built below from fldIP1–fldIP4
        ' and fldIP5–fldIP8. The column order must match s_arr indexes 0 to 6.
        lsv1.Columns.Add("IP1", 100, HorizontalAlignment.Center)
        lsv1.Columns.Add("IP2", 100, HorizontalAlignment.Center)
        lsv1.Columns.Add("Разрешён", 70, HorizontalAlignment.Center)

        lsv1.Columns.Add("Дата модификации", 120, HorizontalAlignment.Center)
        lsv1.Columns.Add("Пользователь", 100, HorizontalAlignment.Center)

        lsv1.Columns.Add("Оператор", 120, HorizontalAlignment.Center)


        'Обновление IP

        If TypeOfVersion = "0" Then
            'Microsoft Access
            c = New OleDb.OleDbConnection(S_Con)
            ' TypeOfVersion "0" fills ds through OleDb and "1" through SqlClient. The command
            ' builder makes the adapter's insert, update and delete commands from the select.
            da = New OleDb.OleDbDataAdapter("select * from tblIP order by fldNameIP", c)
            cm = New OleDb.OleDbCommandBuilder(da)
            da.Fill(ds, "tblIP")
        End If

        If TypeOfVersion = "1" Then
            'Microsoft SQL Server
            cSQL = New SqlClient.SqlConnection(S_Con1)
            daSQL = New SqlClient.SqlDataAdapter("select * from tblIP order by fldNameIP", cSQL)
            cmSQL = New SqlClient.SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblIP")
        End If

        ' s_arr(6) has seven slots, one per column added above.
        Dim s_arr(6) As String
        Dim str, str_w As String
        For Each dr In ds.Tables("tblIP").Rows
            s_arr(0) = loadText(dr, "fldNameIP")
            s_arr(1) = loadText(dr, "fldIP1").ToString.Trim & "." & loadText(dr, "fldIP2").ToString.Trim & "." & loadText(dr, "fldIP3").ToString.Trim & "." & loadText(dr, "fldIP4").ToString.Trim
            s_arr(2) = loadText(dr, "fldIP5").ToString.Trim & "." & loadText(dr, "fldIP6").ToString.Trim & "." & loadText(dr, "fldIP7").ToString.Trim & "." & loadText(dr, "fldIP8").ToString.Trim
            ' A true fldIP shows "Да" in the Разрешён column and anything else shows "Нет". job
            ' expands only the rows where fldIP is true.
            s_arr(3) = IIf(dr("fldIP") = True, "Да", "Нет")
            s_arr(4) = loadText(dr, "fldChange")
            s_arr(5) = loadText(dr, "fldUser")
            s_arr(6) = loadText(dr, "fldOperator")
            Dim lst As ListViewItem = New ListViewItem(s_arr, 0)
            ' The row's fldKodIP key is kept in Tag, so a list item can be matched back to its
            ' tblIP row.
            lst.Tag = dr("fldKodIP")
            lsv1.Items.Add(lst)

        Next

        'Заполняем массив, содержащий имена таблиц базы данных--
        Array.Clear(a_S, 0, 37)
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
        ' Здесь я хотел-бы обратить внимание 3-х моментов: 
        '1. LogicalProgramGroup (пункты меню).
        '2. StartupCommand (элементы автозагрузки).
        '3. Process.

        a_S(17) = "Device_CDROM"
        a_S(18) = "Device_Floppy"
        a_S(19) = "Device_Modem"
        a_S(20) = "Device_IDE"
        a_S(21) = "Device_FloppyController"
        a_S(22) = "Device_USB"
        a_S(23) = "Device_COM"
        a_S(24) = "Device_PCMCIA"
        a_S(m_Data) = "Device_System"
        a_S(26) = "Device_Flash"
        a_S(27) = "Device_RAID"
        a_S(28) = "Device_IR"
        a_S(29) = "Device_Strimmer"

        a_S(30) = "Share"
        a_S(31) = "Product"
        a_S(32) = "LogicalProgramGroup"
        a_S(33) = "StartupCommand"
        a_S(34) = "Process"
        a_S(35) = "Device_Computer"
        a_S(m_m) = c_Sect

        init_data()
        ' Under the WinNT: provider, the root's children are domains or workgroups, and their
        ' children include the computers. Both get_comp and job walk these two levels.
        entryPC.Path = "WinNT:"

        iml1 = New ImageList
        iml2 = New ImageList

        ' Icon indexes 0, 1 and 2 are the network root, domain and computer nodes, as used by
        ' TreeNode(...,0,0), (1,1) and (2,2). pct2 and pct3 also sit in iml2, but at other
        ' indexes.
        iml1.Images.Add(pct1.Image)
        iml1.Images.Add(pct2.Image)
        iml1.Images.Add(pct3.Image)
        viewPC.ImageList = iml1
        viewPC.ImageIndex = 0
        iml2.Images.Add(pct4.Image)
        iml2.Images.Add(pct2.Image)
        iml2.Images.Add(pct5.Image)
        iml2.Images.Add(pct3.Image)
        iml2.Images.Add(pct6.Image)
        iml2.Images.Add(pct7.Image)
        l_scan.SmallImageList = iml2
        l_scan.View = View.Details
        l_scan.Columns.Add(sm_0, 80, HorizontalAlignment.Center)
        l_scan.Columns.Add(sm_1, 65, HorizontalAlignment.Center)
        l_scan.Columns.Add(sm_2, 700, HorizontalAlignment.Left)

        ' job raises Complete only while End_Scan is False.
        End_Scan = False
        ' The Complete events are raised on worker threads. Each handler only posts the work to
        ' the UI thread.
        AddHandler Complete, AddressOf jobHandler
        AddHandler Complete1, AddressOf jobHandler1
        AddHandler Complete2, AddressOf jobHandler2
        AddHandler Complete3, AddressOf jobHandler3
        pgb1.Value = 0
        ' With All False, J1Handler stops after building the tree instead of going on to scan_all.
        All = False
        anf = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        'Проверяем состоянме CheckBox1 и NumUpider--
        str = GetSetting(MyName, MySection, name5, "")
        If str <> " then" Then
            Try
                Dim b As Boolean
                b = str
                CheckBox1.Checked = b
            Catch ex As Exception

            End Try

        End If
        Dim max_N As Integer = 0
        str_w = GetSetting(MyName, MySection, name6, "")
        If str_w <> "" Then
            Try
                ' Text that is not numeric, or a number outside nup1's range, throws and is
                ' ignored, leaving nup1 unchanged.
                max_N = str_w
                nup1.Value = max_N
            Catch ex As Exception

            End Try
        End If

        If CheckBox1.Checked = True Then
            nup1.Enabled = True
        Else
            nup1.Enabled = False
        End If

        ' If the setting is missing or unreadable, nup2 falls back to 5 and that value is written
        ' back, so later loads find a valid entry.
        str_w = GetSetting(MyName, MySection, name168, "")
        If str_w <> "" Then
            Try
                nup2.Value = CInt(str_w)
            Catch ex As Exception
                nup2.Value = 5
                SaveSetting(MyName, MySection, name168, nup2.Value.ToString)
            End Try
        Else
            nup2.Value = 5
            SaveSetting(MyName, MySection, name168, nup2.Value.ToString)
        End If
        add_dom()

    End Sub

    ''' <summary>
    ''' This runs on the raising thread. BeginInvoke queues J1Handler3 on the UI thread and returns
    ''' without waiting.
    ''' </summary>
    Protected Sub jobHandler3(ByVal kk1 As Integer)
        Me.BeginInvoke(New JHandler3(AddressOf J1Handler3), kk1)
    End Sub

    Protected Sub jobHandler2(ByVal s As String, ByVal kk1 As Integer)
        Me.BeginInvoke(New JHandler2(AddressOf J1Handler2), s, kk1)
    End Sub

    Protected Sub jobHandler1(ByVal n_F As String, ByVal kk1 As Integer)
        Me.BeginInvoke(New JHandler1(AddressOf J1Handler1), n_F, kk1)
    End Sub
    ''' <summary>
    ''' The same pattern as ThreadStart, but running job1 on Thread2.
    ''' </summary>
    Public Sub ThreadStart1()
        Thread2 = New Thread(AddressOf job1)
        Thread2.Start()
    End Sub

    ''' <summary>
    ''' Resets the tree to the single root Node1 before the thread starts, because J1Handler adds
    ''' its domain nodes under Node1. While the search runs, only Button3 is enabled.
    ''' </summary>
    Private Sub add_dom()
        s_wr = sm_d1
        add_l(0)
        viewPC.Hide()
        viewPC.Nodes.Clear()
        Node1 = New TreeNode(s_tr_1, 0, 0)
        viewPC.Nodes.Add(Node1)
        viewPC.Show()
        Button3.Enabled = True
        Button4.Enabled = False
        Button5.Enabled = False
        Button1.Enabled = False
        ' The job reports back through BeginInvoke, which needs the window's handle: the first list is asked for
        ' from the constructor, before the form is shown.
        If Not IsHandleCreated Then CreateHandle()
        ThreadStart()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        begin_scan()

    End Sub

    ''' <summary>
    ''' Builds the same two-level tree as job, but synchronously on the calling thread. Any
    ''' directory error is swallowed and leaves the tree cleared or partly built.
    ''' </summary>
    Private Sub get_comp()
        Try
            viewPC.Nodes.Clear()

            Dim node_domain, node_comp As TreeNode, entry_Domain, entry_comp As DirectoryEntry
            Node1 = New TreeNode("Вся сеть", 0, 0)
            For Each entry_Domain In entryPC.Children
                node_domain = New TreeNode(entry_Domain.Name, 1, 1)
                For Each entry_comp In entry_Domain.Children
                    ' Only children whose schema class is "Computer" become nodes. Other objects
                    ' in a domain are skipped.
                    Select Case entry_comp.SchemaClassName
                        Case "Computer"
                            node_comp = New TreeNode(entry_comp.Name, 2, 2)
                            node_domain.Nodes.Add(node_comp)
                    End Select
                Next
                Node1.Nodes.Add(node_domain)
            Next
            viewPC.Nodes.Add(Node1)
            viewPC.ExpandAll()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arr_comp is passed as an array reference, so J1Handler reads the very array the worker
    ''' filled.
    ''' </summary>
    Protected Sub jobHandler(ByVal arr_c(,) As String, ByVal i_d As Integer, ByVal i_c As Integer)
        Me.BeginInvoke(New JHandler(AddressOf J1Handler), arr_c, i_d, i_c)
    End Sub

    Public Sub ThreadStart()
        Thread1 = New Thread(AddressOf job)
        Thread1.Start()
    End Sub

    ''' <summary>
    ''' i_d is the last domain index job reached, and -1 means no domain was found. Arr holds the
    ''' computer names per domain row.
    ''' </summary>
    Public Sub J1Handler(ByVal Arr As String(,), ByVal i_d As Integer, ByVal i_c As Integer)
        'Code that must run synchronized with the UI thread goes here

        If i_d < 0 Then
            s_wr = sm_d3
            add_l(2)
        Else
            ' For example, i_d = 2 logs the count " - 3".
            s_wr = sm_d2 & " - " & (i_d + 1).ToString
            add_l(1)

        End If

        Dim col, i As Integer
        col = 0
        viewPC.Hide()
        ' For each domain row, a domain node is added under Node1, then that row's names are added
        ' until the first empty cell. Cells cleared to Nothing compare equal to "" in VB, so they
        ' end the row.
        For i = 0 To i_d
            Dim node_comp, node_dom As TreeNode

            node_comp = Nothing
            ' Domain indexes past m_Arr_Dom were counted by job but never stored, so they get no
            ' node here.
            If i <= m_Arr_Dom Then
                node_comp = New TreeNode(Arr_dom(i), 1, 1)
                Node1.Nodes.Add(node_comp)
            End If
            Dim j As Integer = 0
            ' AndAlso keeps Arr(i, j) from being read when i is past m_Arr_Dom.
            While i <= m_Arr_Dom AndAlso Arr(i, j) <> ""
                If i <= m_Arr_Dom And j <= m_Arr_Comp Then
                    node_dom = New TreeNode(Arr(i, j), 2, 2)

                    node_comp.Nodes.Add(node_dom)
                End If
                j += 1
                ' col counts every computer node added across all domains. It becomes kol_Comp and
                ' pgb2's maximum.
                col += 1
            End While

        Next
        If i_d >= 0 Then
            kol_Comp = col
            pgb2.Maximum = kol_Comp
            s_wr = sm_d4 & " - " & col.ToString
            add_l(3)
            viewPC.ExpandAll()
        Else
            kol_Comp = 0
        End If
        viewPC.Show()
        ' i_Comp is replaced by the number of names actually shown, not the worker's own count.
        i_Comp = kol_Comp
        ' With All set, the scan continues straight into scan_all. Otherwise the stop button is
        ' disabled and Button1 (begin_scan) is re-enabled.
        If All Then scan_all()
        If Not All Then
            Button3.Enabled = False
            Button1.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Runs on Thread1. The counters start at -1, so after the loops they hold the last used index,
    ''' and -1 still means nothing was found.
    ''' </summary>
    Public Sub job()

        Dim count_comp1 As Integer
        i_Dom = -1
        i_Comp = -1
        count_comp1 = -1
        ' Array.Clear takes a total element count, so (m_Arr_Dom+1)*(m_Arr_Comp+1) clears the
        ' whole two-dimensional Arr_comp.
        Array.Clear(Arr_dom, 0, m_Arr_Dom + 1)
        Array.Clear(Arr_comp, 0, (m_Arr_Dom + 1) * (m_Arr_Comp + 1))
        Dim entry_Domain, entry_comp As DirectoryEntry
        ' PcIPFix picks the source: browsing the network directory, or expanding the IP ranges
        ' stored in tblIP.
        If Not PcIPFix Then
            Try
                For Each entry_Domain In entryPC.Children
                    i_Dom += 1
                    SyncLock (Me)
                        ' i_Dom keeps counting past 200, but only indexes up to 200 are stored.
                        ' The lock on Me guards these writes to the shared arrays.
                        If i_Dom <= 200 Then
                            Arr_dom(i_Dom) = entry_Domain.Name
                        End If
                    End SyncLock
                    count_comp1 = -1
                    For Each entry_comp In entry_Domain.Children
                        Select Case entry_comp.SchemaClassName
                            Case "Computer"

                                ' i_Comp counts computers across all domains, while count_comp1
                                ' restarts at -1 for each domain and is the column index in
                                ' Arr_comp.
                                i_Comp += 1
                                count_comp1 += 1
                                SyncLock (Me)
                                    If i_Dom <= 200 And count_comp1 <= 50000 Then
                                        Arr_comp(i_Dom, count_comp1) = entry_comp.Name
                                    End If
                                End SyncLock
                        End Select
                    Next


                Next

            Catch ex As ThreadAbortException
                ' A stop (Button3) or closing the form aborts the search; that is no error.
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        Else

            ' The worker fills its own DataSet and adapter, so the form's ds is not touched from
            ' this thread.
            Dim ds_ip As New DataSet
            Dim fl As Boolean = False

            If TypeOfVersion = "0" Then
                'Microsoft Access
                Dim c_ip As OleDb.OleDbConnection = New OleDb.OleDbConnection(S_Con)
                Dim da_ip As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("select * from tblIP order by fldNameIP", c_ip)
                Dim cm_ip As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(da_ip)
                da_ip.Fill(ds_ip, "tblIP")
            End If

            If TypeOfVersion = "1" Then
                'Microsoft SQL Server
                Dim cSQL_ip As SqlClient.SqlConnection = New SqlClient.SqlConnection(S_Con1)
                Dim daSQL_ip As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter("select * from tblIP order by fldNameIP", cSQL_ip)
                Dim cmSQL_ip As SqlClient.SqlCommandBuilder = New SqlClient.SqlCommandBuilder(daSQL_ip)
                daSQL_ip.Fill(ds_ip, "tblIP")
            End If


            Dim dr2 As DataRow
            For Each dr2 In ds_ip.Tables("tblIP").Rows
                If dr2("fldIP") = True Then
                    i_Dom += 1
                    SyncLock (Me)
                        If i_Dom <= m_Arr_Dom Then
                            Arr_dom(i_Dom) = loadText(dr2, "fldNameIP")
                        End If
                    End SyncLock
                    'Число комп.
                    Dim i1_n1 As String = loadText(dr2, "fldIP1")
                    Dim i1_n2 As String = loadText(dr2, "fldIP2")
                    Dim i1_n3 As String = loadText(dr2, "fldIP3")
                    Dim i1_n4 As String = loadText(dr2, "fldIP4")
                    Dim i2_n1 As String = loadText(dr2, "fldIP5")
                    Dim i2_n2 As String = loadText(dr2, "fldIP6")
                    Dim i2_n3 As String = loadText(dr2, "fldIP7")
                    Dim i2_n4 As String = loadText(dr2, "fldIP8")

                    ' A row with any empty octet is skipped after i_Dom was already advanced and
                    ' the name stored, so it shows as a domain node with no computers.
                    If i1_n1 = EmptyString Or i1_n2 = EmptyString Or i1_n3 = EmptyString Or i1_n4 = EmptyString Or i2_n1 = EmptyString Or i2_n2 = EmptyString Or i2_n3 = EmptyString Or i2_n4 = EmptyString Then
                        Continue For
                    End If
                    count_comp1 = -1
                    Dim int1, int2, int3, int4, int5, int6, int7, int8 As Integer
                    Try
                        fl = False
                        ' Each octet text goes through an implicit conversion to Integer.
                        ' Non-numeric text throws, the message is shown, and the row is skipped.
                        int1 = i1_n1.Trim
                        int2 = i1_n2.Trim
                        int3 = i1_n3.Trim
                        int4 = i1_n4.Trim
                        int5 = i2_n1.Trim
                        int6 = i2_n2.Trim
                        int7 = i2_n3.Trim
                        int8 = i2_n4.Trim
                    Catch ex As Exception
                        fl = True

                        MsgBox(ex.Message)
                    End Try
                    If fl Then Continue For
                    While int1 <= int5
                        Do While int2 <= int6 Or IIf(int1 < int5, int2 <= 255, False)
                            While int3 <= IIf(int1 < int5 Or int2 < int6, 255, int7)
                                While int4 <= IIf(int1 < int5 Or int2 < int6 Or int3 < int7, 255, int8)
                                    i_Comp += 1
                                    count_comp1 += 1
                                    SyncLock (Me)
                                        ' This path stores only while i_Dom is below 200 and
                                        ' count_comp1 is below 50000. Addresses beyond that are
                                        ' counted in i_Comp but not kept.
                                        If i_Dom < 200 And count_comp1 < 50000 Then
                                            Arr_comp(i_Dom, count_comp1) = int1.ToString.Trim + "." + int2.ToString.Trim + "." + int3.ToString.Trim + "." + int4.ToString.Trim
                                        End If
                                    End SyncLock
                                    int4 += 1
                                    ' Past 255 the octet restarts at 0 and the loop hands over to
                                    ' the next octet up. At the last block (all higher octets at
                                    ' their end values) it stops at int8 instead.
                                    If int4 > 255 Then
                                        int4 = 0
                                        Exit While
                                    End If
                                End While
                                int3 += 1
                                If int3 > 255 Then
                                    int3 = 0
                                    Exit While
                                End If
                            End While
                            int2 += 1
                            If int2 > 255 And int1 < int5 Then
                                int2 = 0
                                Exit Do
                            End If
                        Loop
                        int1 += 1
                    End While
                End If
            Next

        End If

        ' When End_Scan has been set, the result is dropped and no tree is built.
        If Not End_Scan Then
            RaiseEvent Complete(Arr_comp, i_Dom, i_Comp)
        End If

    End Sub

    ''' <summary>
    ''' Sets the shared fields for one scanned computer. Add_Arr is called only while file_Name
    ''' points at an existing file under Cfk_dir. Then file_Name3 keeps that path, file_Name and
    ''' file_Name2 switch to n_F, and Dat and add_X1 are set before save runs.
    ''' </summary>
    Private Sub cfk(ByVal cop_nm As String, ByVal n_F As String)
        '  Добавляем информацию о подсканированным компе в таблицу комп-------

        Err_Name = "Computer"
        b_OK = False
        ds1 = Cfk_dir
        ns1 = cop_nm
        comp_Name = cop_nm
        ' For example, Cfk_dir "C:\data" and cop_nm "PC1" give "C:\data\PC1" followed by r.
        file_Name2 = ds1 + "\" + ns1 + r
        file_Name = file_Name2
        If System.IO.File.Exists(file_Name) Then
            Add_Arr()
        End If
        file_Name3 = file_Name
        file_Name2 = n_F
        file_Name = n_F
        Dat = Now
        add_X1 = add_x()
        save()
    End Sub

    ''' <summary>
    ''' v changes only when p occurs in s, ignoring case. add_S is searched in s ignoring case
    ''' as well; if it is not found, v gets Aut.
    ''' </summary>
    Private Sub set_par(ByVal s As String, ByVal p As String, ByRef v As String)
        ' For example, s "Name: Box" with p "name" and add_S ":" finds ":" at index 4 and sets v
        ' to "Box". add_S is searched from the start of s, not from where p was found.
        If s.ToUpper.IndexOf(p.ToUpper) >= 0 Then
            Dim i As Integer = s.ToUpper.IndexOf(add_S.ToUpper)
            If i >= 0 Then
                v = s.Substring(i + add_S.Length).Trim
            Else
                v = Aut
            End If
        End If
    End Sub

End Class
