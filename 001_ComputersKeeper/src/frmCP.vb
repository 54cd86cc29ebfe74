''' <summary>
''' Lets the current user change their password. When the stored password PUs is not blank, it is
''' passed through tran and compared with the old-password box. The new and confirmation boxes must
''' then match. The user's tblUsers row is selected by KodUs through OleDb when TypeOfVersion is "0"
''' or SqlClient when it is "1". Its fldP is replaced with the transformed new password and written
''' back through update_table, and PUs is refreshed so later checks in the session use the new
''' value.
''' </summary>
Public Class frmCP
    Inherits parent

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Private Sub init_comp()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Dim c2 As System.Data.OleDb.OleDbConnection
    Dim da2 As System.Data.OleDb.OleDbDataAdapter
    Dim cb2 As System.Data.OleDb.OleDbCommandBuilder
    Dim cSQL2 As System.Data.SqlClient.SqlConnection
    Dim daSQL2 As System.Data.SqlClient.SqlDataAdapter
    Dim cbSQL2 As System.Data.SqlClient.SqlCommandBuilder
    Dim s1 As String = "Неправильный старый пароль."
    Dim s2 As String = "Внимание ..."
    Dim s3 As String = "Новый пароль и подтверждение не совпадают."
    Dim s4 As String = "Пользователь не найден."
    Dim s5 As String = "Пароль был успешно изменён."

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A blank stored password skips the old-password check, so a user without a password can
        ' set one without typing anything in tP1.
        If PUs.Trim <> "" Then
            Dim s As String
            Try
                ' A failure inside tran shows the same wrong-old-password message as a mismatch,
                ' so the two cases look identical to the user.
                s = tran(1, 1, PUs, 4)
            Catch ex As Exception
                MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                Exit Sub
            End Try

            ' Only the typed text is trimmed here; s is compared as tran returned it.
            If s <> tP1.Text.Trim Then
                MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                Exit Sub
            End If
        End If

        ' This comparison is untrimmed, although the stored value uses trimmed tP2, so "abc " and
        ' "abc" are rejected as different.
        If tP2.Text = tP3.Text Then
            If TypeOfVersion = "0" Then
                c2 = New System.Data.OleDb.OleDbConnection(S_Con)
                da2 = New System.Data.OleDb.OleDbDataAdapter("select * from tblUsers ", c2)
                ' The command builder ties itself to the adapter so it can generate the update
                ' statement from the select when the row is saved.
                cb2 = New System.Data.OleDb.OleDbCommandBuilder(da2)
            End If
            If TypeOfVersion = "1" Then
                cSQL2 = New System.Data.SqlClient.SqlConnection(S_Con1)
                daSQL2 = New System.Data.SqlClient.SqlDataAdapter("select * from tblUsers ", cSQL2)
                cbSQL2 = New System.Data.SqlClient.SqlCommandBuilder(daSQL2)
            End If

            Dim ds As New DataSet
            If TypeOfVersion = "0" Then
                ' OleDb binds ? placeholders by position, so the parameter name only matters for
                ' the SqlClient query; a Nothing KodUs is sent as "".
                da2.SelectCommand.CommandText = " select * from tblUsers where fldKodUsers=? "
                da2.SelectCommand.Parameters.AddWithValue("@fldKodUsers", If(KodUs, ""))
                da2.Fill(ds)
            End If
            If TypeOfVersion = "1" Then
                daSQL2.SelectCommand.CommandText = " select * from tblUsers where fldKodUsers=@fldKodUsers "
                daSQL2.SelectCommand.Parameters.AddWithValue("@fldKodUsers", If(KodUs, ""))
                daSQL2.Fill(ds, "tblUsers")
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                Dim x As DataRow = ds.Tables(0).Rows(0)
                If tP2.Text.Trim <> "" Then
                    ' A blank new password stores a single space. PUs then becomes Trim(" ") = "",
                    ' so the old-password check is skipped next time.
                    x("fldP") = tran(0, 1, tP2.Text.Trim, 4)
                Else : x("fldP") = " "
                End If
                If TypeOfVersion = "0" Then
                    update_table(ds, da2, "tblUsers", "fldKodUsers", x, False, 1)
                End If
                If TypeOfVersion = "1" Then
                    update_table(ds, daSQL2, "tblUsers", "fldKodUsers", x, 1)
                End If
                MsgBox(s5, MsgBoxStyle.Exclamation, s2)
                PUs = Trim(x!fldP)
            Else : MsgBox(s4, MsgBoxStyle.Exclamation, s2)
            End If
            ' The form closes after both success and user-not-found, but stays open on a
            ' confirmation mismatch so the user can retype.
            Me.Close()
        Else : MsgBox(s3, MsgBoxStyle.Exclamation, s2)
        End If
    End Sub
End Class
