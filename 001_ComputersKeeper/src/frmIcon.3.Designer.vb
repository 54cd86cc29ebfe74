Partial Class frmIcon
    Inherits parent

End Class
