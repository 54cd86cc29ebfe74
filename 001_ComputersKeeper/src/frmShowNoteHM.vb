Option Strict Off
Option Explicit On 
''' <summary>
''' Asks for the note of the move-history rows. Callers clear StrShowNoteHM, show this dialog and
''' write StrShowNoteHM into fldNote; closing without Button1 keeps the note empty.
''' </summary>
Partial Public Class frmShowNoteHM

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Private Sub init_comp()
        If Lang = "2" Then
            Me.Text = "Saving the history of moves"
            Label2.Text = "Note"
            Button1.Text = "Next >>"
        End If
        txtNote.Text = StrShowNoteHM & ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        StrShowNoteHM = txtNote.Text
        Me.Close()
    End Sub

End Class
