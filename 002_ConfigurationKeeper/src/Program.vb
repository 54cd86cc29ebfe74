' The start: main1, or the window named on the command line (ConfigurationKeeper.exe Form1 | Form2).
Module Program
    Sub Main(ByVal args() As String)
        Select Case If(args.Length > 0, args(0), "")
            Case "Form1" : Application.Run(New Form1)
            Case "Form2" : Application.Run(New Form2)
            Case Else : Application.Run(New main1)
        End Select
    End Sub
End Module
