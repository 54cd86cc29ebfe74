Partial Class frmSetup
    Inherits parent

End Class
