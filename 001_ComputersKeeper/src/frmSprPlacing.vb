''' <summary>
''' Shows the list of placing reasons in a grid with detail text boxes, and lets the user add,
''' delete, save or cancel. The constructor calls init_comp, which checks access, translates
''' captions when Lang is "2" and loads the table through one of two data paths chosen by
''' TypeOfVersion. The designer adapter sdaSprPlacing serves version "0". For version "1" a
''' SqlClient adapter is built that reuses the same select text. The button handlers edit the row at
''' the binding position and call update_tbl, which writes changes through whichever adapter belongs
''' to the current version.
''' </summary>
Public Class frmSprPlacing

    Private s1 As String = "Некоторые устройства используют эту причину."
    Private s2 As String = "Удаление невозможно ..."
    Private s3 As String = "Внимание ..."
    Private s4 As String = "В базе не может быть меньше одной записи."
    Private s7 As String = "Вы действительно хотите удалить запись."
    ''' <summary>
    ''' Result of the access check; it hides the editing buttons and gates every write in
    ''' btnAdd_Click and update_tbl.
    ''' </summary>
    Private fff As Boolean
    Dim odc1 As System.Data.SqlClient.SqlConnection
    Dim sdaSQL As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' The command builder generates insert, update and delete commands for sdaSQL from its select,
    ''' which sdaSQL.Update in update_tbl depends on.
    ''' </summary>
    Dim cb1 As SqlClient.SqlCommandBuilder

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Must follow InitializeComponent, because it touches controls and the dataset created
        ' there.
        init_comp()
        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub init_comp()
        fff = Module_main.Access("tblSprPlacing")
        btnAdd.Visible = fff
        btnDel.Visible = fff
        btnSave.Visible = fff
        btnCancel.Visible = fff

        'Инициализация текстовых полей
        Call Module_main.InitTxtBox(txtName)
        Call Module_main.InitTxtBox(txtNote)


        'Перевод на английский
        If Lang = "2" Then
            s1 = "Some devices use this reason."
            s2 = "The expelling is impossible ..."
            s3 = "Attention ..."
            s4 = "In base there can not be less than one record."
            s7 = "The record will be removed. Are you sure?"

            Me.Text = "The list of reasons of placing"
            GroupBox2.Text = " Detail "
            Label1.Text = "Name"
            Label3.Text = "Note"

            DataGridTextBoxColumn1.HeaderText = "The name of reason"
            DataGrid1.CaptionText = "Reason of placing"

            ToolTip1.SetToolTip(btnAdd, "Add record")
            ToolTip1.SetToolTip(btnDel, "Delete record")
            ToolTip1.SetToolTip(btnSave, "OK")
            ToolTip1.SetToolTip(btnCancel, "Cancel")
        End If

        odc.ConnectionString = S_Con
        ' Any TypeOfVersion other than "0" or "1" leaves the table unfilled.
        If TypeOfVersion = "0" Then
            sdaSprPlacing.Fill(Ds_SprPlacing1)
        End If
        If TypeOfVersion = "1" Then

            odc1 = New SqlClient.SqlConnection(S_Con1)
            sdaSQL = New SqlClient.SqlDataAdapter(sdaSprPlacing.SelectCommand.CommandText, odc1)
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQL)
            sdaSQL.Fill(Ds_SprPlacing1, "tblSprPlacing")
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Me.BindingContext(Ds_SprPlacing1, "tblSprPlacing").AddNew()
        ' Committing the new row makes Position point at it, so the typed table can be edited at
        ' that index below.
        Me.BindingContext(Ds_SprPlacing1, "tblSprPlacing").EndCurrentEdit()

        Call Module_main.add_tmp(Ds_SprPlacing1.tblSprPlacing.Item(Me.BindingContext(Ds_SprPlacing1, "tblSprPlacing").Position), "fldKodPlacing")
        Ds_SprPlacing1.tblSprPlacing.Item(Me.BindingContext(Ds_SprPlacing1, "tblSprPlacing").Position).fldOperator = user_fio
        Me.BindingContext(Ds_SprPlacing1, "tblSprPlacing").EndCurrentEdit()

        ' Only version "0" saves the new row at once; in version "1" it stays pending until Save
        ' or a delete calls update_tbl.
        If fff And TypeOfVersion = "0" Then
            Call Module_main.update_table(Ds_SprPlacing1, sdaSprPlacing, "tblSprPlacing", "fldKodPlacing", _
                        Ds_SprPlacing1.tblSprPlacing.Item(Me.BindingContext(Ds_SprPlacing1, "tblSprPlacing").Position))

        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' With only one row left, the delete is refused: a count of 1 shows the s4 message.
        If Ds_SprPlacing1.tblSprPlacing.Rows.Count > 1 Then
            If MsgBox(s7, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, s3) = MsgBoxResult.Ok Then

                If TypeOfVersion = "0" Then
                    ' ExecuteScalar returns Nothing when scm yields no rows, and only then is the
                    ' current row deleted.
                    scm.Parameters("fldKodPlacing").Value = CType(Me.BindingContext(Ds_SprPlacing1, "tblSprPlacing").Current, DataRowView)("fldKodPlacing")
                    If scm.Connection.State = ConnectionState.Closed Then scm.Connection.Open()
                    If scm.ExecuteScalar Is Nothing Then
                        CType(Me.BindingContext(Ds_SprPlacing1, "tblSprPlacing").Current, DataRowView).Delete()
                        Call update_tbl()
                    Else
                        MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                    End If
                End If
                If TypeOfVersion = "1" Then

                    ' Same reference check for version "1", run directly against tblDevice on
                    ' odc1.
                    Dim cmd As New SqlClient.SqlCommand("SELECT * FROM tblDevice WHERE fldKodPlacing=@fldKodPlacing ", odc1)
                    cmd.Parameters.AddWithValue("@fldKodPlacing", _
                    CType(Me.BindingContext(Ds_SprPlacing1, "tblSprPlacing").Current, DataRowView)("fldKodPlacing"))
                    If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
                    If cmd.ExecuteScalar Is Nothing Then
                        CType(Me.BindingContext(Ds_SprPlacing1, "tblSprPlacing").Current, DataRowView).Delete()
                        Call update_tbl()
                    Else
                        MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                    End If
                End If
            End If
        Else
            MsgBox(s4, MsgBoxStyle.Exclamation, s3)
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Stamps the operator on the current row so the save records who made the change.
        Ds_SprPlacing1.tblSprPlacing.Item(Me.BindingContext(Ds_SprPlacing1, "tblSprPlacing").Position).fldOperator = user_fio
        Call update_tbl()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without sending any update, so rows still pending in version "1" are not written
        ' here.
        Me.Close()
    End Sub
    Private Sub update_tbl()
        ' Commits edits still open in the bound text boxes; otherwise the last typed change would
        ' be missing from the update.
        Me.BindingContext(Ds_SprPlacing1, "tblSprPlacing").EndCurrentEdit()
        If fff And TypeOfVersion = "0" Then
            Call Module_main.update_table(Ds_SprPlacing1, sdaSprPlacing, "tblSprPlacing", "fldKodPlacing")
        End If
        If fff And TypeOfVersion = "1" Then
            sdaSQL.Update(Ds_SprPlacing1, "tblSprPlacing")
        End If
    End Sub
End Class
