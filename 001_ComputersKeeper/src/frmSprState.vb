' Maintains the list of device statuses in tblSprState through a bound grid and detail text boxes,
' against one of two back ends chosen by TypeOfVersion. Version "0" uses the designer adapter
' sdaSprState with the update_table helper, and version "1" builds a SqlClient adapter at load
' time. init_comp must run first, since it fills the dataset and creates odc1 and sdaSQL. Add,
' delete and save all persist through update_table or update_tbl, and only write when fff is true.
Imports System.Data.OleDb
Partial Public Class frmSprState

    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Form.
        InitializeComponent()

        init_comp()
    End Sub

    ''' <summary>
    ''' Message texts for the delete checks; init_comp replaces them with English when Lang is "2".
    ''' </summary>
    Dim s1 As String = "Это состояние используется."
    Dim s2 As String = "Удаление невозможно ..."
    Dim s3 As String = "В базе не может быть меньше одной записи."
    Dim s6 As String = "Внимание ..."
    Dim s7 As String = "Вы действительно хотите удалить запись."
    ''' <summary>
    ''' Holds the cached Access result; it gates button visibility and every database write below.
    ''' </summary>
    Dim fff As Boolean
    ''' <summary>
    ''' These are created only when TypeOfVersion is "1" and stay Nothing otherwise.
    ''' </summary>
    Dim odc1 As SqlClient.SqlConnection
    Dim sdaSQL As SqlClient.SqlDataAdapter
    Dim cb1 As SqlClient.SqlCommandBuilder

    Private Sub init_comp()
        ' Access("tblSprState") decides both whether the edit buttons show and whether changes are
        ' written back to the database.
        fff = Access("tblSprState")
        btnAdd.Visible = fff
        btnDel.Visible = fff
        btnSave.Visible = fff
        btnCancel.Visible = fff

        txtName.Text = EmptyString
        txtNote.Text = EmptyString

        AddHandler txtName.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt

        If Lang = "2" Then
            Me.Text = "The list statuses of devices"
            s1 = "This state is used."
            s2 = "The expelling is impossible ..."
            s3 = "In base there can not be less than one record."
            s6 = "Attention ..."
            s7 = "The record will be removed. Are you sure?"
            GroupBox2.Text = " Detail "
            Label1.Text = "Name"
            Label5.Text = "Note"
            DataGridTextBoxColumn1.HeaderText = "Name"
            DataGrid1.CaptionText = "Statuses of devices"
            ToolTip1.SetToolTip(btnAdd, "Add record")
            ToolTip1.SetToolTip(btnDel, "Delete record")
            ToolTip1.SetToolTip(btnSave, "OK")
            ToolTip1.SetToolTip(btnCancel, "Cancel")
        End If

        odc.ConnectionString = S_Con

        If TypeOfVersion = "0" Then
            sdaSprState.Fill(Ds_SprState1)
        End If

        If TypeOfVersion = "1" Then
            odc1 = New SqlClient.SqlConnection(S_Con1)
            ' The version "1" adapter reuses the designer select text so both versions load the
            ' same columns. The command builder derives its insert, update and delete commands
            ' from that select.
            sdaSQL = New SqlClient.SqlDataAdapter(sdaSprState.SelectCommand.CommandText, odc1)
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQL)
            sdaSQL.Fill(Ds_SprState1, "tblSprState")
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' AddNew followed by EndCurrentEdit commits the blank row, so Position can address it as a
        ' typed row.
        BindingContext(Ds_SprState1, "tblSprState").AddNew()
        BindingContext(Ds_SprState1, "tblSprState").EndCurrentEdit()

        add_tmp(Ds_SprState1.tblSprState(BindingContext(Ds_SprState1, "tblSprState").Position), "fldKodState")

        Ds_SprState1.tblSprState(BindingContext(Ds_SprState1, "tblSprState").Position).fldOperator = user_fio
        BindingContext(Ds_SprState1, "tblSprState").EndCurrentEdit()


        ' Only version "0" writes a new row at once; under version "1" it waits for update_tbl.
        If fff And TypeOfVersion = "0" Then
            update_table(Ds_SprState1, sdaSprState, "tblSprState", "fldKodState", Ds_SprState1.tblSprState(BindingContext(Ds_SprState1, "tblSprState").Position))
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' The last remaining row can never be deleted, so with one row the user sees s3 instead.
        If BindingContext(Ds_SprState1, "tblSprState").Count > 1 Then
            If MsgBox(s7, MsgBoxStyle.OKCancel + MsgBoxStyle.Question, s6) = MsgBoxResult.Ok Then
                If TypeOfVersion = "0" Then
                    scm.Parameters("fldKodState").Value = CType(BindingContext(Ds_SprState1, "tblSprState").Current, DataRowView)("fldKodState")

                    If scm.Connection.State = ConnectionState.Closed Then
                        scm.Connection.Open()
                    End If

                    ' ExecuteScalar returns Nothing when the query yields no rows, so the delete
                    ' proceeds only when nothing references this key.
                    If scm.ExecuteScalar Is Nothing Then
                        CType(BindingContext(Ds_SprState1, "tblSprState").Current, DataRowView).Delete()
                        update_tbl()
                    Else
                        MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                    End If
                End If

                If TypeOfVersion = "1" Then
                    ' Looks for any device still carrying this status key, which is passed as a
                    ' parameter.
                    Dim cm As New SqlClient.SqlCommand("SELECT * FROM tblDevice WHERE fldKodState=@fldKodState ", odc1)
                    cm.Parameters.AddWithValue("@fldKodState", CType(BindingContext(Ds_SprState1, "tblSprState").Current, DataRowView)("fldKodState"))

                    If cm.Connection.State = ConnectionState.Closed Then
                        cm.Connection.Open()
                    End If

                    If cm.ExecuteScalar Is Nothing Then
                        CType(BindingContext(Ds_SprState1, "tblSprState").Current, DataRowView).Delete()
                        update_tbl()
                    Else
                        MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                    End If
                    cm.Dispose()
                    ' The connection opened for the check is closed whether or not the row was
                    ' deleted.
                    odc1.Close()
                End If
            End If
        Else
            MsgBox(s3, MsgBoxStyle.Exclamation, s2)
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The form closes even without edit rights, and then the change stays only in the
        ' in-memory dataset.
        CType(BindingContext(Ds_SprState1, "tblSprState").Current, DataRowView)("fldOperator") = user_fio
        update_tbl()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub update_tbl()
        ' Pushes pending text-box edits into the row first, so the last edit is included in the
        ' write.
        BindingContext(Ds_SprState1, "tblSprState").EndCurrentEdit()

        If fff And TypeOfVersion = "0" Then
            update_table(Ds_SprState1, sdaSprState, "tblSprState", "fldKodState")
        End If

        If fff And TypeOfVersion = "1" Then
            sdaSQL.Update(Ds_SprState1, "tblSprState")
        End If
    End Sub


End Class
