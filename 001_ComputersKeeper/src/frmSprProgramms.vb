' A form for the software list, bound to Ds_Programms1, where users with write access add, delete
' and save records. init_comp sets the access flag, localizes texts and loads the table through
' the designer adapter (TypeOfVersion "0") or a runtime SqlDataAdapter on S_Con1 (TypeOfVersion
' "1"). Add, delete and save edit the row at the binding position, and update_tbl writes the
' changes back through the adapter for the active version.
Option Strict Off
Option Explicit On 
Imports System.Data.SqlClient

Public Class frmSprProgramms
    Inherits parent
    ''' <summary>
    ''' These message texts are used by btnDel_Click; init_comp swaps them for English ones when
    ''' Lang is "2".
    ''' </summary>
    Dim s1 As String = "Число записей в базе данных не может быть меньше одной."
    Dim s2 As String = "Удаление невозможно ..."
    Dim s3 As String = "Данная программа ипользуется на предприятии."
    Dim s6 As String = "Внимание ..."
    Dim s7 As String = "Вы действительно хотите удалить запись."

    ''' <summary>
    ''' Holds the Access result for tblSprProgramms; it hides all four edit buttons and gates every
    ''' database write in btnAdd_Click and update_tbl.
    ''' </summary>
    Dim fff As Boolean
    ''' <summary>
    ''' These three are created only when TypeOfVersion is "1"; without cb1 the sdaSQL.Update call
    ''' in update_tbl would have no insert, update or delete commands.
    ''' </summary>
    Dim odc1 As SqlConnection
    Dim sdaSQL As SqlDataAdapter
    Dim cb1 As SqlCommandBuilder

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' init_comp must follow InitializeComponent because it uses the controls, dataset and
        ' adapters created there.
        init_comp()
    End Sub

    Private Sub init_comp()
        fff = Access("tblSprProgramms")
        btnAdd.Visible = fff
        btnDel.Visible = fff
        btnSave.Visible = fff
        btnCancel.Visible = fff
        txtName.Text = EmptyString
        txtAdr.Text = EmptyString
        txtNote.Text = EmptyString
        txtFio.Text = EmptyString
        AddHandler txtName.Leave, AddressOf RefrTxt
        AddHandler txtAdr.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt
        AddHandler txtFio.Leave, AddressOf RefrTxt

        If Lang = "2" Then
            s1 = "The number of records in a database can not be less than one."
            s2 = "The removal is impossible ..."
            s3 = "The given program is at the company."
            s6 = "Attention ..."
            s7 = "The record will be removed. Are you sure?"
            GroupBox2.Text = "Detail"
            Label1.Text = "Name"
            Label2.Text = "Program builder"
            Label3.Text = "Registration key"
            Label5.Text = "Note"

            DataGridTextBoxColumn1.HeaderText = "Name"
            DataGrid1.CaptionText = "Software"

            Text = "List of the software"
            ToolTip1.SetToolTip(btnSave, "Ok")
            ToolTip1.SetToolTip(btnCancel, "Cancel")
            ToolTip1.SetToolTip(btnAdd, "Add record")
            ToolTip1.SetToolTip(btnDel, "Delete record")
        End If
        odc.ConnectionString = S_Con
        ' Clearing first keeps a refill from duplicating rows already in the dataset.
        Ds_Programms1.Clear()
        If TypeOfVersion = "0" Then
            sdaSprProgramms.Fill(Ds_Programms1)
        End If
        If TypeOfVersion = "1" Then
            odc1 = New SqlConnection(S_Con1)
            ' The runtime adapter reuses the designer adapter's select text, so both versions load
            ' the same columns.
            sdaSQL = New SqlDataAdapter(sdaSprProgramms.SelectCommand.CommandText, odc1)
            cb1 = New SqlCommandBuilder(sdaSQL)
            sdaSQL.Fill(Ds_Programms1, "tblSprProgramms")
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The current user is stamped on the row before saving, and the form closes whatever the
        ' write does.
        Ds_Programms1.tblSprProgramms(BindingContext(Ds_Programms1, "tblSprProgramms").Position).fldOperator = user_fio
        update_tbl()
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        BindingContext(Ds_Programms1, "tblSprProgramms").AddNew()
        ' Committing the blank row moves Position onto it, so the following lines address the new
        ' record.
        BindingContext(Ds_Programms1, "tblSprProgramms").EndCurrentEdit()
        add_tmp(Ds_Programms1.tblSprProgramms(BindingContext(Ds_Programms1, "tblSprProgramms").Position), "fldKodProgramm")
        Ds_Programms1.tblSprProgramms(BindingContext(Ds_Programms1, "tblSprProgramms").Position).fldOperator = user_fio
        BindingContext(Ds_Programms1, "tblSprProgramms").EndCurrentEdit()
        ' Only version "0" writes the new row at once; in version "1" it waits for update_tbl.
        If fff = True Then
            If TypeOfVersion = "0" Then
                update_table(Ds_Programms1, sdaSprProgramms, "tblSprProgramms", "fldKodProgramm", Ds_Programms1.tblSprProgramms(BindingContext(Ds_Programms1, "tblSprProgramms").Position))
            End If
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' At least one record must remain: with one row left, s1 is shown and nothing is deleted.
        If Ds_Programms1.tblSprProgramms.Count > 1 Then
            ' Style 1 + 32 is OK/Cancel with a question icon; only OK, which returns 1, continues.
            If MsgBox(s7, 1 + 32, s6) = 1 Then
                If TypeOfVersion = "0" Then
                    scm.Parameters("fldKodProgramm").Value = CType(BindingContext(Ds_Programms1, "tblSprProgramms").Current, DataRowView)("fldKodProgramm")
                    If scm.Connection.State = ConnectionState.Closed Then
                        scm.Connection.Open()
                    End If
                    ' ExecuteScalar returns Nothing when the lookup finds no row, meaning the
                    ' program is unused and can be deleted; any value blocks deletion with s3.
                    If IsNothing(scm.ExecuteScalar) = True Then
                        CType(BindingContext(Ds_Programms1, "tblSprProgramms").Current, DataRowView).Delete()
                        update_tbl()
                    Else
                        MsgBox(s3, MsgBoxStyle.Exclamation, s2)
                    End If
                End If
                If TypeOfVersion = "1" Then
                    ' Same usage check for version "1": any tblProgramms row with this key blocks
                    ' deletion, and the connection is closed before the row is removed.
                    Dim cm As New SqlCommand("SELECT * FROM tblProgramms WHERE fldKodProgramm=@kod ", odc1)
                    cm.Parameters.AddWithValue("@kod", CType(BindingContext(Ds_Programms1, "tblSprProgramms").Current, DataRowView)("fldKodProgramm"))
                    If cm.Connection.State = ConnectionState.Closed Then
                        cm.Connection.Open()
                    End If
                    Dim r As Object = cm.ExecuteScalar
                    odc1.Close()
                    cm.Dispose()
                    If IsNothing(r) = True Then
                        CType(BindingContext(Ds_Programms1, "tblSprProgramms").Current, DataRowView).Delete()
                        update_tbl()
                    Else
                        MsgBox(s3, MsgBoxStyle.Exclamation, s2)
                    End If
                End If
            End If
        Else
            MsgBox(s1, MsgBoxStyle.Exclamation, s2)
        End If
    End Sub

    Private Sub update_tbl()
        ' Ends the pending grid or textbox edit so it reaches the dataset before the adapter
        ' writes.
        BindingContext(Ds_Programms1, "tblSprProgramms").EndCurrentEdit()
        If fff = True Then
            If TypeOfVersion = "0" Then
                ' Changes are written only with write access.
                update_table(Ds_Programms1, sdaSprProgramms, "tblSprProgramms", "fldKodProgramm")
            End If
            If TypeOfVersion = "1" Then
                sdaSQL.Update(Ds_Programms1, "tblSprProgramms")
            End If
        End If
    End Sub
End Class
