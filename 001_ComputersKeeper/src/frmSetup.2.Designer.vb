Partial Class frmSetup
    Inherits Computers_Keeper.parent

End Class
