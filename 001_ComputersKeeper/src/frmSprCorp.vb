' A form for viewing and editing a list of equipment producers held in the typed dataset
' Ds_SprCorp1, table tblSprCorp. Init_comp fills the table through the OleDb adapter when
' TypeOfVersion is "0", or through a SqlDataAdapter built at runtime when it is "1". The add,
' delete and save paths all end in writing changes through the adapter that matches that same
' TypeOfVersion value. A delete goes ahead only when two lookups in other tables find no row that
' uses the producer's fldKodCorp. The Access("tblSprCorp") result shows or hides the edit buttons
' and also gates every write-back.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Public Class frmSprCorp

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    ''' <summary>
    ''' Default captions for message boxes; init_comp swaps them all for English when Lang is "2".
    ''' </summary>
    Dim s1 As String = "Этот производитель есть в базе моделей устройств."
    Dim s2 As String = "Удаление невозможно ..."
    Dim s3 As String = "Число записей не может быть меньше одной."
    Dim s4 As String = "Ошибка ..."
    Dim s5 As String = "Адрес введен не верно."
    Dim s6 As String = "Внимание ..."
    Dim s7 As String = "Вы действительно хотите удалить запись."

    ''' <summary>
    ''' Set once in init_comp and read again by update_tbl and the add paths, so a user without
    ''' rights sees no edit buttons and never writes to the database.
    ''' </summary>
    Dim fff As Boolean
#Region " процедуры "

    Private Sub init_comp()
        fff = Access("tblSprCorp")
        btnAdd.Visible = fff
        btnDel.Visible = fff
        btnSave.Visible = fff
        btnCancel.Visible = fff
        txtName.Text = EmptyString
        txtNote.Text = EmptyString
        txtWww.Text = EmptyString
        AddHandler txtName.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt
        AddHandler txtWww.Leave, AddressOf RefrTxt
        If Lang = "2" Then
            s1 = "This producer is in base of models of devices."
            s2 = "The removal is impossible ..."
            s3 = "The number of records can not be less than one."
            s4 = "Mistake ..."
            s5 = "The address is entered not correctly."
            s6 = "Attention ..."
            s7 = "The record will be removed. Are you sure?"

            Me.Text = "List of producers of equipment"
            DataGrid1.CaptionText = "Producers"
            GroupBox2.Text = "Detail"
            Label1.Text = "Name"
            Label2.Text = "WWW"
            Label3.Text = "Note"
            ToolTip1.SetToolTip(btnSave, "Ok")
            ToolTip1.SetToolTip(btnCancel, "Cancel")
            ToolTip1.SetToolTip(btnAdd, "Add record")
            ToolTip1.SetToolTip(btnDel, "Delete record")
            DataGridTextBoxColumn1.HeaderText = "Name"
        End If

        ' The OleDb connection string is assigned before any fill, since the version "0" adapter
        ' reads straight away.
        odc.ConnectionString = S_Con
        If TypeOfVersion = "0" Then
            sdaSprCorp.Fill(Ds_SprCorp1)
        End If
        If TypeOfVersion = "1" Then
            odc1 = New SqlConnection(S_Con1)
            ' The SQL adapter reuses the select text of the OleDb adapter; the command builder
            ' derives insert, update and delete commands from it, which is what lets update_tbl
            ' call sdaSQL.Update.
            sdaSQL = New SqlDataAdapter(sdaSprCorp.SelectCommand.CommandText, odc1)
            cb1 = New SqlCommandBuilder(sdaSQL)
            sdaSQL.Fill(Ds_SprCorp1, "tblSprCorp")
        End If
    End Sub
    ''' <summary>
    ''' These are created only on the version "1" path and stay Nothing otherwise.
    ''' </summary>
    Dim odc1 As SqlConnection
    Dim sdaSQL As SqlDataAdapter
    Dim cb1 As SqlCommandBuilder
#End Region
#Region " Button "

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Me.BindingContext(Ds_SprCorp1, "tblSprCorp").AddNew()
        ' Committing the blank row first lets it be found by Position so add_tmp can work on it,
        ' together with the key column name.
        Me.BindingContext(Ds_SprCorp1, "tblSprCorp").EndCurrentEdit()
        add_tmp(Ds_SprCorp1.tblSprCorp(Me.BindingContext(Ds_SprCorp1, "tblSprCorp").Position), "fldKodCorp")
        Me.BindingContext(Ds_SprCorp1, "tblSprCorp").EndCurrentEdit()
        ' In version "0" the new row is written at once; in version "1" it stays pending until
        ' update_tbl runs.
        If fff Then
            If TypeOfVersion = "0" Then
                update_table(Ds_SprCorp1, sdaSprCorp, "tblSprCorp", "fldKodCorp", Ds_SprCorp1.tblSprCorp(Me.BindingContext(Ds_SprCorp1, "tblSprCorp").Position))
            End If
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim TMP As String
        ' At least one producer must remain; with a Count of 1 the user gets s3 and nothing is
        ' deleted.
        If Ds_SprCorp1.tblSprCorp.Count > 1 Then
            If MsgBox(s7, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, s6) = MsgBoxResult.Ok Then
                If TypeOfVersion = "0" Then
                    ' The original command text is saved because the second lookup overwrites it,
                    ' and it is restored afterwards so the next delete starts from the first query
                    ' again.
                    TMP = scm.CommandText
                    scm.Parameters.Item("fldKodCorp").Value = CType(Me.BindingContext(Ds_SprCorp1, "tblSprCorp").Current, DataRowView).Row("fldKodCorp")
                    If scm.Connection.State = ConnectionState.Closed Then scm.Connection.Open()
                    ' ExecuteScalar returns Nothing when the query yields no rows, so Nothing
                    ' means no referencing record was found.
                    If scm.ExecuteScalar Is Nothing Then
                        ' The positional ? parameter keeps the key value set above, so both
                        ' lookups test the same producer.
                        scm.CommandText = " SELECT * FROM tblModelOutlay WHERE fldKodCorp=? "
                        If scm.Connection.State = ConnectionState.Closed Then scm.Connection.Open()
                        ' If only this second lookup finds rows, the row is kept and no message is
                        ' shown.
                        If scm.ExecuteScalar Is Nothing Then
                            CType(Me.BindingContext(Ds_SprCorp1, "tblSprCorp").Current, DataRowView).Row.Delete()
                            update_tbl()
                        End If
                    Else
                        MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                    End If
                    scm.CommandText = TMP
                End If
                If TypeOfVersion = "1" Then
                    ' The named @fldKodCorp parameter is bound once and serves both queries, the
                    ' second of which only swaps CommandText.
                    Dim scm1 As New SqlCommand("SELECT * FROM tblSprModel WHERE fldKodCorp = @fldKodCorp ", odc1)
                    scm1.Parameters.AddWithValue("@fldKodCorp", CType(Me.BindingContext(Ds_SprCorp1, "tblSprCorp").Current, DataRowView).Row("fldKodCorp"))
                    If scm1.Connection.State = ConnectionState.Closed Then scm1.Connection.Open()
                    If scm1.ExecuteScalar Is Nothing Then
                        scm1.CommandText = "SELECT * FROM tblModelOutlay WHERE fldKodCorp = @fldKodCorp "
                        If scm1.Connection.State = ConnectionState.Closed Then scm1.Connection.Open()
                        If scm1.ExecuteScalar Is Nothing Then
                            CType(Me.BindingContext(Ds_SprCorp1, "tblSprCorp").Current, DataRowView).Row.Delete()
                            update_tbl()
                        End If
                    Else
                        MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                    End If
                    ' Closes the connection that the first lookup opened, including after
                    ' update_tbl has written on it.
                    odc1.Close()
                    scm1.Dispose()
                End If
            End If
        Else
            MsgBox(s3, MsgBoxStyle.Exclamation, s2)
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Edits are written before closing; Cancel closes without calling update_tbl.
        update_tbl()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

#End Region

    Private Sub llb_www_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llb_www.LinkClicked
        llb_www.LinkVisited = True
        Try
            ' The trimmed label text is handed to the shell; an empty or unusable address throws,
            ' and the exception is turned into the s5 message.
            System.Diagnostics.Process.Start(Trim(Me.llb_www.Text))
        Catch ex As Exception
            MsgBox(s5, MsgBoxStyle.Exclamation, s4)
        End Try
    End Sub

    Private Sub update_tbl()
        ' Pushes pending edits from the bound controls into the row so the adapter sees them.
        Me.BindingContext(Ds_SprCorp1, "tblSprCorp").EndCurrentEdit()
        If fff Then
            If TypeOfVersion = "0" Then
                ' Version "0" relies on the shared update_table helper and passes the key column
                ' name; version "1" relies on the generated commands.
                update_table(Ds_SprCorp1, sdaSprCorp, "tblSprCorp", "fldKodCorp")
            End If
            If TypeOfVersion = "1" Then
                sdaSQL.Update(Ds_SprCorp1, "tblSprCorp")
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer = 0
        ' The bounds are inclusive, so the loop adds 1001 rows named corp0 through corp1000, and
        ' in version "0" each one is written as soon as it is added.
        For i = 0 To 1000
            Me.BindingContext(Ds_SprCorp1, "tblSprCorp").AddNew()
            Me.BindingContext(Ds_SprCorp1, "tblSprCorp").EndCurrentEdit()
            add_tmp(Ds_SprCorp1.tblSprCorp(Me.BindingContext(Ds_SprCorp1, "tblSprCorp").Position), "fldKodCorp")
            Ds_SprCorp1.tblSprCorp(Me.BindingContext(Ds_SprCorp1, "tblSprCorp").Position).fldName = "corp" & i.ToString
            Me.BindingContext(Ds_SprCorp1, "tblSprCorp").EndCurrentEdit()
            If fff Then
            If TypeOfVersion = "0" Then
                update_table(Ds_SprCorp1, sdaSprCorp, "tblSprCorp", "fldKodCorp", Ds_SprCorp1.tblSprCorp(Me.BindingContext(Ds_SprCorp1, "tblSprCorp").Position))
            End If
            End If
        Next

    End Sub
End Class
