' SQL Server mode against the stand-in server (stubs/SqlServer), started once for these tests on 127.0.0.1:14333
' with databases ck and ck2 made from db/schema.sql. Its Kerberos realm comes from kerberos-setup.sh 14333 (.ci/run).
Public Class SqlServerFixture
    Implements IDisposable
    Public Const Port As Integer = 14333
    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "cksql" & Guid.NewGuid.ToString("N"))
    Private ReadOnly _srv As Process

    Public Sub New()
        Dim root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../.."))
        Dim ok As Boolean = False ' a ticket for the server's principal: the realm of kerberos-setup.sh is up
        Try
            Dim k As Process = Process.Start(New ProcessStartInfo("kvno", "MSSQLSvc/127.0.0.1:" & Port) With {.UseShellExecute = False})
            k.WaitForExit()
            ok = k.ExitCode = 0
        Catch ex As ComponentModel.Win32Exception
        End Try
        If Not ok Then Throw New InvalidOperationException("No Kerberos realm for the SQL Server stand-in: run (as root) sh stubs/SqlServer/kerberos-setup.sh " & Port)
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
        If _srv.HasExited Then Throw New InvalidOperationException("The SQL Server stand-in did not start on 127.0.0.1:" & Port)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not _srv.HasExited Then _srv.Kill()
        Directory.Delete(Dir, True)
    End Sub
End Class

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
                                        ChooseFile(f, file)
                                    End If
                                Next
                            End Sub
        tm.Start()
        Return tm
    End Function

    ' Runs a under the settings section Sub main makes for this user (MySection and the user's domain and name).
    Private Shared Sub AsUser(ByVal a As Action)
        Dim m0 As String = MySection
        MySection = m0 & " " & Environment.UserDomainName.ToUpper & " " & Environment.UserName.ToUpper
        Try
            a()
        Finally
            MySection = m0
        End Try
    End Sub

    ' Настройка программы: server 127.0.0.1,port, database db, Windows sign-in, "Проверить".
    Private Sub Setup(ByVal db As String, ByVal said As List(Of String))
        AsUser(Sub()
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
               End Sub)
    End Sub

    ' A fresh Access database, which Sub main will find, and frmSetup pointed at ck (server given: then at that server).
    Private Sub SetupFor(ByVal server As String, ByVal said As List(Of String))
        TestDb.Fresh()
        AsUser(Sub() SaveSetting(MyName, MySection, name1, Cur_Dir))
        Setup("ck", said)
        If server <> "" Then AsUser(Sub() SaveSetting(MyName, MySection, name14, server))
    End Sub

    <Fact>
    Public Sub SetupChecksTheServerAndImportsTheAccessDatabase()
        Dim said As List(Of String) = Import()
        Assert.Equal("1", TypeOfVersion)
        Assert.Contains("initial catalog=ck;integrated security=SSPI", S_Con1)
        Assert.Contains("Импорт данных завершён.", said.Last)
        For Each t As String In {"tblSprState", "tblSprType", "tblSetting"}
            Dim n As String = tblCommand1("select count(*) from " & t)
            TypeOfVersion = "0"
            Assert.Equal(tblCommand1("select count(*) from " & t), n)
            TypeOfVersion = "1"
        Next
    End Sub

    ' Starts the program (Sub main) as a restart does, signs on as the shipped user and hands the main window to step on
    ' each tick until it returns True, then closes it; the settings frmSetup saved are read under the section Sub main
    ' makes for this user. A step opens a dialog through BeginInvoke, so that later ticks can answer it.
    Private Sub Restart(ByVal said As List(Of String), ByVal [step] As Func(Of Form, Boolean))
        Dim m0 As String = MySection, p0 As String = MySectionP, mf As Form = MainF, done As Boolean = False
        Dim tm As Timer = Answer(said)
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToArray
                                    If TypeOf f Is frmP Then CType(f, frmP).Button1.PerformClick()
                                    If TypeOf f Is main AndAlso Not done AndAlso [step](f) Then done = True : f.Close()
                                Next
                            End Sub
        Try
            Module_main.main()
        Finally
            tm.Stop()
            MySection = m0 : MySectionP = p0 : MainF = mf
        End Try
        Assert.True(done)
    End Sub

    Private Shared Sub Menu(ByVal m As Form, ByVal item As String)
        m.Menu.MenuItems.Cast(Of MenuItem).SelectMany(Function(x) x.MenuItems.Cast(Of MenuItem)).First(Function(x) x.Text = item).PerformClick()
    End Sub

    ' After a restart with a printer in a depot of the server's database: Картотека состояний lists the states and saves
    ' an added one there, На складах lists the printer and Ведомость наличия устройств reports it.
    <Fact>
    Public Sub RestartOpensInSqlServerMode()
        Dim said As New List(Of String), mode As String = "", rows As Integer = -1, devices As String = "", report As String = ""
        SetupFor("", said)
        For Each q As String In {"delete from tblDevice", "delete from tblSprDepot where fldKodDepot='D1'", "delete from tblSprType", "delete from tblSprModel", "delete from tblSprFirm where fldKodFirm='F1'", "delete from tblSprShop", "delete from tblSite", "delete from tblSprSupplier where fldKodSupplier='SU1'", "delete from tblSprState where fldName='Ожидает SQL'",
                                 "insert into tblSprDepot (fldKodDepot, fldName, fldAdr, fldFio) values ('D1', 'Склад', '', '')",
                                 "insert into tblSprType (fldKodType, fldNameType) values ('TY1', 'Принтер')",
                                 "insert into tblSprModel (fldKodModel, fldNameModel, fldKodType, fldKodCorp, fldKodEdizm) values ('M1', 'LaserJet', 'TY1', '1', '1')",
                                 "insert into tblSprFirm (fldKodFirm, fldName) values ('F1', 'Альфа')",
                                 "insert into tblSprShop (fldKodShop, fldName, fldKodFirm) values ('S1', 'Цех', 'F1')",
                                 "insert into tblSite (fldKodSite, fldNameSite, fldKodShop, fldKodFirm) values ('T1', 'Участок', 'S1', 'F1')",
                                 "insert into tblSprSupplier (fldKodSupplier, fldName) values ('SU1', 'Поставщик')",
                                 "insert into tblDevice (fldKodDevice, fldKodPlace, fldKodPeople, fldKodDepot, fldSerNom, fldInvNom, fldKodDevice1, fldKodType, fldKodModel, fldKodState, fldKodSupplier, fldKodPlacing, fldKodLiquidate, fldKodDriver, fldKodPayer, fldKodAdd, fldKodFirm, fldKodShop, fldKodSite, fldUser) values ('DV3', 'xxx', 'xxx', 'D1', 'SN3', 'ISN3', 'xxx', 'TY1', 'M1', '1', 'SU1', '1', '1', '1', 'F1', '1', 'F1', 'S1', 'T1', 'Администратор')"}
            tblCommand(q)
        Next
        Dim ico As New MemoryStream ' the icon the lists of types and models keep with each entry
        Using b As New Drawing.Bitmap(16, 16)
            b.Save(ico, Drawing.Imaging.ImageFormat.Png)
        End Using
        Using c As New SqlClient.SqlConnection(S_Con1)
            c.Open()
            For Each q As String In {"update tblSprType set fldIcoType=@i", "update tblSprModel set fldIcoModel=@i"}
                Dim cmd As New SqlClient.SqlCommand(q, c)
                cmd.Parameters.AddWithValue("@i", ico.ToArray)
                cmd.ExecuteNonQuery()
            Next
        End Using
        Dim n As Integer = 0
        Restart(said, Function(m)
                          n += 1
                          If n = 1 Then
                              mode = TypeOfVersion
                              Menu(m, "Картотека состояний")
                              Dim f As frmSpr = m.MdiChildren.OfType(Of frmSpr).Single
                              rows = f.lsv1.Items.Count
                              f.txtName.Text = "Ожидает SQL"
                              f.Button3.PerformClick()
                              m.BeginInvoke(Sub() Menu(m, "На складах"))
                          ElseIf Application.OpenForms.OfType(Of frmShowSeleDevice1).Any Then
                              Application.OpenForms.OfType(Of frmShowSeleDevice1).First.btn1.PerformClick()
                          ElseIf m.MdiChildren.OfType(Of frmShowDevice).Any AndAlso devices = "" Then
                              devices = String.Join("|", m.MdiChildren.OfType(Of frmShowDevice).Single.trv1.Nodes.Cast(Of MDev).Select(Function(x) x.SModel & " " & x.SSerNom))
                              Menu(m, "Ведомость наличия устройств")
                              m.MdiChildren.OfType(Of repo_SeleDeviceInv).Single.Button1.PerformClick()
                              report = Application.OpenForms.OfType(Of repo_deviceInv).Single.Controls.Find("rv1", True)(0).Controls(0).Text
                              Return True
                          End If
                          Return n > 50
                      End Function)
        Assert.Equal("1", mode)
        Assert.Equal(CInt(tblCommand1("select count(*) from tblSprState")) - 1, rows)
        Assert.Equal("1", tblCommand1("select count(*) from tblSprState where fldName='Ожидает SQL'"))
        Assert.Equal("LaserJet SN3", devices)
        Assert.Contains("[tblDevice] 1", report)
        Assert.Contains("| Склад |", report)
    End Sub

    ' Подробно (frmDetailsDevice) in SQL Server mode: the new serial, inventory number and price reach the server's row.
    <Fact>
    Public Sub DeviceDetailsAreSavedOnTheServer()
        SetupFor("", New List(Of String))
        tblCommand("delete from tblDevice where fldKodDevice='DV4'")
        tblCommand("insert into tblDevice (fldKodDevice, fldSerNom, fldInvNom, fldPrice) values ('DV4', 'SN4', 'ISN4', 10)")
        strKodDevice = "DV4"
        Using f As New frmDetailsDevice
            CType(Ctl(f, "txtSerNom"), TextBox).Text = "SN5"
            CType(Ctl(f, "txtInvNom"), TextBox).Text = "ISN5"
            CType(Ctl(f, "txtPrice"), TextBox).Text = "1500"
            Run(f, "btnSave_Click")
        End Using
        Assert.Equal("SN5|ISN5", tblCommand1("select fldSerNom + '|' + fldInvNom from tblDevice where fldKodDevice='DV4'"))
        Assert.Equal("1500", tblCommand1("select fldPrice from tblDevice where fldKodDevice='DV4'"))
    End Sub

    ' A move's history row (frmAddHistoryMove) in SQL Server mode carries the mover's login, which История перемещений
    ' shows and filters on.
    <Fact>
    Public Sub MoveHistoryOnTheServerKeepsItsUser()
        SetupFor("", New List(Of String))
        tblCommand("delete from tblHistoryMove")
        tblCommand("delete from tblDevice where fldKodDevice='DV6'")
        tblCommand("insert into tblDevice (fldKodDevice, fldKodDepot, fldKodPlace, fldDatePlacing, fldKodState, fldFioPlacing, fldKodPlacing) values ('DV6', '1', 'xxx', '14.12.2026', '1', ' ', '1')")
        strKodDevice = "DV6" : intTypeMove = 1
        Using f As New frmAddHistoryMove
            f.Show()
            CType(Ctl(f, "txtNote"), TextBox).Text = "на склад"
            Run(f, "Button1_Click")
        End Using
        Assert.Equal("на склад|" & UsName, tblCommand1("select fldNote + '|' + fldUser from tblHistoryMove where fldKodDevice='DV6'"))
    End Sub

    ' Картотека поступлений in SQL Server mode: a batch added with a date after the list's period stays listed.
    <Fact>
    Public Sub ArrivalAddedOutsideThePeriodStaysListedOnTheServer()
        Dim said As New List(Of String)
        SetupFor("", said)
        Const Ico As String = "X'89504e470d0a1a0a0000000d494844520000001000000010080200000090916836000000144944415478da63f84f226018d530aa61f86a0000afadfd1f6de8a0ca0000000049454e44ae426082'"
        For Each s As String In {"delete from tblArrivalOutlay", "delete from tblTypeOutlay where fldKodTypeOutlay='T9'", "delete from tblModelOutlay where fldKodModelOutlay='M9'",
                                 "insert into tblTypeOutlay (fldKodTypeOutlay, fldNameTypeOutlay, fldIcoTypeOutlay) values ('T9', 'Бумага', " & Ico & ")",
                                 "insert into tblModelOutlay (fldKodModelOutlay, fldKodTypeOutlay, fldNameModelOutlay, fldIcoModelOutlay) values ('M9', 'T9', 'A4', " & Ico & ")"}
            tblCommand(s)
        Next
        NameGr = Str_Name_Adm : d_x1 = CStr(Today.AddDays(-30)) : d_x2 = CStr(Today.AddDays(-10)) : s_where = ""
        Dim tm As Timer = Answer(said), n As Integer = said.Count
        Dim fa As New frmArrivalOutlay
        fa.Show()
        fa.txtType.Tag = "T9" : fa.txtType.Text = "Бумага" : fa.txtModel.Tag = "M9" : fa.txtModel.Text = "A4"
        fa.txtQuantity.Text = "1" : fa.txtSum.Text = "10"
        fa.btnAdd.PerformClick()
        Application.DoEvents()
        tm.Stop()
        Assert.Equal(1, fa.lsv1.Items.Count)
        fa.Close()
        Assert.Empty(said.Skip(n))
        Assert.Equal("1", tblCommand1("select count(*) from tblArrivalOutlay"))
    End Sub

    <Fact>
    Public Sub ServerDownFallsBackToAccessWithItsMessage()
        Dim said As New List(Of String), mode As String = ""
        SetupFor("127.0.0.1,1", said)
        Restart(said, Function(m)
                          mode = TypeOfVersion
                          Return True
                      End Function)
        Assert.Equal("0", mode)
        Assert.Contains("Невозможно установить связь с SQL." & Chr(13) & "Работаем с Access.", said)
    End Sub

    ' Перенос данных: with ck as the working database, the source ck2 is picked from the server's list and copied in.
    <Fact>
    Public Sub TransferCopiesAnotherDatabaseOfTheServer()
        Assert.Equal({"Перенос данных завершён."}, Transfer("delete from tblSprDepot where fldKodDepot='R2'", "insert into tblSprDepot (fldKodDepot, fldName, fldAdr, fldFio) values ('R2', 'Склад из ck2', '', '')"))
        Assert.Equal("Склад из ck2", tblCommand1("select fldName from tblSprDepot where fldKodDepot='R2'"))
        Assert.Equal(tblCommand1("select count(*) from tblSprDepot"), "2")
    End Sub

    ' Перенос данных from ck2 into ck, after the statements qs have run on ck2; returns the messages shown.
    Private Function Transfer(ByVal ParamArray qs As String()) As List(Of String)
        Dim said As New List(Of String)
        SetupFor("", said)
        Setup("ck2", said)
        For Each q As String In qs
            tblCommand(q)
        Next
        Setup("ck", said)
        Dim tm As Timer = Answer(said), n As Integer = said.Count
        Dim f As New frmRemove
        f.Show()
        f.rbtNt.Checked = True
        f.cmbServer.Text = "127.0.0.1," & SqlServerFixture.Port
        f.r_database.PerformClick()
        f.cmbDatabase.SelectedItem = "ck2"
        f.btnCheck.PerformClick()
        tm.Stop()
        f.Dispose()
        Return said.Skip(n).ToList
    End Function

    ' A source with a person with no birth date and a state with no colour: the passports are built once.
    <Fact>
    Public Sub TransferBuildsPassportDocumentsOnce()
        Dim said As List(Of String) = Transfer("delete from tblSprPeople", "delete from tblSprDocuments", "delete from tblDocuments", "delete from tblSprState where fldKodState='S9'",
                                               "insert into tblSprPeople (fldKodPeople, fldFio, fldSerP, fldNP, fldChange) values ('P9', 'Иванов', '45 01', '123456', '2015-11-24 00:00:00')",
                                               "insert into tblSprState (fldKodState, fldName, fldR, fldUser, fldChange) values ('S9', 'Старое', null, 'Администратор', '2015-11-24 00:00:00')")
        Assert.Equal({"Перенос данных завершён."}, said)
        Assert.Equal("1", tblCommand1("select count(*) from tblSprDocuments where fldName='Паспорт'"))
        Assert.Equal("1", tblCommand1("select count(*) from tblDocuments where fldKodPeople='P9' and fldNDoc='123456'"))
    End Sub

    ' A source table with a column more than the working one is not copied, and the user is told so.
    <Fact>
    Public Sub TransferTellsOfATableItCannotCopy()
        Try
            Dim said As List(Of String) = Transfer("alter table tblSprDriver add fldExtra varchar(10)")
            Assert.Equal(2, said.Count)
            Assert.Equal("Перенос данных завершён.", said.Last)
        Finally
            Setup("ck2", New List(Of String))
            tblCommand("alter table tblSprDriver drop column fldExtra")
        End Try
    End Sub

    ' A source row that does not fit the working table's columns leaves that table's rows in place.
    <Fact>
    Public Sub TransferKeepsTheRowsOfATableItCannotCopy()
        Try
            SetupFor("", New List(Of String))
            tblCommand("delete from tblHoliday")
            tblCommand("insert into tblHoliday (fldKodHoliday, fldKodPeople) values ('H1', 'P1')")
            Transfer("alter table tblHoliday add fldExtra varchar(10)", "delete from tblHoliday", "insert into tblHoliday (fldKodHoliday, fldKodPeople) values ('H2', 'P2')")
            Assert.Equal("H1", tblCommand1("select fldKodHoliday from tblHoliday"))
        Finally
            Setup("ck2", New List(Of String))
            tblCommand("alter table tblHoliday drop column fldExtra")
        End Try
    End Sub

    ' Импорт из Access into ck, after the statements qs have run on the Access file; returns the messages shown.
    Private Function Import(ByVal ParamArray qs As String()) As List(Of String)
        Dim said As New List(Of String)
        SetupFor("", said)
        TypeOfVersion = "0"
        For Each q As String In qs
            tblCommand(q)
        Next
        TypeOfVersion = "1"
        Dim n As Integer = said.Count
        AsUser(Sub()
                   Dim f As New frmSetup
                   f.Show()
                   Dim tm As Timer = Answer(said, Path.Combine(Cur_Dir, name_Data))
                   f.Button4.PerformClick()
                   tm.Stop()
                   f.Dispose()
               End Sub)
        Return said.Skip(n).ToList
    End Function

    ' A row of the Access file that does not fit the server's table leaves the server's rows in place.
    <Fact>
    Public Sub ImportKeepsTheRowsOfATableItCannotCopy()
        SetupFor("", New List(Of String))
        tblCommand("delete from tblHoliday")
        tblCommand("insert into tblHoliday (fldKodHoliday, fldKodPeople) values ('H1', 'P1')")
        Import("alter table tblHoliday add fldExtra varchar(10)", "insert into tblHoliday (fldKodHoliday, fldKodPeople) values ('H2', 'P2')")
        Assert.Equal("H1", tblCommand1("select fldKodHoliday from tblHoliday"))
    End Sub

    ' An Access file with a person with no birth date and a state with no colour: the passports are built once.
    <Fact>
    Public Sub ImportBuildsPassportDocumentsOnce()
        Dim said As List(Of String) = Import("insert into tblSprPeople (fldKodPeople, fldFio, fldSerP, fldNP, fldUser, fldChange) values ('P9', 'Иванов', '45 01', '123456', 'Администратор', '2015-11-24 00:00:00')",
                                             "insert into tblSprState (fldKodState, fldName, fldR, fldUser, fldChange) values ('S9', 'Старое', null, 'Администратор', '2015-11-24 00:00:00')")
        Assert.Equal({"Импорт данных завершён."}, said)
        Assert.Equal("1", tblCommand1("select count(*) from tblSprDocuments where fldName='Паспорт'"))
        Assert.Equal("1", tblCommand1("select count(*) from tblDocuments where fldKodPeople='P9' and fldNDoc='123456'"))
    End Sub

End Class
