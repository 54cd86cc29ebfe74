' Maps blank or whitespace-only strings to "0"; other strings return untrimmed.
Imports System.Net.Mail


Partial Module Module_main
    Function TestStrForInt(ByVal s As String) As String
        If s.Trim = "" Then s = "0"
        Return s
    End Function
End Module
