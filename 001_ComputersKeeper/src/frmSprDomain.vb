' Runs a form for editing the domain list held in Ds_SprDomain1. The data is loaded either by
' sdaDomain (TypeOfVersion "0") or by a SqlDataAdapter with a command builder over S_Con1
' (TypeOfVersion "1"). Access("tblDomain") sets fff, which both shows the edit buttons and gates
' every database write. Add, save and delete act on the row at the binding position and finish
' through update_tbl.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class frmSprDomain
	
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		
		'Add any initialization after the InitializeComponent() call
		init_comp()
	End Sub
	
	''' <summary>
	''' These default messages are replaced by the English texts in init_comp when Lang is "2".
	''' </summary>
	Private s1 As String = "В базе есть места с таким доменом."
	Private s2 As String = "Запись не может быть удалена ..."
	Private s3 As String = "Число записей в справочнике не может быть меньше одной."
	Private s6 As String = "Внимание ..."
	Private s7 As String = "Вы действительно хотите удалить запись."
	
	''' <summary>
	''' Set once from Access("tblDomain"). When it is False the buttons are hidden and update_tbl
	''' writes nothing.
	''' </summary>
	Private fff As Boolean
	
	Dim odc1 As System.Data.SqlClient.SqlConnection
	Dim sdaSQL As System.Data.SqlClient.SqlDataAdapter
	Dim cb1 As System.Data.SqlClient.SqlCommandBuilder
	
	''' <summary>
	''' Runs from the constructor after InitializeComponent, so every control it touches already
	''' exists.
	''' </summary>
	Private Sub init_comp()
		Me.TextBox1.Text = EmptyString
		Me.TextBox4.Text = EmptyString
		Me.TextBox5.Text = EmptyString
		Me.TextBox3.Text = EmptyString
		
		AddHandler TextBox1.Leave, AddressOf RefrTxt
		AddHandler TextBox4.Leave, AddressOf RefrTxt
		AddHandler TextBox5.Leave, AddressOf RefrTxt
		AddHandler TextBox3.Leave, AddressOf RefrTxt
		
		If Lang = "2" Then
			s1 = "In base there are workplaces with such domain."
			s2 = "The record can not be removed ..."
			s3 = "The number of records in the directory can not be less than one."
			s6 = "Attention ..."
			s7 = "The record will be removed. Are you sure?"
			
			Me.Text = "List of domains"
			Me.GroupBox1.Text = "Detail"
			Me.Label1.Text = "Name"
			Me.lbl1.Text = "Administrator"
			Me.Label5.Text = "Controller of the domain"
			Me.Label3.Text = "Note"
			Me.DataGridTextBoxColumn1.HeaderText = "Name"
			Me.DataGrid1.CaptionText = "Domains"
			
			Me.ToolTip1.SetToolTip(btnSave, "Ok")
			Me.ToolTip1.SetToolTip(btnCancel, "Cancel")
			Me.ToolTip1.SetToolTip(btnAdd, "Add record")
			Me.ToolTip1.SetToolTip(btnDel, "Delete record")
		End If
		fff = Access("tblDomain")
		
		btnAdd.Visible = fff
		btnDel.Visible = fff
		btnCancel.Visible = fff
		btnDel.Visible = fff
		btnSave.Visible = fff
		
		' odc gets S_Con before sdaDomain fills the dataset in version "0".
		odc.ConnectionString = S_Con
		Ds_SprDomain1.Clear()
		
		If TypeOfVersion = "0" Then
			Me.sdaDomain.Fill(Ds_SprDomain1)
		End If
		
		If TypeOfVersion = "1" Then
			odc1 = New SqlClient.SqlConnection(S_Con1)
			
			' Reuses the select text of sdaDomain. The command builder derives insert, update and
			' delete commands from it, which sdaSQL.Update in update_tbl needs.
			sdaSQL = New SqlClient.SqlDataAdapter(Me.sdaDomain.SelectCommand.CommandText, odc1)
			cb1 = New SqlClient.SqlCommandBuilder(sdaSQL)
			
			sdaSQL.Fill(Ds_SprDomain1, "tblDomain")
		End If
	End Sub
	
	Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
		' Stamps the current row with user_fio before the save, then the form closes.
		Ds_SprDomain1.tblDomain.Item(BindingContext(Ds_SprDomain1, "tblDomain").Position).fldOperator = user_fio
		update_tbl()
		Close()
	End Sub
	
	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		Close()
	End Sub
	
	Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
		' EndCurrentEdit commits the new row into tblDomain, so Position can locate it for add_tmp
		' and the operator stamp.
		Me.BindingContext(Ds_SprDomain1, "tblDomain").AddNew()
		Me.BindingContext(Ds_SprDomain1, "tblDomain").EndCurrentEdit()
		
		add_tmp(Ds_SprDomain1.tblDomain(BindingContext(Ds_SprDomain1, "tblDomain").Position), "fldKodDomain")
		Ds_SprDomain1.tblDomain(BindingContext(Ds_SprDomain1, "tblDomain").Position).fldOperator = user_fio
		
		Me.BindingContext(Ds_SprDomain1, "tblDomain").EndCurrentEdit()
		
		' Only version "0" writes the new row at once. In version "1" it stays in the dataset
		' until a later update_tbl.
		If fff = True AndAlso TypeOfVersion = "0" Then update_table(Ds_SprDomain1, sdaDomain, "tblDomain", "fldKodDomain", Ds_SprDomain1.tblDomain(BindingContext(Ds_SprDomain1, "tblDomain").Position))
	End Sub
	
	Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
		' With one row left, delete is refused with s3, so the list never becomes empty.
		If Ds_SprDomain1.tblDomain.Count > 1 Then
			If MsgBox(s7, MsgBoxStyle.Question + MsgBoxStyle.OKCancel, s6) = MsgBoxResult.OK Then
				If TypeOfVersion = "0" Then
					' A non-Nothing scalar from scm means the domain is still referenced, and the
					' row is kept.
					scm.Parameters("fldKodDomain").Value = Ds_SprDomain1.tblDomain(BindingContext(Ds_SprDomain1, "tblDomain").Position).fldKodDomain
					If scm.Connection.State = ConnectionState.Closed Then scm.Connection.Open()
					If scm.ExecuteScalar Is Nothing Then
						Ds_SprDomain1.tblDomain(BindingContext(Ds_SprDomain1, "tblDomain").Position).Delete()
						update_tbl()
					Else
						MsgBox(s1, MsgBoxStyle.Exclamation, s2)
					End If
				End If
				If TypeOfVersion = "1" Then
					Dim s5 As New SqlClient.SqlCommand("SELECT * FROM tblSprPlace WHERE fldKodDomain = @fldKodDomain", odc1)
					s5.Parameters.AddWithValue("@fldKodDomain", Ds_SprDomain1.tblDomain(BindingContext(Ds_SprDomain1, "tblDomain").Position).fldKodDomain)
					If s5.Connection.State = ConnectionState.Closed Then s5.Connection.Open()
					' ExecuteScalar returns Nothing when no tblSprPlace row has this key. Only
					' then is the row deleted and saved.
					If s5.ExecuteScalar Is Nothing Then
						Ds_SprDomain1.tblDomain(BindingContext(Ds_SprDomain1, "tblDomain").Position).Delete()
						update_tbl()
					Else
						MsgBox(s1, MsgBoxStyle.Exclamation, s2)
					End If
					' odc1 stays open through update_tbl and is closed only after the check and
					' save.
					s5.Connection.Close()
				End If
			End If
		Else
			MsgBox(s3, MsgBoxStyle.Exclamation, s2)
		End If
	End Sub
	
	''' <summary>
	''' Ends the pending binding edit first, so an edit still in the text boxes is included in the
	''' write.
	''' </summary>
	Private Sub update_tbl()
		Me.BindingContext(Ds_SprDomain1, "tblDomain").EndCurrentEdit()
		If fff = True AndAlso TypeOfVersion = "0" Then update_table(Ds_SprDomain1, sdaDomain, "tblDomain", "fldKodDomain")
		If fff = True AndAlso TypeOfVersion = "1" Then sdaSQL.Update(Ds_SprDomain1, "tblDomain")
	End Sub
End Class
