' Shows the image file named by ShowPicture, sizes the form to the image with a minimum height of
' 80, and keeps the image's width-to-height ratio when the form is resized.
Imports System.IO

Public Class frmPict
    Dim s1 As String = ""
    Dim k As Double

    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows.
        InitializeComponent()
        init_comp()
    End Sub

    Private Sub init_comp()
        s1 = ShowPicture
        If File.Exists(s1) = True Then
            Dim iFile As Image
            iFile = Image.FromFile(s1)

            ' Resize sets Width to the ceiling of Height times k. For a 400×200 image k is 2, so a
            ' height of 150 gives a width of 300.
            k = CDbl(iFile.Width) / CDbl(iFile.Height)
            Me.Height = iFile.Height
            '
            If Me.Height < 80 Then
                Me.Height = Me.Height + (80 - Me.Height)
            End If
            Me.Width = iFile.Width


            pct.Image = iFile
            pct.Visible = True
            pct.Refresh()
        Else
            MsgBox("Файл не найден.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub

    Private Sub frmPict_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        Me.Width = CInt(Math.Ceiling(Me.Height * k))

    End Sub

    Private Sub frmPict_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Dim img As Image = pct.Image
        ' Image.FromFile keeps the file locked, so the image is detached and disposed on close.
        pct.Image = Nothing
        If img IsNot Nothing Then img.Dispose()
    End Sub
End Class
