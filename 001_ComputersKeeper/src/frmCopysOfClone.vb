''' <summary>
''' Asks for a number of copies. The box starts at 0 with enable_Clone cleared, and test_int checks
''' it on leaving.
''' </summary>
Public Class frmCopysOfClone
    Inherits parent

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()


        Call init_comp()
    End Sub

    Private Sub init_comp()
        If Lang = "2" Then
            Me.Text = "Choice of number of copies"
            Label1.Text = "Number of copies"
            btn.Text = "Next >>"
        End If
        Me.txt.Text = 0
        enable_Clone = False
    End Sub

    Private Sub txt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt.Leave
        test_int(txt)
    End Sub

    Private Sub btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn.Click
        ' Only this button sets enable_Clone and n_Copy, so closing the form any other way leaves
        ' enable_Clone False.
        enable_Clone = True
        n_Copy = txt.Text
        Me.Close()
    End Sub
End Class
