Option Strict Off
Option Explicit On 
Imports System.IO
''' <summary>
''' Prepares a database for a branch: a copy of the working Access database under its own name
''' in another folder. frmMerge later takes that file (it accepts only files named name_Data) and
''' merges it back.
''' </summary>
Partial Public Class frmMakeData

    Dim s1 As String = "Укажите папку."
    Dim s2 As String = "Внимание ..."
    Dim s3 As String = "Нельзя выбирать папку рабочей базы."
    Dim s4 As String = "База для филиала записана: "
    Dim s5 As String = "Файл уже есть. Заменить его?"
    Dim s6 As String = "База для филиала готовится только из базы Access."

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Private Sub init_comp()
        If Lang = "2" Then
            s1 = "Choose a folder."
            s2 = "Attention ..."
            s3 = "The folder of the working database can not be chosen."
            s4 = "The database for the branch is written: "
            s5 = "The file exists. Replace it?"
            s6 = "The database for a branch is made from an Access database only."
            Me.Text = "Database for a branch"
            Label1.Text = "Folder for the database of the branch"
            Button1.Text = "Create"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim o As New FolderBrowserDialog
        If o.ShowDialog(Me) = DialogResult.OK Then txtPath.Text = o.SelectedPath
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TypeOfVersion <> "0" Then
            MsgBox(s6, MsgBoxStyle.Information, s2)
            Exit Sub
        End If
        If txtPath.Text.Trim = "" Then
            MsgBox(s1, MsgBoxStyle.Information, s2)
            Exit Sub
        End If
        Dim src As String = Path.GetFullPath(Path.Combine(Cur_Dir, name_Data))
        Dim dst As String = Path.GetFullPath(Path.Combine(txtPath.Text.Trim, name_Data))
        If String.Compare(src, dst, True) = 0 Then
            MsgBox(s3, MsgBoxStyle.Information, s2)
            Exit Sub
        End If
        If File.Exists(dst) Then
            If MsgBox(s5, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, s2) <> MsgBoxResult.Ok Then Exit Sub
        End If
        Try
            File.Copy(src, dst, True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, s2)
            Exit Sub
        End Try
        MsgBox(s4 & dst, MsgBoxStyle.Information, s2)
        Me.Close()
    End Sub

End Class
