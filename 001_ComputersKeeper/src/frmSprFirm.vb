' Shows the organisations in tblSprFirm in a list view and lets the user edit, add and delete
' them. The constructor runs init_comp, which checks write access, switches the text to English
' when Lang is "2" and fills Ds_SprFirmMain1. The fill uses sdaSprFirm when TypeOfVersion is "0",
' or a SqlDataAdapter on S_Con1 when it is "1". It then adds one list item per row, with the row
' key in Tag. Selecting an item moves the BindingContext position for tblSprFirm to the matching
' row, and update_spr and upd save pending edits. Deletion is refused while tblSprShop or
' tblDevice rows still refer to the organisation.
Imports System.IO
Imports System.Data.Oledb
Imports System.Data.Sqlclient
Public Class frmSprFirm

    ''' <summary>
    ''' Holds a single image, taken from pct1 in init_image, so every list item uses image index 0.
    ''' </summary>
    Dim iml1 As ImageList
    ''' <summary>
    ''' Message and caption texts s1 to s8 are Russian by default; init_comp replaces all of them
    ''' with English when Lang is "2".
    ''' </summary>
    Dim s1 As String = "Организации"
    Dim s2 As String = "Вы не выбрали организацию."
    Dim s3 As String = "Ошибка ..."
    Dim s4 As String = "В организации есть подразделения," & vbCr & "удалите сначала их."
    Dim s5 As String = "Есть такой плательщик," & vbCr & "удалите сначала его."
    Dim s6 As String = "В базе не может быть меньше одной записи"
    Dim s7 As String = "Вы действительно хотите удалить запись."
    Dim s8 As String = "Внимание ..."
    ''' <summary>
    ''' Result of Access("tblSprFirm"); it hides the add and delete buttons and makes upd write
    ''' nothing when False.
    ''' </summary>
    Dim fff As Boolean
    ''' <summary>
    ''' These three are created only when TypeOfVersion is "1"; the command builder derives the
    ''' write commands sdaSQL.Update uses from its select text.
    ''' </summary>
    Dim odc1 As SqlClient.SqlConnection
    Dim sdaSQL As SqlClient.SqlDataAdapter
    Dim cb1 As SqlClient.SqlCommandBuilder

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Must follow InitializeComponent, because init_comp uses the designer's controls, dataset
        ' and adapter.
        init_comp()
    End Sub

    Private Sub init_comp()
        fff = Access("tblSprFirm")
        btnAdd.Visible = fff
        btnDel.Visible = fff

        txtName.Text = EmptyString
        txtAdr.Text = EmptyString
        txtPhone.Text = EmptyString
        txtEmail.Text = EmptyString
        txtNote.Text = EmptyString

        ' txtName's Leave event also runs txtName_Leave, so leaving it both calls RefrTxt and
        ' updates the list caption.
        AddHandler txtName.Leave, AddressOf RefrTxt
        AddHandler txtAdr.Leave, AddressOf RefrTxt
        AddHandler txtPhone.Leave, AddressOf RefrTxt
        AddHandler txtEmail.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt

        If Lang = "2" Then
            s1 = "Company"
            s2 = "You have not chosen company."
            s3 = "Mistake ..."
            s4 = "In company there are divisions," & vbCr & "delete at first them."
            s5 = "There is such payer," & vbCr & "Delete at first it."
            s6 = "In base there can not be less than one record"
            s8 = "Attention ..."
            s7 = "The record will be deleted. Are you sure?"


            Me.Text = "List of company"
            Me.GroupBox1.Text = " Detailed information "

            Me.Label1.Text = "Name"
            Me.Label2.Text = "Address"
            Me.Label3.Text = "Phone"
            Me.Label6.Text = "Note"

            Me.ToolTip1.SetToolTip(Me.btnAdd, "Add record")
            Me.ToolTip1.SetToolTip(Me.btnDel, "Delete record")

        End If


        odc.ConnectionString = S_Con
        Ds_SprFirmMain1.Clear()
        ' Any TypeOfVersion other than "0" or "1" leaves the dataset empty, so the list stays
        ' empty and the text boxes are disabled below.
        If TypeOfVersion = "0" Then
            sdaSprFirm.Fill(Ds_SprFirmMain1)
        End If
        If TypeOfVersion = "1" Then
            odc1 = New SqlClient.SqlConnection(S_Con1)
            ' Reuses sdaSprFirm's select text so both back ends load the same columns into the
            ' same table.
            sdaSQL = New SqlClient.SqlDataAdapter(sdaSprFirm.SelectCommand.CommandText, odc1)
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQL)
            sdaSQL.Fill(Ds_SprFirmMain1, "tblSprFirm")
        End If

        init_image()

        Me.lsv1.SmallImageList = Me.iml1
        Me.lsv1.View = View.Details

        ' The column is 1.5 times the list view's width, e.g. a 200 px list gives a 300 px column.
        lsv1.Columns.Add(s1, CInt(lsv1.Width * 1.5), HorizontalAlignment.Center)

        If Ds_SprFirmMain1.tblSprFirm.Count > 0 Then
            Dim i As Integer
            For i = 0 To Ds_SprFirmMain1.tblSprFirm.Count - 1
                ' Tag carries fldKodFirm, which lsv1_SelectedIndexChanged uses to find the row
                ' again.
                Dim lvi As New ListViewItem(Ds_SprFirmMain1.tblSprFirm(i).fldName, 0)
                lvi.Tag = Ds_SprFirmMain1.tblSprFirm(i).fldKodFirm
                lsv1.Items.Add(lvi)
            Next
            lsv1.Items(0).Selected = True
        Else
            disEnableControl()
        End If
        ' Cleared here and again after each frmIcon dialog; btnChange_Click applies an icon only
        ' when the dialog has set it True.
        enable_select = False
    End Sub

    Private Sub init_image()
        iml1 = New ImageList
        iml1.Images.Add(pct1.Image)
    End Sub

    Private Sub disEnableControl()
        control(False)
    End Sub

    Private Sub enableControl()
        control(True)
    End Sub

    ''' <summary>
    ''' Only the five text boxes are toggled; the add and delete buttons keep the visibility set
    ''' from fff.
    ''' </summary>
    Private Sub control(ByVal l As Boolean)
        txtName.Enabled = l
        txtAdr.Enabled = l
        txtPhone.Enabled = l
        txtEmail.Enabled = l
        txtNote.Enabled = l

    End Sub

    ''' <summary>
    ''' Stamps fldOperator with user_fio and commits the edit only when a text box was modified.
    ''' Then upd writes the row back.
    ''' </summary>
    Private Sub update_spr()
        If txtName.Modified Or txtAdr.Modified Or txtPhone.Modified Or txtEmail.Modified Or txtNote.Modified Then
            Ds_SprFirmMain1.tblSprFirm(Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").Position).fldOperator = user_fio
            Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").EndCurrentEdit()
            upd()
        End If
    End Sub

    Private Sub frmSprFirm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        update_spr()
    End Sub

    Private Sub msgErr()
        MsgBox(s2, MsgBoxStyle.Exclamation, s3)
    End Sub

    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        If Me.lsv1.SelectedItems.Count > 0 Then
            enableControl()
            ' Saving runs before the loop below moves Position, so pending edits go to the row
            ' that was current before the new selection.
            update_spr()
            Dim l As String = CStr(lsv1.SelectedItems(0).Tag)
            Dim i As Integer
            ' Linear search that sets Position on each row in turn and stops at the first key
            ' equal to the tag after trimming, e.g. "12 " matches "12". With no match, Position is
            ' left on the last row.
            For i = 0 To (Ds_SprFirmMain1.tblSprFirm.Count - 1)
                Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").Position = i
                If Trim(Ds_SprFirmMain1.tblSprFirm(Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").Position).fldKodFirm) = Trim(l) Then
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub txtName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.Leave
        ' Copies the edited name into the selected list item so the list matches the record.
        If Me.txtName.Modified Then
            If lsv1.SelectedItems.Count > 0 Then
                lsv1.SelectedItems(0).Text = Me.txtName.Text
            Else
                msgErr()
            End If
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' AddNew followed by EndCurrentEdit commits an empty row at once, so the row indexed by
        ' Position below is the new one.
        Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").AddNew()
        Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").EndCurrentEdit()
        add_tmp(Ds_SprFirmMain1.tblSprFirm(Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").Position), "fldKodFirm")
        Ds_SprFirmMain1.tblSprFirm(Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").Position).fldOperator = user_fio
        Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").EndCurrentEdit()
        ' iml1 holds one image, so Images.Count - 1 is 0, the same icon as the other items.
        Dim itm As New ListViewItem(Ds_SprFirmMain1.tblSprFirm(Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").Position).fldName, iml1.Images.Count - 1)
        itm.Tag = Ds_SprFirmMain1.tblSprFirm(Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").Position).fldKodFirm
        lsv1.Items.Add(itm)
        ' Only TypeOfVersion "0" writes the new row here. Under "1" it reaches the database at the
        ' next upd call.
        If fff = True Then
            If TypeOfVersion = "0" Then
                update_table(Ds_SprFirmMain1, sdaSprFirm, "tblSprFirm", "fldKodFirm", Ds_SprFirmMain1.tblSprFirm(Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").Position))
            End If
        End If
        ' Selecting the new item raises SelectedIndexChanged, which moves the binding to the row
        ' just added.
        itm.Selected = True
        lsv1.EnsureVisible(itm.Index)
        lsv1.Select()
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' The "0" branch rewrites scmSelect's text for the tblDevice check, so the original text
        ' is kept here and restored on exit.
        Dim tmp As String = scmSelect.CommandText
        If Ds_SprFirmMain1.tblSprFirm.Count > 0 Then
            ' At least two rows are required, so the last remaining organisation can never be
            ' deleted.
            If Ds_SprFirmMain1.tblSprFirm.Count > 1 Then
                If lsv1.SelectedItems.Count > 0 Then
                    If MsgBox(s7, MsgBoxStyle.OKCancel + MsgBoxStyle.Question, s8) = MsgBoxResult.Ok Then
                        If TypeOfVersion = "0" Then
                            ' Deletes the row at the current binding position, which the selection
                            ' handler keeps aligned with the selected list item.
                            scmSelect.Parameters("fldKodFirm").Value = Ds_SprFirmMain1.tblSprFirm(Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").Position).fldKodFirm
                            If scmSelect.Connection.State = ConnectionState.Closed Then scmSelect.Connection.Open()
                            ' ExecuteScalar returns Nothing when no row matches, and Len(Nothing)
                            ' is 0, so an empty result means no division refers to the
                            ' organisation.
                            If Len(scmSelect.ExecuteScalar) = 0 Then
                                ' The parameter value set above stays on the command, so the same
                                ' key is now checked against fldKodPayer.
                                scmSelect.CommandText = "SELECT * FROM tblDevice WHERE (fldKodPayer = ?)"
                                If scmSelect.Connection.State = ConnectionState.Closed Then scmSelect.Connection.Open()
                                If Len(scmSelect.ExecuteScalar) = 0 Then
                                    Ds_SprFirmMain1.tblSprFirm(Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").Position).Delete()
                                    Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").EndCurrentEdit()
                                    ' The deleted row is written back before the list item is
                                    ' removed.
                                    upd()
                                    Dim ii As Integer = lsv1.SelectedItems(0).Index
                                    lsv1.SelectedItems(0).Remove()
                                    ' Selects the item that moved into the removed slot, or the
                                    ' new last item, e.g. removing index 2 of 3 leaves 2 items and
                                    ' selects index 1.
                                    If ii <= lsv1.Items.Count - 1 Then
                                        lsv1.Items(ii).Selected = True
                                    Else
                                        If lsv1.Items.Count > 0 Then lsv1.Items(lsv1.Items.Count - 1).Selected = True
                                    End If
                                    lsv1.Select()
                                    If Ds_SprFirmMain1.tblSprFirm.Count = 0 Then disEnableControl()
                                Else
                                    MsgBox(s5, MsgBoxStyle.Exclamation, s3)
                                End If
                            Else
                                MsgBox(s4, MsgBoxStyle.Exclamation, s3)
                            End If
                        End If
                        If TypeOfVersion = "1" Then
                            ' Same two checks against SQL Server, with one named @kod parameter
                            ' shared by both queries; odc1 is closed when the branch ends.
                            Dim sqlcmd As New SqlClient.SqlCommand("SELECT * FROM tblSprShop WHERE fldKodFirm = @kod", odc1)
                            sqlcmd.Parameters.AddWithValue("@kod", Ds_SprFirmMain1.tblSprFirm(Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").Position).fldKodFirm)
                            If sqlcmd.Connection.State = ConnectionState.Closed Then sqlcmd.Connection.Open()
                            If Len(sqlcmd.ExecuteScalar) = 0 Then
                                sqlcmd.CommandText = "SELECT * FROM tblDevice WHERE fldKodPayer = @kod"
                                If sqlcmd.Connection.State = ConnectionState.Closed Then sqlcmd.Connection.Open()
                                If Len(sqlcmd.ExecuteScalar) = 0 Then
                                    Ds_SprFirmMain1.tblSprFirm(Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").Position).Delete()
                                    Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").EndCurrentEdit()
                                    ' This branch removes the item without selecting a neighbour.
                                    lsv1.SelectedItems(0).Remove()
                                    lsv1.Select()
                                    upd()
                                    If Ds_SprFirmMain1.tblSprFirm.Count = 0 Then disEnableControl()
                                Else
                                    MsgBox(s5, MsgBoxStyle.Exclamation, s3)

                                End If
                            Else
                                MsgBox(s4, MsgBoxStyle.Exclamation, s3)

                            End If
                            sqlcmd.Dispose()
                            odc1.Close()
                        End If
                    End If
                Else
                    msgErr()
                End If
            Else
                ' Shown when the table holds exactly one row.
                MsgBox(s6, MsgBoxStyle.Exclamation, s3)
            End If
        Else
            ' With an empty table there is nothing to edit, so the text boxes are disabled.
            disEnableControl()
        End If
        scmSelect.CommandText = tmp
    End Sub

    ''' <summary>
    ''' After the frmIcon dialog, reads icon bytes from the file f_Name. When f_Name is empty, it
    ''' reads them from selected_image saved as an icon to a temporary file. The bytes are stored in
    ''' fldIconFirm and loaded back into iml1.
    ''' </summary>
    Private Sub btnChange_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If lsv1.SelectedItems.Count > 0 Then
            Dim ind As Integer
            Dim f_form As New frmIcon
            f_form.ShowDialog(Me)
            If enable_select = True Then
                ' Every item uses index 0, so replacing this image changes the icon shown for all
                ' organisations.
                ind = lsv1.SelectedItems(0).ImageIndex
                Dim binary_image() As Byte
                Dim p As IO.FileStream
                Dim path_img As String = ""

                If f_Name = "" Then
                    path_img = System.IO.Path.GetTempFileName
                    selected_image.Save(path_img, System.Drawing.Imaging.ImageFormat.Icon)
                Else
                    path_img = f_Name
                End If

                p = New IO.FileStream(path_img, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                ' Sized to the file length, e.g. a 1150-byte file gives indices 0 to 1149, which
                ' the single Read then fills.
                ReDim binary_image(CInt(p.Length) - 1)
                p.Read(binary_image, 0, CInt(p.Length))
                Ds_SprFirmMain1.tblSprFirm(Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").Position).fldIconFirm = binary_image
                Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").EndCurrentEdit()
                upd()
                p.Close()
                ' Only the temporary file is deleted; a file the user chose is left in place.
                If f_Name = "" Then
                    System.IO.File.Delete(path_img)
                End If

                Dim ms As IO.MemoryStream
                ms = New IO.MemoryStream(Ds_SprFirmMain1.tblSprFirm(Me.BindingContext.Item(Ds_SprFirmMain1, "tblSprFirm").Position).fldIconFirm)

                iml1.Images.Item(ind) = System.Drawing.Image.FromStream(ms)

                lsv1.Refresh()

            End If
            ' Reset so the next dialog again starts from False.
            enable_select = False
        Else
            msgErr()
        End If
    End Sub

    ''' <summary>
    ''' Rows are written back only when the user has write access.
    ''' </summary>
    Private Sub upd()
        If fff = True Then
            ' Version "0" passes the dataset, adapter, table and key name to update_table. Version
            ' "1" uses the commands cb1 built for sdaSQL. Any other version writes nothing.
            If TypeOfVersion = "0" Then
                update_table(Ds_SprFirmMain1, sdaSprFirm, "tblSprFirm", "fldKodFirm")
            End If
            If TypeOfVersion = "1" Then
                sdaSQL.Update(Ds_SprFirmMain1, "tblSprFirm")
            End If
        End If
    End Sub

End Class
