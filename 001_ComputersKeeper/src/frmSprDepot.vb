' Shows and edits the storage-location table tblSprDepot through the typed dataset Ds_SprDepot1,
' with each edit aimed at the row at the current BindingContext position. init_comp sets the
' interface language and permissions, then fills the dataset by one of two paths chosen by
' TypeOfVersion. Saving and deleting both go through update_tbl, which commits the pending edit
' and writes back through the adapter that matches the path. init_comp must run before any button
' is used, because it creates the SqlClient connection, adapter and command builder.
Option Strict Off
Option Explicit On 
''' <summary>
''' Storage-location list. TypeOfVersion "0" loads and saves through the OLE DB adapter, and "1"
''' through SqlClient.
''' </summary>
Public Class frmSprDepot

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()

    End Sub

    ''' <summary>
    ''' These default texts are Russian, and init_comp replaces them with English when Lang is "2",
    ''' so any message or caption changed here must also be changed there.
    ''' </summary>
    Private s1 As String = "На этом складе есть товары."
    Private s2 As String = "Удаление невозможно ..."
    Private s3 As String = "На этом складе есть устройства."
    Private s4 As String = "Число записей в базе не может быть меньше одной.", s6 As String = "Внимание ..."
    Private s7 As String = "Вы действительно хотите удалить запись."
    ''' <summary>
    ''' fff holds the Access result for tblSprDepot: it hides or shows the four edit buttons and
    ''' gates every write in btnAdd_Click and update_tbl. odc1 and sdaSprDepotSQL are only created
    ''' when TypeOfVersion is "1".
    ''' </summary>
    Private fff As Boolean, odc1 As System.Data.SqlClient.SqlConnection, sdaSprDepotSQL As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' cb1 builds the insert, update and delete commands for sdaSprDepotSQL from its select text,
    ''' which sdaSprDepotSQL.Update in update_tbl needs for changed rows.
    ''' </summary>
    Private cb1 As System.Data.SqlClient.SqlCommandBuilder, ds1 As New DataSet

    Private Sub init_comp()
        fff = Access("tblSprDepot")
        btnAdd.Visible = fff : btnDel.Visible = fff : btnSave.Visible = fff : btnCancel.Visible = fff
        txtName.Text = EmptyString : txtAdr.Text = EmptyString : txtFio.Text = EmptyString
        txtNote.Text = EmptyString : AddHandler txtName.Leave, AddressOf RefrTxt : AddHandler txtAdr.Leave, AddressOf RefrTxt
        AddHandler txtFio.Leave, AddressOf RefrTxt : AddHandler txtNote.Leave, AddressOf RefrTxt
        If Lang = "2" Then
            s1 = "In this warehouse there are wares." : s2 = "The removal is impossible ..."
            Me.Text = "List of warehouses" : GroupBox2.Text = "Detail" : s3 = "In this warehouse there are devices."
            Label1.Text = "Name" : Label2.Text = "Address" : s4 = "The number of records in base can not be less than one."
            Label3.Text = "Responsible employee" : Label5.Text = "Note" : s6 = "Attention ..."
            DataGridTextBoxColumn1.HeaderText = "Name" : DataGrid1.CaptionText = "Warehouses"
            ToolTip1.SetToolTip(btnSave, "Ok") : ToolTip1.SetToolTip(btnCancel, "Cancel")
            ToolTip1.SetToolTip(btnAdd, "Add record") : ToolTip1.SetToolTip(btnDel, "Delete record")
            s7 = "The record will be removed. Are you sure?"
        End If
        ' The dataset is cleared before either fill so the table starts with no rows.
        odc.ConnectionString = S_Con : Ds_SprDepot1.Clear() : If TypeOfVersion = "1" Then odc1 = New System.Data.SqlClient.SqlConnection(S_Con1)
        ' The SqlClient adapter reuses the select text of the OLE DB adapter sdaSprDepot, so both
        ' paths read the same columns and sdaSprDepot must be configured even in version "1".
        If TypeOfVersion = "1" Then : sdaSprDepotSQL = New System.Data.SqlClient.SqlDataAdapter(sdaSprDepot.SelectCommand.CommandText, odc1)
            cb1 = New System.Data.SqlClient.SqlCommandBuilder(sdaSprDepotSQL) : sdaSprDepotSQL.Fill(Ds_SprDepot1, "tblSprDepot") : End If
        ' If TypeOfVersion is neither "0" nor "1", nothing is filled and the list stays empty.
        If TypeOfVersion = "0" Then sdaSprDepot.Fill(Ds_SprDepot1)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Stamps the current row with user_fio before writing, so each save records the operator,
        ' and then closes the form.
        Ds_SprDepot1.tblSprDepot(BindingContext(Ds_SprDepot1, "tblSprdepot").Position).fldOperator = user_fio : update_tbl() : Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' AddNew followed by EndCurrentEdit commits the blank row, so the Position-based indexing
        ' below reaches it as a real table row.
        With Me : .BindingContext(Ds_SprDepot1, "tblSprdepot").AddNew() : .BindingContext(Ds_SprDepot1, "tblSprdepot").EndCurrentEdit()
            add_tmp(Ds_SprDepot1.tblSprDepot(.BindingContext(Ds_SprDepot1, "tblSprdepot").Position), "fldKodDepot")
            .Ds_SprDepot1.tblSprDepot(.BindingContext(Ds_SprDepot1, "tblSprdepot").Position).fldOperator = user_fio
            .BindingContext(Ds_SprDepot1, "tblSprdepot").EndCurrentEdit()
            ' The nested single-line Ifs require both fff and version "0" before update_table is
            ' called with the new row.
            If fff Then If TypeOfVersion = "0" Then update_table(Ds_SprDepot1, sdaSprDepot, "tblSprDepot", "fldKodDepot", Ds_SprDepot1.tblSprDepot(.BindingContext(Ds_SprDepot1, "tblSprdepot").Position))
        End With
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' Deleting needs at least two rows: with exactly one row, s4 is shown, so this form never
        ' empties the table.
        If Ds_SprDepot1.tblSprDepot.Count > 1 Then
            If MsgBox(s7, MsgBoxStyle.OKCancel Or MsgBoxStyle.Question, s6) = MsgBoxResult.Ok Then
                ' vBuffer keeps scm's own query text, which is overwritten for the second check
                ' and restored at the end, so the next delete starts from the first query again.
                If TypeOfVersion = "0" Then : Dim vBuffer As String = scm.CommandText
                    ' The key is bound once and serves both queries, because the second query has
                    ' a single ? placeholder at the same position.
                    scm.Parameters("fldKodDepot").Value = Ds_SprDepot1.tblSprDepot(BindingContext(Ds_SprDepot1, "tblSprdepot").Position).fldKodDepot
                    If scm.Connection.State = ConnectionState.Closed Then scm.Connection.Open()
                    ' ExecuteScalar returns Nothing when the query yields no rows, so only an
                    ' empty first result moves on to the second check; otherwise s3 is shown.
                    If scm.ExecuteScalar Is Nothing Then
                        scm.CommandText = " SELECT * FROM tblMotionOutlay WHERE fldKodDepot=? "
                        If scm.Connection.State = ConnectionState.Closed Then scm.Connection.Open()
                        ' Rows in tblMotionOutlay for this key block the delete with s1; only when
                        ' both checks are empty is the row deleted and written.
                        If scm.ExecuteScalar Is Nothing Then
                            Ds_SprDepot1.tblSprDepot(BindingContext(Ds_SprDepot1, "tblSprdepot").Position).Delete()
                            update_tbl()
                        Else
                            MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                        End If
                    Else
                        MsgBox(s3, MsgBoxStyle.Exclamation, s2)
                    End If
                    scm.CommandText = vBuffer
                End If
                ' The SqlClient path runs the same two checks with a named parameter, which stays
                ' attached to sqlcmd when its CommandText is changed for the second query.
                If TypeOfVersion = "1" Then : Dim sqlcmd As New System.Data.SqlClient.SqlCommand(" select * from tblDevice where " & "fldKodDepot=@fldKodDepot ", odc1)
                    sqlcmd.Parameters.AddWithValue("@fldKodDepot", Ds_SprDepot1.tblSprDepot(BindingContext(Ds_SprDepot1, "tblSprdepot").Position).fldKodDepot)
                    If sqlcmd.Connection.State = ConnectionState.Closed Then sqlcmd.Connection.Open()
                    If sqlcmd.ExecuteScalar Is Nothing Then
                        sqlcmd.CommandText = " SELECT * FROM tblMotionOutlay WHERE fldKodDepot=@fldKodDepot "
                        If sqlcmd.Connection.State = ConnectionState.Closed Then sqlcmd.Connection.Open()
                        If sqlcmd.ExecuteScalar Is Nothing Then
                            Ds_SprDepot1.tblSprDepot(BindingContext(Ds_SprDepot1, "tblSprdepot").Position).Delete()
                            update_tbl()
                        Else
                            MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                        End If
                    Else
                        MsgBox(s3, MsgBoxStyle.Exclamation, s2)
                    End If
                End If
            End If
        Else
            MsgBox(s4, MsgBoxStyle.Exclamation, s2)
        End If
    End Sub

    ''' <summary>
    ''' update_tbl is shared by save and delete. EndCurrentEdit first pushes any pending grid or
    ''' text box edit into the row so the adapter sees it.
    ''' </summary>
    Private Sub update_tbl()
        BindingContext(Ds_SprDepot1, "tblSprDepot").EndCurrentEdit()
        ' Nothing is written when fff is False, and only the branch matching TypeOfVersion runs.
        If fff Then If TypeOfVersion = "0" Then update_table(Ds_SprDepot1, sdaSprDepot, "tblSprDepot", "fldKodDepot")
        If fff Then If TypeOfVersion = "1" Then sdaSprDepotSQL.Update(Ds_SprDepot1, "tblSprDepot")
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim myDataSet As New DataSet()
        Dim da As OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from tblSprDepot", odc)
        Dim cb11 As OleDb.OleDbCommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(da)
        da.Fill(myDataSet, "tblSprDepot")
        Dim row As DataRow
        Dim i As Integer = 0
        For Each row In myDataSet.Tables("tblSprDepot").Rows
            If row("fldName").ToString = "?" Then
                row("fldName") = "dep" & i.ToString
                update_table(myDataSet, da, "tblSprDepot", "fldKodDepot", row, True, 1)
            End If
            i += 1
        Next row
    End Sub
End Class
