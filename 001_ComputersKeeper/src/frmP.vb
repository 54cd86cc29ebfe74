Imports System.ComponentModel
Public Class frmP
    Inherits parent
    Dim s1 As String = "Программа завершает свою работу."
    Dim s2 As String = "Внимание ..."
    Dim s3 As String = "Пользователь не найден."
    Dim s4 As String = "Неверный пароль."
    ''' <summary>
    ''' Err_Count counts failed login checks for the life of the form; test_end ends the program
    ''' when it reaches three.
    ''' </summary>
    Dim Err_Count As Int32 = 0
    ''' <summary>
    ''' err_t is set whenever a check in frmP_Closing fails, and at the end it decides whether the
    ''' close is cancelled so the user can try again.
    ''' </summary>
    Dim err_t As Boolean = False
    ''' <summary>
    ''' FirstStart limits the automatic login attempt in frmP_Activated to the first activation.
    ''' </summary>
    Dim FirstStart As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        init_comp()

    End Sub

    ''' <summary>
    ''' Fills the user name box from UsName. When PUs1 is not blank, it also fills the password box
    ''' with tran's result for PUs1, so a stored login can pass without typing.
    ''' </summary>
    Private Sub init_comp()
        tU.Text = UsName
        If PUs1.Trim.Length > 0 Then tP.Text = tran(1, 1, PUs1, 4)
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        End
    End Sub
    ''' <summary>
    ''' Closing the form runs the login check. The user row is found by name in tblUsers, then its
    ''' group, disabled flag and password are checked. A failure counts an attempt through test_end
    ''' and cancels the close. Success lets the form close with the user globals set.
    ''' </summary>
    Private Sub frmP_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        err_t = False
        Dim C As OleDb.OleDbConnection
        Dim C1 As SqlClient.SqlConnection
        Dim DA As OleDb.OleDbDataAdapter = Nothing
        Dim DA1 As SqlClient.SqlDataAdapter = Nothing
        Dim DS As DataSet
        Dim CB As OleDb.OleDbCommandBuilder
        Dim CB1 As SqlClient.SqlCommandBuilder
        ' TypeOfVersion "0" uses OleDb with S_Con and positional ? parameters, and "1" uses
        ' SqlClient with S_Con1 and named parameters; each later step repeats the same branch.
        If TypeOfVersion = "0" Then
            C = New OleDb.OleDbConnection(S_Con)
            DA = New OleDb.OleDbDataAdapter("select * from tblUsers ", C)

        End If
        If TypeOfVersion = "1" Then
            C1 = New SqlClient.SqlConnection(S_Con1)
            DA1 = New SqlClient.SqlDataAdapter("select * from tblUsers ", C1)
        End If
        DS = New DataSet
        ' For Access
        If TypeOfVersion = "0" Then CB = New OleDb.OleDbCommandBuilder(DA)
        ' For SQL SEwer
        If TypeOfVersion = "1" Then CB1 = New SqlClient.SqlCommandBuilder(DA1)

        If TypeOfVersion = "0" Then
            DA.SelectCommand.CommandText = " select * from tblUsers where fldUsName=? "
            DA.SelectCommand.Parameters.AddWithValue("@fldUsName", tU.Text.Trim)
            DA.Fill(DS)
        End If
        If TypeOfVersion = "1" Then
            DA1.SelectCommand.CommandText = " select * from tblUsers where fldUsName=@fldUsName "
            DA1.SelectCommand.Parameters.AddWithValue("@fldUsName", tU.Text.Trim)
            DA1.Fill(DS)
        End If
        ' No row means no user has the trimmed name, so the check fails and focus goes back to the
        ' user name box.
        If DS.Tables(0).Rows.Count = 0 Then
            MsgBox(s3, MsgBoxStyle.Exclamation, s2)
            test_end()
            tU.SelectAll()
            tU.Focus()
            err_t = True
        Else
            ' A null password becomes a single space, so the assignment to PUs succeeds and the
            ' later Trim gives an empty string, which skips the password check.
            If DS.Tables(0).Rows(0).Item("fldP") Is DBNull.Value Then DS.Tables(0).Rows(0).Item("fldP") = " "

            ' These globals are set before the disabled and password checks, so they hold the
            ' found user's values even when the login is then refused.
            PUs = DS.Tables(0).Rows(0).Item("fldP")
            KodUs = DS.Tables(0).Rows(0).Item("fldKodUsers")
            UsName = DS.Tables(0).Rows(0).Item("fldUsName")
            KodGr = DS.Tables(0).Rows(0).Item("fldKodGr")

            Dim C11 As OleDb.OleDbConnection
            Dim C2 As SqlClient.SqlConnection
            Dim D1 As OleDb.OleDbDataAdapter = Nothing
            Dim D2 As SqlClient.SqlDataAdapter = Nothing
            Dim DSs As DataSet
            Dim CB11 As OleDb.OleDbCommandBuilder
            Dim CB12 As SqlClient.SqlCommandBuilder
            ' The group lookup uses the fldKodGr just read from the user row. NameGr is set only
            ' when a group row exists; otherwise it keeps its earlier value.
            If TypeOfVersion = "0" Then
                C11 = New OleDb.OleDbConnection(S_Con)
                D1 = New OleDb.OleDbDataAdapter("select * from tblGrUsers ", C11)
            End If
            If TypeOfVersion = "1" Then
                C2 = New SqlClient.SqlConnection(S_Con1)
                D2 = New SqlClient.SqlDataAdapter("select * from tblGrUsers ", C2)
            End If
            DSs = New DataSet
            ' For Access
            If TypeOfVersion = "0" Then
                CB11 = New OleDb.OleDbCommandBuilder(D1)
                D1.SelectCommand.CommandText = " select * from tblGrUsers where fldKodGr=? "
                D1.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
                D1.Fill(DSs)
            End If
            ' For SQL SEwer
            If TypeOfVersion = "1" Then
                CB12 = New SqlClient.SqlCommandBuilder(D2)
                D2.SelectCommand.CommandText = " select * from tblGrUsers where fldKodGr=@fldKodGr "
                D2.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
                D2.Fill(DSs)
            End If
            If DSs.Tables(0).Rows.Count > 0 Then NameGr = DSs.Tables(0).Rows(0).Item("fldGrName")

            ' A disabled user fails even with the right password. Setting err_t here stops the
            ' password check below, so one close counts only one attempt.
            If DS.Tables(0).Rows(0).Item("fldDisabled") = True Then
                MsgBox("Этот пользователь отключен администратором системы.", MsgBoxStyle.Exclamation, s2)
                test_end()
                tU.SelectAll()
                tU.Focus()
                err_t = True
            End If

            ' The password check runs only when the stored password is not blank, and tran applied
            ' to PUs must equal the trimmed typed text. An exception from tran also counts as a
            ' wrong password.
            If Not err_t AndAlso PUs.Trim.Length > 0 Then
                Try
                    If tran(1, 1, PUs, 4) <> tP.Text.Trim Then
                        MsgBox(s4, MsgBoxStyle.Exclamation, s2)
                        test_end()
                        tP.SelectAll()
                        tP.Focus()
                        err_t = True
                    End If
                Catch ex As Exception
                    MsgBox(s4, MsgBoxStyle.Exclamation, s2)
                    test_end()
                    tP.SelectAll()
                    tP.Focus()
                    err_t = True
                End Try
            End If
        End If

        ' Only a failed check reaches e.Cancel, which keeps the form open.
        If Not err_t Then Exit Sub
        e.Cancel = True
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub tP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tP.KeyDown
        ' Enter in the password box takes the same close-and-check path as Button1.
        If e.KeyCode = Keys.Enter Then Me.Close()
    End Sub
    Private Sub tU_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tU.KeyDown
        If e.KeyCode = Keys.Enter Then
            tP.SelectAll()
            tP.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Each failed check calls this. With Err_Count starting at 0, the third failure shows s1 and
    ''' ends the program.
    ''' </summary>
    Private Sub test_end()
        Err_Count = Err_Count + 1
        If Err_Count >= 3 Then
            MsgBox(s1, MsgBoxStyle.Exclamation, s2)
            End
        End If

    End Sub
    Private Sub frmP_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' On the first activation only, the login is tried at once when UsDomName is true or PUs2
        ' is blank, by clicking Button1, which closes the form and so runs the check.
        If FirstStart Then FirstStart = False : If UsDomName Or PUs2.Trim = "" Then Button1.PerformClick()
    End Sub

End Class
