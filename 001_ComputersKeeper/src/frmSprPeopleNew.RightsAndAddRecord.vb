' Adjusts the buttons and tabs of the staff directory form to the selected tree node, and adds new
' records next to that node. setPage takes an MTr node and enables or disables the edit and delete
' buttons from group rights. It sorts the node by which of its six codes are not "xxx", and
' rebuilds the tab set only when that pattern differs from the one seen on the previous call,
' asking ret_En for each tab's permission. Button3 builds a row for the same kind of entity as the
' selected node and fills it from the form. It writes the row through the adapter that
' TypeOfVersion selects, then inserts a matching tree node.
Imports System.IO

Partial Public Class frmSprPeopleNew
    Inherits parent

    ''' <summary>
    ''' Expected to run on each change of the selected node, because it compares against the
    ''' kFirm1..kDepot1 state left by the previous call.
    ''' </summary>
    Private Sub setPage(ByRef t As MTr)
        ' The admin group, or the user whose name matches the node's User (trimmed,
        ' case-insensitive), gets every button enabled. Everyone else gets buttons set by the
        ' PEnableMod and PEnableDele flags.
        If NameGr <> Str_Name_Adm And t.User.ToUpper.Trim <> UsName.ToUpper.Trim Then
            If Not PEnableMod Then
                Button1.Enabled = False
                Button5.Enabled = False
                Button13.Enabled = False
                Button32.Enabled = False
                Button35.Enabled = False
            Else
                Button1.Enabled = True
                Button5.Enabled = True
                Button13.Enabled = True
                Button32.Enabled = True
                Button35.Enabled = True
            End If
            ' Button32 and Button35 are set again here, after the modify block, so their final
            ' state follows PEnableDele alone.
            If Not PEnableDele Then
                Button2.Enabled = False
                Button15.Enabled = False
                Button32.Enabled = False
                Button35.Enabled = False
            Else
                Button2.Enabled = True
                Button15.Enabled = True
                Button32.Enabled = True
                Button35.Enabled = True
            End If
        Else
            Button1.Enabled = True
            Button5.Enabled = True
            Button13.Enabled = True
            Button2.Enabled = True
            Button15.Enabled = True
            Button32.Enabled = True
            Button35.Enabled = True
        End If
        ' Reduces each code to "1" (present) or "0" ("xxx"). The pattern tells which kind of node
        ' is selected, not which record it is.
        setKod(t.KodFirm, kFirm)
        setKod(t.KodShop, kShop)
        setKod(t.KodSite, kSite)
        setKod(t.KodPeople, kPeople)
        setKod(t.KodPlace, kPlace)
        setKod(t.KodDepot, kDepot)
        ' Tabs are rebuilt only when the node kind changes. Example: moving from one employee to
        ' another gives the pattern 0,0,0,1,0,0 both times, so the existing tabs and the selected
        ' tab stay as they are.
        If kFirm <> kFirm1 Or kShop <> kShop1 Or kSite <> kSite1 Or kPeople <> kPeople1 Or kPlace <> kPlace1 Or kDepot <> kDepot1 Then
            TabControl1.Hide()
            ' All pages are removed and then re-added in a fixed order, so the tab order depends
            ' only on node kind and rights.
            TabControl1.TabPages.Clear()
            ' Records whether the devices tab (TabPage11) has already been added, so that the
            ' later fallback does not add it twice.
            Dim devAdded As Boolean = False
            ' Any node that is not a depot goes through this branch. A node with a firm, shop,
            ' site, employee or place code gets that kind's tabs, and the picture tabs are added
            ' at the end in every case.
            If t.KodDepot = "xxx" Then
                If t.KodFirm <> "xxx" Then
                    If NameGr <> Str_Name_Adm Then
                        If ret_En("Вкладка Детальная информация") Then TabControl1.TabPages.Add(TabPage6)
                        If ret_En("Организации Вкладка Дополнительно") Then TabControl1.TabPages.Add(TabPage7)
                    Else
                        TabControl1.TabPages.Add(TabPage6)
                        TabControl1.TabPages.Add(TabPage7)
                    End If
                End If
                If t.KodShop <> "xxx" Then
                    If NameGr <> Str_Name_Adm Then
                        If ret_En("Вкладка Детальная информация") Then TabControl1.TabPages.Add(TabPage6)
                    Else
                        TabControl1.TabPages.Add(TabPage6)
                    End If
                End If
                If t.KodSite <> "xxx" Then
                    If NameGr <> Str_Name_Adm Then
                        If ret_En("Вкладка Детальная информация") Then TabControl1.TabPages.Add(TabPage6)
                    Else
                        TabControl1.TabPages.Add(TabPage6)
                    End If
                End If
                If t.KodPeople <> "xxx" Then
                    ' In tree mode, or when kod_ShowDevice is positive, the devices tab comes
                    ' first. Otherwise the block below adds it after the other tabs.
                    If EnableTree Or kod_ShowDevice > 0 Then
                        If NameGr <> Str_Name_Adm Then
                            If ret_En("Вкладка Устройства") Then
                                TabControl1.TabPages.Add(TabPage11)
                                devAdded = True
                            End If
                        Else
                            TabControl1.TabPages.Add(TabPage11)
                            devAdded = True
                        End If
                    End If
                    ' Non-admin groups see each employee tab only if ret_En allows its menu item
                    ' name. Admins see all six.
                    If NameGr <> Str_Name_Adm Then
                        If ret_En("Сотрудник Вкладка Осн.") Then TabControl1.TabPages.Add(TabPage1)
                        If ret_En("Вкладка Доп-0") Then TabControl1.TabPages.Add(TabPage2)
                        If ret_En("Вкладка Доп-1") Then TabControl1.TabPages.Add(TabPage15)
                        If ret_En("Вкладка Доп-2") Then TabControl1.TabPages.Add(TabPage12)
                        If ret_En("Вкладка Доп-3") Then TabControl1.TabPages.Add(TabPage13)
                        If ret_En("Вкладка Доп-4") Then TabControl1.TabPages.Add(TabPage14)
                    Else
                        TabControl1.TabPages.Add(TabPage1)
                        TabControl1.TabPages.Add(TabPage2)
                        TabControl1.TabPages.Add(TabPage15)
                        TabControl1.TabPages.Add(TabPage12)
                        TabControl1.TabPages.Add(TabPage13)
                        TabControl1.TabPages.Add(TabPage14)
                    End If
                    If NameGr <> Str_Name_Adm Then
                        If ret_En("Вкладка Сеть") Then TabControl1.TabPages.Add(TabPage5)
                    Else
                        TabControl1.TabPages.Add(TabPage5)
                    End If
                    ' This runs only when EnableTree is off. Example: with EnableTree off and
                    ' kod_ShowDevice = 0 the devices tab was skipped above, so it is added here as
                    ' the last employee tab. With kod_ShowDevice > 0 it was already added, and
                    ' devAdded stops a duplicate.
                    If Not EnableTree Then
                        If NameGr <> Str_Name_Adm Then
                            If ret_En("Вкладка Устройства") Then
                                If Not devAdded Then TabControl1.TabPages.Add(TabPage11)
                            End If
                        ElseIf Not devAdded Then
                            TabControl1.TabPages.Add(TabPage11)
                        End If
                    End If
                End If
                If t.KodPlace <> "xxx" Then
                    If EnableTree Or kod_ShowDevice > 0 Then
                        If NameGr <> Str_Name_Adm Then
                            If ret_En("Вкладка Устройства") Then
                                TabControl1.TabPages.Add(TabPage11)
                                devAdded = True
                            End If
                        Else
                            TabControl1.TabPages.Add(TabPage11)
                            devAdded = True
                        End If
                    End If
                    If NameGr <> Str_Name_Adm Then
                        If ret_En("Рабочее место Вкладка Основное") Then TabControl1.TabPages.Add(TabPage8)
                        If ret_En("Вкладка Сеть") Then TabControl1.TabPages.Add(TabPage5)
                        If ret_En("Рабочее место Вкладка Дополнительно") Then TabControl1.TabPages.Add(TabPage9)
                    Else
                        TabControl1.TabPages.Add(TabPage8)
                        TabControl1.TabPages.Add(TabPage5)
                        TabControl1.TabPages.Add(TabPage9)
                    End If
                    If Not EnableTree Then
                        If NameGr <> Str_Name_Adm Then
                            If ret_En("Вкладка Устройства") Then
                                If Not devAdded Then TabControl1.TabPages.Add(TabPage11)
                            End If
                        ElseIf Not devAdded Then
                            TabControl1.TabPages.Add(TabPage11)
                        End If
                    End If
                End If
                ' The two picture tabs close the tab list for every non-depot node.
                If NameGr <> Str_Name_Adm Then
                    If ret_En("Вкладка Рис-1") Then TabControl1.TabPages.Add(TabPage3)
                    If ret_En("Вкладка Рис-2") Then TabControl1.TabPages.Add(TabPage4)
                Else
                    TabControl1.TabPages.Add(TabPage3)
                    TabControl1.TabPages.Add(TabPage4)
                End If
            Else
                ' Depot nodes get the devices tab. In tree mode they also get the depot main tab
                ' (TabPage10).
                If EnableTree Then
                    If NameGr <> Str_Name_Adm Then
                        If ret_En("Вкладка Устройства") Then TabControl1.TabPages.Add(TabPage11)
                        If ret_En("Склады Основное") Then TabControl1.TabPages.Add(TabPage10)
                    Else
                        TabControl1.TabPages.Add(TabPage11)
                        TabControl1.TabPages.Add(TabPage10)
                    End If
                End If
                If Not EnableTree Then
                    If NameGr <> Str_Name_Adm Then
                        If ret_En("Вкладка Устройства") Then TabControl1.TabPages.Add(TabPage11)
                    Else
                        TabControl1.TabPages.Add(TabPage11)
                    End If
                End If
            End If
            TabControl1.Show()
        End If
        ' Saves the current pattern so the next call can tell whether the node kind changed. This
        ' happens whether or not the tabs were rebuilt.
        kFirm1 = kFirm
        kShop1 = kShop
        kSite1 = kSite
        kPeople1 = kPeople
        kPlace1 = kPlace
        kDepot1 = kDepot
    End Sub

    ''' <summary>
    ''' Reads the fldItemE flag for the current group (KodGr) and the given menu item name from
    ''' tblGrMenu. Single quotes in both values are doubled before they are placed in the SQL text.
    ''' </summary>
    Public Function ret_En(ByVal s As String) As Boolean
        Try
            ' Any exception, including one from CBool on a result it cannot convert, makes the
            ' function return False. A failed lookup therefore hides the tab.
            ret_En = CBool(tblCommand1("select fldItemE from tblGrMenu where fldKodGr='" & Replace(KodGr, "'", "''") & "' and fldItemName='" & Replace(s, "'", "''") & "' "))
        Catch ex As Exception
            ret_En = False
        End Try
    End Function

    ''' <summary>
    ''' "xxx" is the marker for a code that is not set. Any other value, even an empty string,
    ''' counts as set.
    ''' </summary>
    Private Sub setKod(ByVal tk As String, ByRef kk As String)
        If tk <> "xxx" Then
            kk = "1"
        Else
            kk = "0"
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Lets the user pick a file into the textbox and path field, then shows the picture in the
        ' given group box.
        open_Nfile(txtNFile1, pNFile1)
        Show_NPict1(txtNFile1, pNFile1, GroupBox1)
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        open_Nfile(txtNFile2, pNFile2)
        Show_NPict1(txtNFile2, pNFile2, GroupBox3)
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The starting size does not matter, because each branch ReDims the array to the exact
        ' length of the saved image file.
        Dim bytes(1500) As Byte
        Dim btr As MTr
        ' The new record is created as a sibling of the selected node and has the same kind. With
        ' no selection, the click only gives focus back to the tree.
        If trv1.SelectedNode IsNot Nothing Then
            Dim i As MTr = CType(trv1.SelectedNode, MTr)

            Try
                ' Empties every table in the dataset before a row is built. Errors from Clear are
                ' ignored.
                ds.Clear()
            Catch
            End Try
            Dim drM As DataRow
            ' The checks are separate Ifs, not ElseIf. A node with several codes set would get one
            ' record of each kind.
            If i.KodFirm <> "xxx" Then 'для фирм
                drM = ds.Tables(0).NewRow
                add_tmp(drM, "fldKodFirm")
                setDr(drM)
                drM.Item("fldName") = txtName.Text
                drM.Item("fldinn") = txtInn.Text
                drM.Item("fldOkpo") = txtOKpo.Text
                drM.Item("fldOKOHX") = txtOKNX.Text
                drM.Item("fldKpp") = txtKPP.Text
                drM.Item("fldBank") = txtBank.Text
                drM.Item("fldRs") = txtRs.Text
                drM.Item("fldBik") = txtBik.Text
                drM.Item("fldKs") = txtKs.Text
                drM.Item("fldBux") = txtBux.Text
                ' Round-tripping through the short date string removes the time part of the
                ' picker's value.
                drM.Item("fldRegDate") = CDate(txtRegDate.Value.ToShortDateString)
                drM.Item("fldCount") = txtCount.Text
                drM.Item("fldNFile1") = EmptyString
                drM.Item("fldNFile2") = EmptyString

                ' The image is saved to a temporary file and read back, so the icon column
                ' receives the image in its file format. The Finally block closes the stream and
                ' deletes the file even if reading fails.
                Dim tmpFile As String = System.IO.Path.GetTempFileName
                pct1.Image.Save(tmpFile)
                Dim fs As New System.IO.FileStream(tmpFile, System.IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                Try
                    ' The array is sized to exactly fs.Length bytes. Example: a 1,206-byte file
                    ' gives bytes(1205).
                    ReDim bytes(CInt(fs.Length) - 1)
                    fs.Read(bytes, 0, fs.Length)
                    drM.Item("fldIconFirm") = bytes
                Finally
                    fs.Close()
                    File.Delete(tmpFile)
                End Try

                ' Adding the image first makes Count - 1 the new node's image index further down.
                iml.Images.Add(pct1.Image)
                add_Row1(ds, drM, 0, "fldKodFirm")
                ' TypeOfVersion "0" writes through the da adapters and "1" through the daSQL
                ' adapters. Any other value leaves the row unsaved, but the tree node is still
                ' added.
                If TypeOfVersion = "0" Then update_table(ds, da1, "tblSprFirm", "fldKodFirm", drM, False, 1)
                If TypeOfVersion = "1" Then update_table(ds, daSQL1, "tblSprFirm", "fldKodFirm", drM, 1)
                btr = New MTr
                ' The key is read back from the row after add_Row and update_table have run, so
                ' the node carries the value those calls left in fldKodFirm.
                btr.KodFirm = drM.Item("fldKodFirm")
                btr.SetString(drM)
                btr.ImageIndex = iml.Images.Count - 1
                btr.SelectedImageIndex = iml.Images.Count - 1
                ' Firms are top-level, so the node goes to the tree root rather than under a
                ' parent.
                trv1.Nodes.Add(btr)
            End If

            If i.KodShop <> "xxx" Then 'для магазинов
                drM = ds.Tables("tblSprShop").NewRow
                add_tmp(drM, "fldKodShop")
                setDr(drM)
                drM.Item("fldNFile1") = EmptyString
                drM.Item("fldNFile2") = EmptyString
                drM.Item("fldName") = txtName.Text
                ' The parent of a shop node must be an MTr firm node, and its KodFirm links the
                ' new shop to it.
                drM.Item("fldKodFirm") = CType(i.Parent, MTr).KodFirm

                Dim tmpFile As String = System.IO.Path.GetTempFileName

                pct2.Image.Save(tmpFile)
                Dim fs As New System.IO.FileStream(tmpFile, System.IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                Try
                    ReDim bytes(CInt(fs.Length) - 1)
                    fs.Read(bytes, 0, fs.Length)
                    drM.Item("fldIcoShop") = bytes
                Finally
                    fs.Close()
                    File.Delete(tmpFile)
                End Try
                iml.Images.Add(pct2.Image)
                add_Row(ds, drM, "tblSprShop", "fldKodShop")

                If TypeOfVersion = "0" Then update_table(ds, da2, "tblSprShop", "fldKodShop", drM, True, 1)
                If TypeOfVersion = "1" Then update_table(ds, daSQL2, "tblSprShop", "fldKodShop", drM, 1)
                btr = New MTr
                btr.KodShop = drM.Item("fldKodShop")
                btr.SetString(drM)
                btr.ImageIndex = iml.Images.Count - 1
                btr.SelectedImageIndex = iml.Images.Count - 1
                ' The new shop is attached under the same firm as the selected shop. With no
                ' parent, the row is still saved but no node appears.
                If Not i.Parent Is Nothing Then i.Parent.Nodes.Add(btr)
            End If

            If i.KodSite <> "xxx" Then 'для объектов
                drM = ds.Tables("tblSite").NewRow
                add_tmp(drM, "fldKodSite")
                setDr(drM)
                drM.Item("fldNameSite") = txtName.Text
                drM.Item("fldKodShop") = CType(i.Parent, MTr).KodShop
                ' Assumes site nodes sit two levels below a firm: site, then shop, then firm.
                drM.Item("fldKodFirm") = CType(i.Parent.Parent, MTr).KodFirm
                drM.Item("fldNFile1") = EmptyString
                drM.Item("fldNFile2") = EmptyString

                Dim tmpFile As String = System.IO.Path.GetTempFileName

                pct3.Image.Save(tmpFile)
                Dim fs As New System.IO.FileStream(tmpFile, System.IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                Try
                    ReDim bytes(CInt(fs.Length) - 1)
                    fs.Read(bytes, 0, fs.Length)
                    drM.Item("fldIconSite") = bytes
                Finally
                    fs.Close()
                    File.Delete(tmpFile)
                End Try


                iml.Images.Add(pct3.Image)
                add_Row(ds, drM, "tblSite", "fldKodSite")

                If TypeOfVersion = "0" Then update_table(ds, da3, "tblSite", "fldKodSite", drM, True, 1)
                If TypeOfVersion = "1" Then update_table(ds, daSQL3, "tblSite", "fldKodSite", drM, 1)
                btr = New MTr
                btr.KodSite = drM.Item("fldKodSite")
                btr.SetString(drM)
                btr.ImageIndex = iml.Images.Count - 1
                btr.SelectedImageIndex = iml.Images.Count - 1
                If Not i.Parent Is Nothing Then i.Parent.Nodes.Add(btr)
            End If

            ' Employee nodes sit under a site, which sits under a shop and then a firm, so three
            ' parent levels are read.
            If i.KodPeople <> "xxx" Then 'для сотрудников
                If TypeOfVersion = "0" Then
                    da4.SelectCommand.CommandText = "select * from tblSprPeople"
                    da4.Fill(ds, "tblSprPeople")
                End If
                If TypeOfVersion = "1" Then
                    daSQL4.SelectCommand.CommandText = "select * from tblSprPeople"
                    daSQL4.Fill(ds, "tblSprPeople")

                End If
                ' The full table is loaded only to count its rows. With enable_ogr on, a new
                ' employee is refused once the count reaches maxPeople; for example, with
                ' maxPeople = 50 and 50 rows, only the message is shown. Because Or does not
                ' short-circuit, the count is still evaluated when enable_ogr is False.
                If enable_ogr = False Or ds.Tables("tblSprPeople").Rows.Count < maxPeople Then
                    Try
                        ' Removes the rows loaded for the count, so the dataset holds only what is
                        ' added from here on.
                        ds.Clear()
                    Catch
                    End Try
                    drM = ds.Tables("tblSprPeople").NewRow
                    add_tmp(drM, "fldKodPeople")
                    setdrPeople1(drM)
                    drM.Item("fldKodSite") = CType(i.Parent, MTr).KodSite
                    drM.Item("fldKodShop") = CType(i.Parent.Parent, MTr).KodShop
                    drM.Item("fldKodFirm") = CType(i.Parent.Parent.Parent, MTr).KodFirm
                    drM.Item("fldNFile1") = EmptyString
                    drM.Item("fldNFile2") = EmptyString
                    drM.Item("fldNFile") = EmptyString
                    ' A new employee starts with no workplace assigned.
                    drM.Item("fldKodPlace") = "xxx"
                    ' Each lookup array is indexed in step with its combo's items. A combo with
                    ' nothing selected (its list is empty) stores "xxx", no entry.
                    drM.Item("fldKodDomain") = If(cmbDomain.SelectedIndex < 0, "xxx", arrDomain(cmbDomain.SelectedIndex))
                    drM.Item("fldKodNation") = If(cmbNation.SelectedIndex < 0, "xxx", arrNation(cmbNation.SelectedIndex))
                    drM.Item("fldKodEducation") = If(cmbEducation.SelectedIndex < 0, "xxx", arrEducation(cmbEducation.SelectedIndex))
                    drM.Item("fldKodNationality") = If(cmbNationality.SelectedIndex < 0, "xxx", arrNationality(cmbNationality.SelectedIndex))
                    drM.Item("fldKodFamilyStatus") = If(cmbFamilyStatus.SelectedIndex < 0, "xxx", arrFamilyStatus(cmbFamilyStatus.SelectedIndex))
                    drM.Item("fldNFileI") = EmptyString
                    Dim tmpFile As String = System.IO.Path.GetTempFileName
                    pct4.Image.Save(tmpFile)
                    Dim fs As New System.IO.FileStream(tmpFile, System.IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                    Try
                        ReDim bytes(CInt(fs.Length) - 1)
                        fs.Read(bytes, 0, fs.Length)
                        drM.Item("fldIco") = bytes
                    Finally
                        fs.Close()
                        File.Delete(tmpFile)
                    End Try

                    iml.Images.Add(pct4.Image)
                    add_Row(ds, drM, "tblSprPeople", "fldKodPeople")

                    If TypeOfVersion = "0" Then update_table(ds, da4, "tblSprPeople", "fldKodPeople", drM, True, 1)
                    If TypeOfVersion = "1" Then update_table(ds, daSQL4, "tblSprPeople", "fldKodPeople", drM, 1)
                    btr = New MTr
                    btr.KodPeople = drM.Item("fldKodPeople")
                    btr.SetString(drM)
                    btr.ImageIndex = iml.Images.Count - 1
                    btr.SelectedImageIndex = iml.Images.Count - 1
                    If Not i.Parent Is Nothing Then i.Parent.Nodes.Add(btr)
                Else
                    ' The message text is s5 followed by the limit, with the leading space from
                    ' Str removed by Trim.
                    MsgBox(s5 + Trim(Str(maxPeople)), MsgBoxStyle.Exclamation, s4)
                End If
            End If

            If i.KodPlace <> "xxx" Then 'для рабочих мест
                If TypeOfVersion = "0" Then
                    da5.SelectCommand.CommandText = "select * from tblSprPlace"
                    da5.Fill(ds, "tblSprPlace")
                End If
                If TypeOfVersion = "1" Then
                    daSQL5.SelectCommand.CommandText = "select * from tblSprPlace"
                    daSQL5.Fill(ds, "tblSprPlace")
                End If
                ' Applies the same counting rule to workplaces, using maxPlace.
                If enable_ogr = False Or ds.Tables("tblSprPlace").Rows.Count < maxPlace Then
                    Try
                        ds.Clear()
                    Catch
                    End Try
                    drM = ds.Tables("tblSprPlace").NewRow
                    add_tmp(drM, "fldKodPlace")
                    setdrPlace1(drM)

                    drM.Item("fldKodSite") = CType(i.Parent, MTr).KodSite
                    drM.Item("fldKodShop") = CType(i.Parent.Parent, MTr).KodShop
                    drM.Item("fldKodFirm") = CType(i.Parent.Parent.Parent, MTr).KodFirm
                    drM.Item("fldNFile1") = EmptyString
                    drM.Item("fldNFile2") = EmptyString
                    drM.Item("fldNFile") = EmptyString
                    ' A new workplace starts with no employee assigned.
                    drM.Item("fldKodPeople") = "xxx"
                    drM.Item("fldKodDomain") = If(cmbDomainP.SelectedIndex < 0, "xxx", arrDomainP(cmbDomainP.SelectedIndex))
                    drM.Item("fldNFileI") = EmptyString

                    Dim tmpFile As String = System.IO.Path.GetTempFileName
                    pct5.Image.Save(tmpFile)
                    Dim fs As New System.IO.FileStream(tmpFile, System.IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                    Try
                        ReDim bytes(CInt(fs.Length) - 1)
                        fs.Read(bytes, 0, fs.Length)
                        drM.Item("fldIconPlace") = bytes
                    Finally
                        fs.Close()
                        File.Delete(tmpFile)
                    End Try

                    iml.Images.Add(pct5.Image)
                    add_Row(ds, drM, "tblSprPlace", "fldKodPlace")

                    If TypeOfVersion = "0" Then update_table(ds, da5, "tblSprPlace", "fldKodPlace", drM, True, 1)
                    If TypeOfVersion = "1" Then update_table(ds, daSQL5, "tblSprPlace", "fldKodPlace", drM, 1)

                    btr = New MTr
                    btr.KodPlace = drM.Item("fldKodPlace")
                    btr.SetString(drM)
                    btr.ImageIndex = iml.Images.Count - 1
                    btr.SelectedImageIndex = iml.Images.Count - 1
                    If Not i.Parent Is Nothing Then i.Parent.Nodes.Add(btr)
                Else
                    MsgBox(s3 + Trim(Str(maxPlace)), MsgBoxStyle.Exclamation, s4P)
                End If
            End If
            ' Depot rows skip setDr and the icon blob. Only the four text fields and the generated
            ' key are filled.
            If i.KodDepot <> "xxx" Then 'для складов
                drM = ds.Tables("tblSprDepot").NewRow
                add_tmp(drM, "fldKodDepot")

                drM.Item("fldName") = txtNameD.Text
                drM.Item("fldAdr") = txtAdrD.Text
                drM.Item("fldFio") = txtFioD.Text
                drM.Item("fldNote") = txtNoteD.Text

                ' The depot picture goes only to the tree's image list and is not stored in the
                ' row.
                iml.Images.Add(pctDep.Image)
                add_Row(ds, drM, "tblSprDepot", "fldKodDepot")
                If TypeOfVersion = "0" Then update_table(ds, da8, "tblSprDepot", "fldKodDepot", drM, True, 1)
                If TypeOfVersion = "1" Then update_table(ds, daSQL8, "tblSprDepot", "fldKodDepot", drM, 1)
                btr = New MTr
                btr.KodDepot = drM.Item("fldKodDepot")
                btr.SetString(drM)
                btr.ImageIndex = iml.Images.Count - 1
                btr.SelectedImageIndex = iml.Images.Count - 1
                ' Like firms, depots are added at the tree root.
                trv1.Nodes.Add(btr)
            End If
        End If
        ' Gives focus back to the tree after the add, or when nothing was selected.
        trv1.Select()
    End Sub
End Class
