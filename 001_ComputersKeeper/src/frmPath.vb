Imports system.data.oledb
imports System.text
imports System.Security.Cryptography
Imports System.IO
Public Class frmPath

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        init_comp()

    End Sub

    Private Sub init_comp()
        ofd1.Filter = "ico file|*.ico"
        Dim curPath As String = IO.Directory.GetCurrentDirectory
        ofd1.InitialDirectory = curPath
        ' The file dialog opens while the form is being constructed, before the form is shown.
        ofd1.ShowDialog()
        ' Cancelling leaves f_Name unchanged.
        If Len(Trim(ofd1.FileName)) > 0 Then f_Name = ofd1.FileName
    End Sub

End Class
