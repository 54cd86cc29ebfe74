' Edits the list of service kinds in a grid bound to Ds_SprService1.tblSprService, with text boxes
' for name and note. init_comp loads the table through the designer adapter sdaSprService, or
' through a SqlClient adapter built from the same select text when TypeOfVersion is "1". The fff
' flag from Access decides whether the edit buttons show and whether changes are written back.
' Add, delete and save end in update_table or update_tbl, which push the bound table to the store
' it was loaded from.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Public Class frmSprService
	Inherits parent
#Region " Windows Form Designer generated code "

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		init_comp()
	End Sub

#End Region


	''' <summary>
	''' The messages start in Russian and are replaced with English ones in init_comp when Lang is
	''' "2".
	''' </summary>
	Dim s1 As String = "Этот вид обслуживания используется."
	Dim s2 As String = "Удаление невозможно ..."
	Dim s3 As String = "В базе не может быть меньше одной записи."
	Dim s6 As String = "Внимание ..."
	Dim s7 As String = "Вы действительно хотите удалить запись."
	''' <summary>
	''' Set once from Access; when False the edit buttons are hidden and update_tbl writes nothing.
	''' </summary>
	Dim fff As Boolean
	Private odc1 As SqlClient.SqlConnection
	Private sdaSQL As SqlClient.SqlDataAdapter
	''' <summary>
	''' Kept in a field so the builder stays attached to sdaSQL and supplies the insert, update and
	''' delete commands that sdaSQL.Update needs.
	''' </summary>
	Private cb1 As SqlClient.SqlCommandBuilder
	Private Sub init_comp()
		fff = Access("tblSprService")
		btnAdd.Visible = fff
		btnSave.Visible = fff
		btnDel.Visible = fff
		btnCancel.Visible = fff
		txtName.Text = EmptyString
		txtNote.Text = EmptyString
		AddHandler txtName.Leave, AddressOf RefrTxt
		AddHandler txtNote.Leave, AddressOf RefrTxt

		If Lang = "2" Then
			s1 = "This kind of service is used."
			s2 = "The expelling is impossible ..."
			s3 = "In base there can not be less than one record."
			s6 = "Attention ..."
			s7 = "The record will be removed. Are you sure?"
			Me.Text = "Kinds of service"
			GroupBox2.Text = " Detail "
			Label1.Text = "Name"
			Label5.Text = "Note"
			DataGridTextBoxColumn1.HeaderText = "Name"
			DataGrid1.CaptionText = "Kinds of service"
			ToolTip1.SetToolTip(btnAdd, "Add record")
			ToolTip1.SetToolTip(btnDel, "Delete record")
			ToolTip1.SetToolTip(btnSave, "OK")
			ToolTip1.SetToolTip(btnCancel, "Cancel")
		End If

		odc.ConnectionString = S_Con
		' The dataset is emptied before either fill, so loaded rows are not merged with any
		' already present.
		Ds_SprService1.Clear()
		If TypeOfVersion = "0" Then
			sdaSprService.Fill(Ds_SprService1)
		End If
		If TypeOfVersion = "1" Then
			odc1 = New SqlClient.SqlConnection(S_Con1)
			' Reuses the select text of sdaSprService, so both modes load the same columns, but
			' over S_Con1.
			sdaSQL = New SqlClient.SqlDataAdapter(sdaSprService.SelectCommand.CommandText, odc1)
			cb1 = New SqlClient.SqlCommandBuilder(sdaSQL)
			sdaSQL.Fill(Ds_SprService1, "tblSprService")
		End If

	End Sub
	Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
		' AddNew then EndCurrentEdit commits the blank row so Position points at it; add_tmp and
		' fldOperator then fill it and the second EndCurrentEdit commits those values.
		Me.BindingContext(Ds_SprService1, "tblSprService").AddNew()
		Me.BindingContext(Ds_SprService1, "tblSprService").EndCurrentEdit()
		add_tmp(Ds_SprService1.tblSprService.Item(Me.BindingContext(Ds_SprService1, "tblSprService").Position), "fldKodService")
		Ds_SprService1.tblSprService.Item(Me.BindingContext(Ds_SprService1, "tblSprService").Position).fldOperator = user_fio
		Me.BindingContext(Ds_SprService1, "tblSprService").EndCurrentEdit()
		' Only version "0" saves at once; in version "1" the new row stays pending until
		' update_tbl runs from save or delete.
		If fff Then
			If TypeOfVersion = "0" Then
				update_table(Ds_SprService1, sdaSprService, "tblSprService", "fldKodService", Ds_SprService1.tblSprService.Item(Me.BindingContext(Ds_SprService1, "tblSprService").Position))
			End If
		End If
	End Sub

	Private Sub btnDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDel.Click
		' With a single row left, only the s3 message is shown and nothing is deleted.
		If Ds_SprService1.tblSprService.Count > 1 Then
			If MsgBox(s7, MsgBoxStyle.Question + MsgBoxStyle.OKCancel, s6) = MsgBoxResult.OK Then
				If TypeOfVersion = "0" Then
					scm.Parameters("fldKodService").Value = CType(Me.BindingContext(Ds_SprService1, "tblSprService").Current, DataRowView)("fldKodService")
					If scm.Connection.State = ConnectionState.Closed Then scm.Connection.Open()
					' Nothing means the query returned no row, so the code is unused; any returned
					' value, even DBNull, blocks the delete.
					If scm.ExecuteScalar Is Nothing Then
						CType(Me.BindingContext(Ds_SprService1, "tblSprService").Current, DataRowView).Delete()
						update_tbl()
					Else
						MsgBox(s1, MsgBoxStyle.Exclamation, s2)
					End If
				End If
				If TypeOfVersion = "1" Then
					' Looks up history rows for the current fldKodService; the connection is
					' closed and the command disposed before the result is tested.
					Dim dat As New SqlClient.SqlCommand("SELECT fldKodHistory FROM tblHistoryService WHERE fldKodService=@fldKodService ", odc1)
					dat.Parameters.AddWithValue("@fldKodService", CType(Me.BindingContext(Ds_SprService1, "tblSprService").Current, DataRowView)("fldKodService"))
					If dat.Connection.State = ConnectionState.Closed Then dat.Connection.Open()
					Dim res As Object = dat.ExecuteScalar
					dat.Connection.Close()
					dat.Dispose()
					If res Is Nothing Then
						CType(Me.BindingContext(Ds_SprService1, "tblSprService").Current, DataRowView).Delete()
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

	Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
		' Stamps the current row's operator before saving; the form closes whether or not fff
		' allowed the write.
		Ds_SprService1.tblSprService.Item(Me.BindingContext(Ds_SprService1, "tblSprService").Position).fldOperator = user_fio
		update_tbl()
		Me.Close()
	End Sub

	Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
		Me.Close()
	End Sub
	Private Sub update_tbl()
		' Commits pending grid or text box edits into the DataTable before the adapter reads it.
		Me.BindingContext(Ds_SprService1, "tblSprService").EndCurrentEdit()
		If fff Then
			If TypeOfVersion = "0" Then
				update_table(Ds_SprService1, sdaSprService, "tblSprService", "fldKodService")
			End If
			If TypeOfVersion = "1" Then
				sdaSQL.Update(Ds_SprService1, "tblSprService")
			End If
		End If
	End Sub
End Class
