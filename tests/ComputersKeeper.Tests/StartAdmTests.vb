' The start (Sub main's part before the main window), the login and the Установки/Помощь jobs: administration,
' password, journal, settings, default period, database care.
<Collection("db")>
Public Class StartAdmTests

    ' Answers the message boxes a job asks with OK (Mono's message box is a form with buttons) and returns their texts.
    Private Shared Function AnswerOk() As Timer
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                    If f.GetType.Name = "MessageBoxForm" Then
                                        Asked.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                        f.DialogResult = DialogResult.OK
                                    End If
                                Next
                            End Sub
        Asked.Clear()
        tm.Start()
        Return tm
    End Function
    Private Shared Asked As New List(Of String)

    ' First start: the database and folders go to App_Dir\Keepers\Computers Keeper, S_Con points there, the default
    ' folders are saved in the user's section, which is named after the machine and the user.
    <Fact>
    Public Sub FirstStartCopiesTheDatabaseAndSavesTheFolders()
        Dim home As String = Path.Combine(Path.GetTempPath(), "cks" & Guid.NewGuid.ToString("N"))
        Dim was As String = Environment.CurrentDirectory
        App_Dir = home : TypeOfVersion = "0"
        MySection = "Settings" & home.GetHashCode : MySectionP = "Forms" & home.GetHashCode
        Dim sect As String = MySection
        Environment.CurrentDirectory = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../001_ComputersKeeper/src/bin/Debug/net48"))
        Dim tm As Timer = AnswerOk()
        Try
            start()
        Finally
            tm.Stop()
            Environment.CurrentDirectory = was
        End Try
        Assert.Equal("", String.Join("|", Asked))
        Dim dir As String = Path.Combine(home, "Keepers", "Computers Keeper")
        Assert.True(File.Exists(Path.Combine(dir, name_Data)))
        Assert.True(Directory.Exists(Path.Combine(dir, "XLT")))
        Assert.Contains("Data Source=" & dir & "/" & name_Data & ";", S_Con)
        Assert.Equal(sect & " " & Environment.UserDomainName.ToUpper & " " & Environment.UserName.ToUpper, MySection)
        Assert.Equal(dir, GetSetting(MyName, MySection, name1, ""))
        Assert.Equal(dir, GetSetting(MyName, MySection, name3, ""))
        Assert.Equal(Path.Combine(dir, "XLT"), GetSetting(MyName, MySection, name19, ""))
        Assert.Equal("1", tblCommand1("select count(*) from tblUsers where fldUsName='Администратор'"))
        DeleteSetting(MyName, MySection)
    End Sub

    ' Помощь › Период по умолчанию: "period" chosen through frmPeriod's OK, then saved and kept.
    <Fact>
    Public Sub DefaultPeriodTakesThePeriodChosenInFrmPeriod()
        TestDb.Fresh()
        PRadioValue = "0" : PDatePeriod1 = " " : PDatePeriod2 = Today.ToString : PQuantityDay = 10 ' as start leaves them for a new user
        Dim f As New frmSavePeriod
        f.Show()
        f.RadioButton5.Checked = True
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                For Each p As frmPeriod In Application.OpenForms.OfType(Of frmPeriod).ToArray
                                    tm.Stop()
                                    p.txtD1.Value = #3/1/2024# : p.txtD2.Value = #3/31/2024#
                                    p.Button1.PerformClick()
                                Next
                            End Sub
        tm.Start()
        f.Button7.PerformClick()
        tm.Stop()
        Assert.Equal(#3/1/2024#, f.txtD1.Value.Date)
        Assert.Equal(#3/31/2024#, f.txtD2.Value.Date)
        f.Button3.PerformClick()
        Assert.Equal("4", PRadioValue)
        Assert.Equal("4", GetSetting(MyName, MySection, name163, ""))
        Assert.Equal(#3/1/2024#, CDate(PDatePeriod1))
        Assert.Equal(#3/31/2024#, CDate(GetSetting(MyName, MySection, name165, "")))
    End Sub

End Class
