' Collects SQL Server connection settings, checks them by querying tblSetting, and copies them
' into the P-prefixed variables when the query succeeds. The Windows-authentication radio button
' switches the user and password fields between locked-and-empty and editable. Button1_Click
' builds the connection string with set_Con1, runs the query, stores the settings, sets
' PEnableSeleSQL to True and closes the form. Button2_Click sets that flag to False and closes
' without storing anything.
Imports System.Data.SqlClient


Public Class frmSetSQL
    Inherits parent
    ''' <summary>
    ''' s1 is the caption of the warning boxes, s2 to s5 are message texts, and s6 is the caption of
    ''' the success box.
    ''' </summary>
    Dim s1 As String = "Ошибка ..."
    Dim s2 As String = "Подключиться к базе не удалось."
    Dim s3 As String = "Введите имя SQL сервера."
    Dim s4 As String = "Задайте имя пользователя."
    Dim s5 As String = "Параметры применены."
    Dim s6 As String = ("Внимание ...")

    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        ' Checking rbtNt raises rbtNt_CheckedChanged, so the form opens with the user and password
        ' fields empty and disabled.
        init_comp()
    End Sub


    Private Sub init_comp()
        rbtNt.Checked = True
    End Sub

    Private Sub r_sql_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_sql.Click
        Cursor = Cursors.WaitCursor
        Try
            cmbServer.Items.Clear()

            If cmbServer.Items.Count > 0 Then
                cmbServer.SelectedIndex = 0
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub rbtNt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtNt.CheckedChanged
        ' Clearing the credentials here means the values that Button1_Click trims and stores are
        ' empty under Windows authentication.
        If rbtNt.Checked Then
            txtUser.Enabled = False
            txtUser.Text = ""
            Label5.Enabled = False

            txtPass.Enabled = False
            txtPass.Text = ""
            Label6.Enabled = False
        Else

            txtUser.Enabled = True
            Label5.Enabled = True

            txtPass.Enabled = True
            Label6.Enabled = True
        End If
    End Sub

    Private Sub r_database_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_database.Click
        Cursor = Cursors.WaitCursor
        Try
            ' A server name is always required, and a user name is required only for SQL login. On
            ' a missing value the cursor is reset before Exit Sub, because the reset at the end of
            ' the handler would be skipped.
            If cmbServer.Text.Trim.Length > 0 Then
                'проверка подлинности учётной записи Windows NT
                If rbtNt.Checked = True Then
                Else
                    If txtUser.Text.Trim.Length = 0 Then
                        MsgBox(s4, MsgBoxStyle.Exclamation, s1)
                        txtUser.Select()
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If

                If rbtNt.Checked = True Then
                    cmbDatabase.Items.Clear()
                    If cmbDatabase.Items.Count > 0 Then
                        cmbDatabase.SelectedIndex = 0
                    End If

                Else
                    cmbDatabase.Items.Clear()
                    If cmbDatabase.Items.Count > 0 Then
                        cmbDatabase.SelectedIndex = 0
                    End If


                End If
            Else
                MsgBox(s3, MsgBoxStyle.Exclamation, s1)
                cmbServer.Select()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Cursor = Cursors.WaitCursor
        Dim sSql, sServer, sUser, sPass, sDatabase As String
        sServer = cmbServer.Text.Trim
        sUser = txtUser.Text.Trim
        sPass = txtPass.Text.Trim
        sDatabase = cmbDatabase.Text.Trim

        sSql = ""
        ' Under Windows authentication set_Con1 always receives empty user and password, whatever
        ' the text boxes hold.
        If rbtNt.Checked = True Then
            sSql = set_Con1(sServer, "", "", sDatabase)
        Else
            sSql = set_Con1(sServer, sUser, sPass, sDatabase)
        End If

        Dim cn As SqlConnection
        Dim cmd As SqlDataAdapter
        Dim DS As DataSet
        Dim sqlBuilder As SqlCommandBuilder

        Try
            cn = New SqlConnection(sSql)
            cmd = New SqlDataAdapter("select * from tblSetting ", cn)
            DS = New DataSet
            sqlBuilder = New SqlCommandBuilder(cmd)
            ' Any failure, such as a bad server, a bad login or a missing tblSetting, jumps to
            ' Catch. The P-variables below are assigned only after Fill succeeds.
            cmd.Fill(DS)

            'Дополнительные действия заполняем переменные на внутрение SQL параметры подключения
            PEnableSeleSQL = True

            PNT = rbtNt.Checked
            PNameSQL = sServer
            PNameUser = sUser
            PPass = sPass
            PDataBase = sDatabase

            Cursor = Cursors.Default
            MsgBox(s5, MsgBoxStyle.Information, s6)
            Me.Close()

        Catch ex As Exception

            ' The raw exception text is shown first, then the generic failure notice. The form
            ' stays open for another try.
            Cursor = Cursors.Default
            MsgBox(ex.Message)

            MsgBox(s2, MsgBoxStyle.Exclamation, s1)
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Cancel leaves PEnableSeleSQL False and keeps the other P-variables unchanged.
        PEnableSeleSQL = False
        Me.Close()
    End Sub
End Class
