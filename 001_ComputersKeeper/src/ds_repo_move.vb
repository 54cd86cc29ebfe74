Partial Class ds_repo_move
    Partial Class tblDeviceDataTable

    End Class

End Class
