' Lets the user browse and edit the subdivisions (tblSite rows) that belong to a chosen firm and
' shop. Picking a firm in cmbFirm loads its shops into cmbShop. Picking a shop loads its sites
' into lsv1, and selecting a list item loads that one row into Ds_SiteSelect1 for editing. The
' TypeOfVersion "0" path uses the designer adapters, and the "1" path uses SqlClient adapters
' built in init_comp. Before Ds_SiteSelect1 is cleared or the form closes, update_site writes
' pending edits back. arrFirm and arrShop hold keys whose indexes match the combo item indexes.
Imports System.ComponentModel
Imports System.IO

Public Class frmSprSite
    ''' <summary>
    ''' Firm keys, where the index equals the cmbFirm item index. Indexes 0 to 2000 exist, so at
    ''' most 2001 firms fit.
    ''' </summary>
    Dim arrFirm(2000) As String
    ''' <summary>
    ''' Shop keys for the current firm, where the index equals the cmbShop item index. Entries left
    ''' over from an earlier firm stay, but they are read only up to the current item count.
    ''' </summary>
    Dim arrShop(3000) As String
    ''' <summary>
    ''' Small icons for lsv1. Image 0 is pct1's picture, added in init_comp, and icons picked in
    ''' btnImg_Click are appended after it.
    ''' </summary>
    Dim il As New ImageList
    ''' <summary>
    ''' Placeholder put into the text fields of a newly added row.
    ''' </summary>
    Dim sx As String = "?"
    ''' <summary>
    ''' Index of the last selected list item, used when the selection becomes empty.
    ''' </summary>
    Dim cur_index As Integer = 0
    ''' <summary>
    ''' Message texts in the default language. init_comp replaces them with English texts when Lang
    ''' is "2".
    ''' </summary>
    Dim s1 As String = "Организация не определена."
    Dim s2 As String = "Ошибка ..."
    Dim s3 As String = "Не выбран участок."
    Dim s4 As String = "Форма устарела, необходимо её обновить."
    Dim s5 As String = "Участок содержит людей," + vbCr + "удалите сначала их."
    Dim s6 As String = "Участок содержит рабочие места," + vbCr + "удалите сначала их."
    Dim s7 As String = "Отделы (участки)"
    Dim s9 As String = "Внимание ..."
    Dim s8 As String = "Вы действительно хотите удалить запись."
    ''' <summary>
    ''' Write access to tblSite. It hides the add and delete buttons and gates every database write.
    ''' </summary>
    Dim fff As Boolean
    ''' <summary>
    ''' Exists only in the TypeOfVersion "1" path, where it is shared by all SqlClient adapters and
    ''' the delete checks.
    ''' </summary>
    Dim odc1 As SqlClient.SqlConnection
    Dim sdaSQL, sdaSQLShop, sdaSQLSite, sdaSQLSelect As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Each builder derives insert, update and delete commands from its adapter's select, so the
    ''' adapter's Update call can save rows.
    ''' </summary>
    Dim cb1, cb2, cb3, cb4 As SqlClient.SqlCommandBuilder

    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора Windows Form.
        InitializeComponent()

        'Добавьте все инициализирующие настройки после вызова InitializeComponent()
        init_comp()
    End Sub

    Private Sub init_comp()

        ' Read once. Later writes in btnAdd_Click and update_site depend on this value.
        fff = Module_main.Access("tblSite")
        btnAdd.Visible = fff
        btnDel.Visible = fff
        txtName.Text = Module_main.EmptyString
        txtAdr.Text = Module_main.EmptyString
        txtPhone.Text = Module_main.EmptyString
        txtKodBoss.Text = Module_main.EmptyString
        txtNote.Text = Module_main.EmptyString
        ' Leaving any of the five detail boxes runs RefrTxt.
        AddHandler txtName.Leave, AddressOf RefrTxt
        AddHandler txtAdr.Leave, AddressOf RefrTxt
        AddHandler txtPhone.Leave, AddressOf RefrTxt
        AddHandler txtKodBoss.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt
        If Lang = "2" Then
            'английский
            Me.sx = "?"
            Me.s1 = "Company is not determined."
            Me.s2 = "Mistake ..."
            Me.s3 = "Subdivision is not chosen."
            Me.s4 = "Update the form."
            Me.s5 = "Subdivision contains the employees," + vbCr + "delete at first them."
            Me.s6 = "Subdivision contains the workplaces," + vbCr + "delete at first them."
            Me.s7 = "Subdivisions"
            Me.s8 = "The record will be deleted. Are you sure?"
            Me.s9 = "Attention"
            Me.Text = "List of subdivisions of company"
            Me.GroupBox1.Text = " Detailed information "
            Me.Label1.Text = "Name"
            Me.Label2.Text = "Address"
            Me.Label3.Text = "Phone"
            Me.Label4.Text = "Boss"
            Me.Label6.Text = "Note"
            Me.Label7.Text = "Company"
            Me.Label8.Text = "Divisions"

            Me.ToolTip1.SetToolTip(btnAdd, "Add record")
            Me.ToolTip1.SetToolTip(btnDel, "Delete record")
        End If

        ' The designer connection gets its string before any designer adapter fills.
        odc.ConnectionString = S_Con
        If TypeOfVersion = "0" Then
            sdaFirm.Fill(Ds_SprSite1)
        End If
        If TypeOfVersion = "1" Then
            odc1 = New SqlClient.SqlConnection(S_Con1)
            ' Reuses the designer firm query text on the SqlClient connection, so both paths load
            ' the same firm list.
            sdaSQL = New SqlClient.SqlDataAdapter(sdaFirm.SelectCommand.CommandText, odc1)
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQL)
            sdaSQL.Fill(Ds_SprSite1, "tblSprFirm")

            ' This unfiltered query is only a start. cmbFirm_SelectedValueChanged replaces it with
            ' a filtered one on every firm change.
            sdaSQLShop = New SqlClient.SqlDataAdapter("SELECT fldAdr, fldEmail, fldIcoShop, fldKodFirm, fldKodShop, fldName, fldNote, fldOperator, fldPhone FROM tblSprShop ORDER BY fldName", odc1)
            cb2 = New SqlClient.SqlCommandBuilder(sdaSQLShop)
            sdaSQLSite = New SqlClient.SqlDataAdapter("SELECT fldAdr, fldEmail, fldIconSite, fldKodBoss, fldKodFirm, fldKodShop, fldKodSite, fldNameSite, fldNote, fldOperator, fldPhone FROM tblSite ORDER BY fldNameSite", odc1)
            cb3 = New SqlClient.SqlCommandBuilder(sdaSQLSite)
            ' Starts with no WHERE clause. lsv1_SelectedIndexChanged narrows it to one site, and
            ' update_site saves through it.
            sdaSQLSelect = New SqlClient.SqlDataAdapter("SELECT fldAdr, fldEmail, fldIconSite, fldKodBoss, fldKodFirm, fldKodShop, fldKodSite, fldNameSite, fldNote, fldOperator, fldPhone FROM tblSite ", odc1)
            cb4 = New SqlClient.SqlCommandBuilder(sdaSQLSelect)
        End If
        lsv1.View = View.Details
        ' The column is 1.5 times the list width, so a 200-pixel list gets a 300-pixel column.
        lsv1.Columns.Add(s7, CInt(lsv1.Width * 1.5), HorizontalAlignment.Center)
        ' With no firm the form cannot work. It cannot close while still being built, so
        ' CloseOnLoad is attached to Load to close it as soon as it loads.
        If Ds_SprSite1.tblSprFirm.Count > 0 Then
            For i As Integer = 0 To Ds_SprSite1.tblSprFirm.Count - 1
                arrFirm(i) = Ds_SprSite1.tblSprFirm(i).fldKodFirm
                cmbFirm.Items.Add(Ds_SprSite1.tblSprFirm(i).fldName)
            Next
        Else
            MsgBox(s1, MsgBoxStyle.Exclamation, s2)
            AddHandler Me.Load, AddressOf CloseOnLoad
        End If
        If cmbFirm.Items.Count > 0 Then
            ' Changing the index raises cmbFirm_SelectedValueChanged, which loads shops and, in
            ' turn, sites.
            cmbFirm.SelectedIndex = 0
        End If
        lsv1.SmallImageList = il
        ' Added before any item is created, so image index 0 used by the list items points to this
        ' picture.
        il.Images.Add(pct1.Image)
        ' btnImg_Click reads enable_select after the icon dialog, and it starts False here.
        enable_select = False
    End Sub
    Private Sub cmbFirm_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFirm.SelectedValueChanged
        ' Saves edits to the currently loaded site before its dataset is emptied.
        If Ds_SiteSelect1.tblSite.Count > 0 Then
            update_site()
        End If
        Ds_SiteSelect1.tblSite.Clear()
        cmbShop.Items.Clear()
        cmbShop.Text = ""
        Ds_SprSite1.tblSprShop.Clear()
        If TypeOfVersion = "0" Then
            ' The key is trimmed before it is used as the filter.
            sdaShop.SelectCommand.Parameters("fldKodFirm").Value = Trim(arrFirm(cmbFirm.SelectedIndex))
            sdaShop.Fill(Ds_SprSite1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.CommandText = "SELECT fldAdr, fldEmail, fldIcoShop, fldKodFirm, fldKodShop, fldName, fldNote, fldOperator, fldPhone FROM tblSprShop WHERE fldKodFirm=@fldKodFirm ORDER BY fldName"
            sdaSQLShop.SelectCommand.Parameters.Clear()
            sdaSQLShop.SelectCommand.Parameters.AddWithValue("@fldKodFirm", Trim(arrFirm(cmbFirm.SelectedIndex)))
            sdaSQLShop.Fill(Ds_SprSite1, "tblSprShop")
        End If
        ' With no shops, adding, deleting and editing are all disabled, and the site list is
        ' emptied.
        If Ds_SprSite1.tblSprShop.Count > 0 Then
            For i As Integer = 0 To Ds_SprSite1.tblSprShop.Count - 1
                arrShop(i) = Ds_SprSite1.tblSprShop(i).fldKodShop
                cmbShop.Items.Add(Ds_SprSite1.tblSprShop(i).fldName)
            Next
            btnAdd.Enabled = True : btnDel.Enabled = True : cmbShop.Enabled = True
            ' Items were cleared above, so index 0 is a real change and raises
            ' cmbShop_SelectedValueChanged.
            cmbShop.SelectedIndex = 0
            lsv1.Enabled = True
            cont(True)
        Else
            lsv1.Enabled = False : btnAdd.Enabled = False : btnDel.Enabled = False
            cmbShop.Enabled = False
            cont(False)
            lsv1.Items.Clear()
        End If
    End Sub

    Private Sub cmbShop_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShop.SelectedValueChanged
        ' The list is emptied first, so items from the previous shop never mix with the new ones.
        lsv1.Items.Clear()
        If Ds_SiteSelect1.tblSite.Count > 0 Then
            update_site()
        End If
        Ds_SiteSelect1.tblSite.Clear()
        Ds_SprSite1.tblSite.Clear()
        If TypeOfVersion = "0" Then
            sdaSite.SelectCommand.Parameters("fldKodFirm").Value = Trim(arrFirm(cmbFirm.SelectedIndex))
            sdaSite.SelectCommand.Parameters("fldKodShop").Value = Trim(arrShop(cmbShop.SelectedIndex))
            sdaSite.Fill(Ds_SprSite1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.CommandText = "SELECT fldAdr, fldEmail, fldIconSite, fldKodBoss, fldKodFirm, fldKodShop, fldKodSite, fldNameSite, fldNote, fldOperator, fldPhone FROM tblSite WHERE fldKodFirm=@fldKodFirm AND fldKodShop=@fldKodShop ORDER BY fldNameSite"
            sdaSQLSite.SelectCommand.Parameters.Clear()
            sdaSQLSite.SelectCommand.Parameters.AddWithValue("@fldKodFirm", Trim(arrFirm(cmbFirm.SelectedIndex)))
            sdaSQLSite.SelectCommand.Parameters.AddWithValue("@fldKodShop", Trim(arrShop(cmbShop.SelectedIndex)))
            sdaSQLSite.Fill(Ds_SprSite1, "tblSite")
        End If
        Dim itm As ListViewItem
        For i As Integer = 0 To Ds_SprSite1.tblSite.Count - 1
            Dim s, ss, sss As String
            ss = Trim(Ds_SprSite1.tblSite(i).fldNameSite)
            sss = Trim(Ds_SprSite1.tblSite(i).fldPhone)
            s = Trim(Ds_SprSite1.tblSite(i).fldAdr)
            ' Builds "name, address, phone" and leaves out empty parts. Name "Stock", empty
            ' address and phone "123" give "Stock, 123".
            ss += IIf(Len(s) > 0, ", " + s, "")
            ss += IIf(Len(sss) > 0, ", " + sss, "")
            itm = New ListViewItem(ss, 0)
            ' The site key rides on the item. Selection, deletion and reload read it back from
            ' Tag.
            itm.Tag = Ds_SprSite1.tblSite(i).fldKodSite
            lsv1.Items.Add(itm)
        Next
        If Ds_SprSite1.tblSite.Count > 0 Then
            ' Selecting the first item raises lsv1_SelectedIndexChanged, which loads that row for
            ' editing.
            lsv1.Items(0).Selected = True
            cont(True)
        Else
            cont(False)
        End If
    End Sub
    ''' <summary>
    ''' Shown when delete is pressed with no list item selected.
    ''' </summary>
    Private Sub err()
        MsgBox(Me.s3, MsgBoxStyle.Exclamation, Me.s2)
    End Sub
    Private Sub CloseOnLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If cmbFirm.Items.Count > 0 Then
            ' Flushes the row being edited before the single-row dataset is reused for the new
            ' record.
            If Ds_SiteSelect1.tblSite.Count > 0 Then update_site()
            Ds_SiteSelect1.tblSite.Rows.Clear()
            Dim nr As DataRow = Ds_SiteSelect1.Tables("tblSite").NewRow

            ' Module_main.add_tmp receives the row and the key column name fldKodSite.
            Module_main.add_tmp(nr, "fldKodSite")

            ' Every text field starts as "?", so the list text built below is "?, ?, ?".
            nr.Item("fldNameSite") = Me.sx
            nr.Item("fldAdr") = Me.sx
            nr.Item("fldPhone") = Me.sx
            nr.Item("fldEmail") = Me.sx
            nr.Item("fldKodBoss") = Me.sx
            nr.Item("fldOperator") = user_fio
            nr.Item("fldNote") = Me.sx
            nr.Item("fldKodFirm") = arrFirm(cmbFirm.SelectedIndex)
            ' Add is enabled only when the shop list is not empty, so cmbShop.SelectedIndex is a
            ' valid index here.
            nr.Item("fldKodShop") = arrShop(cmbShop.SelectedIndex)
            Dim itm As ListViewItem
            Dim s, ss As String
            s = nr.Item("fldNameSite")
            ss = nr.Item("fldAdr")
            s += IIf(ss <> "", ", " + ss, "")
            ss = nr.Item("fldPhone")
            s += IIf(ss <> "", ", " + ss, "")
            ' Image 0 is pct1's picture.
            itm = New ListViewItem(s, 0)
            itm.Tag = nr.Item("fldKodSite")
            lsv1.Items.Add(itm)
            Module_main.add_Row(Ds_SiteSelect1, nr, "tblSite", "fldKodSite")
            ' Commits the new row's edit state before the adapter sees it.
            Me.BindingContext(Ds_SiteSelect1, "tblSite").EndCurrentEdit()
            ' The new row is written at once only with write access.
            If fff Then
                If TypeOfVersion = "0" Then
                    Module_main.update_table(Ds_SiteSelect1, sdaSelect, "tblSite", "fldKodSite", nr)
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLSelect.Update(Ds_SiteSelect1, "tblSite")
                End If
            End If
            ' The dataset is emptied. Selecting the item on the next line raises
            ' lsv1_SelectedIndexChanged, which loads the row again from the database by its key.
            Ds_SiteSelect1.Clear()
            itm.Selected = True
            lsv1.EnsureVisible(itm.Index)
            lsv1.Select()
            cont(True)
        End If
    End Sub
    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If lsv1.SelectedItems.Count > 0 Then
            ' Deletion goes ahead only when no workplace (tblSprPlace) and no person
            ' (tblSprPeople) references the site, checked in that order.
            If MsgBox(Me.s8, MsgBoxStyle.OKCancel + MsgBoxStyle.Question, Me.s9) = MsgBoxResult.Ok Then
                If TypeOfVersion = "0" Then
                    scmSelectPlace.Parameters("fldKodFirm").Value = Trim(arrFirm(cmbFirm.SelectedIndex))
                    scmSelectPlace.Parameters("fldKodShop").Value = Trim(arrShop(cmbShop.SelectedIndex))
                    scmSelectPlace.Parameters("fldKodSite").Value = lsv1.SelectedItems(0).Tag
                    If scmSelectPlace.Connection.State = ConnectionState.Closed Then scmSelectPlace.Connection.Open()
                    ' ExecuteScalar gives Nothing when no row matches, and Len of Nothing is 0, so
                    ' zero means "no workplaces".
                    If Len(scmSelectPlace.ExecuteScalar) = 0 Then
                        scmSelectPeople.Parameters("fldKodFirm").Value = Trim(arrFirm(cmbFirm.SelectedIndex))
                        scmSelectPeople.Parameters("fldKodShop").Value = Trim(arrShop(cmbShop.SelectedIndex))
                        scmSelectPeople.Parameters("fldKodSite").Value = lsv1.SelectedItems(0).Tag
                        If scmSelectPeople.Connection.State = ConnectionState.Closed Then scmSelectPeople.Connection.Open()
                        If Len(scmSelectPeople.ExecuteScalar) = 0 Then
                            Dim ind As Integer = lsv1.SelectedItems(0).Index
                            ' Ds_SiteSelect1 holds only the selected site, loaded by
                            ' lsv1_SelectedIndexChanged, so the binding position picks that row.
                            ' update_site then writes the deletion.
                            Ds_SiteSelect1.tblSite(Me.BindingContext(Ds_SiteSelect1, "tblSite").Position).Delete()
                            update_site()
                            lsv1.SelectedItems(0).Remove()
                            ' Keeps the selection at the same index, or at the new last item. With
                            ' 3 items, deleting index 2 leaves 2 items, and index 1 gets selected.
                            If ind <= lsv1.Items.Count - 1 Then
                                lsv1.Items(ind).Selected = True
                            Else
                                If lsv1.Items.Count > 0 Then lsv1.Items(lsv1.Items.Count - 1).Selected = True
                            End If
                            lsv1.Select()
                            If lsv1.Items.Count = 0 Then
                                cont(False)
                            End If
                        Else
                            MsgBox(Me.s5, MsgBoxStyle.Exclamation, Me.s2)
                        End If
                    Else
                        MsgBox(Me.s6, MsgBoxStyle.Exclamation, Me.s2)
                    End If
                    lsv1.Select()
                End If
                If TypeOfVersion = "1" Then
                    ' The SqlClient path builds both check commands per click and disposes them.
                    ' odc1 is closed after the checks.
                    Dim scm8 As New SqlClient.SqlCommand("SELECT * FROM tblSprPlace WHERE fldKodFirm=@fldKodFirm AND fldKodShop=@fldKodShop AND fldKodSite=@fldKodSite ", odc1)
                    scm8.Parameters.AddWithValue("@fldKodFirm", Trim(arrFirm(cmbFirm.SelectedIndex)))
                    scm8.Parameters.AddWithValue("@fldKodShop", Trim(arrShop(cmbShop.SelectedIndex)))
                    ' Appending "" turns a Nothing tag into an empty string parameter value.
                    scm8.Parameters.AddWithValue("@fldKodSite", lsv1.SelectedItems(0).Tag & "")
                    If scm8.Connection.State = ConnectionState.Closed Then scm8.Connection.Open()
                    Dim n8 As Integer = Len(scm8.ExecuteScalar)
                    scm8.Dispose()
                    If n8 = 0 Then
                        Dim scm9 As New SqlClient.SqlCommand("SELECT * FROM tblSprPeople WHERE fldKodFirm=@fldKodFirm AND fldKodShop=@fldKodShop AND fldKodSite=@fldKodSite ", odc1)
                        scm9.Parameters.AddWithValue("@fldKodFirm", Trim(arrFirm(cmbFirm.SelectedIndex)))
                        scm9.Parameters.AddWithValue("@fldKodShop", Trim(arrShop(cmbShop.SelectedIndex)))
                        scm9.Parameters.AddWithValue("@fldKodSite", lsv1.SelectedItems(0).Tag & "")
                        If scm9.Connection.State = ConnectionState.Closed Then scm9.Connection.Open()
                        Dim n9 As Integer = Len(scm9.ExecuteScalar)
                        scm9.Dispose()
                        If n9 = 0 Then
                            Dim ind As Integer = lsv1.SelectedItems(0).Index
                            Ds_SiteSelect1.tblSite(Me.BindingContext(Ds_SiteSelect1, "tblSite").Position).Delete()
                            update_site()
                            lsv1.SelectedItems(0).Remove()
                            If ind <= lsv1.Items.Count - 1 Then
                                lsv1.Items(ind).Selected = True
                            Else
                                If lsv1.Items.Count > 0 Then lsv1.Items(lsv1.Items.Count - 1).Selected = True
                            End If
                            lsv1.Select()
                            If lsv1.Items.Count = 0 Then
                                cont(False)
                            End If
                        Else
                            MsgBox(Me.s5, MsgBoxStyle.Exclamation, Me.s2)
                        End If
                    Else
                        MsgBox(Me.s6, MsgBoxStyle.Exclamation, Me.s2)
                    End If
                    ' Closes the shared connection opened for the checks, whichever branch ran.
                    odc1.Close()
                    lsv1.Select()
                End If

            End If
        Else
            err()
        End If
    End Sub
    ''' <summary>
    ''' Lets the user pick an icon for the selected site in frmIcon and stores it in fldIconSite as
    ''' icon file bytes.
    ''' </summary>
    Private Sub btnImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        If lsv1.SelectedItems.Count > 0 Then
            Dim frm As New frmIcon
            frm.ShowDialog(Me)
            If enable_select Then
                Dim ind As Integer = lsv1.SelectedItems(0).ImageIndex
                Dim pict_bytes() As Byte
                ' The image goes through a temporary .ico file to get its bytes. The Finally block
                ' deletes that file even when reading fails.
                Dim tf As String = System.IO.Path.GetTempFileName
                selected_image.Save(tf, System.Drawing.Imaging.ImageFormat.Icon)

                Dim fs As New FileStream(tf, FileMode.OpenOrCreate, FileAccess.Read)
                Try
                    ' The buffer is sized to the saved icon file, so the row gets exactly its bytes.
                    ReDim pict_bytes(CInt(fs.Length) - 1)
                    fs.Read(pict_bytes, 0, fs.Length)
                    Ds_SiteSelect1.tblSite(Me.BindingContext(Ds_SiteSelect1, "tblSite").Position).fldIconSite = pict_bytes
                Finally
                    fs.Close()
                    System.IO.File.Delete(tf)
                End Try
                ' Writes the new icon bytes to the database right away.
                update_site()
                il.Images.Add(selected_image)
                ' The new image was appended, so its index is Count - 1. For example, after pct1's
                ' image and one earlier icon, the new icon gets index 2.
                lsv1.SelectedItems(0).ImageIndex = il.Images.Count - 1
                lsv1.Refresh()
                lsv1.Select()
            End If
            ' Reset so the next dialog starts with nothing chosen.
            enable_select = False
            frm.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Enables or disables the five detail text boxes together.
    ''' </summary>
    Private Sub cont(ByVal l As Boolean)

        txtName.Enabled = l : txtAdr.Enabled = l : txtPhone.Enabled = l
        txtKodBoss.Enabled = l : txtNote.Enabled = l

    End Sub

    ''' <summary>
    ''' Saves the single row held in Ds_SiteSelect1. Callers run it before clearing that dataset or
    ''' closing the form, so edits are not lost.
    ''' </summary>
    Private Sub update_site()
        ' Commits the pending edit on the bound row. Without this, the last typed value would not
        ' be part of the row when Update runs.
        Me.BindingContext(Ds_SiteSelect1, "tblSite").EndCurrentEdit()
        ' Writes happen only with write access on tblSite.
        If fff Then
            If TypeOfVersion = "0" Then
                ' Module_main.update_table gets the dataset, the designer adapter, the table name
                ' and the key column.
                Module_main.update_table(Ds_SiteSelect1, sdaSelect, "tblSite", "fldKodSite")
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSelect.Update(Ds_SiteSelect1, "tblSite")
            End If
        End If

    End Sub
    Private Sub frmSprSite_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Saves the edited row whenever the form closes.
        update_site()
    End Sub
    ''' <summary>
    ''' A new selection loads that site into Ds_SiteSelect1. When the selection becomes empty, the
    ''' row last shown (cur_index) is saved, reloaded, and its list text refreshed. Moving from item
    ''' A to item B raises the empty case first, which saves A, and then loads B.
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        If lsv1.SelectedItems.Count > 0 Then
            Ds_SiteSelect1.Clear()
            If TypeOfVersion = "0" Then
                sdaSelect.SelectCommand.Parameters("fldKodFirm").Value = arrFirm(cmbFirm.SelectedIndex)
                sdaSelect.SelectCommand.Parameters("fldKodShop").Value = arrShop(cmbShop.SelectedIndex)
                sdaSelect.SelectCommand.Parameters("fldKodSite").Value = lsv1.SelectedItems(0).Tag
                sdaSelect.Fill(Ds_SiteSelect1)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSelect.SelectCommand.CommandText = "SELECT fldAdr, fldEmail, fldIconSite, fldKodBoss, fldKodFirm, fldKodShop, fldKodSite, fldNameSite, fldNote, fldOperator, fldPhone FROM tblSite WHERE fldKodFirm=@fldKodFirm AND fldKodShop=@fldKodShop AND fldKodSite=@fldKodSite "
                sdaSQLSelect.SelectCommand.Parameters.Clear()
                sdaSQLSelect.SelectCommand.Parameters.AddWithValue("@fldKodFirm", arrFirm(cmbFirm.SelectedIndex) & "")
                sdaSQLSelect.SelectCommand.Parameters.AddWithValue("@fldKodShop", arrShop(cmbShop.SelectedIndex) & "")
                sdaSQLSelect.SelectCommand.Parameters.AddWithValue("@fldKodSite", lsv1.SelectedItems(0).Tag & "")
                sdaSQLSelect.Fill(Ds_SiteSelect1, "tblSite")
            End If
            ' No row under the shown key means the list is out of date, so the user is told to
            ' refresh and the form closes.
            If Ds_SiteSelect1.tblSite.Count = 0 Then
                MsgBox(Me.s4, MsgBoxStyle.Exclamation, Me.s2)
                Me.Close()
            End If
            ' Remembered so the empty-selection branch knows which item was left.
            cur_index = lsv1.SelectedItems.Item(0).Index
        Else
            ' Saves the row that was being edited before the reload below.
            If Ds_SiteSelect1.tblSite.Count > 0 Then update_site()
            Ds_SiteSelect1.Clear()
            If TypeOfVersion = "0" Then
                sdaSelect.SelectCommand.Parameters("fldKodFirm").Value = arrFirm(cmbFirm.SelectedIndex)
                sdaSelect.SelectCommand.Parameters("fldKodShop").Value = arrShop(cmbShop.SelectedIndex)
                sdaSelect.SelectCommand.Parameters("fldKodSite").Value = lsv1.Items(cur_index).Tag
                sdaSelect.Fill(Ds_SiteSelect1)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSelect.SelectCommand.CommandText = "SELECT fldAdr, fldEmail, fldIconSite, fldKodBoss, fldKodFirm, fldKodShop, fldKodSite, fldNameSite, fldNote, fldOperator, fldPhone FROM tblSite WHERE fldKodFirm=@fldKodFirm AND fldKodShop=@fldKodShop AND fldKodSite=@fldKodSite "
                sdaSQLSelect.SelectCommand.Parameters.Clear()
                sdaSQLSelect.SelectCommand.Parameters.AddWithValue("@fldKodFirm", arrFirm(cmbFirm.SelectedIndex) & "")
                sdaSQLSelect.SelectCommand.Parameters.AddWithValue("@fldKodShop", arrShop(cmbShop.SelectedIndex) & "")
                sdaSQLSelect.SelectCommand.Parameters.AddWithValue("@fldKodSite", lsv1.Items(cur_index).Tag & "")
                sdaSQLSelect.Fill(Ds_SiteSelect1, "tblSite")
            End If
            ' Rebuilds the list text from the saved values, so edits to name, address or phone
            ' appear in the list. Empty parts are left out, as in cmbShop_SelectedValueChanged.
            If Ds_SiteSelect1.tblSite.Count > 0 Then
                Dim s1, s2, s3 As String
                s1 = Trim(Ds_SiteSelect1.tblSite(0).fldNameSite)
                s2 = Trim(Ds_SiteSelect1.tblSite(0).fldAdr)
                s3 = Trim(Ds_SiteSelect1.tblSite(0).fldPhone)
                s1 += IIf(s2 <> "", ", " + s2, "")
                s1 += IIf(s3 <> "", ", " + s3, "")
                lsv1.Items(cur_index).Text = s1
            End If

        End If
    End Sub
End Class
