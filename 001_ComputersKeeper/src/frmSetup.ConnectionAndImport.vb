' Handles the setup form's choice of file locations and database connection, and imports an older
' mdb database into the SQL Server one. Folder pickers and check boxes write each choice to stored
' settings with SaveSetting under MyName and MySection as soon as it is made. On the SQL path,
' r_sql_Click lists servers and r_database_Click lists the databases on the chosen server.
' btnCheck_Click then tests the connection against tblSetting and stores the connection settings
' only if that test succeeds. set_control, test_rbt and test_user keep the enabled state of the
' file-database and SQL controls in line with ckbSql and the two login radios. Button4_Click,
' enabled only while ckbSql is checked, runs a fixed sequence of table and column routines that
' take the chosen mdb and the connection string in S_Con1.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Globalization.CultureInfo
Imports System.Data.Sql
Imports Microsoft.SqlServer
Imports Microsoft.VisualBasic
Partial Public Class frmSetup
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' Picks the database file. The text box is rebuilt from Cur_Dir and name_Data as they stand
    ''' once open_file returns; no dialog result is read here.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        open_file()
        t_DataBase.Text = Cur_Dir & "\" & name_Data
    End Sub

    ''' <summary>
    ''' Shows Cfk_dir after open_cfk returns, so a cancelled dialog shows the previous folder again.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        open_cfk()
        t_conf.Text = Cfk_dir
    End Sub
    ''' <summary>
    ''' Picks a folder by letting the user pick any file inside it. Only the part before the last
    ''' separator is kept, so "C:\Cfg\a.cfk" becomes "C:\Cfg". A cancelled dialog leaves FileName
    ''' empty and nothing changes.
    ''' </summary>
    Sub open_cfk()
        Dim op As New OpenFileDialog
        Dim f As String
        ' Every file type is listed, because the chosen file only serves to point at its folder.
        op.Filter = "*.*|*.*"
        f = Module_main.Cfk_dir
        op.Title = "Укажите путь к папке с файлами конфигураций."
        op.InitialDirectory = f
        op.ShowDialog()
        ' The ShowDialog result is not checked; an empty FileName is what marks a cancel.
        f = Trim(op.FileName)
        If Len(f) > 0 Then
            If IO.Directory.Exists(f.Substring(0, f.LastIndexOf(IO.Path.DirectorySeparatorChar))) Then
                Module_main.Cfk_dir = f.Substring(0, f.LastIndexOf(IO.Path.DirectorySeparatorChar))
                ' Stored at once under name3, so the folder is kept even if the rest of the setup
                ' is never finished.
                SaveSetting(MyName, MySection, name3, Module_main.Cfk_dir)
            Else
                If MsgBox("Эта папка не найдена." & vbCr & "Продолжать выбор", vbOKCancel + vbQuestion, "Ошибка ...") = vbOK Then
                    ' OK opens a fresh dialog through a recursive call. This dialog is disposed
                    ' only after that inner call returns, and each further OK nests one more
                    ' level.
                    open_cfk()
                End If
            End If
        End If
        op.Dispose()
    End Sub

    Private Sub cNet1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cNet1.CheckedChanged
        ' Stored as the text "True" or "False".
        SaveSetting(MyName, MySection, name7, cNet1.Checked.ToString)
        If cNet1.Checked = True Then
            ' cNet2 can be used only while cNet1 is checked. Disabling cNet2 leaves its own
            ' checked value and stored setting unchanged.
            cNet2.Enabled = True
        Else
            cNet2.Enabled = False
        End If
    End Sub

    Private Sub cNet2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cNet2.CheckedChanged
        SaveSetting(MyName, MySection, name8, cNet2.Checked.ToString)
    End Sub

    ''' <summary>
    ''' Picks a folder the same way open_cfk does, but for Log_Dir, and stores it under name9.
    ''' </summary>
    Sub open_log()
        Dim op As New OpenFileDialog
        Dim f As String
        op.Filter = "*.*|*.*"
        f = Module_main.Log_Dir
        op.Title = "Укажите путь к папке файла журнала."
        op.InitialDirectory = f
        op.ShowDialog()
        f = Trim(op.FileName)
        If Len(f) > 0 Then
            If IO.Directory.Exists(f.Substring(0, f.LastIndexOf(IO.Path.DirectorySeparatorChar))) Then
                Module_main.Log_Dir = f.Substring(0, f.LastIndexOf(IO.Path.DirectorySeparatorChar))
                SaveSetting(MyName, MySection, name9, Module_main.Log_Dir)
            Else
                If MsgBox("Эта папка не найдена." & vbCr & "Продолжать выбор", vbOKCancel + vbQuestion, "Ошибка ...") = vbOK Then
                    open_log()
                End If
            End If
        End If
        op.Dispose()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        open_log()
        t_log.Text = Module_main.Log_Dir
    End Sub

    Private Sub ckbSql_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbSql.CheckedChanged
        If ckbSql.Checked Then
            ' Checking does not store TypeOfVersion. The value "1" is written only by
            ' btnCheck_Click after a successful test, so an untested switch to SQL is not kept.
            set_control(True)
        Else
            ' Unchecking returns to "0" and stores that value at once.
            TypeOfVersion = "0"
            set_control(False)
            SaveSetting(MyName, MySection, name13, TypeOfVersion)
        End If
        ' The import button follows ckbSql, so an import always targets the SQL connection.
        Button4.Enabled = ckbSql.Checked
    End Sub
    Private Sub set_control(ByVal b As Boolean)
        ' test_rbt runs first so that one login radio is checked before enabled states are set.
        test_rbt()
        test_user()
        cmbServer.Enabled = b
        rbtSql.Enabled = b
        rbtNt.Enabled = b
        ' These two lines are only provisional, because the final test_user call overrides them.
        txtUser.Enabled = b
        txtPass.Enabled = b
        cmbDatabase.Enabled = b
        btnCheck.Enabled = b
        ' The file-database controls always take the opposite state to the SQL controls.
        t_DataBase.Enabled = Not (b)
        Button1.Enabled = Not (b)
        Label1.Enabled = Not (b)
        Label4.Enabled = b
        Label5.Enabled = b
        Label6.Enabled = b
        Label7.Enabled = b
        r_sql.Enabled = b
        r_database.Enabled = b
        ' Needed because the lines above enable user and password whenever b is True, even under
        ' Windows login. For example, with b True and rbtNt checked, this call leaves both fields
        ' disabled.
        test_user()
    End Sub

    ''' <summary>
    ''' User and password are enabled only when rbtSql and ckbSql are both checked. With rbtSql
    ''' checked and ckbSql unchecked, both fields end up disabled.
    ''' </summary>
    Private Sub test_user()
        txtUser.Enabled = rbtSql.Checked
        txtPass.Enabled = rbtSql.Checked
        If Not (ckbSql.Checked) Then
            txtUser.Enabled = False
            txtPass.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Guarantees that a login radio is checked: if rbtNt is off, rbtSql is turned on, so SQL login
    ''' is the default.
    ''' </summary>
    Private Sub test_rbt()
        If Not (rbtNt.Checked) Then
            rbtSql.Checked = True
        End If
    End Sub

    Private Sub rbtNt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtNt.CheckedChanged
        ' Re-evaluates the user and password fields whenever rbtNt's check state changes.
        test_user()
    End Sub

    ''' <summary>
    ''' Lists SQL Server instances found on the network through SqlDataSourceEnumerator. Each entry
    ''' is built from the first two result columns as server\instance, or the server alone when
    ''' the instance column is empty.
    ''' </summary>
    Private Sub r_sql_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_sql.Click
        ' The wait cursor covers the network query made by GetDataSources.
        Cursor = Cursors.WaitCursor
        Try
            Dim instance As SqlDataSourceEnumerator = _
                SqlDataSourceEnumerator.Instance
            Dim table As DataTable = instance.GetDataSources()
            Dim i As Integer
            ' The list is cleared before filling, so repeated clicks do not pile up entries.
            cmbServer.Items.Clear()
            For i = 0 To table.Rows.Count - 1
                ' A row with "SRV1" and "SQLEXPRESS" becomes "SRV1\SQLEXPRESS"; a row with "SRV2"
                ' and an empty or DBNull instance becomes "SRV2".
                If table.Rows(i).Item(1).ToString.Length > 0 Then
                    cmbServer.Items.Add(table.Rows(i).Item(0).ToString & "\" & _
                        table.Rows(i).Item(1).ToString)
                Else
                    cmbServer.Items.Add(table.Rows(i).Item(0).ToString)
                End If
            Next i
            If cmbServer.Items.Count > 0 Then
                cmbServer.SelectedIndex = 0
            End If
        Catch ex As Exception
            ' If this fails part-way, the list keeps whatever entries were added before the
            ' failure.
            MsgBox(ex.Message)
        End Try
        ' Reached after both success and a caught failure.
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lists the databases on the chosen server. The connection is built with an empty database
    ''' argument because the query runs at server level.
    ''' </summary>
    Private Sub r_database_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_database.Click
        Cursor = Cursors.WaitCursor
        Try
            If cmbServer.Text.Trim.Length > 0 Then
                ' Windows login passes empty user and password values to set_ConSQL.
                If rbtNt.Checked Then cSQLx = New sqlConnection(set_ConSQL(cmbServer.Text.Trim, "", "", ""))
                If rbtNt.Checked = False And txtUser.Text.Trim.Length = 0 Then
                    MsgBox(s4, vbExclamation, s1)
                    txtUser.Select()
                    ' The cursor has to be restored here because Exit Sub skips the reset at the
                    ' end.
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                If rbtNt.Checked = False Then cSQLx = New sqlConnection(set_ConSQL(cmbServer.Text.Trim, txtUser.Text.Trim, txtPass.Text.Trim, ""))
                Dim dr As DataRow

                cmbDatabase.Items.Clear()

                ' sys.databases is SQL Server's catalog of databases. SqlDataAdapter.Fill opens
                ' and closes the connection itself.
                daSQLx = New sqlDataAdapter("SELECT name FROM sys.databases", cSQLx)

                cmSQLx = New sqlCommandBuilder(daSQLx)

                ' ds is not declared in this method, so the "databases" table lives on between
                ' clicks.
                daSQLx.Fill(ds, "databases")

                For Each dr In ds.Tables("databases").Rows
                    cmbDatabase.Items.Add(dr.Item(0))
                Next
                If cmbDatabase.Items.Count > 0 Then
                    cmbDatabase.SelectedIndex = 0
                End If
                ' Fill appends to an existing table, so clearing the rows keeps the next click
                ' from showing each name twice.
                ds.Tables("databases").Rows.Clear()
            Else
                ' A blank server name stops the query, shows s3 and moves focus back to the server
                ' box.
                MsgBox(s3, vbExclamation, s1)
                cmbServer.Select()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Tests the chosen connection and saves it. Nothing is stored, and no module-level value
    ''' changes, unless a read of tblSetting succeeds.
    ''' </summary>
    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        Cursor = Cursors.WaitCursor
        Dim srv, user, pass, db As String
        Dim cSQL As SqlConnection
        Dim cmSQL As sqlCommandBuilder
        Dim daSQL As sqlDataAdapter
        Dim dsMDB As DataSet
        srv = cmbServer.Text.Trim
        user = txtUser.Text.Trim
        pass = txtPass.Text.Trim
        db = cmbDatabase.Text.Trim
        Dim S_Con1 As String = ""

        ' set_Con1 receives the chosen database, unlike the server-level string in
        ' r_database_Click; Windows login passes empty user and password.
        If rbtNt.Checked Then
            S_Con1 = set_Con1(srv, "", "", db)
        Else
            S_Con1 = set_Con1(srv, user, pass, db)
        End If
        Try
            cSQL = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select * from tblSetting ", cSQL)
            dsMDB = New DataSet
            cmSQL = New SqlCommandBuilder(daSQL)
            ' Succeeds only if the server is reachable, the login is accepted and tblSetting can
            ' be read in that database. Any failure jumps to Catch before anything is saved.
            daSQL.Fill(dsMDB)
            If ckbSql.Checked Then
                TypeOfVersion = "1"
            Else
                TypeOfVersion = "0"
            End If
            SaveSetting(MyName, MySection, name13, Module_main.TypeOfVersion)
            SaveSetting(MyName, MySection, name14, srv)
            SaveSetting(MyName, MySection, name15, rbtNt.Checked.ToString)
            SaveSetting(MyName, MySection, name16, txtUser.Text.Trim)
            ' The password is passed through tran with these arguments before it is stored; the
            ' user name is stored trimmed, as typed.
            SaveSetting(MyName, MySection, name17, tran(0, 1, txtPass.Text.Trim, 10))
            SaveSetting(MyName, MySection, name18, cmbDatabase.Text)
            NameSql = srv
            DataBaseName = db
            ' The module-level connection string is replaced only after a successful test.
            Module_main.S_Con1 = S_Con1
            Cursor = Cursors.Default
            MsgBox(s5, vbInformation, s6)
            ' Closing the form ends the setup once everything is stored.
            Me.Close()
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.Message)
            ' Two messages appear: the exception text, then s2. TypeOfVersion and the stored
            ' settings keep their earlier values.
            MsgBox(s2, vbExclamation, s1)
        End Try

    End Sub

    Private Sub frmSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Syncs the user and password fields with the current radios and ckbSql when the form
        ' opens.
        test_user()
    End Sub
    ''' <summary>
    ''' Imports from a chosen mdb file. Only a file named exactly name_Data is accepted; any other
    ''' choice, or a cancel, returns without any message.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim op As New OpenFileDialog
        Dim path_config As String
        Dim f As String
        op.Filter = "mdb file|*.mdb"
        f = Cur_Dir
        path_config = ""
        op.Title = "Импорт данных. Укажите путь к файлу Computers Keeper.mdb"
        If Lang = "2" Then op.Title = "Carry of the data. Specify a way to a file Computers Keeper.mdb"
        op.InitialDirectory = f
        op.ShowDialog()
        f = Trim(op.FileName)
        If Len(f) > 0 Then
            ' Compared with = against name_Data, so under the default binary Option Compare, a
            ' name that differs only in letter case is rejected.
            If f.Substring(f.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1) = name_Data Then
                ' Keeps only the folder; for "D:\Old\<name_Data>" this gives "D:\Old".
                path_config = f.Substring(0, f.LastIndexOf(IO.Path.DirectorySeparatorChar))
                ' Repaints the form after the dialog closes, before the long run starts.
                Refresh()
                Cursor = Cursors.WaitCursor
                Dim str_con As String
                Dim s_con_mdb As String
                ' Opens the file with the Jet 4.0 OLE DB provider. The password is `pass` from the
                ' enclosing scope, and Data Source is rebuilt from the folder and name_Data, which
                ' together give the selected file.
                str_con = "Provider=Microsoft.Jet.OLEDB.4.0;Password='" & pass & "';User ID=Admin;Data Source=" & path_config & "\" & name_Data & ";Mode=Share Deny None;Extended Properties='';Jet OLEDB:System database='';Jet OLEDB:Registry Path='';Jet OLEDB:Database Password='';Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password='';Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
                s_con_mdb = str_con
                ' S_Con1 is not declared in this method. The calls below run in this fixed order,
                ' each receiving the SQL string and the mdb string.
                rnm(S_Con1, s_con_mdb, "tblArrivalOutlay", "fldKodArrivalOutlay")
                rnm(S_Con1, s_con_mdb, "tblCertificate", "fldKod")
                rnm(S_Con1, s_con_mdb, "tblDemand", "fldK")
                ' These two calls take only the mdb string and Today, and they run before the rnm
                ' calls for tblDevice and tblHistoryMove below.
                test_fieldDate(s_con_mdb, "tblDevice", "fldKodDevice", "fldDatePlacing", Today)
                test_fieldDate(s_con_mdb, "tblHistoryMove", "fldKodMove", "fldDatePlacing", Today)

                rnm(S_Con1, s_con_mdb, "tblDevice", "fldKodDevice")
                rnm(S_Con1, s_con_mdb, "tblDomain", "fldKodDomain")
                rnm(S_Con1, s_con_mdb, "tblEdizm", "fldKodEdizm")
                rnm(S_Con1, s_con_mdb, "tblHistoryMove", "fldKodMove")
                rnm(S_Con1, s_con_mdb, "tblHistoryService", "fldKodHistory")
                rnm(S_Con1, s_con_mdb, "tblModelOutlay", "fldKodModelOutlay")
                rnm(S_Con1, s_con_mdb, "tblMotionOutlay", "fldKodMotion")
                rnm(S_Con1, s_con_mdb, "tblOrder", "fldK")
                rnm(S_Con1, s_con_mdb, "tblProgramms", "fldKodProg")
                rnm(S_Con1, s_con_mdb, "tblSetting", "fldS")
                rnm(S_Con1, s_con_mdb, "tblSite", "fldKodSite")
                rnm(S_Con1, s_con_mdb, "tblSprCorp", "fldKodCorp")
                rnm(S_Con1, s_con_mdb, "tblSprDepot", "fldKodDepot")
                rnm(S_Con1, s_con_mdb, "tblSprDriver", "fldKodDriver")
                rnm(S_Con1, s_con_mdb, "tblSprFirm", "fldKodFirm")
                rnm(S_Con1, s_con_mdb, "tblSprLiquidate", "fldKodLiquidate")
                rnm(S_Con1, s_con_mdb, "tblSprModel", "fldKodModel")
                rnm(S_Con1, s_con_mdb, "tblSprPeople", "fldKodPeople")
                rnm(S_Con1, s_con_mdb, "tblSprPlace", "fldKodPlace")
                rnm(S_Con1, s_con_mdb, "tblSprPlacing", "fldKodPlacing")
                rnm(S_Con1, s_con_mdb, "tblSprProgramms", "fldKodProgramm")
                rnm(S_Con1, s_con_mdb, "tblSprService", "fldKodService")
                rnm(S_Con1, s_con_mdb, "tblSprShop", "fldKodShop")
                rnm(S_Con1, s_con_mdb, "tblSprState", "fldKodState")
                rnm(S_Con1, s_con_mdb, "tblSprSupplier", "fldKodSupplier")
                rnm(S_Con1, s_con_mdb, "tblSprType", "fldKodType")
                rnm(S_Con1, s_con_mdb, "tblTypeOutlay", "fldKodTypeOutlay")
                rnm(S_Con1, s_con_mdb, "tblSprDop", "fldKodAdd")
                rnm(S_Con1, s_con_mdb, "tblCertificate1", "fldK")

                ' Runs after the rnm call for tblSprDop and receives only the SQL string.
                test_db_SprDop(S_Con1)

                ' Each call passes 0 for a column of tblDevice or tblArrivalOutlay, both of which
                ' were already handled by rnm above.
                test_fieldInt(S_Con1, "tblDevice", "fldKodDevice", "fldPriceU", 0)
                test_fieldInt(S_Con1, "tblDevice", "fldKodDevice", "fldCourseU", 0)
                test_fieldInt(S_Con1, "tblArrivalOutlay", "fldKodArrivalOutlay", "fldCourseU", 0)
                test_fieldInt(S_Con1, "tblArrivalOutlay", "fldKodArrivalOutlay", "fldPriceU", 0)

                ' Each call passes a table, its key, a column, a lookup table and that table's
                ' key. Every test_field call in this method comes after the rnm calls for both
                ' tables it names.
                test_field(S_Con1, "tblDevice", "fldKodDevice", "fldKodPayer", "tblSprFirm", "fldKodFirm")
                test_field(S_Con1, "tblDevice", "fldKodDevice", "fldKodAdd", "tblSprDop", "fldKodAdd")
                test_field(S_Con1, "tblArrivalOutlay", "fldKodArrivalOutlay", "fldKodAdd", "tblSprDop", "fldKodAdd")
                test_field(S_Con1, "tblArrivalOutlay", "fldKodArrivalOutlay", "fldKodPayer", "tblSprFirm", "fldKodFirm")

                rnm(S_Con1, s_con_mdb, "tblCfk", "fldKodCfk")
                rnm(S_Con1, s_con_mdb, "tblImportGr", "fldKodGr")
                rnm(S_Con1, s_con_mdb, "tblImportPar", "fldKodPar")
                rnm(S_Con1, s_con_mdb, "tblGrTables", "fldKodGrTables")
                rnm(S_Con1, s_con_mdb, "tblGrUsers", "fldKodGr")
                rnm(S_Con1, s_con_mdb, "tblUsers", "fldKodUsers")
                rnm(S_Con1, s_con_mdb, "tblGrMenu", "fldKodGrMenu")
                ' tblProgramms.fldKodPeople is given "xxx" rather than an empty value.
                test_fieldStr(S_Con1, "tblProgramms", "fldKodProg", "fldKodPeople", "xxx")
                rnm(S_Con1, s_con_mdb, "tblCfkEvent", "fldKodCfkE")
                rnm(S_Con1, s_con_mdb, "tblEvent", "fldKodEvent")
                test_fieldStr(S_Con1, "tblSprModel", "fldKodModel", "fldNameModel", "?")
                test_fieldStr(S_Con1, "tblSprType", "fldKodType", "fldNameType", "?")
                ' Each of these calls passes EmptyString for one column of a table already handled
                ' above. The column is fldKOName for tblArrivalOutlay, fldOperator for tblDemand
                ' and tblOrder, and fldUser for every other table.
                test_fieldStrNew(S_Con1, "tblArrivalOutlay", "fldKodArrivalOutlay", "fldKOName", EmptyString)
                test_fieldStrNew(S_Con1, "tblCertificate", "fldKod", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblCertificate1", "fldK", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblCfk", "fldKodCfk", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblDemand", "fldK", "fldOperator", EmptyString)
                test_fieldStrNew(S_Con1, "tblDevice", "fldKodDevice", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblDomain", "fldKodDomain", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblEdizm", "fldKodEdizm", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblGrMenu", "fldKodGrMenu", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblGrTables", "fldKodGrTables", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblGrUsers", "fldKodGr", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblHistoryMove", "fldKodMove", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblHistoryService", "fldKodHistory", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblImportGr", "fldKodGr", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblImportPar", "fldKodPar", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblModelOutlay", "fldKodModelOutlay", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblMotionOutlay", "fldKodMotion", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblOrder", "fldK", "fldOperator", EmptyString)
                test_fieldStrNew(S_Con1, "tblProgramms", "fldKodProg", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSite", "fldKodSite", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprCorp", "fldKodCorp", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprDepot", "fldKodDepot", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprDop", "fldKodAdd", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprDriver", "fldKodDriver", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprFirm", "fldKodFirm", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprLiquidate", "fldKodLiquidate", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprModel", "fldKodModel", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprPeople", "fldKodPeople", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprPlace", "fldKodPlace", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprPlacing", "fldKodPlacing", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprProgramms", "fldKodProgramm", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprService", "fldKodService", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprShop", "fldKodShop", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprState", "fldKodState", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprSupplier", "fldKodSupplier", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblSprType", "fldKodType", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblTypeOutlay", "fldKodTypeOutlay", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblUsers", "fldKodUsers", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblCfkEvent", "fldKodCfkE", "fldUser", EmptyString)
                test_fieldStrNew(S_Con1, "tblEvent", "fldKodEvent", "fldUser", EmptyString)

                ' This group mostly calls rnmNew, but tblModel and tblQuery in its middle go
                ' through rnm.
                rnmNew(S_Con1, s_con_mdb, "tblAddNet", "fldKodAddNet")
                rnmNew(S_Con1, s_con_mdb, "tblAddPeople", "fldKodAddPeople")
                rnmNew(S_Con1, s_con_mdb, "tblAddPlace", "fldKodAddPlace")
                rnmNew(S_Con1, s_con_mdb, "tblDeviceMolPeople", "fldKodDeviceMolPeople")
                rnmNew(S_Con1, s_con_mdb, "tblDeviceServicePeople", "fldKodDeviceServicePeople")
                rnmNew(S_Con1, s_con_mdb, "tblFiles", "fldKodFiles")
                rnmNew(S_Con1, s_con_mdb, "tblGrDepot", "fldKodGrDepot")
                rnmNew(S_Con1, s_con_mdb, "tblGrFirm", "fldKodGrFirm")
                rnmNew(S_Con1, s_con_mdb, "tblHistoryServicePeople", "fldKodHistoryServicePeople")
                rnmNew(S_Con1, s_con_mdb, "tblImportDevProg", "fldKodImportDevProg")
                rnmNew(S_Con1, s_con_mdb, "tblImportMag", "fldKodImportMag")
                rnmNew(S_Con1, s_con_mdb, "tblMagazine", "fldKodMagazine")
                rnmNew(S_Con1, s_con_mdb, "tblMerge", "fldKodMerge")
                rnm(S_Con1, s_con_mdb, "tblModel", "fldKodQModel")
                rnm(S_Con1, s_con_mdb, "tblQuery", "fldKodQuery")
                rnmNew(S_Con1, s_con_mdb, "tblPlanService", "fldKodPlan")
                rnmNew(S_Con1, s_con_mdb, "tblPlanServicePeople", "fldKodPlanServicePeople")
                rnmNew(S_Con1, s_con_mdb, "tblSprMolPeople", "fldKodMolPeople")
                rnmNew(S_Con1, s_con_mdb, "tblSprServicePeople", "fldKodSprServicePeople")
                rnmNew(S_Con1, s_con_mdb, "tblUsersPeople", "fldKodUsersPeople")
                rnmNew(S_Con1, s_con_mdb, "tblIP", "fldKodIP")
                rnmNew(S_Con1, s_con_mdb, "tblHoliday", "fldKodHoliday")
                rnmNew(S_Con1, s_con_mdb, "tblTraining", "fldKodTraining")
                rnmNew(S_Con1, s_con_mdb, "tblWorkBook", "fldKodWorkBook")
                rnmNew(S_Con1, s_con_mdb, "tblFamily", "fldKodFamily")
                rnmNew(S_Con1, s_con_mdb, "tblDocuments", "fldKodDocuments")
                rnmNew(S_Con1, s_con_mdb, "tblPeopleServicePeople", "fldKodPeopleServicePeople")
                rnmNew(S_Con1, s_con_mdb, "tblPlaceServicePeople", "fldKodPlaceServicePeople")
                rnm(S_Con1, s_con_mdb, "tblSprNation", "fldKodNation")
                rnm(S_Con1, s_con_mdb, "tblSprRelation", "fldKodRelation")
                rnm(S_Con1, s_con_mdb, "tblSprNationality", "fldKodNationality")
                rnm(S_Con1, s_con_mdb, "tblSprFamilyStatus", "fldKodFamilyStatus")
                rnm(S_Con1, s_con_mdb, "tblSprTypeHoliday", "fldKodTypeHoliday")
                rnm(S_Con1, s_con_mdb, "tblSprTypeTraining", "fldKodTypeTraining")
                rnm(S_Con1, s_con_mdb, "tblSprEducation", "fldKodEducation")
                rnm(S_Con1, s_con_mdb, "tblSprDocuments", "fldKodDocument")
                rnm(S_Con1, s_con_mdb, "tblSprPost", "fldKodPost")
                ' Runs before the four test_field calls on tblSprPeople below, whose lookup tables
                ' have all been handled by rnm by this point.
                test_fieldStrNew1(S_Con1, "tblSprPeople", "fldKodPeople", "fldDateBirth", EmptyString)
                test_field(S_Con1, "tblSprPeople", "fldKodPeople", "fldKodNation", "tblSprNation", "fldKodNation")
                test_field(S_Con1, "tblSprPeople", "fldKodPeople", "fldKodNationality", "tblSprNationality", "fldKodNationality")
                test_field(S_Con1, "tblSprPeople", "fldKodPeople", "fldKodFamilyStatus", "tblSprFamilyStatus", "fldKodFamilyStatus")
                test_field(S_Con1, "tblSprPeople", "fldKodPeople", "fldKodEducation", "tblSprEducation", "fldKodEducation")
                ' tblRecycleDevice is keyed by fldKodDevice, the same key name tblDevice uses.
                rnmNew(S_Con1, s_con_mdb, "tblRecycleDevice", "fldKodDevice")

                ' Receives only the SQL string.
                test_SprPeopleDol(S_Con1)
                ' test_b, like test_s below, is given no connection string, unlike the other calls
                ' here.
                test_b("tblSprModel", "fldCheck1")
                test_b("tblSprType", "fldCheck1")

                ' Four columns of tblSprPeople, each passed with the key fldKodPeople.
                test_s("tblSprPeople", "fldR", "fldKodPeople")
                test_s("tblSprPeople", "fldNPrik", "fldKodPeople")
                test_s("tblSprPeople", "fldDatePrik", "fldKodPeople")
                test_s("tblSprPeople", "fldLock", "fldKodPeople")

                test_fieldStrNew1(S_Con1, "tblProgramms", "fldKodProg", "fldInvNom", EmptyString)
                test_field(S_Con1, "tblProgramms", "fldKodProg", "fldKodSupplier", "tblSprSupplier", "fldKodSupplier")
                rnm(S_Con1, s_con_mdb, "tblTypeProgram", "fldKodTypeProgram")
                rnmNew(S_Con1, s_con_mdb, "tblLicense", "fldKodLicense")

                test_fieldStrNew1(S_Con1, "tblSprProgramms", "fldKodProgramm", "fldNameL", EmptyString)
                test_field(S_Con1, "tblSprProgramms", "fldKodProgramm", "fldKodTypeProgram", "tblTypeProgram", "fldKodTypeProgram")
                ' tblSprState.fldR is given "0" where the other test_fieldStrNew1 calls pass
                ' EmptyString.
                test_fieldStrNew1(S_Con1, "tblSprState", "fldKodState", "fldR", "0")

                ' The completion message is shown only after every call above has returned.
                Cursor = Cursors.Default
                MsgBox("Импорт данных завершён.", vbInformation, s6)
            End If
        End If
    End Sub
End Class
