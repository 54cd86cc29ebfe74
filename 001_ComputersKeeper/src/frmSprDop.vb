' Maintains the list of additions in the tblSprDop table of Ds_SprDop1, with the form's controls
' bound through its BindingContext. The constructor sets permissions and language, then fills the
' data set. TypeOfVersion chooses the adapter: sdaDop for "0", or a SqlClient adapter built at
' runtime for "1". Add, delete and save all act on the row at the current binding position and
' write back through update_table or update_tbl. Delete first checks, by a lookup keyed on
' fldKodAdd, that the addition is not in use.
Option Strict Off
Option Explicit On 
Imports System.Data.SqlClient
Imports system.Data.OleDb
Public Class frmSprDop
    Inherits parent
    ''' <summary>
    ''' Message texts for the delete checks; init_comp replaces them with English ones when Lang is
    ''' "2".
    ''' </summary>
    Dim s1 As String = "Это дополнение используется."
    Dim s2 As String = "Удаление невозможно ..."
    Dim s3 As String = "В базе не может быть меньше одной записи."
    Dim s6 As String = "Внимание ..."
    Dim s7 As String = "Вы действительно хотите удалить запись."
    ''' <summary>
    ''' Result of Access for tblSprDop; it hides the edit buttons and gates every database write in
    ''' btnAdd_Click and update_tbl.
    ''' </summary>
    Dim fff As Boolean
    ''' <summary>
    ''' These three are created only when TypeOfVersion is "1", so they stay Nothing in version "0".
    ''' </summary>
    Dim odc1 As SqlConnection
    Dim sdaSQL As SqlDataAdapter
    Dim cb1 As SqlCommandBuilder
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub
    Private Sub init_comp()
        fff = Access("tblSprDop")
        btnAdd.Visible = fff
        btnDel.Visible = fff
        btnSave.Visible = fff
        btnCancel.Visible = fff
        txtName.Text = EmptyString
        txtNote.Text = EmptyString
        AddHandler txtName.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt

        'Языковые установки
        If Lang = "2" Then
            s1 = "This addition is used."
            s2 = "The expelling is impossible ..."
            s3 = "In base there can not be less than one record."
            s6 = "Attention ..."
            s7 = "The record will be removed. Are you sure?"
            Me.Text = "The list of additions"
            GroupBox2.Text = " Detail "
            Label1.Text = "Name"
            Label5.Text = "Note"
            DataGridTextBoxColumn1.HeaderText = "Name"
            DataGrid1.CaptionText = "Additions"

            ToolTip1.SetToolTip(Me.btnAdd, "Add record")
            ToolTip1.SetToolTip(Me.btnDel, "Delete record")
            ToolTip1.SetToolTip(Me.btnSave, "Ok")
            ToolTip1.SetToolTip(Me.btnCancel, "Cancel")
        End If

        ' Version "1" reuses sdaDop's select text but runs it over a new connection, and the
        ' command builder derives the insert, update and delete commands that sdaSQL.Update needs
        ' later.
        odc.ConnectionString = S_Con
        If TypeOfVersion = "0" Then sdaDop.Fill(Ds_SprDop1)
        If TypeOfVersion = "1" Then
            odc1 = New SqlConnection(S_Con1)
            sdaSQL = New SqlDataAdapter(sdaDop.SelectCommand.CommandText, odc1)
            cb1 = New SqlCommandBuilder(sdaSQL)
            sdaSQL.Fill(Ds_SprDop1, "tblSprDop")
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' The first EndCurrentEdit commits the new row into tblSprDop so that Position indexes it
        ' before add_tmp and the operator name are written; the second commits those values.
        Me.BindingContext(Ds_SprDop1, "tblSprDop").AddNew()
        Me.BindingContext(Ds_SprDop1, "tblSprDop").EndCurrentEdit()
        add_tmp(Ds_SprDop1.tblSprDop(Me.BindingContext(Ds_SprDop1, "tblSprDop").Position), "fldKodAdd")
        Ds_SprDop1.tblSprDop(Me.BindingContext(Ds_SprDop1, "tblSprDop").Position).fldOperator = user_fio
        Me.BindingContext(Ds_SprDop1, "tblSprDop").EndCurrentEdit()
        ' Only version "0" writes the new row at once; in version "1" it reaches the database when
        ' update_tbl runs from Save or after a delete.
        If fff Then
            If TypeOfVersion = "0" Then update_table(Ds_SprDop1, sdaDop, "tblSprDop", "fldKodAdd", Ds_SprDop1.tblSprDop(Me.BindingContext(Ds_SprDop1, "tblSprDop").Position))
        End If
    End Sub

    Private Sub update_tbl()
        ' Commits any pending edit from the bound text boxes to the row, otherwise the adapter
        ' would not see it.
        Me.BindingContext(Ds_SprDop1, "tblSprDop").EndCurrentEdit()
        If fff Then
            If TypeOfVersion = "0" Then update_table(Ds_SprDop1, sdaDop, "tblSprDop", "fldKodAdd")
            If TypeOfVersion = "1" Then sdaSQL.Update(Ds_SprDop1, "tblSprDop")
        End If

    End Sub
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' At least one addition must remain, so with one row left the delete is refused with s3.
        If Ds_SprDop1.tblSprDop.Count > 1 Then
            If MsgBox(s7, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s6) = MsgBoxResult.OK Then
                If TypeOfVersion = "0" Then
                    scm.Parameters("fldKodAdd").Value = Ds_SprDop1.tblSprDop(Me.BindingContext(Ds_SprDop1, "tblSprDop").Position).fldKodAdd
                    If scm.Connection.State = ConnectionState.Closed Then scm.Connection.Open()
                    ' ExecuteScalar returns Nothing when the lookup finds no rows, so the code is
                    ' unused and the row may be deleted; any result blocks the delete with s1.
                    If (scm.ExecuteScalar Is Nothing) Then
                        Ds_SprDop1.tblSprDop(Me.BindingContext(Ds_SprDop1, "tblSprDop").Position).Delete()
                        update_tbl()
                    Else
                        MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                    End If
                End If
                If TypeOfVersion = "1" Then
                    Dim cm1 As SqlClient.SqlCommand
                    ' Same usage check for version "1", against tblDevice on odc1; the connection
                    ' is closed again before update_tbl, since the adapter opens a closed
                    ' connection itself.
                    cm1 = New SqlClient.SqlCommand("SELECT * FROM tblDevice WHERE fldKodAdd=@fldKodAdd ", odc1)
                    cm1.Parameters.AddWithValue("@fldKodAdd", Ds_SprDop1.tblSprDop(Me.BindingContext(Ds_SprDop1, "tblSprDop").Position).fldKodAdd)
                    If cm1.Connection.State = ConnectionState.Closed Then cm1.Connection.Open()
                    Dim res1 As Object = cm1.ExecuteScalar
                    cm1.Connection.Close()
                    cm1.Dispose()
                    If (res1 Is Nothing) Then
                        Ds_SprDop1.tblSprDop(Me.BindingContext(Ds_SprDop1, "tblSprDop").Position).Delete()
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

    ''' <summary>
    ''' Closes without calling update_tbl, so pending edits are not written back here.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Stamps the current user on the current row before saving, then closes the form.
        Ds_SprDop1.tblSprDop(Me.BindingContext(Ds_SprDop1, "tblSprDop").Position).fldOperator = user_fio
        update_tbl()
        Me.Close()
    End Sub

End Class
