Public Class ModuleMainTests

    <Fact>
    Public Sub ReportTitleNamesAWholeMonthOrTheRange()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ru-RU")
        Assert.Equal(" за февраль  2024 г.", zag_repo(#2/1/2024#, #2/29/2024#))
        Assert.Equal(" c 20.01.2024 г. по 05.02.2024 г.", zag_repo(#1/20/2024#, #2/5/2024#))
        Assert.Equal(" c 03.02.2024 г. по 10.02.2024 г.", zag_repo(#2/3/2024#, #2/10/2024#))
    End Sub

End Class
