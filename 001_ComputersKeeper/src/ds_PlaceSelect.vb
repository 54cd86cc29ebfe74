Partial Public Class ds_PlaceSelect
    Partial Public Class tblSprPlaceDataTable
    End Class
End Class
