''' <summary>
''' Empty form; its size, icon and placement are set in InitializeComponent.
''' </summary>
Public Class parent

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()
    End Sub

End Class
