' SQL Server mode against the stand-in server (stubs/SqlServer), started once for these tests on 127.0.0.1:14333
' with databases ck and ck2 made from db/schema.sql. Its Kerberos realm comes from kerberos-setup.sh 14333 (.ci/run).
Public Class SqlServerFixture
    Implements IDisposable
    Public Const Port As Integer = 14333
    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "cksql" & Guid.NewGuid.ToString("N"))
    Private ReadOnly _srv As Process

    Public Sub New()
        Dim root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../.."))
        If Process.Start(New ProcessStartInfo("klist", "-s") With {.UseShellExecute = False}).WaitForExitAndCode() <> 0 Then
            Throw New InvalidOperationException("No Kerberos ticket: run (as root) sh stubs/SqlServer/kerberos-setup.sh " & Port)
        End If
        Directory.CreateDirectory(Dir)
        For Each db As String In {"ck", "ck2"}
            Dim p As Process = Process.Start(New ProcessStartInfo("sh", "-c ""sqlite3 '" & Path.Combine(Dir, db & ".db") & "' < '" & root & "/001_ComputersKeeper/db/schema.sql'""") With {.UseShellExecute = False})
            p.WaitForExit()
        Next
        _srv = Process.Start(New ProcessStartInfo("mono", """" & root & "/stubs/SqlServer/bin/Debug/net48/SqlServerStandIn.exe"" """ & Dir & """ " & Port) With {.UseShellExecute = False})
        For i As Integer = 1 To 100
            Try
                Using New Net.Sockets.TcpClient("127.0.0.1", Port)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not _srv.HasExited Then _srv.Kill()
        Directory.Delete(Dir, True)
    End Sub
End Class

Module ProcessExt
    <Runtime.CompilerServices.Extension>
    Function WaitForExitAndCode(ByVal p As Process) As Integer
        p.WaitForExit()
        Return p.ExitCode
    End Function
End Module

<Collection("db")>
Public Class SqlServerTests
    Implements IClassFixture(Of SqlServerFixture)
    Private ReadOnly _fx As SqlServerFixture

    Public Sub New(ByVal fx As SqlServerFixture)
        _fx = fx
    End Sub

    ' Answers whatever modal window opens (message boxes, the file dialog) and records the message texts.
    Private Function Answer(ByVal said As List(Of String), Optional ByVal file As String = "") As Timer
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToArray
                                    If f.GetType.Name = "MessageBoxForm" Then
                                        said.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                        f.DialogResult = DialogResult.OK
                                    ElseIf f.GetType.Name = "DialogForm" Then
                                        All(f).OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                        All(f).OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                                    End If
                                Next
                            End Sub
        tm.Start()
        Return tm
    End Function

    Private Shared Function All(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ' Настройка программы: server 127.0.0.1,port, database db, Windows sign-in, "Проверить".
    Private Sub Setup(ByVal db As String, ByVal said As List(Of String))
        For Each n As String In GetType(Module_main).GetFields().Select(Function(x) x.Name).Where(Function(x) x Like "name#*" AndAlso Val(x.Substring(4)) >= 23)
            If {36, 67, 68, 84, 85, 86, 87, 88}.Contains(CInt(Val(n.Substring(4)))) = False Then set_Event(n, False) ' the flags Sub main saves on a first start
        Next
        Dim f As New frmSetup
        f.Show()
        f.ckbSql.Checked = True
        f.rbtNt.Checked = True
        f.cmbServer.Text = "127.0.0.1," & SqlServerFixture.Port
        f.cmbDatabase.Text = db
        Dim tm As Timer = Answer(said)
        f.btnCheck.PerformClick()
        tm.Stop()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub SetupChecksTheServerAndImportsTheAccessDatabase()
        TestDb.Fresh()
        Dim said As New List(Of String)
        Setup("ck", said)
        Assert.Equal("1", TypeOfVersion)
        Assert.Contains("initial catalog=ck;integrated security=SSPI", S_Con1)
        Dim f As New frmSetup
        f.Show()
        f.ckbSql.Checked = True
        Dim tm As Timer = Answer(said, Path.Combine(Cur_Dir, name_Data))
        f.Button4.PerformClick()
        tm.Stop()
        f.Dispose()
        Assert.Contains("Импорт данных завершён.", said.Last)
        For Each t As String In {"tblSprState", "tblSprType", "tblSetting"}
            Dim n As String = tblCommand1("select count(*) from " & t)
            TypeOfVersion = "0"
            Assert.Equal(tblCommand1("select count(*) from " & t), n)
            TypeOfVersion = "1"
        Next
    End Sub

    ' Starts the program (Sub main) as a restart does, signs on as the shipped user and hands the main window to onMain;
    ' the settings frmSetup saved are read under the section Sub main makes for this user.
    Private Sub Restart(ByVal said As List(Of String), ByVal onMain As Action(Of Form))
        Dim m0 As String = MySection, p0 As String = MySectionP, done As Boolean = False
        Dim tm As Timer = Answer(said)
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToArray
                                    If TypeOf f Is frmP Then CType(f, frmP).Button1.PerformClick()
                                    If TypeOf f Is main AndAlso Not done Then done = True : onMain(f) : f.Close()
                                Next
                            End Sub
        MySection = m0 : MySectionP = p0
        Try
            Module_main.main()
        Finally
            tm.Stop()
            MySection = m0 : MySectionP = p0
        End Try
        Assert.True(done)
    End Sub

    Private Sub SetupFor(ByVal server As String, ByVal said As List(Of String))
        TestDb.Fresh()
        Dim m0 As String = MySection
        MySection = m0 & " " & Environment.UserDomainName.ToUpper & " " & Environment.UserName.ToUpper
        SaveSetting(MyName, MySection, name1, Cur_Dir)
        Setup("ck", said)
        If server <> "" Then SaveSetting(MyName, MySection, name14, server)
        MySection = m0
    End Sub

    <Fact>
    Public Sub RestartOpensInSqlServerModeWithADirectoryThatSaves()
        Dim said As New List(Of String), mode As String = "", rows As Integer = -1
        SetupFor("", said)
        Restart(said, Sub(m)
                          mode = TypeOfVersion
                          m.Menu.MenuItems.Cast(Of MenuItem).SelectMany(Function(x) x.MenuItems.Cast(Of MenuItem)).First(Function(x) x.Text = "Картотека состояний").PerformClick()
                          Dim f As frmSpr = m.MdiChildren.OfType(Of frmSpr).Single
                          rows = f.lsv1.Items.Count
                          f.txtName.Text = "Ожидает SQL"
                          f.Button3.PerformClick()
                      End Sub)
        Assert.Equal("1", mode)
        Assert.Equal(CInt(tblCommand1("select count(*) from tblSprState")) - 1, rows)
        Assert.Equal("1", tblCommand1("select count(*) from tblSprState where fldName='Ожидает SQL'"))
    End Sub

    <Fact>
    Public Sub ServerDownFallsBackToAccessWithItsMessage()
        Dim said As New List(Of String), mode As String = ""
        SetupFor("127.0.0.1,1", said)
        Restart(said, Sub(m) mode = TypeOfVersion)
        Assert.Equal("0", mode)
        Assert.Contains("Невозможно установить связь с SQL." & Chr(13) & "Работаем с Access.", said)
    End Sub

End Class
