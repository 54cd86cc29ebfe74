' Copies the data of a user-chosen SQL Server database into the database that S_Con1 connects to,
' one table at a time, and then fills columns that the copied rows may leave empty. init_comp
' loads the saved connection values into the controls. r_sql_Click and r_database_Click fill the
' server and database lists. btnCheck_Click builds a source connection string and test-reads
' tblSetting. It refuses to run when that string equals S_Con1, then runs rnm or rnmNew for each
' table, followed by the fill-in helpers. The order matters: each lookup table is copied before a
' helper reads its first row or matches names against it.
Imports Microsoft.Win32
Imports System.Data.SqlClient
Public Class frmRemove
    Inherits parent
#Region "init"
    ''' <summary>
    ''' Caption for the error message boxes raised at the missing-user, missing-server and
    ''' failed-transfer checks.
    ''' </summary>
    Dim s1 As String = "Ошибка ..."
    ''' <summary>
    ''' Shown after the exception text whenever btnCheck_Click fails, including when the test read
    ''' of tblSetting fails.
    ''' </summary>
    Dim s2 As String = "Подключиться к базе не удалось."
    ''' <summary>
    ''' Shown by r_database_Click when the server box is blank after trimming.
    ''' </summary>
    Dim s3 As String = "Введите имя SQL сервера."
    ''' <summary>
    ''' Shown when SQL authentication is selected but the user name is blank.
    ''' </summary>
    Dim s4 As String = "Задайте имя пользователя."
    Dim s5 As String = "Параметры применены."
    ''' <summary>
    ''' Caption for the information boxes that end btnCheck_Click, on both the success path and the
    ''' refusal path.
    ''' </summary>
    Dim s6 As String = "Внимание ..."

    ''' <summary>
    ''' Replaced on every r_database_Click, either with or without credentials, before the adapter
    ''' is built on it.
    ''' </summary>
    Dim cSQLx As SqlConnection
    Dim daSQLx As SqlDataAdapter
    Dim cmSQLx As SqlCommandBuilder
    ''' <summary>
    ''' Kept for the form's lifetime, so r_database_Click empties its rows after each listing;
    ''' otherwise Fill would append and each click would list every name again.
    ''' </summary>
    Dim ds As New DataSet
#End Region

    Public Sub New()
        ' InitializeComponent has to create the controls before init_comp writes saved values into
        ' them.
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub

    Private Sub init_comp()
        Dim tmp As String
        ' GetSetting returns the given default "" when nothing is stored, so each block replaces a
        ' designer value only when a saved one exists.
        tmp = GetSetting(MyName, MySection, name14, "")
        If tmp <> "" Then
            cmbServer.Text = tmp.Trim
        End If

        tmp = GetSetting(MyName, MySection, name15, "")
        If tmp <> "" Then
            Try
                ' VB converts the saved text to Boolean, for example "True" or "0". Any other text
                ' throws and is swallowed, which leaves the radio button as designed.
                Dim b As Boolean = tmp.Trim
                ' When this changes the value, CheckedChanged fires and test_user sets whether the
                ' credential boxes are enabled.
                rbtNt.Checked = b
            Catch ex As Exception
            End Try
        End If

        tmp = GetSetting(MyName, MySection, name16, "")
        If tmp <> "" Then
            txtUser.Text = tmp.Trim
        End If

        tmp = GetSetting(MyName, MySection, name17, "")
        If tmp <> "" Then
            Try
                ' The stored text passes through tran with these fixed arguments before display. A
                ' failure there leaves the password box unchanged.
                tmp = tran(1, 1, tmp, 10)
                txtPass.Text = tmp.Trim
            Catch ex As Exception
            End Try
        End If

        tmp = GetSetting(MyName, MySection, name18, "")
        If tmp <> "" Then
            ' Unlike the other saved values, the database name is used without trimming.
            cmbDatabase.Text = tmp
        End If
    End Sub
    Private Sub r_sql_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles r_sql.Click
        Cursor = Cursors.WaitCursor
        Try
            Dim i As Integer
            ' Browsing the network for servers can take a while, hence the wait cursor. Columns 0
            ' and 1 of the enumerator's table are server name and instance name, joined with a
            ' backslash; a default instance has no instance name and no backslash.
            Dim instance As Sql.SqlDataSourceEnumerator = Sql.SqlDataSourceEnumerator.Instance
            Dim dt As DataTable = instance.GetDataSources
            cmbServer.Items.Clear()
            For i = 0 To dt.Rows.Count - 1
                ' For example, the row ("SRV", "SQLEXPRESS") lists as SRV\SQLEXPRESS, and ("SRV",
                ' "") lists as SRV.
                cmbServer.Items.Add(dt.Rows(i)(0).ToString + IIf(dt.Rows(i)(1).ToString = "", "", "\" + dt.Rows(i)(1).ToString))
            Next
            If cmbServer.Items.Count > 0 Then
                ' Selects the first server found, so the combo text is set after a successful
                ' browse.
                cmbServer.SelectedIndex = 0
            End If
        Catch ex As Exception
            ' The Catch does not rethrow, so the cursor reset below runs on both paths.
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub r_database_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles r_database.Click
        Cursor = Cursors.WaitCursor
        Try
            If cmbServer.Text.Trim.Length > 0 Then
                ' Windows authentication passes empty user and password to set_ConSQL. The
                ' database argument is empty here because the list of databases is what is being
                ' fetched.
                If rbtNt.Checked Then
                    cSQLx = New SqlConnection(set_ConSQL(cmbServer.Text.Trim, "", "", ""))
                End If
                If rbtNt.Checked = False And txtUser.Text.Trim.Length = 0 Then
                    MsgBox(s4, MsgBoxStyle.Exclamation, s1)
                    txtUser.Select()
                    ' The cursor is reset before Exit Sub because the reset at the end of the
                    ' method is skipped on this path.
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                If rbtNt.Checked = False Then
                    cSQLx = New SqlConnection(set_ConSQL(cmbServer.Text.Trim, txtUser.Text.Trim, txtPass.Text.Trim, ""))
                End If

                cmbDatabase.Items.Clear()
                ' Fill opens the closed connection itself and closes it again afterwards, so cSQLx
                ' is never left open.
                daSQLx = New SqlDataAdapter("SELECT name FROM sys.databases", cSQLx)
                daSQLx.Fill(ds, "databases")
                For Each r As DataRow In ds.Tables("databases").Rows
                    cmbDatabase.Items.Add(r(0))
                Next
                If cmbDatabase.Items.Count > 0 Then
                    cmbDatabase.SelectedIndex = 0
                End If
                ' Only the rows are cleared; the "databases" table and its columns stay in ds for
                ' the next click.
                ds.Tables("databases").Rows.Clear()
            Else
                MsgBox(s3, MsgBoxStyle.Exclamation, s1)
                ' Focus returns to the server box so the user can type a name or browse.
                cmbServer.Select()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub rbtNt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtNt.CheckedChanged
        test_user()
    End Sub

    Private Sub test_user()
        ' Both boxes follow rbtSql, so they are editable only while SQL authentication is
        ' selected.
        txtUser.Enabled = rbtSql.Checked
        txtPass.Enabled = rbtSql.Checked
    End Sub

    Private Sub btnCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        Cursor = Cursors.WaitCursor
        Dim ss As String
        Dim lp As String = cmbServer.Text.Trim
        Dim lu As String = txtUser.Text.Trim
        Dim lpa As String = txtPass.Text.Trim
        Dim ld As String = cmbDatabase.Text.Trim
        ss = ""
        ' set_Con1 is given the chosen database, unlike the set_ConSQL calls that only list
        ' databases.
        If rbtNt.Checked Then
            ss = set_Con1(lp, "", "", ld)
        Else
            ss = set_Con1(lp, lu, lpa, ld)
        End If

        Try
            Dim sConn As New SqlConnection(ss)
            ' Reading tblSetting fails unless the source can be reached and holds that table. In
            ' that case the Catch below reports the error, and no table has been touched yet.
            Dim daConn As New SqlDataAdapter("select * from tblSetting ", sConn)
            Dim ds As New DataSet
            Dim cm As New SqlCommandBuilder(daConn)
            daConn.Fill(ds)

            Cursor = Cursors.Default
            ' The comparison is on the connection string text. Copying is refused only when ss
            ' matches S_Con1 exactly.
            If ss <> S_Con1 Then
                Cursor = Cursors.WaitCursor
                ' Each rnm call replaces the destination table's rows with the source's, and each
                ' catches its own error. A failure in one table does not stop the copying of the
                ' tables after it.
                rnm(S_Con1, ss, "tblArrivalOutlay", "fldKodArrivalOutlay")
                rnm(S_Con1, ss, "tblCertificate", "fldKod")
                rnm(S_Con1, ss, "tblDemand", "fldK")
                rnm(S_Con1, ss, "tblDevice", "fldKodDevice")
                rnm(S_Con1, ss, "tblDomain", "fldKodDomain")
                rnm(S_Con1, ss, "tblEdizm", "fldKodEdizm")
                rnm(S_Con1, ss, "tblHistoryMove", "fldKodMove")
                rnm(S_Con1, ss, "tblHistoryService", "fldKodHistory")
                rnm(S_Con1, ss, "tblModelOutlay", "fldKodModelOutlay")
                rnm(S_Con1, ss, "tblMotionOutlay", "fldKodMotion")
                rnm(S_Con1, ss, "tblOrder", "fldK")
                rnm(S_Con1, ss, "tblProgramms", "fldKodProg")
                rnm(S_Con1, ss, "tblSetting", "fldS")
                rnm(S_Con1, ss, "tblSite", "fldKodSite")
                rnm(S_Con1, ss, "tblSprCorp", "fldKodCorp")
                rnm(S_Con1, ss, "tblSprDepot", "fldKodDepot")
                rnm(S_Con1, ss, "tblSprDriver", "fldKodDriver")
                rnm(S_Con1, ss, "tblSprFirm", "fldKodFirm")
                rnm(S_Con1, ss, "tblSprLiquidate", "fldKodLiquidate")
                rnm(S_Con1, ss, "tblSprModel", "fldKodModel")
                rnm(S_Con1, ss, "tblSprPeople", "fldKodPeople")
                rnm(S_Con1, ss, "tblSprPlace", "fldKodPlace")
                rnm(S_Con1, ss, "tblSprPlacing", "fldKodPlacing")
                rnm(S_Con1, ss, "tblSprProgramms", "fldKodProgramm")
                rnm(S_Con1, ss, "tblSprService", "fldKodService")
                rnm(S_Con1, ss, "tblSprShop", "fldKodShop")
                rnm(S_Con1, ss, "tblSprState", "fldKodState")
                rnm(S_Con1, ss, "tblSprSupplier", "fldKodSupplier")
                rnm(S_Con1, ss, "tblSprType", "fldKodType")
                rnm(S_Con1, ss, "tblTypeOutlay", "fldKodTypeOutlay")
                rnm(S_Con1, ss, "tblSprDop", "fldKodAdd")
                rnm(S_Con1, ss, "tblCertificate1", "fldK")
                rnm(S_Con1, ss, "tblCfk", "fldKodCfk")
                rnm(S_Con1, ss, "tblImportGr", "fldKodGr")
                rnm(S_Con1, ss, "tblImportPar", "fldKodPar")
                rnm(S_Con1, ss, "tblGrTables", "fldKodGrTables")
                rnm(S_Con1, ss, "tblGrUsers", "fldKodGr")
                rnm(S_Con1, ss, "tblUsers", "fldKodUsers")
                rnm(S_Con1, ss, "tblGrMenu", "fldKodGrMenu")
                rnm(S_Con1, ss, "tblCfkEvent", "fldKodCfkE")
                rnm(S_Con1, ss, "tblEvent", "fldKodEvent")
                rnm(S_Con1, ss, "tblAddNet", "fldKodAddNet")
                rnm(S_Con1, ss, "tblAddPeople", "fldKodAddPeople")
                rnm(S_Con1, ss, "tblAddPlace", "fldKodAddPlace")
                rnm(S_Con1, ss, "tblDeviceMolPeople", "fldKodDeviceMolPeople")
                rnm(S_Con1, ss, "tblDeviceServicePeople", "fldKodDeviceServicePeople")
                rnm(S_Con1, ss, "tblFiles", "fldKodFiles")
                rnm(S_Con1, ss, "tblGrDepot", "fldKodGrDepot")
                rnm(S_Con1, ss, "tblGrFirm", "fldKodGrFirm")
                rnm(S_Con1, ss, "tblHistoryServicePeople", "fldKodHistoryServicePeople")
                rnm(S_Con1, ss, "tblImportDevProg", "fldKodImportDevProg")
                rnm(S_Con1, ss, "tblImportMag", "fldKodImportMag")
                rnm(S_Con1, ss, "tblMagazine", "fldKodMagazine")
                rnm(S_Con1, ss, "tblMerge", "fldKodMerge")
                rnm(S_Con1, ss, "tblModel", "fldKodQModel")
                rnm(S_Con1, ss, "tblQuery", "fldKodQuery")
                rnm(S_Con1, ss, "tblPlanService", "fldKodPlan")
                rnm(S_Con1, ss, "tblPlanServicePeople", "fldKodPlanServicePeople")
                rnm(S_Con1, ss, "tblSprMolPeople", "fldKodMolPeople")
                rnm(S_Con1, ss, "tblSprServicePeople", "fldKodSprServicePeople")
                rnm(S_Con1, ss, "tblUsersPeople", "fldKodUsersPeople")
                rnm(S_Con1, ss, "tblIP", "fldKodIP")
                ' rnmNew is used for tables the source may not have. When the source read fails,
                ' nothing is copied for that table.
                rnmNew(S_Con1, ss, "tblHoliday", "fldKodHoliday")
                rnmNew(S_Con1, ss, "tblTraining", "fldKodTraining")
                rnmNew(S_Con1, ss, "tblWorkBook", "fldKodWorkBook")
                rnmNew(S_Con1, ss, "tblFamily", "fldKodFamily")
                rnmNew(S_Con1, ss, "tblDocuments", "fldKodDocuments")
                rnmNew(S_Con1, ss, "tblPeopleServicePeople", "fldKodPeopleServicePeople")
                rnmNew(S_Con1, ss, "tblPlaceServicePeople", "fldKodPlaceServicePeople")
                rnm(S_Con1, ss, "tblSprNation", "fldKodNation")
                rnm(S_Con1, ss, "tblSprRelation", "fldKodRelation")
                rnm(S_Con1, ss, "tblSprNationality", "fldKodNationality")
                rnm(S_Con1, ss, "tblSprFamilyStatus", "fldKodFamilyStatus")
                rnm(S_Con1, ss, "tblSprTypeHoliday", "fldKodTypeHoliday")
                rnm(S_Con1, ss, "tblSprTypeTraining", "fldKodTypeTraining")
                rnm(S_Con1, ss, "tblSprEducation", "fldKodEducation")
                rnm(S_Con1, ss, "tblSprDocuments", "fldKodDocument")
                rnm(S_Con1, ss, "tblSprPost", "fldKodPost")
                ' Rows with a blank or null birth date get EmptyString plus the tblSprPeople
                ' defaults from add_Field. If at least one row is filled, passports are built
                ' afterwards.
                test_fieldStrNew1(S_Con1, "tblSprPeople", "fldKodPeople", "fldDateBirth", EmptyString)
                ' The tblSprNation copy above runs first, so its first row's key is the one
                ' written into people rows with no nation key.
                test_field1(S_Con1, "tblSprPeople", "fldKodPeople", "fldKodNation", "tblSprNation", "fldKodNation")
                test_field1(S_Con1, "tblSprPeople", "fldKodPeople", "fldKodNationality", "tblSprNationality", "fldKodNationality")
                test_field1(S_Con1, "tblSprPeople", "fldKodPeople", "fldKodFamilyStatus", "tblSprFamilyStatus", "fldKodFamilyStatus")
                test_field1(S_Con1, "tblSprPeople", "fldKodPeople", "fldKodEducation", "tblSprEducation", "fldKodEducation")
                ' The key column here is fldKodDevice, the same name as tblDevice's key.
                rnmNew(S_Con1, ss, "tblRecycleDevice", "fldKodDevice")
                ' tblSprPost was copied earlier, so job titles that already exist there are
                ' matched instead of added again.
                test_SprPeopleDol(S_Con1)
                ' test_b and test_s work on S_Con1 only and decide from the first row of each
                ' table whether to overwrite the column in every row.
                test_b("tblSprModel", "fldCheck1", "fldKodModel")
                test_b("tblSprType", "fldCheck1", "fldKodType")
                test_s("tblSprPeople", "fldR", "fldKodPeople")
                test_s("tblSprPeople", "fldNPrik", "fldKodPeople")
                test_s("tblSprPeople", "fldDatePrik", "fldKodPeople")
                test_s("tblSprPeople", "fldLock", "fldKodPeople")

                ' Filling fldInvNom also sets the price and bill defaults of tblProgramms in
                ' add_Field. No follow-up step runs for this table.
                test_fieldStrNew1(S_Con1, "tblProgramms", "fldKodProg", "fldInvNom", EmptyString)
                ' tblSprSupplier was copied before this line, so it supplies the default supplier
                ' key.
                test_field1(S_Con1, "tblProgramms", "fldKodProg", "fldKodSupplier", "tblSprSupplier", "fldKodSupplier")
                rnm(S_Con1, ss, "tblTypeProgram", "fldKodTypeProgram")
                rnmNew(S_Con1, ss, "tblLicense", "fldKodLicense")
                ' If any fldNameL value is filled, RemoveSprProgCorp then links each program
                ' reference row to a tblSprCorp row.
                test_fieldStrNew1(S_Con1, "tblSprProgramms", "fldKodProgramm", "fldNameL", EmptyString)
                ' tblTypeProgram is copied just above, so its first key is available as the
                ' default.
                test_field1(S_Con1, "tblSprProgramms", "fldKodProgramm", "fldKodTypeProgram", "tblTypeProgram", "fldKodTypeProgram")

                ' The 0 reaches the String parameter as "0". Only the tblSprPeople call above
                ' runs add_Doc, so filled state rows add no second set of passports.
                test_fieldStrNew1(S_Con1, "tblSprState", "fldKodState", "fldR", 0)

                Cursor = Cursors.Default
                MsgBox("Перенос данных завершён.", MsgBoxStyle.Information, s6)
                ' Close is reached only when every step finished without an exception reaching
                ' this method.
                Close()
            Else
                ' Nothing is copied on this path, and the form stays open for another choice.
                MsgBox("В качестве источника Вы выбрали рабочую базу." & vbCr & "Перенос не будет выполнен. Выберите другую.", MsgBoxStyle.Information, s6)
            End If
        Catch ex As Exception
            ' Errors that escape a helper also land here, for example a failed Fill in test_s or
            ' test_SprPeopleDol. The remaining steps are then skipped, while tables already copied
            ' keep their new rows.
            Cursor = Cursors.Default
            MsgBox(ex.Message)
            MsgBox(s2, MsgBoxStyle.Exclamation, s1)
        End Try
    End Sub

    ''' <summary>
    ''' Gives each tblSprProgramms row a fldKodCorp that matches its fldCorp text. The match is
    ''' against tblSprCorp names, ignoring case and outer spaces. When no name matches, a new corp
    ''' row is created. For example, two rows with fldCorp "Alpha " and "alpha" produce one new
    ''' corp, and both rows get its key.
    ''' </summary>
    Private Sub RemoveSprProgCorp()
        Dim sConn As New SqlConnection(S_Con1)
        Dim daConn1 As New SqlDataAdapter("select * from tblSprProgramms", sConn)
        Dim cm1 As New SqlCommandBuilder(daConn1)
        ' Read only to give the "tblSprCorp" table its columns. Its rows are cleared before each
        ' insert, so a new corp row is the only row that table holds.
        Dim daConn2 As New SqlDataAdapter("select top 1 * from tblSprCorp", sConn)
        Dim cm2 As New SqlCommandBuilder(daConn2)
        ' The full corp list is read through a separate adapter, so it can be refetched on every
        ' loop turn.
        Dim daConn3 As New SqlDataAdapter("select * from tblSprCorp", sConn)
        Dim dt As DataSet = New DataSet
        Dim dr1, dr2, dr As DataRow
        daConn1.Fill(dt, "tblSprProg")
        daConn2.Fill(dt, "tblSprCorp")
        daConn3.Fill(dt, "tblCorp")
        Dim fl As Boolean = False
        Dim kod As String = "xxx"

        For Each dr1 In dt.Tables("tblSprProg").Rows
            kod = "xxx"
            fl = False
            ' Clearing and refilling on every turn lets a corp created for an earlier program be
            ' found by later ones. Without the Clear, Fill would append duplicates.
            dt.Tables("tblCorp").Rows.Clear()
            daConn3.Fill(dt, "tblCorp")
            For Each dr In dt.Tables("tblCorp").Rows
                If dr1("fldCorp").ToString.ToUpper.Trim = dr("fldName").ToString.ToUpper.Trim Then
                    ' Exit For keeps the first matching corp when several names compare equal.
                    kod = dr("fldKodCorp")
                    fl = True
                    Exit For
                End If
            Next
            If Not fl Then
                ' Clearing drops the corp row added on an earlier turn, so it is not handed to
                ' update_table a second time.
                dt.Tables("tblSprCorp").Rows.Clear()
                dr2 = dt.Tables("tblSprCorp").NewRow
                add_tmp(dr2, "fldKodCorp")
                dr2("fldName") = dr1("fldCorp")
                dr2("fldWWW") = " "
                dr2("fldNote") = EmptyString
                add_Row(dt, dr2, "tblSprCorp", "fldKodCorp")
                update_table(dt, daConn2, "tblSprCorp", "fldKodCorp", dr2, 1)
                ' The key is read after the save, so the program row points at the row just
                ' written.
                kod = dr2("fldKodCorp")
            End If
            dr1("fldKodCorp") = kod
            update_table(dt, daConn1, "tblSprProg", "fldKodProgramms", dr1, 1)
        Next
    End Sub

    ''' <summary>
    ''' Decides from the first row of nT alone. If its nF value is "" or cannot be read as a String,
    ''' as with DBNull or a missing column, nF is set to EmptyString in every row, and each row is
    ''' saved on its own. A first row holding text leaves the whole table untouched, even when later
    ''' rows are null.
    ''' </summary>
    Private Sub test_s(ByVal nT As String, ByVal nF As String, ByVal kF As String)
        Dim sConn As New SqlConnection(S_Con1)
        Dim cm As New SqlCommandBuilder
        Dim daConn As New SqlDataAdapter("select * from " & nT & " ", sConn)
        Dim cm1 As New SqlCommandBuilder(daConn)
        Dim dt As DataSet = New DataSet
        Dim dr As DataRow
        Dim s As String
        daConn.Fill(dt, nT)
        ' An empty table is left as it is.
        If dt.Tables(nT).Rows.Count > 0 Then
            dr = dt.Tables(nT).Rows(0)
            Try
                s = dr(nF)
                If s = "" Then
                    Try
                        For Each dr In dt.Tables(nT).Rows
                            dr(nF) = EmptyString
                            ' A failed save ends the loop, but rows already saved stay changed.
                            update_table(dt, daConn, nT, kF, dr, 1)
                        Next
                    Catch ex As Exception
                        Exit Sub
                    End Try
                End If
            Catch ex As Exception
                Try
                    For Each dr In dt.Tables(nT).Rows
                        ' If nF does not exist, this assignment throws at the first row, and the
                        ' method returns without any change.
                        dr(nF) = EmptyString
                        update_table(dt, daConn, nT, kF, dr, 1)
                    Next
                Catch ex1 As Exception
                    Exit Sub
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' The Boolean version of test_s. Only a first-row value that cannot be read as Boolean, such
    ''' as DBNull or a missing column, causes nF to be set to False in every row. A first row
    ''' holding True or False leaves every row as it is.
    ''' </summary>
    Private Sub test_b(ByVal nT As String, ByVal nF As String, ByVal kF As String)
        Dim sConn As New SqlConnection(S_Con1)
        Dim cm As New SqlCommandBuilder
        Dim daConn As New SqlDataAdapter("select * from " & nT & " ", sConn)
        Dim cm1 As New SqlCommandBuilder(daConn)
        Dim dt As DataSet = New DataSet
        Dim dr As DataRow
        Dim s As Boolean
        daConn.Fill(dt, nT)
        If dt.Tables(nT).Rows.Count > 0 Then
            dr = dt.Tables(nT).Rows(0)
            Try
                ' A DBNull converts to Boolean by throwing, which sends control to the fill loop.
                s = dr(nF)
            Catch ex As Exception
                Try
                    For Each dr In dt.Tables(nT).Rows
                        dr(nF) = False
                        update_table(dt, daConn, nT, kF, dr, 1)
                    Next
                Catch ex1 As Exception
                    Exit Sub
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Makes sure every distinct fldDol in tblSprPeople has a tblSprPost row with that name. The
    ''' GROUP BY gives one row per title, whatever the number of people who hold it.
    ''' </summary>
    Private Sub test_SprPeopleDol(ByVal sc As String)
        Dim sConn As New SqlConnection(sc)
        Dim daConn1 As New SqlDataAdapter("select count(fldKodPeople) as k, fldDol from tblSprPeople group by fldDol ", sConn)
        Dim cm1 As New SqlCommandBuilder(daConn1)
        Dim dt As DataSet = New DataSet
        Dim dr1, dr As DataRow
        ' This first fill is there so the "tblSprPost" table has columns before NewRow is called.
        Dim daConn As New SqlDataAdapter("Select * from tblSprPost where fldKodPost='xxx' ", sConn)
        Dim cm As New SqlCommandBuilder(daConn)
        daConn.Fill(dt, "tblSprPost")
        daConn1.Fill(dt, "tblSprPeople")
        For Each dr1 In dt.Tables("tblSprPeople").Rows
            ' Clearing before each lookup means the row count below reflects only the current
            ' title.
            dt.Tables("tblSprPost").Rows.Clear()
            daConn.SelectCommand.CommandText = "select * from tblSprPost where fldName=@fldName "
            daConn.SelectCommand.Parameters.Clear()
            ' The title is passed as a parameter, so a title containing quotes cannot break the
            ' query. A NULL fldDol becomes "" through ToString.
            daConn.SelectCommand.Parameters.AddWithValue("@fldName", dr1("fldDol").ToString)
            daConn.Fill(dt, "tblSprPost")
            If dt.Tables("tblSprPost").Rows.Count = 0 Then
                dr = dt.Tables("tblSprPost").NewRow
                add_tmp(dr, "fldKodPost")
                ' The post takes the raw fldDol value, so a NULL group gives a post with a null
                ' name.
                dr("fldName") = dr1("fldDol")
                dr("fldNote") = EmptyString
                add_Row(dt, dr, "tblSprPost", "fldKodPost")
                update_table(dt, daConn, "tblSprPost", "fldKodPost", dr, 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies one table. Every working row is marked deleted, the source rows are added, and both
    ''' go out in one update_table call. Values are copied by position, so the source columns must
    ''' be in the same order as the working table's. ItemArray rejects an array with more values
    ''' than there are columns. An exception is shown in a message and leaves the working table as
    ''' it was, and the list goes on with the next table.
    ''' </summary>
    Private Sub rnm(ByVal sc1 As String, ByVal sc2 As String, ByVal n_T As String, ByVal itm As String)
        ' sc1 is the destination, whose rows are replaced, and sc2 is the source. The builder on
        ' daConn2 is never used for writing.
        Dim daConn1 As New SqlDataAdapter("select * from " & n_T & " ", New SqlConnection(sc1))
        Dim daConn2 As New SqlDataAdapter("select * from " & n_T & " ", New SqlConnection(sc2))
        Dim dr As DataRow
        Dim dt1 As DataSet = New DataSet
        Dim dt2 As DataSet = New DataSet
        Dim i As Integer
        Dim cm1 As SqlCommandBuilder
        Dim cm2 As SqlCommandBuilder
        Try
            cm1 = New SqlCommandBuilder(daConn1)
            cm2 = New SqlCommandBuilder(daConn2)
            daConn1.Fill(dt1, n_T)
            daConn2.Fill(dt2, n_T)
            For i = 0 To dt1.Tables(0).Rows.Count - 1
                ' Delete only marks the rows. The update then sends a DELETE for each of them
                ' together with the INSERTs for the copies.
                dt1.Tables(0).Rows(i).Delete()
            Next
            For i = 0 To dt2.Tables(0).Rows.Count - 1
                dr = dt1.Tables(0).NewRow
                dr.ItemArray = dt2.Tables(0).Rows(i).ItemArray
                dt1.Tables(0).Rows.Add(dr)
            Next
            update_table(dt1, daConn1, n_T, itm)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Works like rnm, except that a source that cannot be read ends the call without any message.
    ''' When TypeOfVersion is "1", the destination table is also emptied with TRUNCATE in that case.
    ''' </summary>
    Private Sub rnmNew(ByVal sc1 As String, ByVal sc2 As String, ByVal n_T As String, ByVal itm As String)
        Dim daConn1 As New SqlDataAdapter("select * from " & n_T & " ", New SqlConnection(sc1))
        Dim daConn2 As New SqlDataAdapter("select * from " & n_T & " ", New SqlConnection(sc2))
        Dim dr As DataRow
        Dim dt1 As DataSet = New DataSet
        Dim dt2 As DataSet = New DataSet
        Dim i As Integer
        Dim cm1 As SqlCommandBuilder
        Dim cm2 As SqlCommandBuilder
        Try
            cm1 = New SqlCommandBuilder(daConn1)
            Try
                cm2 = New SqlCommandBuilder(daConn2)
            Catch ex As Exception
                If TypeOfVersion = "1" Then tblCommand("Truncate table " + n_T)
                Exit Sub
            End Try
            ' A failed destination read is not caught here and falls through to the message at the
            ' end.
            daConn1.Fill(dt1, n_T)
            Try
                daConn2.Fill(dt2, n_T)
            Catch ex As Exception
                If TypeOfVersion = "1" Then tblCommand("Truncate table " + n_T)
                Exit Sub
            End Try
            For i = 0 To dt1.Tables(0).Rows.Count - 1
                dt1.Tables(0).Rows(i).Delete()
            Next
            ' If a row fails to copy, the error goes on to the message below and the update is not
            ' run, so the working rows stay.
            Try
                For i = 0 To dt2.Tables(0).Rows.Count - 1
                    dr = dt1.Tables(0).NewRow
                    dr.ItemArray = dt2.Tables(0).Rows(i).ItemArray
                    dt1.Tables(0).Rows.Add(dr)
                Next
            Catch ex As Exception
                Throw
            End Try
            update_table(dt1, daConn1, n_T, itm)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Walks every row of n_T. A field that is blank after Trim, or that cannot be read as a
    ''' String, gets def, and add_Field then writes the table's other defaults. Each row is saved in
    ''' turn. For example, with def "0", a tblSprState row with null fldR gets fldR "0", fldG 0,
    ''' fldB 0 and fldColor False.
    ''' </summary>
    Private Sub test_fieldStrNew1(ByVal sc1 As String, ByVal n_T As String, ByVal itm As String, ByVal field As String, ByVal def As String)
        Dim daConn1 As New SqlDataAdapter("select * from " & n_T & " ", New SqlConnection(sc1))
        Dim dt1 As DataSet = New DataSet
        Dim i As Integer
        Dim s As String
        Dim fl As Boolean = False
        Dim failure As Exception = Nothing
        Try
            Dim cm1 As New SqlCommandBuilder(daConn1)
            daConn1.Fill(dt1, n_T)
            For i = 0 To dt1.Tables(n_T).Rows.Count - 1
                Try
                    s = dt1.Tables(n_T).Rows(i)(field)
                    If s.Trim = "" Then
                        Try
                            fl = True
                            ' If def cannot be stored in the column, add_Field is skipped for that
                            ' row, but fl is already True.
                            dt1.Tables(n_T).Rows(i)(field) = def
                            add_Field(n_T, dt1.Tables(n_T).Rows(i), def)
                        Catch ex As Exception
                        End Try
                    End If
                Catch ex As Exception
                    fl = True
                    Try
                        dt1.Tables(n_T).Rows(i)(field) = def
                        add_Field(n_T, dt1.Tables(n_T).Rows(i), def)
                    Catch ex1 As Exception
                    End Try
                End Try
                Try
                    ' The save runs after every row, whether or not that row changed.
                    update_table(dt1, daConn1, n_T, itm)
                Catch ex As Exception
                    If failure Is Nothing Then failure = ex
                    ' Keeps the first error only. The failed row is reset to its read values so
                    ' that later saves do not meet its changes again.
                    dt1.Tables(n_T).Rows(i).RejectChanges()
                End Try
            Next
        Catch ex As Exception
            ' A failure outside the row loop, such as a missing table, replaces any row error that
            ' was kept.
            failure = ex
        End Try
        ' fl records that at least one row was filled. The follow-up step is chosen by table name:
        ' passports are built from the people rows only.
        If fl Then
            If n_T = "tblSprProgramms" Then
                RemoveSprProgCorp()
            Else
                If n_T = "tblProgramms" Then
                ElseIf n_T = "tblSprPeople" Then
                    add_Doc(sc1)
                End If
            End If
        End If
        ' The error is reported after the follow-up step, so a row that failed does not stop
        ' passports or corp links from being built.
        If failure IsNot Nothing Then MsgBox(failure.Message, MsgBoxStyle.Exclamation, "Ошибка ...")
    End Sub

    ''' <summary>
    ''' Creates one new tblSprDocuments type named by the literal below. Then, for each tblSprPeople
    ''' row, it adds a tblDocuments row with fldSerP, fldNP, fldNV and fldDateV copied into the
    ''' document columns. Each call adds another type row, and another document for every person.
    ''' </summary>
    Private Sub add_Doc(ByVal s As String)
        Dim sConn As New SqlConnection(s)
        Dim daConn As New SqlDataAdapter("select * from tblSprPeople ", sConn)
        Dim cm1 As New SqlCommandBuilder(daConn)
        ' These filtered reads give the two tables their columns so that NewRow can be used.
        Dim daConn1 As New SqlDataAdapter("select * from tblSprDocuments where fldKodDocument='xxx' ", sConn)
        Dim cm2 As New SqlCommandBuilder(daConn1)
        Dim daConn2 As New SqlDataAdapter("select * from tblDocuments where fldKodDocuments='xxx' ", sConn)
        Dim cm3 As New SqlCommandBuilder(daConn2)
        Dim dt As DataSet = New DataSet
        Dim dr1, dr2, dr As DataRow
        daConn.Fill(dt, "tblSprPeople")
        daConn1.Fill(dt, "tblSprDocuments")
        daConn2.Fill(dt, "tblDocuments")
        ' With no people, no document type is created.
        If dt.Tables("tblSprPeople").Rows.Count > 0 Then

            dt.Tables("tblSprDocuments").Rows.Clear()
            dr1 = dt.Tables("tblSprDocuments").NewRow
            add_tmp(dr1, "fldKodDocument")
            dr1("fldName") = "Паспорт"
            dr1("fldNote") = EmptyString
            add_Row(dt, dr1, "tblSprDocuments", "fldKodDocument")
            update_table(dt, daConn1, "tblSprDocuments", "fldKodDocument", dr1, 1)
            ' Read after the save, so every person's document refers to the type as written.
            Dim kodd As String = dr1("fldKodDocument")
            For Each dr In dt.Tables("tblSprPeople").Rows
                ' Clearing per person keeps only the current document row in the table handed to
                ' update_table.
                dt.Tables("tblDocuments").Rows.Clear()
                dr2 = dt.Tables("tblDocuments").NewRow
                add_tmp(dr2, "fldKodDocuments")
                dr2("fldSerDoc") = dr("fldSerP")
                dr2("fldNDoc") = dr("fldNP")
                dr2("fldNVDoc") = dr("fldNV")
                dr2("fldDateVDoc") = dr("fldDateV")
                dr2("fldNote") = EmptyString
                dr2("fldKodDocument") = kodd
                ' This links the document to its person through the person's own key.
                dr2("fldKodPeople") = dr("fldKodPeople")
                add_Row(dt, dr2, "tblDocuments", "fldKodDocuments")
                update_table(dt, daConn2, "tblDocuments", "fldKodDocuments", dr2, 1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sets columns that a filled row would otherwise leave null, chosen by table name. Names not
    ''' listed return without changes. The text fields take def, and the flag and number fields get
    ''' fixed values.
    ''' </summary>
    Private Sub add_Field(ByVal n_T As String, ByRef dr As DataRow, ByVal def As String)
        Select Case n_T
            Case "tblSprPeople"
                dr("fldDateBirth") = def
                dr("fldSex") = False
                dr("fldInternet") = False
                dr("fldLocalEmail") = False
                dr("fldPublicEmail") = False

                dr("fldPlaceRegistr") = def
                dr("fldPlaceResiden") = def
            Case "tblSprPlace"
                dr("fldInternet") = False
                dr("fldLocalEmail") = False
                dr("fldPublicEmail") = False
            Case "tblProgramms"
                dr("fldPrice") = 0
                dr("fldPrice1") = 0
                dr("fldPriceU") = 0
                dr("fldCourseU") = 0
                ' "xxx" is written as a key value in both this case and the tblSprProgramms case.
                dr("fldKodMol") = "xxx"
                dr("fldBillNom") = def
                dr("fldBillDate") = EmptyString
            Case "tblSprProgramms"
                dr("fldKodLicense") = "xxx"
            Case "tblSprState"
                dr("fldG") = 0
                dr("fldB") = 0
                dr("fldColor") = False
        End Select
    End Sub

    ''' <summary>
    ''' Fills a new reference-key column with the key from the first row of the reference table.
    ''' Only values that cannot be read as a String, such as DBNull, are replaced. An empty
    ''' reference table throws at Rows(0); that is shown in a message and nothing is saved.
    ''' </summary>
    Private Sub test_field1(ByVal sc1 As String, ByVal n_T As String, ByVal itm As String, ByVal field As String, ByVal n_T1 As String, ByVal itm1 As String)
        Dim daConn1 As New SqlDataAdapter("select * from " & n_T & " ", New SqlConnection(sc1))
        Dim dt1 As DataSet = New DataSet
        Dim daConn2 As New SqlDataAdapter("select * from " & n_T1 & " ", New SqlConnection(sc1))
        Dim dt2 As DataSet = New DataSet
        Dim i As Integer
        Dim s, s1 As String

        Try
            Dim cm1 As New SqlCommandBuilder(daConn1)
            daConn1.Fill(dt1, n_T)
            Dim cm2 As New SqlCommandBuilder(daConn2)
            daConn2.Fill(dt2, n_T1)
            ' Read once before the loop, so every empty row gets the same key.
            s = dt2.Tables(n_T1).Rows(0)(itm1)

            For i = 0 To dt1.Tables(n_T).Rows.Count - 1
                Try
                    ' A DBNull value fails this String read, and only then is the key written.
                    s1 = dt1.Tables(n_T).Rows(i)(field)
                Catch ex As Exception
                    Try
                        ' If the assignment fails, for example because the column does not exist,
                        ' the row is left as read.
                        dt1.Tables(n_T).Rows(i)(field) = s
                    Catch ex1 As Exception
                    End Try
                End Try

            Next
            ' A single save covers all rows, unlike test_fieldStrNew1, which saves row by row.
            update_table(dt1, daConn1, n_T, itm)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Ошибка ...")
        End Try
    End Sub

End Class
