' Points the program's globals at a fresh copy of the database the build makes, as Sub main does on a first start.
Module TestDb
    Sub Fresh()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ru-RU")
        Dim d As String = Path.Combine(Path.GetTempPath(), "ck" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(d)
        File.Copy(Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../001_ComputersKeeper/src/bin/Debug/net48", name_Data)), Path.Combine(d, name_Data))
        Cur_Dir = d
        TypeOfVersion = "0"
        user_fio = "tester"
        UsName = "Администратор"
        set_Con()
        ' Settings start empty too, as on a machine where the program never ran.
        Try
            DeleteSetting(MyName)
        Catch ex As Exception
        End Try
    End Sub

    ' Every control inside c, at any depth.
    Function All(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ' Picks a file in Mono's open-file dialog as a user types it, and presses Open.
    Sub ChooseFile(ByVal d As Form, ByVal file As String)
        All(d).OfType(Of ComboBox).First(Function(x) x.GetType Is GetType(ComboBox) AndAlso x.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        CType(d.AcceptButton, Button).PerformClick()
    End Sub
End Module

' Under Mono an exception in a window's event that nothing handles is written to standard output, and the test host
' exits; the run shows only the host's standard error, so the tests of the "db" collection send their output there.
<CollectionDefinition("db")>
Public Class DbCollection
    Implements ICollectionFixture(Of OutputToStandardError)
End Class

Public Class OutputToStandardError
    Public Sub New()
        Console.SetOut(Console.Error)
    End Sub
End Class
