' Keeps the driver records of tblSprDriver in a bound grid with detail fields, and lets the user
' add, delete and save them. The constructor calls init_comp, which reads the permission flag,
' switches the captions to English when Lang is "2", and fills the dataset through one of two
' paths chosen by TypeOfVersion. On "0" it uses the designer adapter sdaSprDriver. On "1" it
' builds a SqlDataAdapter and command builder on its own connection. Every write goes through
' update_tbl or update_table and happens only when fff is set.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class frmSprDriver
    Inherits parent

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Dim s1 As String = "Эта характеристика используется."
    Dim s2 As String = "Удаление невозможно ..."
    Dim s3 As String = "В базе не может быть меньше одной записи."
    Dim s6 As String = "Внимание ..."
    Dim s7 As String = "Вы действительно хотите удалить запись."
    Dim odc1 As SqlConnection
    Dim sdaSQL As SqlDataAdapter
    Dim cb1 As SqlCommandBuilder
    ''' <summary>
    ''' Holds the result of Access for this table; it hides all four edit buttons and gates every
    ''' write to the database.
    ''' </summary>
    Dim fff As Boolean

    Private Sub init_comp()
        fff = Access("tblSprDriver")
        btnAdd.Visible = fff
        btnDel.Visible = fff
        btnCancel.Visible = fff
        btnSave.Visible = fff
        txtNote.Text = EmptyString
        AddHandler txtName.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt
        If Lang = "2" Then
            s1 = "This characteristic is used."
            s2 = "The expelling is impossible ..."
            s3 = "In base there can not be less than one record."
            s6 = "Attention ..."
            s7 = "The record will be removed. Are you sure?"
            DataGrid1.CaptionText = "Drivers"
            Me.Text = "The characteristics of drivers"
            Label1.Text = "Name"
            Label5.Text = "Note"
            GroupBox2.Text = " Detail "
            DataGridTextBoxColumn1.HeaderText = "Name"
            ToolTip1.SetToolTip(btnAdd, "Add record")
            ToolTip1.SetToolTip(btnDel, "Delete record")
            ToolTip1.SetToolTip(btnSave, "Ok")
            ToolTip1.SetToolTip(btnCancel, "Cancel")
        End If
        odc.ConnectionString = S_Con
        If TypeOfVersion = "0" Then sdaSprDriver.Fill(Ds_SprDriver1)
        If TypeOfVersion = "1" Then
            odc1 = New SqlConnection(S_Con1)
            ' Reuses the designer adapter's select text, so both paths load the same columns; the
            ' command builder derives the insert, update and delete commands that sdaSQL.Update in
            ' update_tbl needs.
            sdaSQL = New SqlDataAdapter(sdaSprDriver.SelectCommand.CommandText, odc1)
            cb1 = New SqlCommandBuilder(sdaSQL)
            sdaSQL.Fill(Ds_SprDriver1, "tblSprDriver")
        End If
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Me.BindingContext(Ds_SprDriver1, "tblSprDriver").AddNew()
        ' Committing the blank row right away makes Position point at it, so add_tmp and the
        ' operator stamp below act on the new row.
        Me.BindingContext(Ds_SprDriver1, "tblSprDriver").EndCurrentEdit()
        add_tmp(Ds_SprDriver1.tblSprDriver(Me.BindingContext(Ds_SprDriver1, "tblSprDriver").Position), "fldKodDriver")
        Ds_SprDriver1.tblSprDriver(Me.BindingContext(Ds_SprDriver1, "tblSprDriver").Position).fldOperator = user_fio

        Me.BindingContext(Ds_SprDriver1, "tblSprDriver").EndCurrentEdit()
        ' On the "0" path the new row is saved at once; on "1" it stays pending until update_tbl
        ' runs from save or delete.
        If fff AndAlso TypeOfVersion = "0" Then
            update_table(Ds_SprDriver1, sdaSprDriver, "tblSprDriver", "fldKodDriver", Ds_SprDriver1.tblSprDriver(Me.BindingContext(Ds_SprDriver1, "tblSprDriver").Position))
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' The last remaining row can never be deleted; with Count equal to 1 the s3 message is
        ' shown instead.
        If Ds_SprDriver1.tblSprDriver.Count > 1 Then
            If MsgBox(s7, MsgBoxStyle.OKCancel + MsgBoxStyle.Question, s6) = MsgBoxResult.OK Then
                Dim drv As DataRowView = CType(Me.BindingContext(Ds_SprDriver1, "tblSprDriver").Current, DataRowView)
                If TypeOfVersion = "0" Then
                    scm.Parameters("fldKodDriver").Value = drv("fldKodDriver")
                    If scm.Connection.State = ConnectionState.Closed Then scm.Connection.Open()
                    ' ExecuteScalar returns Nothing when the query finds no rows, so any other
                    ' result means the driver is still referenced and the row is kept.
                    If scm.ExecuteScalar Is Nothing Then
                        drv.Row.Delete()
                        update_tbl()
                    Else
                        MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                    End If
                End If
                If TypeOfVersion = "1" Then
                    Dim scm As New SqlCommand("SELECT * FROM tblDevice WHERE fldKodDriver=@fldKodDriver", odc1)
                    scm.Parameters.AddWithValue("@fldKodDriver", drv("fldKodDriver"))
                    If scm.Connection.State = ConnectionState.Closed Then scm.Connection.Open()
                    Dim res As Object
                    ' Finally closes odc1 and disposes the command even if the query throws,
                    ' leaving the connection closed for the adapter's later Update.
                    Try
                        res = scm.ExecuteScalar
                    Finally
                        odc1.Close()
                        scm.Dispose()
                    End Try
                    If res Is Nothing Then
                        drv.Row.Delete()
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
        ' Stamps the current row with user_fio before writing, then closes the form.
        Ds_SprDriver1.tblSprDriver(Me.BindingContext(Ds_SprDriver1, "tblSprDriver").Position).fldOperator = user_fio
        update_tbl()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without calling update_tbl, so pending changes on the "1" path are not written.
        Me.Close()
    End Sub
    Private Sub update_tbl()
        ' Ending the edit moves values typed into the bound controls into the row, so the adapter
        ' sees them as changes.
        Me.BindingContext(Ds_SprDriver1, "tblSprDriver").EndCurrentEdit()
        If fff AndAlso TypeOfVersion = "0" Then
            update_table(Ds_SprDriver1, sdaSprDriver, "tblSprDriver", "fldKodDriver")
        End If
        If fff AndAlso TypeOfVersion = "1" Then
            sdaSQL.Update(Ds_SprDriver1, "tblSprDriver")
        End If
    End Sub
End Class
