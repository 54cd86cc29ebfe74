' Compacts the application's database file through Microsoft Access automation and puts the
' compacted copy in place of the original. The constructor runs init_comp after
' InitializeComponent, so the label, caption and button exist before their text is set; Lang "2"
' switches all texts to English. Button1_Click has Access write a compacted copy, deletes the
' original, renames the copy and advances the progress bar through each step.
Imports System
Imports System.IO
Partial Public Class frmCompression

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Private s1 As String = "Приложение MS Access не найдено."
    Private s2 As String = "Внимание ..."
    Private s3 As String = "Не удалось получить монопольный доступ к базе данных."
    Private s4 As String = "Сжатие базы успешно завершено."

    Private Sub init_comp()
        If Lang = "1" Then
            Label1.Text = "Для выполнения операции, требуется Microsoft Access, необходим монопольный доступ к базе данных. Файл - " + Cur_Dir + "\" + name_Data
            Label1.Text = Label1.Text + " будет заменён сжатым файлом."
        End If
        If Lang = "2" Then
            s1 = "Program Microsoft Access is not found."
            s2 = s_err2
            s3 = "There is no exclusive access to a database."
            s4 = "Compression of a database is successfully completed."
            Label1.Text = "For execution of operation, it is required Microsoft Access, exclusive access to a database is necessary. A file - " + Cur_Dir + "\" + name_Data
            Label1.Text = Label1.Text + " it will be replaced by the compressed file."
            Me.Text = "Compression of database"
            Button1.Text = "To execute"
        End If

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim t As String = "tmp"
        Dim aApp
        Me.Cursor = Cursors.WaitCursor
        pgr1.Value = 10
        Try
            ' CreateObject throws when Access cannot be started, which the outer catch reports as
            ' s1; the branch for a Nothing result adds "*" to s1 so the two cases can be told
            ' apart.
            aApp = CreateObject("Access.Application")
            If Not (aApp Is Nothing) Then
                Try
                    pgr1.Value = 20
                    ' The compacted copy goes to the database path with "tmp" appended, and Quit
                    ' ends the Access instance before the original is deleted and the copy
                    ' renamed.
                    aApp.CompactRepair(Cur_Dir + "\" + name_Data, Cur_Dir + "\" + name_Data + t)
                    pgr1.Value = 50
                    aApp.Quit()
                    aApp = Nothing
                    pgr1.Value = 60
                    File.Delete(Cur_Dir + "\" + name_Data)
                    pgr1.Value = 70

                    File.Move(Cur_Dir + "\" + name_Data + t, Cur_Dir + "\" + name_Data)
                    pgr1.Value = 80

                    File.Delete(Cur_Dir + "\" + name_Data + t)
                    pgr1.Value = 90

                    Me.Cursor = Cursors.Default
                    pgr1.Value = 100
                    Refresh()
                    MsgBox(s4, 0, s2)
                    Me.Close()

                Catch exp As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox(s3, 48, s2)
                End Try
            Else
                Me.Cursor = Cursors.Default
                MsgBox(s1 + "*", 48, s2)
            End If

        Catch exp As Exception
            Me.Cursor = Cursors.Default
            MsgBox(s1, 48, s2)
        End Try

    End Sub
End Class
