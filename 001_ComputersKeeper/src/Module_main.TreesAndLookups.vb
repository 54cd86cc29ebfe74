''' <summary>
''' Shared helpers for the WinForms screens: setting date ranges on pickers, refilling lookup combos
''' after a lookup dialog, searching and building TreeViews from database tables, and converting
''' dates between pickers and text. Database reads use OleDb with S_Con when TypeOfVersion is "0"
''' and SqlClient with S_Con1 when it is "1". Each read loads whole tables into a DataSet, which is
''' then filtered in memory. Lookup dialogs are driven through module fields: ShowSprX and ShowSprXX
''' set SprNameTable, PSprKod and PSprName before the dialog opens, read PSprKod after it closes,
''' and reset it to "xxx". Tree builders clear the ImageList together with the nodes, so each node's
''' icon index is its place in the order icons were added.
''' </summary>
Module Module_main
    ''' <summary>
    ''' Set by ShowSprX to the combo it refills.
    ''' </summary>
    Public PSprCmb As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' show_html joins this straight onto a file name, with no separator added.
    ''' </summary>
    Public Setup_Dir As String = Application.StartupPath
    ''' <summary>
    ''' OleDb connection string, read only when TypeOfVersion is "0".
    ''' </summary>
    Public S_Con As String

    ''' <summary>
    ''' Chooses the period set_perN applies, "0" to "4"; any other value leaves both pickers as they
    ''' were.
    ''' </summary>
    Public PRadioValue As String
    Public PDatePeriod1 As String
    Public PDatePeriod2 As String
    ''' <summary>
    ''' Number of days back from today for period "2" in set_perN.
    ''' </summary>
    Public PQuantityDay As Integer
    ''' <summary>
    ''' "2" switches seek_InTrv's messages to English; any other value keeps them in Russian.
    ''' </summary>
    Public Lang As String = "1"
    Public r As String = ".cfk"
    ''' <summary>
    ''' "0" reads through OleDb with S_Con and "1" through SqlClient with S_Con1; any other value
    ''' loads no tables in the methods below.
    ''' </summary>
    Public TypeOfVersion As String = "0"
    ''' <summary>
    ''' SqlClient connection string, read only when TypeOfVersion is "1".
    ''' </summary>
    Public S_Con1 As String
    ''' <summary>
    ''' Set by ShowSprX and ShowSprXX to the nametable passed in, before the dialog opens.
    ''' </summary>
    Public SprNameTable As String
    ''' <summary>
    ''' Returned by Add_RecDate for a picker that is unchecked or whose value cannot be read.
    ''' </summary>
    Public EmptyString As String = ""


    ''' <summary>
    ''' "0" leaves the start open by unchecking d1. "1" is today to today, "2" is the last
    ''' PQuantityDay days, "3" is the current month and "4" is PDatePeriod1 to PDatePeriod2. Date
    ''' strings are turned back into Date when assigned to Value.
    ''' </summary>
    Public Sub set_perN(ByRef d1 As DateTimePicker, ByRef d2 As DateTimePicker)
        Select Case PRadioValue
            Case "0"
                d1.Checked = False
                d2.Value = Today.ToShortDateString
            Case "1"
                d1.Value = Today.ToShortDateString
                d1.Checked = True
                d2.Value = Today.ToShortDateString
            Case "2"
                ' Example: with PQuantityDay = 7 and today the 10th, d1 becomes the 3rd, so the
                ' range covers eight calendar days counting both ends.
                d1.Value = CDate(Today.ToShortDateString).AddDays(-PQuantityDay)
                d1.Checked = True
                d2.Value = Today.ToShortDateString
            Case "3"
                d1.Value = New Date(Today.Year, Today.Month, 1)
                d1.Checked = True

                ' The month's last day is the first of the next month minus one day: in February
                ' 2024, 1 March minus a day gives 29. December has its own branch because month 13
                ' would throw, so it steps to 1 January of the next year and gets 31.
                If Today.Month < 12 Then
                    d2.Value = New Date(Today.Year, Today.Month, New Date(Today.Year, Today.Month + 1, 1).AddDays(-1).Day)
                Else
                    d2.Value = New Date(Today.Year, Today.Month, New Date(Today.Year + 1, 1, 1).AddDays(-1).Day)
                End If

            Case "4"
                ' Both periods are strings, and assigning them converts them to Date; a string
                ' that is not a date throws here.
                d1.Value = PDatePeriod1
                d1.Checked = True
                d2.Value = PDatePeriod2

        End Select
    End Sub

    ''' <summary>
    ''' Opens the lookup dialog for nametable and then reloads that table into cmb. Item texts come
    ''' from column SOrd, and the codes from column kod go into arr at the same index, so arr(i) is
    ''' the code of item i. The supplier table has its own dialog form. Afterwards a code left in
    ''' PSprKod by the dialog is selected; otherwise the item chosen before the dialog is found
    ''' again.
    ''' </summary>
    Public Sub ShowSprX(ByVal nametable As String, ByVal kod As String, ByVal SOrd As String, ByRef f As Form, ByRef cmb As ComboBox, ByRef arr() As String)

        PEnableSprSele = True


        SprNameTable = nametable
        PSprCmb = cmb
        ' "xxx" means nothing was picked; any other value after the dialog is a code chosen there.
        PSprKod = "xxx"
        PSprName = cmb.SelectedItem

        Dim frmSpr As frmSpr

        If nametable <> "tblSprSupplier" Then
            frmSpr = New frmSpr
            frmSpr.ShowDialog(f)
            frmSpr.Dispose()
        Else
            Dim fSSupplier As New frmSprSupplierNew
            fSSupplier.ShowDialog(f)
            fSSupplier.Dispose()
        End If

        ' The current item's code is read before the list is cleared and refilled below, so the
        ' old choice can be found again by code rather than by position. A combo with no
        ' selection (an empty list) had no choice: "xxx".
        Dim s As String = If(cmb.SelectedIndex < 0, "xxx", arr(cmb.SelectedIndex))

        Dim ds As DataSet = New DataSet
        Dim adp As OleDb.OleDbDataAdapter
        Dim adp1 As SqlClient.SqlDataAdapter
        Dim dr As DataRow
        Dim cb As OleDb.OleDbCommandBuilder
        Dim cb1 As SqlClient.SqlCommandBuilder


        If TypeOfVersion = "0" Then
            ' SOrd is both the sort column and the displayed column, so items appear in display
            ' order. With any other TypeOfVersion nothing is filled, and ds.Tables(nametable)
            ' below is Nothing.
            adp = New OleDb.OleDbDataAdapter("select * from " + nametable + " order by " + SOrd, New OleDb.OleDbConnection(S_Con))
            cb = New OleDb.OleDbCommandBuilder(adp)
            adp.Fill(ds, nametable)
        End If

        If TypeOfVersion = "1" Then
            adp1 = New SqlClient.SqlDataAdapter("select * from " + nametable + " order by " + SOrd, New SqlClient.SqlConnection(S_Con1))
            cb1 = New SqlClient.SqlCommandBuilder(adp1)
            adp1.Fill(ds, nametable)
        End If

        Dim c As Integer = 0

        cmb.Items.Clear()
        If ds.Tables(nametable).Rows.Count > 0 Then
            For Each dr In ds.Tables(nametable).Rows
                cmb.Items.Add(dr(SOrd))
                ' arr needs at least as many slots as the table has rows, or this assignment
                ' throws; slots past the last row keep whatever they held.
                arr(c) = dr(kod)
                c = c + 1
            Next
        Else
            ' An empty table disables the combo, so nothing can be chosen from it.
            cmb.Enabled = False
        End If

        If PSprKod <> "xxx" Then
            set_indexM(arr, PSprKod, cmb)
        Else
            set_indexM(arr, s, cmb)
        End If

        ' Both fields are restored so the next lookup starts from the "xxx" marker.
        PEnableSprSele = False
        PSprKod = "xxx"

    End Sub

    ''' <summary>
    ''' Selects the combo item at the position where kod sits in m_s, so m_s must be indexed like
    ''' the combo's items. The walk ends once it reaches a Nothing slot or the array's last slot. A
    ''' match at an index the combo lacks, or no match at all, falls back to item 0; an empty combo
    ''' keeps no selection.
    ''' </summary>
    Public Sub set_indexM(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim i As Integer = 0
        While (i < m_s.Length - 1) AndAlso (m_s(i) IsNot Nothing)
            i = i + 1
            If m_s(i) = kod Then
                If (cmb.Items.Count - 1 >= i) Then
                    cmb.SelectedIndex = i
                Else
                    If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
                End If
                Exit Sub
            End If
        End While
        If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' True when n is t or lies under t, so t may not be moved into n.
    ''' </summary>
    Public Function isInside(ByVal n As TreeNode, ByVal t As TreeNode) As Boolean
        ' Climbs from n through each Parent, and passing above the root ends the walk with False.
        ' Example: with t a root and n its grandchild, the second step up reaches t and returns
        ' True.
        Do While n IsNot Nothing
            If n Is t Then Return True
            n = n.Parent
        Loop
        Return False
    End Function

    ''' <summary>
    ''' A program name in the form the imports store it: apostrophes as spaces, at most 150
    ''' characters, trimmed.
    ''' </summary>
    Public Function StoredName(ByVal s As String) As String
        ' Example: " O'Neil " becomes "O Neil". Trimming first keeps leading spaces from using up
        ' the 150-character limit.
        Dim n As String = s.Trim.Replace("'", " ")
        If n.Length > 150 Then
            n = n.Substring(0, 150)
        End If
        ' Trimmed again because the cut at 150 can leave trailing spaces, including ones that were
        ' apostrophes.
        Return n.Trim
    End Function

    ''' <summary>
    ''' Like ShowSprX, but for text. After the dialog, a chosen code is looked up as fldName, always
    ''' in tblSprPost, and written back into txt. When nothing was chosen, or the lookup returns an
    ''' empty string, txt keeps its value.
    ''' </summary>
    Public Sub ShowSprXX(ByVal nametable As String, ByVal kod As String, ByVal SOrd As String, ByRef f As Form, ByRef txt As String)

        PEnableSprSele = True


        SprNameTable = nametable
        PSprKod = "xxx"
        PSprName = txt

        Dim frmSpr As New frmSpr
        frmSpr.ShowDialog(f)
        frmSpr.Dispose()

        Dim s As String = txt

        Dim sname As String

        If PSprKod <> "xxx" Then
            ' Single quotes in the code are doubled so it stays one SQL string literal.
            sname = tblCommand1("select fldName from tblSprPost where fldKodPost='" + PSprKod.Replace("'", "''") + "' ")
            If sname <> "" Then txt = sname
        End If

        PEnableSprSele = False
        PSprKod = "xxx"

    End Sub

    ' Opens a file or web address in the program set for its type, as Process.Start does on Windows; Mono's never
    ' hands one on to xdg-open, so on Linux xdg-open is called itself.
    Public Sub shell_open(ByVal target As String)
        ' A '/' separator marks a Unix-like system. The target is wrapped in double quotes so a
        ' path with spaces reaches xdg-open as one argument, and backslashes become slashes so
        ' Windows-style paths still resolve.
        If IO.Path.DirectorySeparatorChar = "/"c Then System.Diagnostics.Process.Start("xdg-open", Chr(34) + target.Replace("\", "/") + Chr(34)) Else System.Diagnostics.Process.Start(target)
    End Sub

    Public Sub show_html(ByVal instr_file As String)
        Try
            ' Setup_Dir is joined to the file name as it is, so it must end with a path separator.
            shell_open(Setup_Dir + instr_file)

        Catch ex As Exception
            ' Any failure to start the viewer, such as a missing file, lands here. The message
            ' names the joined path that was tried, and it is always in Russian whatever Lang
            ' holds.
            MsgBox("Не удалось открыть файл с инструкцией." + Chr(13) + _
                   Setup_Dir + instr_file + Chr(13) + _
                                "Смотрите инструкцию на сайте.", MsgBoxStyle.Exclamation, "Внимание ...")
        End Try
    End Sub


    ''' <summary>
    ''' Turns a picker into the stored text form of a date: its short date in the current culture
    ''' when checked, or EmptyString when unchecked or when reading Value fails. Set_RecDate
    ''' reverses this, so "" round-trips to an unchecked picker.
    ''' </summary>
    Public Function Add_RecDate(ByVal d As DateTimePicker) As String

        If d.Checked Then
            Try
                Add_RecDate = d.Value.ToShortDateString
            Catch ex As Exception
                Add_RecDate = EmptyString
            End Try
        Else
            Add_RecDate = EmptyString
        End If
    End Function

    ''' <summary>
    ''' CDate parses with the current culture, as ToShortDateString formats in Add_RecDate, so text
    ''' written there reads back here.
    ''' </summary>
    Public Sub Set_RecDate(ByVal txtD As String, ByRef d As DateTimePicker)
        Try
            Dim s As Date = CDate(txtD.Trim)
            d.Value = s
            d.Checked = True
        Catch ex As Exception
            ' Text that is not a date leaves the picker showing today but unchecked, and
            ' Add_RecDate then returns EmptyString for it.
            d.Value = Today.ToShortDateString
            d.Checked = True
            d.Checked = False
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same trimmed CDate parse as Set_RecDate, so text that passes here is text
    ''' Set_RecDate accepts as a date rather than clearing the picker.
    ''' </summary>
    Public Function testD(ByVal txt As String) As Boolean
        Try
            Dim t As Date = CDate(txt.Trim)
            testD = True
        Catch ex As Exception
            testD = False
        End Try
    End Function

    ''' <summary>
    ''' Selects the first node whose text contains the search text, ignoring case by upper-casing
    ''' both sides. With CheckBox1 checked, the search text must instead start the node's text.
    ''' Nodes are tested parent before children, one root at a time, down to four levels; deeper
    ''' nodes are never examined. Example: "ab" matches "Cab" when unchecked but only "Abc" when
    ''' checked.
    ''' </summary>
    Public Sub seek_InTrv(ByVal TextBoxName As System.Windows.Forms.TextBox, ByRef trvType As TreeView, ByVal CheckBox1 As CheckBox)

        Dim ss As String = "Внимание ..."
        Dim ss1 As String = "Введите текст для поиска."
        Dim s1 As String = "По Вашему запросу данные не найдены."

        Dim str1 As String = ""
        If Lang = "2" Then
            ss = "Attention ..."
            ss1 = "Enter the text for search."
            s1 = "On your query the data are not found."
        End If


        ' Text that is blank after trimming brings a prompt and returns focus to the text box
        ' instead of searching.
        If TextBoxName.Text.Trim <> "" Then
            str1 = TextBoxName.Text.Trim

            Dim d_find As Boolean = False
            Dim trv_ As TreeNode = Nothing

            Dim t_nd As TreeNode
            Dim t_nd1 As TreeNode
            Dim t_nd2 As TreeNode
            Dim t_nd3 As TreeNode

            For Each t_nd In trvType.Nodes
                'search 1-0 
                If CheckBox1.Checked = False Then
                    If t_nd.Text.ToUpper.IndexOf(str1.ToUpper) >= 0 Then
                        trv_ = t_nd
                        d_find = True
                        Exit For
                    End If
                Else
                    If t_nd.Text.ToUpper.IndexOf(str1.ToUpper) = 0 Then
                        trv_ = t_nd
                        d_find = True
                        Exit For
                    End If
                End If

                For Each t_nd1 In t_nd.Nodes
                    'search 1 - 1
                    If CheckBox1.Checked = False Then
                        If t_nd1.Text.ToUpper.IndexOf(str1.ToUpper) >= 0 Then
                            trv_ = t_nd1
                            d_find = True
                            Exit For
                        End If
                    Else
                        If t_nd1.Text.ToUpper.IndexOf(str1.ToUpper) = 0 Then
                            trv_ = t_nd1
                            d_find = True
                            Exit For
                        End If
                    End If

                    For Each t_nd2 In t_nd1.Nodes
                        'search 1 - 2
                        If CheckBox1.Checked = False Then
                            If t_nd2.Text.ToUpper.IndexOf(str1.ToUpper) >= 0 Then
                                trv_ = t_nd2
                                d_find = True
                                Exit For
                            End If
                        Else
                            If t_nd2.Text.ToUpper.IndexOf(str1.ToUpper) = 0 Then
                                trv_ = t_nd2
                                d_find = True
                                Exit For
                            End If
                        End If

                        For Each t_nd3 In t_nd2.Nodes
                            'search 1 - 3
                            If CheckBox1.Checked = False Then
                                If t_nd3.Text.ToUpper.IndexOf(str1.ToUpper) >= 0 Then
                                    trv_ = t_nd3
                                    d_find = True
                                    Exit For
                                End If
                            Else
                                If t_nd3.Text.ToUpper.IndexOf(str1.ToUpper) = 0 Then
                                    trv_ = t_nd3
                                    d_find = True
                                    Exit For
                                End If
                            End If
                        Next

                        ' d_find carries a match out through each enclosing loop, since Exit For
                        ' leaves only the innermost one.
                        If d_find = True Then Exit For

                    Next

                    If d_find = True Then Exit For

                Next

                If d_find = True Then Exit For

            Next

            If d_find = False Then
                MsgBox(s1, 64, ss)
            Else
                If Not trv_ Is Nothing Then trvType.SelectedNode = trv_
            End If

            ' Focus moves to the tree whether or not a node was found.
            trvType.Select()
        Else
            MsgBox(ss1, 64, ss)
            TextBoxName.Select()
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds trv1 as firms, their shops, each shop's sites and, under each site, its places
    ''' followed by its people, with every level sorted by its name field. All six tables are read
    ''' whole into one DataSet, and children are picked with DataTable.Select on their parents'
    ''' codes. When b is True, each depot is added as a further root after the firms.
    ''' </summary>
    Public Sub fill_trvX(ByRef trv1 As TreeView, ByRef iml As ImageList, ByVal pctDepot As PictureBox, _
                         Optional ByVal b As Boolean = True)
        trv1.Nodes.Clear()
        ' Nodes and images are cleared together because each node's image index is the image count
        ' minus one at the moment its icon is added. Those indices are right only if iml starts
        ' empty and nothing else adds to it during the build.
        iml.Images.Clear()
        ' The tree is hidden while it is built and shown again at the end; an exception partway
        ' through, such as a row without icon bytes, leaves it hidden.
        trv1.Visible = False
        Dim ds As New DataSet
        Dim d1, d2, d3, d4, dr As DataRow
        Dim sCon, sOrd As String
        Dim bt(1500) As Byte
        Dim ms As System.IO.MemoryStream
        Dim dra(), dr_(), dr_p() As DataRow
        Dim oCon As OleDb.OleDbConnection
        Dim sCon1 As SqlClient.SqlConnection
        Dim da_fi As OleDb.OleDbDataAdapter
        Dim da1_fi As SqlClient.SqlDataAdapter
        Dim da_sh As OleDb.OleDbDataAdapter
        Dim da1_sh As SqlClient.SqlDataAdapter
        Dim da_p As OleDb.OleDbDataAdapter
        Dim da1_p As SqlClient.SqlDataAdapter
        Dim da_s As OleDb.OleDbDataAdapter
        Dim da1_s As SqlClient.SqlDataAdapter
        Dim da_pe As OleDb.OleDbDataAdapter
        Dim da1_pe As SqlClient.SqlDataAdapter
        Dim da_d_fi As OleDb.OleDbDataAdapter
        Dim da1_d_fi As SqlClient.SqlDataAdapter


        If TypeOfVersion = "0" Then
            oCon = New OleDb.OleDbConnection(S_Con)
            da_fi = New OleDb.OleDbDataAdapter("SELECT * FROM tblSprFirm ORDER BY fldName", oCon)
            da_fi.Fill(ds, "tblSprFirm")
            da_sh = New OleDb.OleDbDataAdapter("SELECT * FROM tblSprShop", oCon)
            da_sh.Fill(ds, "tblSprShop")
            da_s = New OleDb.OleDbDataAdapter("SELECT * FROM tblSite", oCon)
            da_s.Fill(ds, "tblSite")
            da_p = New OleDb.OleDbDataAdapter("SELECT * FROM tblSprPlace", oCon)
            da_p.Fill(ds, "tblSprPlace")
            da_pe = New OleDb.OleDbDataAdapter("select * from tblSprPeople  ", oCon)
            da_pe.Fill(ds, "tblSprPeople")
            da_d_fi = New OleDb.OleDbDataAdapter("select * from tblSprDepot Order By fldName", oCon)
            da_d_fi.Fill(ds, "tblSprDepot")
        End If

        If TypeOfVersion = "1" Then
            sCon1 = New SqlClient.SqlConnection(S_Con1)
            da1_fi = New SqlClient.SqlDataAdapter("SELECT * FROM tblSprFirm ORDER BY fldName", sCon1)
            da1_fi.Fill(ds, "tblSprFirm")
            da1_sh = New SqlClient.SqlDataAdapter("SELECT * FROM tblSprShop", sCon1)
            da1_sh.Fill(ds, "tblSprShop")
            da1_s = New SqlClient.SqlDataAdapter("SELECT * FROM tblSite", sCon1)
            da1_s.Fill(ds, "tblSite")
            da1_p = New SqlClient.SqlDataAdapter("SELECT * FROM tblSprPlace", sCon1)
            da1_p.Fill(ds, "tblSprPlace")
            da1_pe = New SqlClient.SqlDataAdapter("select * from tblSprPeople  ", sCon1)
            da1_pe.Fill(ds, "tblSprPeople")
            da1_d_fi = New SqlClient.SqlDataAdapter("select * from tblSprDepot Order By fldName", sCon1)
            da1_d_fi.Fill(ds, "tblSprDepot")
        End If

        Dim t_nd_fi, t_nd_sh, t_nd_s, t_nd_p, t_nd_pe As MTr

        For Each dr In ds.Tables("tblSprFirm").Rows
            ' Шаг 1. Собираем деревь Фирм
            t_nd_fi = New MTr
            t_nd_fi.KodFirm = dr("fldKodFirm")
            t_nd_fi.SetString(dr)
            ' Each row's icon column must hold image bytes. The stream stays open because
            ' Image.FromStream needs it for the image's lifetime. Example: a firm's icon gets
            ' index 0, its first shop's icon 1, and so on in build order.
            bt = dr("fldIconFirm")
            ms = New System.IO.MemoryStream(bt)
            iml.Images.Add(Image.FromStream(ms))
            t_nd_fi.SelectedImageIndex = iml.Images.Count - 1
            t_nd_fi.ImageIndex = iml.Images.Count - 1
            t_nd_fi.Tag = dr("fldKodFirm")


            sCon = "fldKodFirm = '" + dr("fldKodFirm") + "'"
            sOrd = "fldName"
            dra = ds.Tables("tblSprShop").Select(sCon, sOrd, DataViewRowState.CurrentRows)

            For Each d1 In dra
                ' Шаг 2. Собираем деревь Магазинов
                t_nd_sh = New MTr
                t_nd_sh.KodShop = d1("fldKodShop")
                t_nd_sh.SetString(d1)
                bt = d1("fldIcoShop")
                ms = New System.IO.MemoryStream(bt)
                iml.Images.Add(Image.FromStream(ms))
                t_nd_sh.SelectedImageIndex = iml.Images.Count - 1
                t_nd_sh.ImageIndex = iml.Images.Count - 1
                t_nd_sh.Tag = d1("fldKodShop")

                ' Shops are matched to a firm by fldKodFirm alone, while sites need the firm and
                ' shop codes, and places and people need all three.
                sCon = "fldKodFirm = '" + dr("fldKodFirm") + "' and fldKodShop='" + d1("fldKodShop") + "'"
                sOrd = "fldNameSite"
                dr_ = ds.Tables("tblSite").Select(sCon, sOrd, DataViewRowState.CurrentRows)
                For Each d2 In dr_
                    t_nd_s = New MTr
                    t_nd_s.KodSite = d2("fldKodSite")
                    t_nd_s.SetString(d2)
                    bt = d2("fldIconSite")
                    ms = New System.IO.MemoryStream(bt)
                    iml.Images.Add(Image.FromStream(ms))
                    t_nd_s.SelectedImageIndex = iml.Images.Count - 1
                    t_nd_s.ImageIndex = iml.Images.Count - 1
                    t_nd_s.Tag = d2("fldKodSite")

                    ' Шаг 4. Собираем деревь Помещения

                    sCon = "fldKodFirm = '" + dr("fldKodFirm") + "' and fldKodShop='" + d1("fldKodShop") + "' and fldKodSite='" + d2("fldKodSite") + "'"
                    sOrd = "fldName"
                    dr_p = ds.Tables("tblSprPlace").Select(sCon, sOrd, DataViewRowState.CurrentRows)
                    For Each d3 In dr_p
                        t_nd_p = New MTr
                        t_nd_p.KodPlace = d3("fldKodPlace")
                        t_nd_p.SetString(d3)
                        bt = d3("fldIconPlace")
                        ms = New System.IO.MemoryStream(bt)
                        iml.Images.Add(Image.FromStream(ms))
                        t_nd_p.SelectedImageIndex = iml.Images.Count - 1
                        t_nd_p.ImageIndex = iml.Images.Count - 1
                        t_nd_p.Tag = d3("fldKodPlace")
                        t_nd_s.Nodes.Add(t_nd_p)
                    Next

                    ' Шаг 5. Собираем деревь сотрудников Сотрудники

                    sCon = "fldKodFirm = '" + dr("fldKodFirm") + "' and fldKodShop='" + d1("fldKodShop") + "' and fldKodSite='" + d2("fldKodSite") + "'"
                    sOrd = "fldFio"
                    ' People are added after places, so a site lists all its places first and then
                    ' its people sorted by fldFio.
                    dr_p = ds.Tables("tblSprPeople").Select(sCon, sOrd, DataViewRowState.CurrentRows)
                    For Each d3 In dr_p
                        t_nd_pe = New MTr
                        t_nd_pe.KodPeople = d3("fldKodPeople")
                        t_nd_pe.SetString(d3)
                        bt = d3("fldIco")
                        ms = New System.IO.MemoryStream(bt)
                        iml.Images.Add(Image.FromStream(ms))
                        t_nd_pe.SelectedImageIndex = iml.Images.Count - 1
                        t_nd_pe.ImageIndex = iml.Images.Count - 1
                        t_nd_pe.Tag = d3("fldKodPeople")
                        t_nd_s.Nodes.Add(t_nd_pe)
                    Next

                    ' Nodes are attached bottom-up: a site joins its shop after its own children,
                    ' a shop joins its firm after its sites, and a firm joins the tree last.
                    t_nd_sh.Nodes.Add(t_nd_s)

                Next

                t_nd_fi.Nodes.Add(t_nd_sh)
            Next

            trv1.Nodes.Add(t_nd_fi)

        Next

        If b Then

            For Each d4 In ds.Tables("tblSprDepot").Rows
                t_nd_fi = New MTr
                t_nd_fi.KodDepot = d4("fldKodDepot")
                t_nd_fi.SetString(d4)
                ' pctDepot.Image is added once per depot, so each depot node still gets the next
                ' index under the same rule.
                iml.Images.Add(pctDepot.Image)
                t_nd_fi.SelectedImageIndex = iml.Images.Count - 1
                t_nd_fi.ImageIndex = iml.Images.Count - 1
                t_nd_fi.Tag = d4("fldKodDepot")
                trv1.Nodes.Add(t_nd_fi)
            Next

        End If

        trv1.Visible = True

    End Sub

    ''' <summary>
    ''' Rebuilds trv1 as device types with their models beneath, both sorted by name, using the same
    ''' clear-then-add icon indexing as fill_trvX. Model check boxes always come from fldCheck1,
    ''' while a type's check box is set from it only when bb is True.
    ''' </summary>
    Public Sub fill_trvDevice(ByRef trv1 As TreeView, ByRef iml As ImageList, Optional ByVal bb As Boolean = False)
        trv1.Nodes.Clear()
        iml.Images.Clear()
        trv1.Visible = False

        Dim ds As New DataSet
        Dim d1, dr As DataRow

        Dim sCon, sOrd As String
        Dim bt() As Byte
        Dim ms As System.IO.MemoryStream
        Dim dr_() As DataRow

        Dim oCon As OleDb.OleDbConnection
        Dim sCon1 As SqlClient.SqlConnection

        Dim da_fi As OleDb.OleDbDataAdapter
        Dim da1_fi As SqlClient.SqlDataAdapter

        Dim da_sh As OleDb.OleDbDataAdapter
        Dim da1_sh As SqlClient.SqlDataAdapter


        If TypeOfVersion = "0" Then

            oCon = New OleDb.OleDbConnection(S_Con)

            da_sh = New OleDb.OleDbDataAdapter("SELECT * FROM tblSprType ORDER BY fldNameType ", oCon)
            da_sh.Fill(ds, "tblSprType")

            da_fi = New OleDb.OleDbDataAdapter("SELECT * FROM tblSprModel ORDER BY fldNameModel ", oCon)
            da_fi.Fill(ds, "tblSprModel")
        End If

        If TypeOfVersion = "1" Then

            sCon1 = New SqlClient.SqlConnection(S_Con1)

            da1_sh = New SqlClient.SqlDataAdapter("SELECT * FROM tblSprType ORDER BY fldNameType ", sCon1)
            da1_sh.Fill(ds, "tblSprType")

            da1_fi = New SqlClient.SqlDataAdapter("SELECT * FROM tblSprModel ORDER BY fldNameModel ", sCon1)
            da1_fi.Fill(ds, "tblSprModel")
        End If

        Dim t_nd_fi, t_nd_sh As TreeNode

        bt = New Byte(1500) {}

        For Each dr In ds.Tables("tblSprType").Rows
            t_nd_sh = New TreeNode(dr("fldNameType"))
            bt = dr("fldIcoType")
            ms = New System.IO.MemoryStream(bt)
            iml.Images.Add(Image.FromStream(ms))
            t_nd_sh.SelectedImageIndex = iml.Images.Count - 1
            t_nd_sh.ImageIndex = iml.Images.Count - 1
            t_nd_sh.Tag = dr("fldKodType")

            If bb Then t_nd_sh.Checked = dr("fldCheck1")

            ' Models are matched to their type by fldKodType alone.
            sCon = "fldKodType = '" + dr("fldKodType") + "'"
            sOrd = "fldNameModel"
            dr_ = ds.Tables("tblSprModel").Select(sCon, sOrd, DataViewRowState.CurrentRows)
            For Each d1 In dr_
                t_nd_fi = New TreeNode(d1("fldNameModel"))
                bt = d1("fldIcoModel")
                ms = New System.IO.MemoryStream(bt)
                iml.Images.Add(Image.FromStream(ms))
                t_nd_fi.SelectedImageIndex = iml.Images.Count - 1
                t_nd_fi.ImageIndex = iml.Images.Count - 1
                t_nd_fi.Tag = d1("fldKodModel")
                t_nd_fi.Checked = d1("fldCheck1")
                t_nd_sh.Nodes.Add(t_nd_fi)

            Next
            trv1.Nodes.Add(t_nd_sh)
        Next

        trv1.Visible = True

    End Sub


    ''' <summary>
    ''' Adds a copy of the icon in b to iml and keeps the copy in owned, so the icon's stream is
    ''' closed at once and ClearIcons releases the copy when the tree is rebuilt. The icon's index
    ''' is iml.Images.Count - 1.
    ''' </summary>
    Public Sub AddIcon(ByVal iml As ImageList, ByVal owned As List(Of Image), ByVal b As Byte())
        Using ms As New System.IO.MemoryStream(b), src As Image = Image.FromStream(ms)
            ' New Bitmap(src) draws the pixels into an image that does not depend on ms, so the
            ' Using block can close both the stream and src.
            owned.Add(New Bitmap(src))
        End Using
        iml.Images.Add(owned(owned.Count - 1))
    End Sub

    ''' <summary>Empties iml and releases the icons that AddIcon kept in owned.</summary>
    Public Sub ClearIcons(ByVal iml As ImageList, ByVal owned As List(Of Image))
        ' iml is emptied before the images it held are disposed, so it never holds a disposed
        ' image.
        iml.Images.Clear()
        For Each im As Image In owned
            im.Dispose()
        Next
        owned.Clear()
    End Sub

End Module
