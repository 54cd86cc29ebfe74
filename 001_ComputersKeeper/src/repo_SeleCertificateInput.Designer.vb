Partial Class repo_SeleCertificateInput
    Inherits Computers_Keeper.parent

    Friend WithEvents fio2 As System.Windows.Forms.TextBox
    Friend WithEvents fio1 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents kom3 As System.Windows.Forms.TextBox
    Friend WithEvents kom5 As System.Windows.Forms.TextBox
    Friend WithEvents kom4 As System.Windows.Forms.TextBox
    Friend WithEvents kom2 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents kom1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
