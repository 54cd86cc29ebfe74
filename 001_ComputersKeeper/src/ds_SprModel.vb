Partial Class ds_SprModel
    Partial Class tblSprCorpDataTable

    End Class
End Class
