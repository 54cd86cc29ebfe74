Partial Module Module_main

    ' Values of TypeOfVersion: "0" the Jet database, "1" SQL Server.
    Public Const TYPE_MDB As String = "0"
    Public Const TYPE_MSSQL As String = "1"

    ''' <summary>
    ''' Starts a text box empty and, like the boxes of frmSprPeopleNew, hands its Leave to RefrTxt.
    ''' </summary>
    Public Sub InitTxtBox(ByRef txt As TextBox)
        txt.Text = EmptyString
        AddHandler txt.Leave, AddressOf RefrTxt
    End Sub

End Module
