Partial Class ds_frmTree
    Partial Class tblSprFirmDataTable

    End Class

End Class
