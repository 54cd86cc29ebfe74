' Maintains the supplier list in a bound grid and detail fields. It works against one of two back
' ends chosen by TypeOfVersion: in "0" it uses the designer adapter sdaSprSupplier and the shared
' update_table routine, and in "1" an SqlClient adapter whose change commands come from a command
' builder. The constructor runs init_comp, which sets rights and captions and loads the rows, and
' every button handler relies on that load. All handlers find the edited row through the form's
' BindingContext for tblSprSupplier, with cur_row and update_tbl as the common helpers for reading
' that row and writing changes back. Deletion is refused while the supplier code is referenced
' elsewhere or when it would leave the table empty.
Partial Public Class frmSprSupplier

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Call init_comp()

    End Sub

    ''' <summary>
    ''' Message texts used by btnDel_Click; init_comp overwrites them with English text when Lang is
    ''' "2".
    ''' </summary>
    Dim s1 As String = "Поставщик есть в базе устройств."
    Dim s2 As String = "Внимание ..."
    Dim s3 As String = "Поставщик есть в картотеке товаров."
    Dim s4 As String = "Число записей в базе не может быть меньше одной."
    Dim s6 As String = "Внимание ..."
    Dim s7 As String = "Вы действительно хотите удалить запись."
    ''' <summary>
    ''' Result of Access for the supplier table; it decides both whether the edit buttons show and
    ''' whether changes are written to the database.
    ''' </summary>
    Dim fff As Boolean
    ''' <summary>
    ''' Used only when TypeOfVersion is "1"; they are created in init_comp, so they stay Nothing in
    ''' version "0".
    ''' </summary>
    Dim odc1 As SqlClient.SqlConnection
    Dim sdaSQL As SqlClient.SqlDataAdapter
    Dim cb1 As SqlClient.SqlCommandBuilder
    'инициализация основных параметров 
    Private Sub init_comp()
        fff = Access("tblSprSupplier")
        btnAdd.Visible = fff
        btnDel.Visible = fff
        btnSave.Visible = fff
        btnCancel.Visible = fff
        txtName.Text = EmptyString
        txtAdr.Text = EmptyString
        txtPhone.Text = EmptyString
        txtNote.Text = EmptyString
        ' Each detail box runs RefrTxt when it loses focus.
        AddHandler txtName.Leave, AddressOf RefrTxt
        AddHandler txtAdr.Leave, AddressOf RefrTxt
        AddHandler txtPhone.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt
        If Lang = "2" Then
            s1 = "The supplier is in base of devices."
            s2 = "Attention ..."
            s3 = "The supplier is in a card of the wares."
            s4 = "The number of records in base can not be less than one."
            s6 = "Attention ..."
            s7 = "The record will be removed. Are you sure?"
            Me.Text = "List of suppliers"
            GroupBox2.Text = "Detail"
            Label1.Text = "Name"
            Label2.Text = "Address"
            Label3.Text = "Phone"
            Label5.Text = "Note"
            DataGridTextBoxColumn1.HeaderText = "Name"
            DataGrid1.CaptionText = "Suppliers"
            ToolTip1.SetToolTip(btnSave, "Ok")
            ToolTip1.SetToolTip(btnCancel, "Cancel")
            ToolTip1.SetToolTip(btnAdd, "Add record")
            ToolTip1.SetToolTip(btnDel, "Delete record")
        End If
        odc.ConnectionString = S_Con
        ' Only these two values fill the data set; any other TypeOfVersion leaves it empty and
        ' sdaSQL unset.
        If TypeOfVersion = "0" Then sdaSprSupplier.Fill(Ds_SprSupplier1)
        If TypeOfVersion = "1" Then
            odc1 = New SqlClient.SqlConnection(S_Con1)
            ' Reuses the designer adapter's SELECT text so both versions load the same columns;
            ' the command builder derives the insert, update and delete commands that
            ' sdaSQL.Update later uses from it.
            sdaSQL = New SqlClient.SqlDataAdapter(sdaSprSupplier.SelectCommand.CommandText, odc1)
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQL)
            sdaSQL.Fill(Me.Ds_SprSupplier1, "tblSprSupplier")
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Me.BindingContext(Ds_SprSupplier1, "tblSprSupplier").AddNew()
        ' Commits the blank row so the binding position points at it before its key and operator
        ' are filled in.
        Me.BindingContext(Ds_SprSupplier1, "tblSprSupplier").EndCurrentEdit()
        add_tmp(Ds_SprSupplier1.tblSprSupplier(Me.BindingContext(Ds_SprSupplier1, "tblSprSupplier").Position), "fldKodSupplier")
        Ds_SprSupplier1.tblSprSupplier(Me.BindingContext(Ds_SprSupplier1, "tblSprSupplier").Position).fldOperator = user_fio
        Me.BindingContext(Ds_SprSupplier1, "tblSprSupplier").EndCurrentEdit()
        ' In version "0" the new row is written at once; in version "1" it is saved only later
        ' through update_tbl.
        If fff And TypeOfVersion = "0" Then update_table(Ds_SprSupplier1, sdaSprSupplier, "tblSprSupplier", "fldKodSupplier", Ds_SprSupplier1.tblSprSupplier(Me.BindingContext(Ds_SprSupplier1, "tblSprSupplier").Position))
    End Sub


    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' Fewer than two rows, including an empty table, ends with the s4 warning and nothing is
        ' deleted.
        If Ds_SprSupplier1.tblSprSupplier.Count > 1 Then
            If MsgBox(s7, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, s6) = MsgBoxResult.Ok Then
                If TypeOfVersion = "0" Then
                    ' The command's own text is run first with the supplier code and restored
                    ' afterwards, so the next delete starts from the same query.
                    Dim str As String = scm.CommandText
                    scm.Parameters("fldKodSupplier").Value = cur_row()("fldKodSupplier")
                    If scm.Connection.State = ConnectionState.Closed Then scm.Connection.Open()
                    ' ExecuteScalar gives Nothing when the query returns no rows, so the row is
                    ' deleted only when both queries find nothing; a hit on the first shows s3, a
                    ' hit on the second shows s1.
                    If scm.ExecuteScalar Is Nothing Then
                        scm.CommandText = " SELECT * FROM tblDevice WHERE fldKodSupplier=? "
                        If scm.Connection.State = ConnectionState.Closed Then scm.Connection.Open()
                        If scm.ExecuteScalar Is Nothing Then
                            cur_row().Delete()
                            update_tbl()
                        Else : MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                        End If
                    Else : MsgBox(s3, MsgBoxStyle.Exclamation, s2)
                    End If
                    scm.CommandText = str
                End If
                If TypeOfVersion = "1" Then
                    ' Version "1" checks tblArrivalOutlay, then tblDevice, with the same @kod
                    ' parameter, changing only the command text between the two runs.
                    Dim tsc As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT * FROM tblArrivalOutlay WHERE fldKodSupplier = @kod ", odc1)
                    tsc.Parameters.AddWithValue("@kod", cur_row()("fldKodSupplier"))
                    If tsc.Connection.State = ConnectionState.Closed Then tsc.Connection.Open()
                    If tsc.ExecuteScalar Is Nothing Then
                        tsc.CommandText = " SELECT * FROM tblDevice WHERE fldKodSupplier = @kod "
                        If tsc.Connection.State = ConnectionState.Closed Then tsc.Connection.Open()
                        If tsc.ExecuteScalar Is Nothing Then
                            cur_row().Delete()
                            update_tbl()
                        Else : MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                        End If
                    Else : MsgBox(s3, MsgBoxStyle.Exclamation, s2)
                    End If
                    tsc.Connection.Close()
                    tsc.Dispose()
                End If

            End If
        Else : MsgBox(s4, MsgBoxStyle.Exclamation, s2)
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The operator is stamped on the current row before saving, and the form then closes
        ' whether or not fff allowed the write.
        cur_row()("fldOperator") = user_fio
        update_tbl()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub update_tbl()
        Me.BindingContext(Ds_SprSupplier1, "tblSprSupplier").EndCurrentEdit()
        ' Without fff nothing is written, so edits stay only in the in-memory data set.
        If fff And TypeOfVersion = "0" Then update_table(Ds_SprSupplier1, sdaSprSupplier, "tblSprSupplier", "fldKodSupplier")
        If fff And TypeOfVersion = "1" Then sdaSQL.Update(Ds_SprSupplier1, "tblSprSupplier")
    End Sub

    Private Function cur_row() As DataRow
        ' The grid is bound to the table, so Current is a DataRowView whose Row is the underlying
        ' table row.
        Return CType(Me.BindingContext(Ds_SprSupplier1, "tblSprSupplier").Current, DataRowView).Row
    End Function

End Class
