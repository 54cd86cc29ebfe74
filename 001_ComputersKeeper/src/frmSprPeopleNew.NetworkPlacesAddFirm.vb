Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frmSprPeopleNew
    Inherits parent


    ''' <summary>
    ''' Runs when the lsv1 selection changes. It reloads the chosen tblAddNet record, limited to the
    ''' employee or workplace of the selected trv1 node, into the network text boxes. A list row
    ''' whose record no longer exists is removed from the list.
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged

        Dim NodeT As MTr
        Dim Rez As Integer

        If Not trv1.SelectedNode Is Nothing Then
            NodeT = trv1.SelectedNode

            ' The employee branch and the workplace branch below test their codes separately. A
            ' node with both KodPeople and KodPlace other than "xxx" would run both queries, and
            ' the workplace result would be shown last.
            If NodeT.KodPeople <> "xxx" Then
                ' SelectedIndexChanged also fires when the selection is cleared, so the count is
                ' checked before SelectedItems(0) is read.
                If lsv1.SelectedItems.Count > 0 Then

                    Try
                        ' ds is shared by the whole form. Clearing it first means Rows(0) below
                        ' can only be the record just fetched. Any exception from Clear is
                        ' ignored.
                        ds.Clear()
                    Catch ex As Exception

                    End Try

                    ' TypeOfVersion "0" goes through the OleDb adapter daN and "1" through the
                    ' SqlClient adapter daSQLN. Both fill the same "tblAddNet" table in ds, so the
                    ' code after them is common.
                    If TypeOfVersion = "0" Then
                        ' The list item's Tag carries the fldKodAddNet key. Adding fldKodPeople
                        ' means a key owned by another employee returns no row and falls into the
                        ' removal branch.
                        daN.SelectCommand.CommandText = "select * from tblAddNet" & _
                            " where fldKodAddNet='" & lsv1.SelectedItems(0).Tag & "' and fldKodPeople='" & NodeT.KodPeople & "' "
                        daN.Fill(ds, "tblAddNet")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLN.SelectCommand.CommandText = "select * from tblAddNet" & _
                            " where fldKodAddNet='" & lsv1.SelectedItems(0).Tag & "' and fldKodPeople='" & NodeT.KodPeople & "' "
                        daSQLN.Fill(ds, "tblAddNet")
                    End If


                    If ds.Tables("tblAddNet").Rows.Count > 0 Then
                        ' dr is the form-level row, not a local. After this line it points at a
                        ' tblAddNet row.
                        dr = ds.Tables("tblAddNet").Rows(0)


                        ' The columns are copied into the boxes in the same order Button13_Click
                        ' writes them back and stores them in the list subitems.
                        txtIp.Text = loadText(dr, "fldIp")
                        txtM.Text = loadText(dr, "fldM")
                        txtSh.Text = loadText(dr, "fldSh")
                        txtDns1.Text = loadText(dr, "fldDns1")
                        txtDns2.Text = loadText(dr, "fldDns2")
                        txtMac.Text = loadText(dr, "fldMac")
                        txtPar.Text = loadText(dr, "fldPar")
                        txtDopI.Text = loadText(dr, "fldDopI")

                    Else
                        ' With no matching row, every box is blanked so no values from the
                        ' previous record stay on screen.
                        txtIp.Text = EmptyString
                        txtM.Text = EmptyString
                        txtSh.Text = EmptyString
                        txtDns1.Text = EmptyString
                        txtDns2.Text = EmptyString
                        txtMac.Text = EmptyString
                        txtPar.Text = EmptyString
                        txtDopI.Text = EmptyString
                        ' The index is saved before Remove so the selection can move to the item
                        ' that takes its place. Removing index 2 of 4 leaves 3 items, and 2 <= 2
                        ' selects the new item 2. Removing index 3 of 4 fails that test, so the
                        ' last item, index 2, is selected. Removing the only item selects nothing.
                        ' Selecting an item raises this event again, which loads that item.
                        Rez = lsv1.SelectedItems(0).Index
                        lsv1.SelectedItems(0).Remove()
                        If Rez <= lsv1.Items.Count - 1 Then
                            lsv1.Items(Rez).Selected = True
                        ElseIf lsv1.Items.Count > 0 Then
                            lsv1.Items(lsv1.Items.Count - 1).Selected = True
                        End If

                    End If

                End If
            End If
            If NodeT.KodPlace <> "xxx" Then
                If lsv1.SelectedItems.Count > 0 Then

                    Try
                        ds.Clear()
                    Catch ex As Exception

                    End Try

                    If TypeOfVersion = "0" Then
                        daN.SelectCommand.CommandText = "select * from tblAddNet" & _
                            " where fldKodAddNet='" & lsv1.SelectedItems(0).Tag & "' and fldKodPlace='" & NodeT.KodPlace & "' "
                        daN.Fill(ds, "tblAddNet")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLN.SelectCommand.CommandText = "select * from tblAddNet" & _
                            " where fldKodAddNet='" & lsv1.SelectedItems(0).Tag & "' and fldKodPlace='" & NodeT.KodPlace & "' "
                        daSQLN.Fill(ds, "tblAddNet")
                    End If


                    If ds.Tables("tblAddNet").Rows.Count > 0 Then
                        dr = ds.Tables("tblAddNet").Rows(0)
                        txtIp.Text = loadText(dr, "fldIp")
                        txtM.Text = loadText(dr, "fldM")
                        txtSh.Text = loadText(dr, "fldSh")
                        txtDns1.Text = loadText(dr, "fldDns1")
                        txtDns2.Text = loadText(dr, "fldDns2")
                        txtMac.Text = loadText(dr, "fldMac")
                        txtPar.Text = loadText(dr, "fldPar")
                        txtDopI.Text = loadText(dr, "fldDopI")

                    Else
                        txtIp.Text = EmptyString
                        txtM.Text = EmptyString
                        txtSh.Text = EmptyString
                        txtDns1.Text = EmptyString
                        txtDns2.Text = EmptyString
                        txtMac.Text = EmptyString
                        txtPar.Text = EmptyString
                        txtDopI.Text = EmptyString
                        Rez = lsv1.SelectedItems(0).Index
                        lsv1.SelectedItems(0).Remove()
                        If Rez <= lsv1.Items.Count - 1 Then
                            lsv1.Items(Rez).Selected = True
                        ElseIf lsv1.Items.Count > 0 Then
                            lsv1.Items(lsv1.Items.Count - 1).Selected = True
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the text-box values back into the selected tblAddNet record after an OK/Cancel
    ''' prompt. It then copies the same values into the list item's subitems so the list matches the
    ''' database.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim NodeT As MTr
        Dim Rez As Integer
        Dim str As String = ""

        If Not trv1.SelectedNode Is Nothing Then
            If lsv1.SelectedItems.Count > 0 Then

                NodeT = trv1.SelectedNode
                ' str is the tail of the WHERE clause and starts with the quote that closes the
                ' fldKodAddNet literal. Tag "A1" with KodPlace "P5" gives "where fldKodAddNet='A1'
                ' and fldKodPlace='P5' ". If both codes are set, the place filter replaces the
                ' employee filter.
                If NodeT.KodPeople <> "xxx" Then
                    str = "' and fldKodPeople='" & NodeT.KodPeople & "' "
                End If
                If NodeT.KodPlace <> "xxx" Then
                    str = "' and fldKodPlace='" & NodeT.KodPlace & "' "
                End If

                If Not NodeT.KodPeople = "xxx" Or Not NodeT.KodPlace = "xxx" Then
                    ' This fill with key 'xxx' makes sure ds holds a tblAddNet table with its
                    ' columns. Whatever rows it loads are discarded by the ds.Clear that follows.
                    If TypeOfVersion = "0" Then
                        daN.SelectCommand.CommandText = "select * from tblAddNet" & _
                            " where fldKodAddNet='xxx' "
                        daN.Fill(ds, "tblAddNet")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLN.SelectCommand.CommandText = "select * from tblAddNet" & _
                            " where fldKodAddNet='xxx' "
                        daSQLN.Fill(ds, "tblAddNet")
                    End If
                    Try
                        ds.Clear()
                    Catch ex As Exception

                    End Try

                    If TypeOfVersion = "0" Then
                        daN.SelectCommand.CommandText = "select * from tblAddNet" & _
                            " where fldKodAddNet='" & lsv1.SelectedItems(0).Tag & str
                        daN.Fill(ds, "tblAddNet")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLN.SelectCommand.CommandText = "select * from tblAddNet" & _
                            " where fldKodAddNet='" & lsv1.SelectedItems(0).Tag & str
                        daSQLN.Fill(ds, "tblAddNet")
                    End If

                    If ds.Tables("tblAddNet").Rows.Count > 0 Then
                        ' Cancel leaves both the database and the list item unchanged.
                        If MsgBox("Вы хотите сохранить изменения?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                            dr = ds.Tables("tblAddNet").Rows(0)
                            dr.Item("fldIp") = txtIp.Text
                            dr.Item("fldM") = txtM.Text
                            dr.Item("fldSh") = txtSh.Text
                            dr.Item("fldDns1") = txtDns1.Text
                            dr.Item("fldDns2") = txtDns2.Text
                            dr.Item("fldMac") = txtMac.Text
                            dr.Item("fldPar") = txtPar.Text
                            dr.Item("fldDopI") = txtDopI.Text

                            If TypeOfVersion = "0" Then
                                ' The OleDb call passes an extra True before the final 1 that the
                                ' SqlClient call does not. Both name fldKodAddNet as the key
                                ' column.
                                update_table(ds, daN, "tblAddNet", "fldKodAddNet", dr, True, 1)
                            End If
                            If TypeOfVersion = "1" Then
                                update_table(ds, daSQLN, "tblAddNet", "fldKodAddNet", dr, 1)
                            End If

                            ' SubItems(0) is the item's own text, so indexes 0 to 7 map to Ip, M,
                            ' Sh, Dns1, Dns2, Mac, Par and DopI. The list columns must keep this
                            ' order.
                            With (lsv1.SelectedItems(0))
                                .SubItems(0).Text = txtIp.Text
                                .SubItems(1).Text = txtM.Text
                                .SubItems(2).Text = txtSh.Text
                                .SubItems(3).Text = txtDns1.Text
                                .SubItems(4).Text = txtDns2.Text
                                .SubItems(5).Text = txtMac.Text
                                .SubItems(6).Text = txtPar.Text
                                .SubItems(7).Text = txtDopI.Text
                            End With
                        End If
                    Else
                        ' The record vanished since it was listed, so the item is dropped and the
                        ' neighbouring item selected, as in lsv1_SelectedIndexChanged.
                        Rez = lsv1.SelectedItems(0).Index
                        lsv1.SelectedItems(0).Remove()
                        If Rez <= lsv1.Items.Count - 1 Then
                            lsv1.Items(Rez).Selected = True
                        ElseIf lsv1.Items.Count > 0 Then
                            lsv1.Items(lsv1.Items.Count - 1).Selected = True
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected tblAddNet record after confirmation, then removes its list item and
    ''' moves the selection.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim NodeT As MTr

        If Not trv1.SelectedNode Is Nothing Then
            If lsv1.SelectedItems.Count > 0 Then
                NodeT = trv1.SelectedNode
                If Not NodeT.KodPeople = "xxx" Or Not NodeT.KodPlace = "xxx" Then
                    If MsgBox("Запись будет удалена. " & "Вы уверены?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then

                        ' str is typed Object so the same late-bound CommandText, Connection and
                        ' ExecuteNonQuery calls work on either an OleDbCommand or a SqlCommand.
                        ' The select text given at construction is replaced before anything runs.
                        Dim str As Object = Nothing
                        Dim Rez As Integer

                        If TypeOfVersion = "0" Then
                            str = New OleDbCommand("select * from tblAddNet" & _
                                    " where fldKodAddNet='xxx' ", c)
                        End If
                        If TypeOfVersion = "1" Then
                            str = New SqlCommand("select * from tblAddNet" & _
                                    " where fldKodAddNet='xxx' ", cSQL)
                        End If

                        ' An item tagged "xxx" is neither deleted nor removed from the list.
                        If Not lsv1.SelectedItems(0).Tag = "xxx" Then
                            ' The delete matches fldKodAddNet alone, without the employee or
                            ' workplace filter used when loading.
                            str.CommandText = "delete  from tblAddNet" & " where fldKodAddNet='" & lsv1.SelectedItems(0).Tag & "' "
                            ' The connection is opened only when closed and is left open
                            ' afterwards.
                            If str.Connection.State = Data.ConnectionState.Closed Then str.Connection.Open()
                            str.ExecuteNonQuery()
                            Rez = lsv1.SelectedItems(0).Index
                            lsv1.SelectedItems(0).Remove()
                            If Rez <= lsv1.Items.Count - 1 Then
                                lsv1.Items(Rez).Selected = True
                            ElseIf lsv1.Items.Count > 0 Then
                                lsv1.Items(lsv1.Items.Count - 1).Selected = True
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' For an employee node, this sets the employee's tblSprPeople.fldKodPlace to 'xxx' and empties
    ''' trv2. The tblSprPlace record itself is not touched.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim NodeT As MTr

        If Not trv1.SelectedNode Is Nothing Then
            NodeT = trv1.SelectedNode
            If NodeT.KodPeople <> "xxx" Then
                ' Focusing trv2 comes before the check, and the prompt appears only if trv2 has a
                ' selected node.
                trv2.Select()
                If Not trv2.SelectedNode Is Nothing Then
                    If MsgBox("Вы хотите удалить запись?", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                        tblCommand("update tblSprPeople set fldKodPlace='xxx' where fldKodPeople='" & NodeT.KodPeople & "' ")
                        trv2.Nodes.Clear()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown
        ' The node under the pointer becomes the selected node for any mouse button, including a
        ' right-click, which a TreeView does not do by default. mySel2 keeps that node in a
        ' form-level field.
        mySel2 = trv2.GetNodeAt(e.X, e.Y)
        If Not mySel2 Is Nothing Then
            trv2.SelectedNode = mySel2
            trv2.Select()
        End If
    End Sub
    Private Sub trv3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv3.MouseDown
        ' Same as trv2_MouseDown, keeping the clicked node in mySel3.
        mySel3 = trv3.GetNodeAt(e.X, e.Y)
        If Not mySel3 Is Nothing Then
            trv3.SelectedNode = mySel3
            trv3.Select()
        End If
    End Sub

    ''' <summary>
    ''' Links a workplace to the selected employee. It opens frmShowPlace modally and reads
    ''' strKodPlace and enable_SelectPlace when the dialog returns. If a new place was chosen, it
    ''' inserts a tblAddPlace row and appends a node for that place to trv3.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim NodeT As MTr
        Dim OldPlace As String = ""

        If Not trv1.SelectedNode Is Nothing Then
            NodeT = trv1.SelectedNode
            If NodeT.KodPeople <> "xxx" Then
                ' The flag is cleared before the dialog. Only a True value after ShowDialog
                ' returns leads to an insert, and it is cleared again at the end.
                enable_SelectPlace = False
                trv3.Select()
                ' With nodes present, strKodPlace starts as the selected trv3 node's place and
                ' OldPlace remembers it. With an empty trv3, strKodPlace starts as "xxx" and
                ' OldPlace stays "".
                If trv3.GetNodeCount(True) > 0 Then
                    If Not trv3.SelectedNode Is Nothing Then
                        Dim MTrT As MTr
                        MTrT = trv3.SelectedNode
                        strKodPlace = MTrT.KodPlace
                        OldPlace = strKodPlace
                    End If
                Else
                    strKodPlace = "xxx"
                End If

                EnSeekPlace = False
                Dim FrmP As New frmShowPlace
                FrmP.ShowDialog(Me)

                If enable_SelectPlace Then
                    Dim ch As Boolean
                    ' Not binds looser than "=", so ch is True only when the chosen code is
                    ' neither "xxx" nor the starting place.
                    ch = Not strKodPlace = "xxx" And Not strKodPlace = OldPlace

                    ' tblCommand1 returning "" is treated as no existing link for this employee
                    ' and place, which prevents duplicates. VB's And does not short-circuit, so
                    ' this query runs even when ch is False.
                    If ch And tblCommand1("select * from tblAddPlace" & _
                    " where fldKodPeople='" & NodeT.KodPeople & "' and fldKodPlace='" & _
                    strKodPlace & "' ") = "" Then

                        Dim strKodAddPlace As String
                        Dim Node1 As MTr
                        Try
                            ds.Clear()
                        Catch ex As Exception

                        End Try
                        ' The fill with key 'xxx' creates tblAddPlace in ds so NewRow has its
                        ' columns. The ds.Clear after it empties any rows before the new row is
                        ' built.
                        If TypeOfVersion = "0" Then
                            da6.SelectCommand.CommandText = "select * from tblAddPlace" & _
                                " where fldKodAddPlace='xxx' "

                            da6.Fill(ds, "tblAddPlace")
                        End If
                        If TypeOfVersion = "1" Then
                            daSQL6.SelectCommand.CommandText = "select * from tblAddPlace" & _
                                " where fldKodAddPlace='xxx' "

                            daSQL6.Fill(ds, "tblAddPlace")
                        End If

                        Try
                            ds.Clear()
                        Catch ex As Exception

                        End Try
                        dr = ds.Tables("tblAddPlace").NewRow()
                        add_tmp(dr, "fldKodAddPlace")
                        dr.Item("fldKodPlace") = strKodPlace
                        dr.Item("fldKodPeople") = NodeT.KodPeople
                        add_Row(ds, dr, "tblAddPlace", "fldKodAddPlace")

                        If TypeOfVersion = "0" Then
                            update_table(ds, da6, "tblAddPlace", "fldKodAddPlace", dr, True, 1)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(ds, daSQL6, "tblAddPlace", "fldKodAddPlace", dr, 1)
                        End If




                        ' The key is read back after update_table, so the node is tagged with the
                        ' key as it stands after saving.
                        strKodAddPlace = dr.Item("fldKodAddPlace")
                        Node1 = New MTr
                        Try
                            ds.Clear()
                        Catch ex As Exception

                        End Try


                        ' The place's name and icon come from tblSprPlace, as in setPlace. Here,
                        ' though, Tag holds the tblAddPlace key rather than the place code, and
                        ' Button6_Click deletes by that Tag.
                        If TypeOfVersion = "0" Then
                            da5.SelectCommand.CommandText = "select * from tblSprPlace" & _
                                " where fldKodPlace='" & strKodPlace & "' "
                            da5.Fill(ds, "tblSprPlace")

                        End If
                        If TypeOfVersion = "1" Then
                            daSQL5.SelectCommand.CommandText = "select * from tblSprPlace" & _
                                " where fldKodPlace='" & strKodPlace & "' "
                            daSQL5.Fill(ds, "tblSprPlace")

                        End If

                        If ds.Tables("tblSprPlace").Rows.Count > 0 Then
                            dr = ds.Tables("tblSprPlace").Rows(0)

                            Node1.KodPlace = dr.Item("fldKodPlace")
                            Node1.SetString(dr)

                            Dim ms As IO.MemoryStream
                            ' fldIconPlace must hold image bytes. The image is appended to iml3,
                            ' and the node's indexes point at Count - 1, the image just added.
                            ms = New IO.MemoryStream(CType(dr.Item("fldIconPlace"), Byte()))
                            iml3.Images.Add(Image.FromStream(ms))

                            Node1.Tag = strKodAddPlace
                            Node1.ImageIndex = iml3.Images.Count - 1
                            Node1.SelectedImageIndex = iml3.Images.Count - 1

                            trv3.Nodes.Add(Node1)

                        End If
                    End If
                    enable_SelectPlace = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected trv3 link by deleting the tblAddPlace row whose key is the node's Tag,
    ''' then the node itself. The place record in tblSprPlace stays.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim NodeT As MTr

        If Not trv1.SelectedNode Is Nothing Then
            NodeT = trv1.SelectedNode
            If NodeT.KodPeople <> "xxx" Then
                trv3.Select()
                If Not trv3.SelectedNode Is Nothing Then
                    If MsgBox("Вы хотите удалить запись?", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                        tblCommand("delete from tblAddPlace" & _
                                   " where fldKodAddPlace='" & trv3.SelectedNode.Tag & "' ")
                        trv3.SelectedNode.Remove()
                        trv3.Select()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes menu visibility each time the menu opens. Later blocks override earlier ones, so
    ''' their order decides the result. Base values come from element 2 of the ArrGlF arrays.
    ''' </summary>
    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        If EnablePeople = False Then
            Me.MenuItem4.Visible = False
        Else
            Me.MenuItem4.Visible = ArrGlF4(2)
        End If

        If EnablePlace = False Then
            Me.MenuItem5.Visible = False
        Else
            Me.MenuItem5.Visible = ArrGlF5(2)
        End If

        Dim NodeT As MTr = Nothing
        If Not trv1.SelectedNode Is Nothing Then
            NodeT = trv1.SelectedNode
            Me.MenuItem2.Visible = ArrGlF2(2)

            ' A firm node with no children hides MenuItem3. Any other node takes MenuItem3 from
            ' ArrGlF3(2).
            If Not NodeT.KodFirm = "xxx" And NodeT.GetNodeCount(False) = 0 Then
                Me.MenuItem3.Visible = False
            Else
                Me.MenuItem3.Visible = ArrGlF3(2)
            End If
            If Not NodeT.KodFirm = "xxx" And NodeT.GetNodeCount(False) > 0 Then
                ' A firm node whose first child has no children of its own hides MenuItem4 and
                ' MenuItem5.
                If NodeT.Nodes.Item(0).GetNodeCount(False) = 0 Then
                    Me.MenuItem4.Visible = False
                    Me.MenuItem5.Visible = False
                End If
            End If

            If Not NodeT.KodShop = "xxx" And NodeT.GetNodeCount(False) = 0 Then
                Me.MenuItem4.Visible = False
                Me.MenuItem5.Visible = False
            End If
        End If
        ' A hidden MenuItem3 also hides MenuItem4 and MenuItem5, overriding the EnablePeople and
        ' EnablePlace results above.
        If Me.MenuItem3.Visible = False Then
            Me.MenuItem4.Visible = False
            Me.MenuItem5.Visible = False
        End If


        ' When no trv1 node is selected, MenuItem6, MenuItem7, MenuItem8 and MenuItem10 keep
        ' whatever visibility they had from the last popup.
        If Not NodeT Is Nothing Then
            If Not NodeT.KodPlace = "xxx" Or Not NodeT.KodPeople = "xxx" Then
                Me.MenuItem6.Visible = True
                Me.MenuItem8.Visible = True
                Me.MenuItem7.Visible = True
            Else
                Me.MenuItem6.Visible = False
                Me.MenuItem8.Visible = False
                Me.MenuItem7.Visible = False
            End If
        End If

        If Not NodeT Is Nothing Then
            If EnableDepot Then
                ' A depot node overrides everything above. It hides items 2 to 5 and 7, shows 6
                ' and 8, and takes item 1 from ArrGlF1(2).
                If Not NodeT.KodDepot = "xxx" Then
                    MenuItem2.Visible = False
                    MenuItem3.Visible = False
                    MenuItem4.Visible = False
                    MenuItem5.Visible = False
                    MenuItem7.Visible = False
                    MenuItem1.Visible = ArrGlF1(2)
                    MenuItem6.Visible = True
                    MenuItem8.Visible = True
                End If
                Me.MenuItem10.Visible = ArrGlF6(2)
            Else
                Me.MenuItem10.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates a blank firm record and stores pct1's current picture as its icon. It saves the
    ''' record, then adds the firm as a new trv1 node and selects it.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Try
            ds.Clear()
        Catch ex As Exception

        End Try
        ' ds.Clear removes rows but keeps tables, so ds.Tables(0) must already be the firm table,
        ' and NewRow takes its columns.
        Dim recordNew As DataRow = ds.Tables(0).NewRow()

        add_tmp(recordNew, "fldKodFirm")
        Dim TByte(1500) As Byte

        ' emptyDr fills the contact columns, and the lines below set the remaining text columns,
        ' so the new row has no unset values in these fields.
        emptyDr(recordNew)

        recordNew.Item("fldName") = EmptyString
        recordNew.Item("fldinn") = EmptyString
        recordNew.Item("fldOkpo") = EmptyString

        recordNew.Item("fldOKOHX") = EmptyString
        recordNew.Item("fldKpp") = EmptyString

        recordNew.Item("fldBank") = EmptyString
        recordNew.Item("fldRs") = EmptyString
        recordNew.Item("fldBik") = EmptyString
        recordNew.Item("fldKs") = EmptyString
        recordNew.Item("fldBux") = EmptyString

        recordNew.Item("fldRegDate") = Today
        recordNew.Item("fldCount") = 0

        recordNew.Item("fldNFile1") = EmptyString
        recordNew.Item("fldNFile2") = EmptyString

        Dim nf As String
        ' The image is written to a temporary file and read back to obtain its encoded bytes. The
        ' Finally block closes the stream and deletes the file even if reading fails.
        nf = IO.Path.GetTempFileName()

        Me.pct1.Image.Save(nf)
        Dim fs As IO.FileStream = New IO.FileStream(nf, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
        Try
            ' ReDim to Length - 1 gives exactly Length bytes. A 2048-byte file gives TByte(0 To
            ' 2047), replacing the initial 1501-byte array.
            ReDim TByte(CInt(fs.Length) - 1)
            fs.Read(TByte, 0, fs.Length)
            recordNew.Item("fldIconFirm") = TByte
        Finally
            fs.Close()
            IO.File.Delete(nf)
        End Try
        ' The icon is appended to iml, and the new node's image indexes point at Count - 1.
        iml.Images.Add(pct1.Image)

        add_Row1(ds, recordNew, 0, "fldKodFirm")

        If TypeOfVersion = "0" Then
            ' For tblSprFirm the OleDb call passes False where the tblAddNet and tblAddPlace saves
            ' pass True.
            update_table(ds, da1, "tblSprFirm", "fldKodFirm", recordNew, False, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, daSQL1, "tblSprFirm", "fldKodFirm", recordNew, 1)
        End If

        Dim NodeNew As MTr = New MTr
        ' The key is read after saving, so the node carries the value stored in the row.
        NodeNew.KodFirm = recordNew.Item("fldKodFirm")
        NodeNew.SetString(recordNew)

        NodeNew.ImageIndex = iml.Images.Count - 1
        NodeNew.SelectedImageIndex = iml.Images.Count - 1

        trv1.Nodes.Add(NodeNew)

        trv1.SelectedNode = NodeNew
        trv1.Select()
    End Sub

    ''' <summary>
    ''' Sets the firm's boss, fax, addresses, phone, note and email columns to EmptyString.
    ''' MenuItem1_Click relies on it when building a new firm row.
    ''' </summary>
    Private Sub emptyDr(ByRef dr As DataRow)
        dr.Item("fldKodBoss") = EmptyString

        dr.Item("fldFax") = EmptyString

        dr.Item("fldUAdr") = EmptyString
        dr.Item("fldPhone") = EmptyString

        dr.Item("fldNote") = EmptyString
        dr.Item("fldAdr") = EmptyString
        dr.Item("fldEmail") = EmptyString
    End Sub
End Class
