''' <summary>
''' Lets the user view and edit the unit-of-measure table tblEdizm, which is bound to Ds_Edizm1
''' through the form's BindingContext. init_comp shows the edit buttons only when Access("tblEdizm")
''' is true, switches captions and messages to English when lang is "2", and loads the table through
''' one of two data paths chosen by TypeOfVersion. Add, delete and save all act on the row at the
''' current binding position. Each writes back through update_tbl, which uses the adapter that
''' matches TypeOfVersion. Delete is refused when only one row remains or when another table still
''' uses the unit.
''' </summary>
Public Class frmSprEdizm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()

    End Sub

    ''' <summary>
    ''' The message strings default to Russian, and init_comp replaces them with English when lang
    ''' is "2". s1 is shown when the unit is still in use, s3 when the last row would be deleted,
    ''' and s7 asks to confirm a delete.
    ''' </summary>
    Dim s1 As String = "В картотеке есть товары, использующие эту единицу."
    Dim s2 As String = "Внимание ..."
    Dim s3 As String = "Число записей в таблице не должно быть меньше одной."
    Dim s6 As String = "Внимание ..."
    Dim s7 As String = "Вы действительно хотите удалить запись."
    ''' <summary>
    ''' Holds the Access result for "tblEdizm"; when it is False, all four edit buttons are hidden.
    ''' </summary>
    Dim fff As Boolean
    ''' <summary>
    ''' These three are created only when TypeOfVersion is "1", so every use of them sits inside a
    ''' TypeOfVersion "1" branch.
    ''' </summary>
    Private odc1 As System.Data.SqlClient.SqlConnection
    Private sdaSQL As System.Data.SqlClient.SqlDataAdapter
    Private cb1 As System.Data.SqlClient.SqlCommandBuilder

    Private Sub init_comp()
        fff = Access("tblEdizm")
        btnAdd.Visible = fff
        btnDel.Visible = fff
        btnSave.Visible = fff
        btnCancel.Visible = fff

        TextBox1.Text = EmptyString
        TextBox3.Text = EmptyString

        AddHandler TextBox1.Leave, AddressOf RefrTxt
        AddHandler TextBox3.Leave, AddressOf RefrTxt

        If lang = "2" Then
            s1 = "In a card there are wares using this unit of measurements."
            s2 = "Attention ..."
            s3 = "The number of records in base should not be less than one."
            s6 = "Attention ..."
            s7 = "The record will be removed. Are you sure?"
            Me.Text = "List of units"
            GroupBox2.Text = " Detail "
            Label1.Text = "Name"
            Label3.Text = "Note"
            DataGrid1.CaptionText = "Unit"
            DataGridTextBoxColumn1.HeaderText = "Name"

            ToolTip1.SetToolTip(btnSave, "Ok")
            ToolTip1.SetToolTip(btnCancel, "Cancel")
            ToolTip1.SetToolTip(btnAdd, "Add record")
            ToolTip1.SetToolTip(btnDel, "Delete record")
        End If

        odc.ConnectionString = S_Con

        If TypeOfVersion = "0" Then
            sdaEdizm.Fill(Ds_Edizm1.tblEdizm)
        End If

        If TypeOfVersion = "1" Then
            odc1 = New System.Data.SqlClient.SqlConnection(S_Con1)
            ' Reuses the designer adapter's select text so both paths load the same columns. The
            ' command builder derives insert, update and delete commands from that select, and
            ' sdaSQL.Update in update_tbl depends on them.
            sdaSQL = New System.Data.SqlClient.SqlDataAdapter(sdaEdizm.SelectCommand.CommandText, odc1)
            cb1 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQL)
            sdaSQL.Fill(Ds_Edizm1, "tblEdizm")
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Me.BindingContext(Ds_Edizm1, "tblEdizm").AddNew()
        ' Committing the blank row puts it into tblEdizm, so the next lines can reach it by
        ' indexing the table with Position.
        Me.BindingContext(Ds_Edizm1, "tblEdizm").EndCurrentEdit()
        Module_main.add_tmp(Ds_Edizm1.tblEdizm(Me.BindingContext(Ds_Edizm1, "tblEdizm").Position), "fldKodEdizm")
        Ds_Edizm1.tblEdizm(Me.BindingContext(Ds_Edizm1, "tblEdizm").Position).fldOperator = user_fio
        ' A second commit pushes the fldOperator value into the row.
        Me.BindingContext(Ds_Edizm1, "tblEdizm").EndCurrentEdit()

        ' Only version "0" saves the new row at once. In version "1" it stays pending until
        ' update_tbl runs from a save or delete.
        If TypeOfVersion = "0" Then
            Module_main.update_table(Ds_Edizm1, sdaEdizm, "tblEdizm", "fldKodEdizm", Ds_Edizm1.tblEdizm(Me.BindingContext(Ds_Edizm1, "tblEdizm").Position))
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' With exactly one row left, nothing is deleted and s3 is shown instead.
        If Ds_Edizm1.tblEdizm.Count > 1 Then
            If MsgBox(s7, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, s6) = MsgBoxResult.Ok Then
                If TypeOfVersion = "0" Then
                    scEdizm.Parameters("fldKodEdizm").Value = Ds_Edizm1.tblEdizm(Me.BindingContext(Ds_Edizm1, "tblEdizm").Position).fldKodEdizm
                    If scEdizm.Connection.State = ConnectionState.Closed Then
                        scEdizm.Connection.Open()
                    End If
                    ' ExecuteScalar returns Nothing when the check query yields no row, meaning no
                    ' record references this unit. In that case the row is deleted and written
                    ' back immediately.
                    If scEdizm.ExecuteScalar Is Nothing Then
                        'Если удаляемая записьне испльзуется в других таблицах
                        Ds_Edizm1.tblEdizm(Me.BindingContext(Ds_Edizm1, "tblEdizm").Position).Delete()
                        update_tbl()
                    Else : MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                    End If
                End If

                If TypeOfVersion = "1" Then
                    ' Any row in tblArrivalOutlay with this unit code blocks the delete.
                    Dim cmd As New System.Data.SqlClient.SqlCommand("SELECT * FROM tblArrivalOutlay WHERE fldKodEdizm=@fldKodEdizm ", odc1)
                    cmd.Parameters.AddWithValue("@fldKodEdizm", Ds_Edizm1.tblEdizm(Me.BindingContext(Ds_Edizm1, "tblEdizm").Position).fldKodEdizm)
                    If cmd.Connection.State = ConnectionState.Closed Then
                        cmd.Connection.Open()
                    End If
                    If cmd.ExecuteScalar Is Nothing Then
                        'Если удаляемая записьне испльзуется в других таблицах
                        Ds_Edizm1.tblEdizm(Me.BindingContext(Ds_Edizm1, "tblEdizm").Position).Delete()
                        update_tbl()
                    Else : MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                    End If
                    ' Closes odc1 after the check and any update_tbl call, since the command
                    ' opened it.
                    cmd.Connection.Close()
                    cmd.Dispose()
                End If

            End If
        Else : MsgBox(s3, MsgBoxStyle.Exclamation, s2)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Ds_Edizm1.tblEdizm(Me.BindingContext(Ds_Edizm1, "tblEdizm").Position).fldOperator = user_fio
        update_tbl()
        Me.Close()
    End Sub

    Private Sub update_tbl()
        ' Commits pending edits from the bound controls so the adapter sees them as row changes.
        Me.BindingContext(Ds_Edizm1, "tblEdizm").EndCurrentEdit()
        If TypeOfVersion = "0" Then
            Module_main.update_table(Ds_Edizm1, sdaEdizm, "tblEdizm", "fldKodEdizm")
        End If
        If TypeOfVersion = "1" Then
            sdaSQL.Update(Ds_Edizm1, "tblEdizm")
        End If
    End Sub

End Class
