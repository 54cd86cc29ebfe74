''' <summary>
''' Adds nothing to parent; InitializeComponent only creates the components container.
''' </summary>
Public Class frmRegCode

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
