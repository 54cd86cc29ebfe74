Partial Class frmIcon
    Inherits Computers_Keeper.parent

End Class
