''' <summary>
''' Maintains a lookup list of liquidation reasons, each a row with a name, a note and an operator
''' stamp, shown in a grid with bound detail fields. The constructor's init_comp reads the user's
''' access flag, localises the text and loads the table through one of two data paths chosen by
''' Module_main.TypeOfVersion: "0" uses the designer adapter and Module_main.update_table, "1"
''' builds its own SQL adapter. The add, delete and save buttons all edit the row current in the
''' BindingContext (via cur_row) and persist through update_tbl. Nothing is written back unless the
''' access flag is True.
''' </summary>
Public Class frmSprLiquidate

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

#Region " Data "
    Dim odc1 As SqlClient.SqlConnection
    Dim sdaSQL As SqlClient.SqlDataAdapter
    Dim cb1 As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' Message texts start in Russian and are replaced by English in init_comp when
    ''' Module_main.Lang is "2"; s1 to s3 serve the delete refusals, s6 and s7 the delete
    ''' confirmation.
    ''' </summary>
    Dim s1 As String = "Этот вид причин используется."
    Dim s2 As String = "Удаление невозможно ..."
    Dim s3 As String = "В базе не может быть меньше одной записи."
    Dim s6 As String = "Внимание ..."
    Dim s7 As String = "Вы действительно хотите удалить запись."
    ''' <summary>
    ''' Access flag from Module_main.Access; it hides the edit buttons and also gates every save, so
    ''' a user without access changes only the in-memory dataset.
    ''' </summary>
    Dim fff As Boolean

#End Region

#Region " Initialize componenet "

    Private Sub init_comp()
        Me.odc.ConnectionString = Module_main.S_Con

        fff = Module_main.Access("tblSprLiquidate")
        Me.btnAdd.Visible = fff
        Me.btnDel.Visible = fff
        Me.btnSave.Visible = fff
        Me.btnCancel.Visible = fff

        'Clear txtboxes 
        Me.txtName.Text = Module_main.EmptyString
        Me.txtNote.Text = Module_main.EmptyString

        ' Add empty func for txtBoxes
        AddHandler txtName.Leave, AddressOf Module_main.RefrTxt
        AddHandler txtNote.Leave, AddressOf Module_main.RefrTxt

        'Fill messages
        If Module_main.Lang = "2" Then
            s1 = "This kind of the reasons is used."
            s2 = "The expelling is impossible ..."
            s3 = "In base there can not be less than one record."
            s6 = "Attention ..."
            s7 = "The record will be removed. Are you sure?"

            Me.DataGrid1.CaptionText = "Reason of liquidation"
            Me.Text = "The list of the reasons of liquidation"
            Me.Label1.Text = "Name"
            Me.Label5.Text = "Note"
            Me.GroupBox2.Text = "Detail"
            Me.DataGridTextBoxColumn1.HeaderText = "Name"
            Me.ToolTip1.SetToolTip(Me.btnAdd, "Add record")
            Me.ToolTip1.SetToolTip(Me.btnDel, "Delete record")
            Me.ToolTip1.SetToolTip(Me.btnSave, "OK")
            Me.ToolTip1.SetToolTip(Me.btnCancel, "Cancel")
        End If

        If Module_main.TypeOfVersion = "0" Then
            Me.sdaSprLiquidate.Fill(Me.Ds_SprLiquidate1)
        End If

        If Module_main.TypeOfVersion = "1" Then
            ' Version "1" keeps its own connection and adapter in fields so update_tbl and the
            ' delete check can reuse them; the command builder generates the insert, update and
            ' delete commands that sdaSQL.Update needs.
            odc1 = New SqlClient.SqlConnection(Module_main.S_Con1)
            sdaSQL = New SqlClient.SqlDataAdapter(Me.sdaSprLiquidate.SelectCommand.CommandText, odc1)
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQL)
            sdaSQL.Fill(Me.Ds_SprLiquidate1, "tblSprliquidate")
        End If
    End Sub

#End Region

#Region " Button's click"

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Me.BindingContext(Me.Ds_SprLiquidate1, "tblSprliquidate").AddNew()
        ' Committing the new row first places it in the table, so indexing tblSprLiquidate by the
        ' binding Position reaches it for the key and operator assignments.
        Me.BindingContext(Me.Ds_SprLiquidate1, "tblSprliquidate").EndCurrentEdit()
        Module_main.add_tmp(Me.Ds_SprLiquidate1.tblSprLiquidate(Me.BindingContext(Me.Ds_SprLiquidate1, "tblSprliquidate").Position), "fldKodLiquidate")
        Me.Ds_SprLiquidate1.tblSprLiquidate(Me.BindingContext(Me.Ds_SprLiquidate1, "tblSprliquidate").Position).fldOperator = Module_main.user_fio
        Me.BindingContext(Me.Ds_SprLiquidate1, "tblSprliquidate").EndCurrentEdit()
        If fff = True Then
            ' Only version "0" saves the new row at once; under version "1" it waits for
            ' update_tbl.
            If Module_main.TypeOfVersion = "0" Then
                Module_main.update_table(Me.Ds_SprLiquidate1, Me.sdaSprLiquidate, "tblSprLiquidate", "fldKodLiquidate", Me.Ds_SprLiquidate1.tblSprLiquidate(Me.BindingContext(Me.Ds_SprLiquidate1, "tblSprliquidate").Position))
            End If
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' The table must keep at least one row, so with a Count of 1 or less the delete is refused
        ' with s3.
        If Me.Ds_SprLiquidate1.tblSprLiquidate.Count > 1 Then
            If MsgBox(s7, MsgBoxStyle.OKCancel + MsgBoxStyle.Question, s6) = MsgBoxResult.Ok Then
                If Module_main.TypeOfVersion = "0" Then
                    'Check using Kind in tbl Used
                    Me.scm.Parameters("fldKodLiquidate").Value = cur_row()("fldKodLiquidate")
                    If Me.scm.Connection.State = ConnectionState.Closed Then Me.scm.Connection.Open()
                    ' A Nothing result means the query found no row using this reason, so the row
                    ' may be deleted; any row found blocks the delete with s1.
                    If Me.scm.ExecuteScalar() Is Nothing Then
                        'In Device table object is not using - it is possible to delete
                        cur_row().Delete()
                        update_tbl()
                    Else
                        MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                    End If
                End If
                If Module_main.TypeOfVersion = "1" Then
                    Dim cmd1 As SqlClient.SqlCommand
                    cmd1 = New SqlClient.SqlCommand("SELECT * FROM tblDevice WHERE fldKodLiquidate=@fldKodLiquidate ", odc1)
                    cmd1.Parameters.AddWithValue("@fldKodLiquidate", cur_row()("fldKodLiquidate"))
                    If cmd1.Connection.State = ConnectionState.Closed Then cmd1.Connection.Open()
                    Dim used1 As Object
                    Try
                        used1 = cmd1.ExecuteScalar()
                    Finally
                        ' The connection is closed in Finally so that a failing query does not
                        ' leave odc1 open for later adapter calls.
                        cmd1.Connection.Close()
                        cmd1.Dispose()
                    End Try
                    If used1 Is Nothing Then
                        'In Device table object is not using - it is possible to delete
                        cur_row().Delete()
                        update_tbl()
                    Else
                        MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                    End If
                End If
            End If
        Else
            MsgBox(s3, MsgBoxStyle.Exclamation, s2)
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Stamps the current user before saving, so an edited row records who last changed it.
        cur_row()("fldOperator") = Module_main.user_fio
        update_tbl()
        Me.Close()
    End Sub

    Private Function cur_row() As DataRow
        ' Relies on the grid having a current row; the cast expects the bound list to hand out
        ' DataRowView items.
        Return CType(Me.BindingContext(Me.Ds_SprLiquidate1, "tblSprliquidate").Current, DataRowView).Row
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

#End Region

#Region " update "

    Private Sub update_tbl()
        ' Ending the edit pushes pending text box values into the DataRow; without it the adapter
        ' would save the row as it was before the edit.
        Me.BindingContext(Me.Ds_SprLiquidate1, "tblSprliquidate").EndCurrentEdit()
        If fff = True Then
            If Module_main.TypeOfVersion = "0" Then
                Module_main.update_table(Me.Ds_SprLiquidate1, Me.sdaSprLiquidate, "tblSprLiquidate", "fldKodLiquidate")
            End If
            If Module_main.TypeOfVersion = "1" Then
                sdaSQL.Update(Me.Ds_SprLiquidate1, "tblSprliquidate")
            End If
        End If
    End Sub

#End Region

End Class
