Partial Class frmShowHistoryMove
    Inherits Computers_Keeper.parent

    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
End Class
