''' <summary>
''' Checks the program's own database calls on a fresh database: tblCommand runs statements and
''' tblCommand1 returns a query's first value as text. It then checks that SetMagazine journals
''' login and exit. Each test starts with TestDb.Fresh, so neither depends on rows the other leaves.
''' </summary>
<Collection("db")>
Public Class DatabaseTests

    <Fact>
    Public Sub RowsAreAddedFoundChangedAndDeletedThroughTheProgramsCommands()
        TestDb.Fresh()
        tblCommand("insert into tblEdizm (fldKodEdizm, fldName) values ('k1', 'Штука')")
        tblCommand("insert into tblEdizm (fldKodEdizm, fldName) values ('k2', 'Метр')")
        ' The name is looked up in capitals, so the test expects the match to ignore case for
        ' Cyrillic text too.
        Assert.Equal("k1", tblCommand1("select fldKodEdizm from tblEdizm where fldName='ШТУКА'"))
        Assert.Equal("k2", tblCommand1("select top 1 fldKodEdizm from tblEdizm where fldName like 'мет%'"))
        tblCommand("update tblEdizm set fldName='Литр' where fldKodEdizm='k2'")
        Assert.Equal("Литр", tblCommand1("select fldName from tblEdizm where fldKodEdizm='k2'"))
        tblCommand("delete * from tblEdizm where fldKodEdizm='k1'")
        Assert.Equal("0", tblCommand1("select count(*) from tblEdizm where fldKodEdizm='k1'"))
    End Sub

    <Fact>
    Public Sub LoginIsJournalledAndKeptAsAnActiveUserUntilExit()
        TestDb.Fresh()
        BEnter = True
        ' With BEnter set, the login event is expected to write one journal row and to register
        ' the administrator in tblActiveUsers.
        SetMagazine(SEnter, MyName, "")
        Assert.Equal("1", tblCommand1("select count(*) from tblActiveUsers where fldUser='Администратор'"))
        Assert.Equal("1", tblCommand1("select count(*) from tblMagazine where fldEvent='" & SEnter & "'"))
        ' The exit event is expected to leave tblActiveUsers empty, not just to drop the
        ' administrator's row.
        SetMagazine(SExit, MyName, "")
        Assert.Equal("0", tblCommand1("select count(*) from tblActiveUsers"))
    End Sub

End Class
