' Lets the user change the icon shown for a tree node, move a person to another workplace, and add
' network settings for a person or workplace. Every database step branches on TypeOfVersion: it
' uses the da adapters when that value is "0" and the daSQL adapters when it is "1", so any change
' must be made in both branches. The handlers share the form's ds dataset and current row dr. Each
' handler clears ds before loading and then works on the first row of the table it loaded. Modal
' dialogs are opened partway through a handler, and once a dialog closes the handler reads form
' state such as enable_select, f_Name, strKodPlace and enable_SelectPlace.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class frmSprPeopleNew
    Inherits parent

    ''' <summary>
    ''' Walks the levels of the selected trv1 node in order: tblSprFirm, tblSprShop, tblSite,
    ''' tblSprPeople, tblSprPlace. For each level whose code is set, it loads the record by code and
    ''' lets the user pick an icon. It then writes the icon bytes back to the record and puts the
    ''' new image into iml at the node's ImageIndex, so the tree shows it at once. A node with
    ''' several codes set therefore opens the icon dialog once for each of those levels.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim selNode As MTr
        Dim I As Integer
        ' b starts with 1501 bytes and is resized to the file's length before each read, so the
        ' icon column receives exactly the bytes of the file.
        Dim b(1500) As Byte
        Dim fs As FileStream
        ' fd holds the path of the file whose bytes become the icon: either the file named by
        ' f_Name or a temporary file written from selected_image.
        Dim fd As String = ""
        If trv1.SelectedNode IsNot Nothing Then
            selNode = trv1.SelectedNode
            ' ds.Clear removes the rows of every table in the dataset, so only rows loaded below
            ' are present; any exception it raises is ignored and loading goes on.
            Try
                ds.Clear()
            Catch ex As Exception
            End Try

            ' A code of "xxx" marks a level the node does not have, and that level is skipped.
            If selNode.KodFirm <> "xxx" Then
                If TypeOfVersion = "0" Then
                    ' Single quotes in the code are doubled so the value stays inside the SQL
                    ' literal; a code O'K is sent as fldKodFirm='O''K'.
                    da1.SelectCommand.CommandText = "select * from tblSprFirm where fldKodFirm='" & Replace(selNode.KodFirm, "'", "''") & _
                                "' "
                    da1.Fill(ds)
                End If
                If TypeOfVersion = "1" Then
                    daSQL1.SelectCommand.CommandText = "select * from tblSprFirm where fldKodFirm='" & Replace(selNode.KodFirm, "'", "''") & _
                                "' "
                    daSQL1.Fill(ds, "tblSprFirm")
                End If

                ' No row means the record is no longer in the database; the else branch then
                ' removes the node from the tree and leaves the handler.
                If ds.Tables(0).Rows.Count > 0 Then
                    dr = ds.Tables(0).Rows(0)

                    ' The dialog is modal, so the code below runs only after it closes, and
                    ' enable_select decides whether anything is changed.
                    Dim fr_icon = New frmIcon
                    fr_icon.ShowDialog(Me)
                    If enable_select Then
                        ' The node's current image index is kept so the new icon replaces that
                        ' slot in iml instead of being appended.
                        I = selNode.ImageIndex
                        'иконка в массив b
                        If f_Name = "" Then
                            ' With no file name, selected_image is saved to a fresh temporary file
                            ' so both sources are read the same way below; the file is deleted
                            ' later only when f_Name is empty, so a file the user named is left in
                            ' place.
                            fd = Path.GetTempFileName
                            selected_image.Save(fd)
                        Else
                            fd = f_Name
                        End If

                        fs = New FileStream(fd, FileMode.OpenOrCreate, FileAccess.Read)
                        Try
                            ' The array is sized to the file length: a 1200-byte file gives ReDim
                            ' b(1199), which is 1200 elements, and an empty file gives an empty
                            ' array.
                            ReDim b(CInt(fs.Length) - 1)
                            fs.Read(b, 0, b.Length)
                        Catch
                            ' On a read failure the stream is closed and any temporary file is
                            ' removed before the exception is passed on, so the record is left
                            ' unchanged.
                            fs.Close()
                            If f_Name = "" Then File.Delete(fd)
                            Throw
                        End Try
                        ' The byte array goes into the icon column of the loaded row; it reaches
                        ' the database only through update_table below.
                        dr.Item("fldIconFirm") = b
                        fs.Close()
                        'обновить запись
                        If TypeOfVersion = "0" Then
                            update_table(ds, da1, "tblSprFirm", "fldKodFirm", dr, False, 1)
                        End If

                        If TypeOfVersion = "1" Then
                            update_table(ds, daSQL1, "tblSprFirm", "fldKodFirm", dr, 1)
                        End If

                        ' The image is rebuilt from the bytes now stored in the row, so the tree
                        ' shows exactly what was saved. The MemoryStream stays open because
                        ' Image.FromStream needs its stream for as long as the image is used.
                        iml.Images(I) = Image.FromStream(New MemoryStream(CType(dr("fldIconFirm"), Byte())))

                        If f_Name = "" Then
                            File.Delete(fd)
                        End If

                        ' Every level that gets a new icon overwrites these three boxes, so when
                        ' several levels are changed in one click they end up showing the last
                        ' level processed.
                        tUser.Text = CStr(dr("fldUser"))
                        tChange.Text = CStr(dr("fldChange"))
                        tOperator.Text = CStr(dr("fldOperator"))
                    End If
                Else
                    MsgBox("Организация не найдена, возможно, она была удалена другим пользователем по сети.", MsgBoxStyle.Information, _
                           "Внимание ...")
                    ' Removing the stale node and exiting skips the remaining levels and the final
                    ' trv1.Select call.
                    selNode.Remove()
                    Exit Sub
                End If
            End If
            'подразделение
            If selNode.KodShop <> "xxx" Then
                ' The tblSprShop level follows the same steps as the organization level, but it
                ' fills and reads the named table tblSprShop and stores the icon in fldIcoShop.
                If TypeOfVersion = "0" Then
                    da2.SelectCommand.CommandText = "select * from tblSprShop where fldKodShop='" & Replace(selNode.KodShop, "'", "''") & _
                                "' "
                End If
                If TypeOfVersion = "1" Then
                    daSQL2.SelectCommand.CommandText = "select * from tblSprShop where fldKodShop='" & Replace(selNode.KodShop, "'", "''") & _
                                "' "
                End If

                If TypeOfVersion = "0" Then
                    da2.Fill(ds, "tblSprShop")
                End If
                If TypeOfVersion = "1" Then
                    daSQL2.Fill(ds, "tblSprShop")
                End If

                If ds.Tables("tblSprShop").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprShop").Rows(0)

                    Dim fr_icon = New frmIcon
                    fr_icon.ShowDialog(Me)
                    If enable_select Then
                        I = selNode.ImageIndex
                        'иконка в массив b
                        If f_Name = "" Then
                            fd = Path.GetTempFileName
                            selected_image.Save(fd)
                        Else
                            fd = f_Name
                        End If
                        fs = New FileStream(fd, FileMode.OpenOrCreate, FileAccess.Read)
                        Try
                            ReDim b(CInt(fs.Length) - 1)
                            fs.Read(b, 0, b.Length)
                        Catch
                            fs.Close()
                            If f_Name = "" Then File.Delete(fd)
                            Throw
                        End Try
                        dr.Item("fldIcoShop") = b
                        fs.Close()
                        'обновить запись
                        If TypeOfVersion = "0" Then
                            update_table(ds, da2, "tblSprShop", "fldKodShop", dr, True, 1)
                        End If

                        If TypeOfVersion = "1" Then
                            update_table(ds, daSQL2, "tblSprShop", "fldKodShop", dr, 1)
                        End If

                        iml.Images(I) = Image.FromStream(New MemoryStream(CType(dr("fldIcoShop"), Byte())))

                        If f_Name = "" Then
                            File.Delete(fd)
                        End If

                        tUser.Text = CStr(dr("fldUser"))
                        tChange.Text = CStr(dr("fldChange"))
                        tOperator.Text = CStr(dr("fldOperator"))
                    End If
                Else
                    MsgBox("Подразделение не найдено, возможно, оно было удалено другим пользователем по сети.", MsgBoxStyle.Information, _
                           "Внимание ...")
                    selNode.Remove()
                    Exit Sub
                End If
            End If
            'отдел
            If selNode.KodSite <> "xxx" Then
                ' The tblSite level repeats the same steps, keyed on fldKodSite and storing the
                ' icon in fldIconSite.
                If TypeOfVersion = "0" Then
                    da3.SelectCommand.CommandText = "select * from tblSite where fldKodSite='" & Replace(selNode.KodSite, "'", "''") & _
                                "' "
                    da3.Fill(ds, "tblSite")
                End If

                If TypeOfVersion = "1" Then
                    daSQL3.SelectCommand.CommandText = "select * from tblSite where fldKodSite='" & Replace(selNode.KodSite, "'", "''") & _
                                "' "
                    daSQL3.Fill(ds, "tblSite")
                End If

                If ds.Tables("tblSite").Rows.Count > 0 Then
                    dr = ds.Tables("tblSite").Rows(0)

                    Dim fr_icon = New frmIcon
                    fr_icon.ShowDialog(Me)
                    If enable_select Then
                        I = selNode.ImageIndex
                        'иконка в массив b
                        If f_Name = "" Then
                            fd = Path.GetTempFileName
                            selected_image.Save(fd)
                        Else
                            fd = f_Name
                        End If
                        fs = New FileStream(fd, FileMode.OpenOrCreate, FileAccess.Read)
                        Try
                            ReDim b(CInt(fs.Length) - 1)
                            fs.Read(b, 0, b.Length)
                        Catch
                            fs.Close()
                            If f_Name = "" Then File.Delete(fd)
                            Throw
                        End Try
                        dr.Item("fldIconSite") = b
                        fs.Close()
                        'обновить запись
                        If TypeOfVersion = "0" Then
                            update_table(ds, da3, "tblSite", "fldKodSite", dr, True, 1)
                        End If

                        If TypeOfVersion = "1" Then
                            update_table(ds, daSQL3, "tblSite", "fldKodSite", dr, 1)
                        End If

                        iml.Images(I) = Image.FromStream(New MemoryStream(CType(dr("fldIconSite"), Byte())))

                        If f_Name = "" Then
                            File.Delete(fd)
                        End If
                        tUser.Text = CStr(dr("fldUser"))
                        tChange.Text = CStr(dr("fldChange"))
                        tOperator.Text = CStr(dr("fldOperator"))
                    End If
                Else
                    MsgBox("Отдел не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information, _
                           "Внимание ...")
                    selNode.Remove()
                    Exit Sub
                End If
            End If
            ' The person level uses tblSprPeople and stores its icon in fldIco.
            If selNode.KodPeople <> "xxx" Then
                If TypeOfVersion = "0" Then
                    da4.SelectCommand.CommandText = "select * from tblSprPeople where fldKodPeople='" & Replace(selNode.KodPeople, "'", "''") & _
                                "' "
                    da4.Fill(ds, "tblSprPeople")
                End If

                If TypeOfVersion = "1" Then
                    daSQL4.SelectCommand.CommandText = "select * from tblSprPeople where fldKodPeople='" & Replace(selNode.KodPeople, "'", "''") & _
                                "' "
                    daSQL4.Fill(ds, "tblSprPeople")
                End If

                If ds.Tables("tblSprPeople").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprPeople").Rows(0)

                    Dim fr_icon = New frmIcon
                    fr_icon.ShowDialog(Me)
                    If enable_select Then
                        I = selNode.ImageIndex
                        'иконка в массив b
                        If f_Name = "" Then
                            fd = Path.GetTempFileName
                            selected_image.Save(fd)
                        Else
                            fd = f_Name
                        End If
                        fs = New FileStream(fd, FileMode.OpenOrCreate, FileAccess.Read)
                        Try
                            ReDim b(CInt(fs.Length) - 1)
                            fs.Read(b, 0, b.Length)
                        Catch
                            fs.Close()
                            If f_Name = "" Then File.Delete(fd)
                            Throw
                        End Try
                        dr.Item("fldIco") = b
                        fs.Close()

                        'обновить запись
                        If TypeOfVersion = "0" Then
                            update_table(ds, da4, "tblSprPeople", "fldKodPeople", dr, True, 1)
                        End If

                        If TypeOfVersion = "1" Then
                            update_table(ds, daSQL4, "tblSprPeople", "fldKodPeople", dr, 1)
                        End If

                        iml.Images(I) = Image.FromStream(New MemoryStream(CType(dr("fldIco"), Byte())))

                        If f_Name = "" Then
                            File.Delete(fd)
                        End If
                        tUser.Text = CStr(dr("fldUser"))
                        tChange.Text = CStr(dr("fldChange"))
                        tOperator.Text = CStr(dr("fldOperator"))
                    End If
                Else
                    MsgBox("Сотрудник не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information, _
                           "Внимание ...")
                    selNode.Remove()
                    Exit Sub
                End If
            End If

            ' The workplace level uses tblSprPlace and fldIconPlace, the same column btnAdd_Click
            ' reads when it builds a workplace node for trv2.
            If selNode.KodPlace <> "xxx" Then
                If TypeOfVersion = "0" Then
                    da5.SelectCommand.CommandText = "select * from tblSprPlace where fldKodPlace='" & Replace(selNode.KodPlace, "'", "''") & _
                                "' "
                    da5.Fill(ds, "tblSprPlace")
                End If

                If TypeOfVersion = "1" Then
                    daSQL5.SelectCommand.CommandText = "select * from tblSprPlace where fldKodPlace='" & Replace(selNode.KodPlace, "'", "''") & _
                                "' "
                    daSQL5.Fill(ds, "tblSprPlace")
                End If

                If ds.Tables("tblSprPlace").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprPlace").Rows(0)

                    Dim fr_icon = New frmIcon
                    fr_icon.ShowDialog(Me)
                    If enable_select Then
                        I = selNode.ImageIndex
                        'иконка в массив b
                        If f_Name = "" Then
                            fd = Path.GetTempFileName
                            selected_image.Save(fd)
                        Else
                            fd = f_Name
                        End If
                        fs = New FileStream(fd, FileMode.OpenOrCreate, FileAccess.Read)
                        Try
                            ReDim b(CInt(fs.Length) - 1)
                            fs.Read(b, 0, b.Length)
                        Catch
                            fs.Close()
                            If f_Name = "" Then File.Delete(fd)
                            Throw
                        End Try
                        dr.Item("fldIconPlace") = b
                        fs.Close()
                        'обновить запись
                        If TypeOfVersion = "0" Then
                            update_table(ds, da5, "tblSprPlace", "fldKodPlace", dr, True, 1)
                        End If

                        If TypeOfVersion = "1" Then
                            update_table(ds, daSQL5, "tblSprPlace", "fldKodPlace", dr, 1)
                        End If

                        iml.Images(I) = Image.FromStream(New MemoryStream(CType(dr("fldIconPlace"), Byte())))
                        If f_Name = "" Then
                            File.Delete(fd)
                        End If
                        tUser.Text = CStr(dr("fldUser"))
                        tChange.Text = CStr(dr("fldChange"))
                        tOperator.Text = CStr(dr("fldOperator"))
                    End If
                Else
                    MsgBox("Рабочее место не найдено , возможно, оно было удалено другим пользователем по сети.", MsgBoxStyle.Information, _
                           "Внимание ...")
                    selNode.Remove()
                    Exit Sub
                End If
            End If
        End If

        ' Focus returns to the tree only when no level was found missing, because each
        ' missing-record branch exits first.
        trv1.Select()

    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' The file name box and its preview picture are cleared together so the name and the
        ' preview stay in step.
        txtNFile2.Text = EmptyString
        pNFile2.Image = Nothing
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' Same clearing as Button18, for txtNFile1 and pNFile1.
        txtNFile1.Text = EmptyString
        pNFile1.Image = Nothing
    End Sub

    ''' <summary>
    ''' Selects the combo entry whose position in m_s matches kod. When no match is found, the combo
    ''' falls back to index 0, or to no selection when its list is empty.
    ''' </summary>
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim I As Integer = 0
        While I <= m_s.Length - 1 AndAlso Not (m_s(I) Is Nothing)
            If m_s(I) = kod Then
                cmb.SelectedIndex = I
                Exit Sub
            End If
            I = I + 1
        End While
        If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
    End Sub


    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' open_NfileCfk receives the text box itself rather than its text.
        open_NfileCfk(txtNFile)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Within this handler, n_Comp is set just before the dialog opens and is reset to an empty
        ' string after the dialog returns or the file is found missing.
        n_Comp = txtNFile.Text.Trim
        'проверить наличие файла конфигурации
        If System.IO.File.Exists(Cfk_dir & "\" & n_Comp & r) Then
            ' The path is built from Cfk_dir, a backslash, the trimmed name and r. The viewer
            ' opens only when that file exists; otherwise a file-not-found message is shown.
            Dim MF = New frmShowCfk
            MF.ShowDialog(Me)
        Else
            MsgBox("Файл не найден.", MsgBoxStyle.Information, "Внимание ...")
        End If

        n_Comp = ""

    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        txtNFile.Text = EmptyString
    End Sub

    ''' <summary>
    ''' For a selected person node, lets the user choose a workplace. If the choice differs from the
    ''' current workplace, it is saved to the person's fldKodPlace and trv2 is rebuilt to show only
    ''' the new workplace.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim strOld As String = ""
        If trv1.SelectedNode IsNot Nothing Then
            Dim selNode As MTr = trv1.SelectedNode
            If selNode.KodPeople <> "xxx" Then
                enable_SelectPlace = False
                trv2.Select()
                ' The current workplace code comes from the Tag of trv2's selected node, and is
                ' "xxx" when trv2 is empty. If trv2 has nodes but none is selected, strKodPlace
                ' keeps whatever value it already had and strOld stays empty.
                If trv2.GetNodeCount(True) > 0 Then
                    If trv2.SelectedNode IsNot Nothing Then
                        strKodPlace = trv2.SelectedNode.Tag
                        strOld = strKodPlace
                    End If
                Else
                    strKodPlace = "xxx"
                End If
                ' strKodPlace is not declared in this handler; its value after frmShowPlace closes
                ' is taken as the chosen workplace code.
                EnSeekPlace = False
                Dim sp As New frmShowPlace
                sp.ShowDialog(Me)
                ' Nothing is saved unless three things hold: enable_SelectPlace is True, a
                ' workplace was chosen (not "xxx"), and it differs from strOld. Picking the
                ' current workplace again therefore changes nothing.
                If enable_SelectPlace Then
                    If strKodPlace <> "xxx" And strKodPlace <> strOld Then
                        If trv2.GetNodeCount(True) > 0 Then
                            ' trv2 is cleared before the reload, but images already in iml2 are
                            ' not removed, so each change appends one more image.
                            trv2.Nodes.Clear()
                        End If
                        Try
                            ds.Clear()
                        Catch ex As Exception
                        End Try

                        If TypeOfVersion = "0" Then
                            da4.SelectCommand.CommandText = "select * from tblSprPeople where fldKodPeople='" & Replace(selNode.KodPeople, "'", "''") & _
                                        "' "
                            da4.Fill(ds, "tblSprPeople")
                        End If

                        If TypeOfVersion = "1" Then
                            daSQL4.SelectCommand.CommandText = "select * from tblSprPeople where fldKodPeople='" & Replace(selNode.KodPeople, "'", "''") & _
                                        "' "
                            daSQL4.Fill(ds, "tblSprPeople")
                        End If

                        If ds.Tables("tblSprPeople").Rows.Count > 0 Then
                            dr = ds.Tables("tblSprPeople").Rows(0)
                            ' The new code is written to the person row and saved before the
                            ' workplace row is loaded, because the ds.Clear that follows drops the
                            ' person row.
                            dr.Item("fldKodPlace") = strKodPlace
                            If TypeOfVersion = "0" Then
                                update_table(ds, da4, "tblSprPeople", "fldKodPeople", dr, True, 1)
                            End If

                            If TypeOfVersion = "1" Then
                                update_table(ds, daSQL4, "tblSprPeople", "fldKodPeople", dr, 1)
                            End If

                            ' A new MTr node is built from the workplace row: SetString receives
                            ' the row, KodPlace and Tag carry the workplace code, and the icon is
                            ' read from fldIconPlace.
                            Dim mtrP As New MTr
                            Try
                                ds.Clear()
                            Catch ex As Exception
                            End Try

                            If TypeOfVersion = "0" Then
                                da5.SelectCommand.CommandText = "select * from tblSprPlace where fldKodPlace='" & Replace(strKodPlace, "'", "''") & _
                                                "' "
                                da5.Fill(ds, "tblSprPlace")
                            End If

                            If TypeOfVersion = "1" Then
                                daSQL5.SelectCommand.CommandText = "select * from tblSprPlace where fldKodPlace='" & Replace(strKodPlace, "'", "''") & _
                                                "' "
                                daSQL5.Fill(ds, "tblSprPlace")
                            End If

                            If ds.Tables("tblSprPlace").Rows.Count > 0 Then
                                dr = ds.Tables("tblSprPlace").Rows(0)
                                mtrP.KodPlace = CStr(dr("fldKodPlace"))
                                mtrP.SetString(dr)
                                Dim mStr As MemoryStream
                                mStr = New MemoryStream(DirectCast(dr("fldIconPlace"), Byte()))
                                iml2.Images.Add(Image.FromStream(mStr))
                                mtrP.Tag = dr("fldKodPlace")
                                ' The icon just appended is the last one in iml2, so both image
                                ' indexes are Count - 1; with three images already present, the
                                ' new node uses index 3.
                                mtrP.ImageIndex = iml2.Images.Count - 1
                                mtrP.SelectedImageIndex = iml2.Images.Count - 1
                                trv2.Nodes.Add(mtrP)
                            End If
                        End If
                    End If
                    ' enable_SelectPlace was also set to False before the dialog; resetting it
                    ' here keeps a selection from carrying over to the next click.
                    enable_SelectPlace = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the network settings typed into the text boxes as a new tblAddNet row linked to the
    ''' selected node's person, its workplace, or both. It then adds the same values as a new item
    ''' in lsv1.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim selNode As MTr
        ' These locals hide the field of the same name, so strKodPlace here does not change the
        ' value btnAdd_Click uses. A missing link is stored as "xxx".
        Dim strKodPeople As String = "xxx"
        Dim strKodPlace As String = "xxx"
        If trv1.SelectedNode IsNot Nothing Then
            selNode = trv1.SelectedNode
            If selNode.KodPeople <> "xxx" Then
                strKodPeople = selNode.KodPeople
            End If
            If selNode.KodPlace <> "xxx" Then
                strKodPlace = selNode.KodPlace
            End If

            ' At least one of the two codes must be set; a node that has neither gets no row.
            If selNode.KodPeople <> "xxx" Or selNode.KodPlace <> "xxx" Then
                Try
                    ds.Clear()
                Catch ex As Exception
                End Try

                ' ds.Clear keeps table definitions, so NewRow still builds a row with the
                ' tblAddNet columns even though the table holds no rows.
                dr = ds.Tables("tblAddNet").NewRow
                add_tmp(dr, "fldKodAddNet")
                dr.Item("fldIp") = txtIp.Text
                dr.Item("fldM") = txtM.Text
                dr.Item("fldSh") = txtSh.Text
                dr.Item("fldDns1") = txtDns1.Text
                dr.Item("fldDns2") = txtDns2.Text
                dr.Item("fldMac") = txtMac.Text
                dr.Item("fldPar") = txtPar.Text
                dr.Item("fldDopI") = txtDopI.Text
                dr.Item("fldKodPlace") = strKodPlace
                dr.Item("fldKodPeople") = strKodPeople

                ' The row is added to ds and then sent to the database through the adapter that
                ' matches TypeOfVersion; fldKodAddNet is the key column in both calls.
                add_Row(ds, dr, "tblAddNet", "fldKodAddNet")
                If TypeOfVersion = "0" Then
                    update_table(ds, daN, "tblAddNet", "fldKodAddNet", dr, True, 1)
                End If

                If TypeOfVersion = "1" Then
                    update_table(ds, daSQLN, "tblAddNet", "fldKodAddNet", dr, 1)
                End If


                ' The item's columns are in the same order as the fields written above, and their
                ' values are read again from the text boxes rather than from the row.
                Dim s() As String = {txtIp.Text, txtM.Text, txtSh.Text, txtDns1.Text, txtDns2.Text, txtMac.Text, _
                                     txtPar.Text, txtDopI.Text}
                Dim lsv As New ListViewItem(s, 0)
                ' The Tag holds the row's fldKodAddNet value as it stands after update_table.
                lsv.Tag = dr.Item("fldKodAddNet")
                lsv1.Items.Add(lsv)
                ' The new item is always the last one in lsv1; it is selected and the list gets
                ' focus.
                lsv1.Items(lsv1.Items.Count - 1).Selected = True
                lsv1.Select()
            End If
        End If

    End Sub

End Class
