Public Class ModuleMainTests

    <Fact>
    Public Sub ReportTitleNamesAWholeMonthOrTheRange()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ru-RU")
        Assert.Equal(" за февраль  2024 г.", zag_repo(#2/1/2024#, #2/29/2024#))
        Assert.Equal(" c 20.01.2024 г. по 05.02.2024 г.", zag_repo(#1/20/2024#, #2/5/2024#))
        Assert.Equal(" c 03.02.2024 г. по 10.02.2024 г.", zag_repo(#2/3/2024#, #2/10/2024#))
    End Sub

    ' An owner-drawn menu item shown selected (here with its access keys underlined, as when the menu is opened by
    ' keyboard) is filled with the selection colour.
    <Fact>
    Public Sub SelectedMenuItemIsHighlighted()
        Context_BackColor1 = Drawing.Color.White : Context_BackColor2 = Drawing.Color.White
        Context_SeleBackColor1 = Drawing.Color.Blue : Context_SeleBackColor2 = Drawing.Color.Blue
        Context_Font = Drawing.SystemFonts.MenuFont : Context_SeleFont = Drawing.SystemFonts.MenuFont
        Using b As New Drawing.Bitmap(170, 18), g As Drawing.Graphics = Drawing.Graphics.FromImage(b)
            Draw_It(New MenuItem("Файл"), New DrawItemEventArgs(g, Context_Font, New Drawing.Rectangle(0, 0, 170, 18), 0, DrawItemState.Selected))
            Assert.Equal(Drawing.Color.Blue.ToArgb, b.GetPixel(168, 1).ToArgb)
        End Using
    End Sub

End Class
