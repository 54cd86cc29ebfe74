Partial Class frmIcon
    Inherits Computers_Keeper.parent

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub

End Class
