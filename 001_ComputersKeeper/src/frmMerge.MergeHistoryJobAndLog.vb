' Merges the databases checked in trv1 into the main database and logs each step. merge counts the
' checked nodes, locks the form's controls, sets pgr1 to 100 units per database and calls
' ThreadMergeStart. job logs the start, saves the current time, runs job1 and raises Compl. job1
' calls the merge routines table by table for each checked mFiles node and raises SetPgr between
' groups; mergeHistory reconciles one table row by row by comparing fldChange. MessageSet1 writes
' each log entry to tblMerge and raises Message, and MessageSet turns such a row into an item in
' lsv1.
Imports System.Data.Oledb

Partial Public Class frmMerge
    Inherits parent

#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' Reconciles table nT between the main database and the database described by t. Each row
    ''' carries a parent key fldKod1 that points into table nT1, and rows are matched on fldKod plus
    ''' fldKod100 and fldKod200. Where both sides hold a row, the one with the larger fldChange is
    ''' copied over the other, and a row that exists only in the other database is added to the main
    ''' one. Any exception stops the rest of this table and is logged as type "004", so job1 moves
    ''' on to its next table.
    ''' </summary>
    Private Sub mergeHistory(ByVal t As mFiles, ByVal nT As String, ByVal fldKod As String, ByVal nT1 As String, ByVal fldKod1 As String)
        Try
            ' SeekNameTable supplies a display name for the log entry, or nT itself if the table
            ' is not listed.
            MessageSet1("005", "Объединение таблицы - " + SeekNameTable(nT))
            Dim db As OleDbDataAdapter = Nothing
            Dim db1 As OleDbDataAdapter = Nothing
            ' ds is the main table, ds2 the other database's copy, and ds1 the other database's
            ' parent table nT1. ds3 and ds4 are single-row work tables for writes to the main and
            ' the other database.
            Dim ds As New DataSet
            Dim ds1 As New DataSet
            Dim ds2 As New DataSet
            Dim ds3 As New DataSet
            Dim ds4 As New DataSet
            Dim dbSQL As SqlClient.SqlDataAdapter = Nothing
            Dim dbSQL1 As SqlClient.SqlDataAdapter = Nothing
            Dim conn As String
            ' TypeOfVersion "0" reaches the main database through OleDb with S_Con, and "1"
            ' through SQL Server with S_Con1. Only the matching adapter pair is created, and every
            ' later branch tests the same value.
            If TypeOfVersion = "0" Then
                Dim C As New OleDb.OleDbConnection(S_Con)
                db = New OleDbDataAdapter("select * from " + nT + " ", C)
                Dim cb As New OleDb.OleDbCommandBuilder(db)
                db.Fill(ds, nT)
                ' The 'xxx' filter is used only to get the table's columns into ds3. The Clear
                ' that follows drops any row that did match, so ds3 starts empty but keeps its
                ' schema for the edits and inserts below.
                db.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='xxx'"
                db.Fill(ds3, nT)
                ds3.Clear()
            End If
            If TypeOfVersion = "1" Then
                Dim C As New SqlClient.SqlConnection(S_Con1)
                dbSQL = New SqlClient.SqlDataAdapter("select * from " + nT + " ", C)
                Dim cb As New SqlClient.SqlCommandBuilder(dbSQL)
                dbSQL.Fill(ds, nT)
                dbSQL.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='xxx'"
                dbSQL.Fill(ds3, nT)
                ds3.Clear()
            End If
            ' A non-empty t.Patch means the other database is a Jet/Access file at that path. An
            ' empty one means it is reached through SQL Server using t's NameSQL, NameUser, Pass
            ' and DataBase. The same test picks db1 or dbSQL1 at every later write.
            If t.Patch <> EmptyString Then
                ' conn is used again below for deletes in the other database, so it must still
                ' hold this connection string when the loops run.
                conn = _
                  "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                  "Password='';" & _
                  "User ID=Admin;" & _
                  "Data Source=" & t.Patch.Trim & ";" & _
                  "Mode=Share Deny None;" & _
                  "Extended Properties='';" & _
                  "Jet OLEDB:System database='';" & _
                  "Jet OLEDB:Registry Path='';" & _
                  "Jet OLEDB:Database Password='';" & _
                  "Jet OLEDB:Engine Type=5;" & _
                  "Jet OLEDB:Database Locking Mode=1;" & _
                  "Jet OLEDB:Global Partial Bulk Ops=2;" & _
                  "Jet OLEDB:Global Bulk Transactions=1;" & _
                  "Jet OLEDB:New Database Password='';" & _
                  "Jet OLEDB:Create System Database=False;" & _
                  "Jet OLEDB:Encrypt Database=False;" & _
                  "Jet OLEDB:Don't Copy Locale on Compact=False;" & _
                  "Jet OLEDB:Compact Without Replica Repair=False;" & _
                  "Jet OLEDB:SFP=False"

                Dim C1 As New OleDb.OleDbConnection(conn)
                db1 = New OleDbDataAdapter("select * from " + nT + " ", C1)
                Dim cb1 As New OleDb.OleDbCommandBuilder(db1)
                db1.Fill(ds2, nT)
                db1.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='xxx'"
                db1.Fill(ds4, nT)
                ds4.Clear()
                ' Loads every row of the parent table nT1 from the other database. Both loops look
                ' up parent keys here, not in the main database.
                Dim db2 As New OleDb.OleDbDataAdapter("select * from " + nT1 + " ", C1)
                Dim cb2 As New OleDb.OleDbCommandBuilder(db2)
                db2.Fill(ds1, nT1)
            Else
                conn = set_Con1(t.NameSQL, t.NameUser, t.Pass, t.DataBase)
                Dim C1 As New SqlClient.SqlConnection(conn)
                dbSQL1 = New SqlClient.SqlDataAdapter("select * from " + nT + " ", C1)
                Dim cb1 As New SqlClient.SqlCommandBuilder(dbSQL1)
                dbSQL1.Fill(ds2, nT)
                dbSQL1.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='xxx'"
                dbSQL1.Fill(ds4, nT)
                ds4.Clear()

                Dim dbSQL2 As New SqlClient.SqlDataAdapter("select * from " + nT1 + " ", C1)
                Dim cb2 As New SqlClient.SqlCommandBuilder(dbSQL2)
                dbSQL2.Fill(ds1, nT1)
            End If

            ' First pass: walks each row of the other database and decides whether to update the
            ' other side, update the main side, insert into main, or delete from the other
            ' database.
            For Each dr As DataRow In ds2.Tables(nT).Rows
                ' QuoteSql doubles quotes so that a key like O'Neil reads O''Neil inside the
                ' Select filter. A DBNull key becomes '' and matches only empty-string keys.
                Dim uu As String = fldKod1 + "='" + QuoteSql(dr.Item(fldKod1)) + "' "
                Dim uu1 As String = ""
                Dim drs() As DataRow = ds1.Tables(nT1).Select(uu, uu1, DataViewRowState.CurrentRows)
                If drs.Length > 0 Then
                    ' All three key columns must match. Two rows that share fldKod but differ in
                    ' fldKod100 or fldKod200 are treated as different records.
                    uu = fldKod + "='" + QuoteSql(dr.Item(fldKod)) + "' and fldKod100='" + QuoteSql(dr.Item("fldKod100")) + "' and fldKod200='" + QuoteSql(dr.Item("fldKod200")) + "' "
                    uu1 = ""
                    Dim drs2() As DataRow = ds.Tables(nT).Select(uu, uu1, DataViewRowState.CurrentRows)
                    If drs2.Length > 0 Then
                        Dim dr1 As DataRow = drs2(0)
                        ' fldChange is compared late-bound. A larger value wins, and equal values
                        ' leave both sides untouched. For example, main 2 against other 1
                        ' overwrites the other database's row, and main 1 against other 2
                        ' overwrites main.
                        If dr1.Item("fldChange") > dr.Item("fldChange") Then
                            ' ds4 is cleared before each refill so Rows(0) is the row just
                            ' fetched, not one left from an earlier iteration.
                            ds4.Clear()
                            If t.Patch <> EmptyString Then
                                db1.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='" + QuoteSql(dr.Item(fldKod)) + "' and fldKod100='" + QuoteSql(dr.Item("fldKod100")) + "' and fldKod200='" + QuoteSql(dr.Item("fldKod200")) + "' "
                                'если изменена измененная
                                db1.Fill(ds4, nT)
                            Else
                                dbSQL1.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='" + QuoteSql(dr.Item(fldKod)) + "' and fldKod100='" + QuoteSql(dr.Item("fldKod100")) + "' and fldKod200='" + QuoteSql(dr.Item("fldKod200")) + "' "
                                dbSQL1.Fill(ds4, nT)
                            End If
                            If ds4.Tables(nT).Rows.Count > 0 Then
                                Dim dr2 As DataRow = ds4.Tables(nT).Rows(0)
                                ' ItemArray copies values by position. This works only while nT
                                ' has the same columns in the same order in both databases.
                                dr2.ItemArray = dr1.ItemArray
                                If t.Patch <> EmptyString Then
                                    update_table(ds4, db1, nT, fldKod, dr2, True, 0)
                                Else
                                    update_table(ds4, dbSQL1, nT, fldKod, dr2, 0)
                                End If
                            End If
                        ElseIf dr1.Item("fldChange") < dr.Item("fldChange") Then
                            ' ds3 is cleared before each refill so Rows(0) is the row just
                            ' fetched, not one left from an earlier iteration.
                            ds3.Clear()
                            If TypeOfVersion = "0" Then
                                db.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='" + QuoteSql(dr.Item(fldKod)) + "' and fldKod100='" + QuoteSql(dr.Item("fldKod100")) + "' and fldKod200='" + QuoteSql(dr.Item("fldKod200")) + "' "
                                db.Fill(ds3, nT)
                            End If
                            If TypeOfVersion = "1" Then
                                dbSQL.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='" + QuoteSql(dr.Item(fldKod)) + "' and fldKod100='" + QuoteSql(dr.Item("fldKod100")) + "' and fldKod200='" + QuoteSql(dr.Item("fldKod200")) + "' "
                                dbSQL.Fill(ds3, nT)
                            End If
                            If ds3.Tables(nT).Rows.Count > 0 Then
                                Dim dr2 As DataRow = ds3.Tables(nT).Rows(0)
                                dr2.ItemArray = dr.ItemArray
                                If TypeOfVersion = "0" Then
                                    update_table(ds3, db, nT, fldKod, dr2, True, 0)
                                End If
                                If TypeOfVersion = "1" Then
                                    update_table(ds3, dbSQL, nT, fldKod, dr2, 0)
                                End If
                            End If
                        End If
                    Else
                        'добавляем новую
                        ds3.Clear()
                        ' ds3 still has the schema from the first 'xxx' fill, so NewRow works even
                        ' though the table was just cleared.
                        Dim dr2 As DataRow = ds3.Tables(nT).NewRow()
                        dr2.ItemArray = dr.ItemArray
                        add_Row(ds3, dr2, nT, fldKod)
                        If TypeOfVersion = "0" Then
                            update_table(ds3, db, nT, fldKod, dr2, True, 0)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(ds3, dbSQL, nT, fldKod, dr2, 0)
                        End If
                    End If
                Else
                    'нет заданной записи в основной базе - удаляем
                    tblCommandC1("delete from " + nT + " where " + fldKod + "='" + QuoteSql(dr.Item(fldKod)) + "' and fldKod100='" + QuoteSql(dr.Item("fldKod100")) + "' and fldKod200='" + QuoteSql(dr.Item("fldKod200")) + "' ", conn, conn, IIf(t.Patch = EmptyString, "1", "0"))
                End If
            Next
            ' Second pass: looks at the main rows loaded before the first pass, so rows inserted
            ' there are not revisited. A main row whose parent exists in the other database but
            ' which the other database lacks is deleted.
            For Each dr As DataRow In ds.Tables(nT).Rows
                Dim uu As String = fldKod1 + "='" + QuoteSql(dr.Item(fldKod1)) + "' "
                Dim uu1 As String = ""
                Dim drs() As DataRow = ds1.Tables(nT1).Select(uu, uu1, DataViewRowState.CurrentRows)
                If drs.Length > 0 Then
                    uu = fldKod + "='" + QuoteSql(dr.Item(fldKod)) + "' and fldKod100='" + QuoteSql(dr.Item("fldKod100")) + "' and fldKod200='" + QuoteSql(dr.Item("fldKod200")) + "' "
                    uu1 = ""
                    Dim drs2() As DataRow = ds2.Tables(nT).Select(uu, uu1, DataViewRowState.CurrentRows)
                    If drs2.Length = 0 Then
                        ' This delete goes through tblCommand without the other database's conn,
                        ' unlike the tblCommandC1 call in the first pass.
                        tblCommand("delete from " + nT + " where " + fldKod + "='" + QuoteSql(dr.Item(fldKod)) + "' and fldKod100='" + QuoteSql(dr.Item("fldKod100")) + "' and fldKod200='" + QuoteSql(dr.Item("fldKod200")) + "' ")

                    End If
                End If
            Next

        Catch ex As Exception
            MessageSet1("004", "Ошибка - " + ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Saves the checked state of the checked node into fldChecked of its tblFiles row, where the
    ''' node's Tag is the fldKodFiles key.
    ''' </summary>
    Private Sub trv1_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv1.AfterCheck
        If Not e.Node Is Nothing Then
            Try
                ' An exception from clearing the shared ds1 field is ignored. Clearing it makes
                ' Rows(0) below the row for this node only.
                ds1.Clear()
            Catch Ex As Exception
            End Try
            If TypeOfVersion = "0" Then
                ' This uses the form-level db1/dbSQL1 adapters and the ds1 field, not the locals
                ' of the same names inside mergeHistory.
                db1.SelectCommand.CommandText = "select * from tblFiles where fldKodFiles='" + QuoteSql(e.Node.Tag) + "' "
                db1.Fill(ds1, "tblFiles")
            End If
            If TypeOfVersion = "1" Then
                dbSQL1.SelectCommand.CommandText = "select * from tblFiles where fldKodFiles='" + QuoteSql(e.Node.Tag) + "' "
                dbSQL1.Fill(ds1, "tblFiles")
            End If
            If ds1.Tables("tblFiles").Rows.Count > 0 Then
                ' dr here is a form-level field, not a local. It stays set to this tblFiles row
                ' after the handler returns.
                dr = ds1.Tables("tblFiles").Rows(0)
                dr("fldChecked") = e.Node.Checked
                If TypeOfVersion = "0" Then
                    update_table(ds1, db1, "tblFiles", "fldKodFiles", dr, True, 1)
                End If
                If TypeOfVersion = "1" Then
                    update_table(ds1, dbSQL1, "tblFiles", "fldKodFiles", dr, 1)
                End If
            End If
        End If
    End Sub
#End Region


    Public Sub job()
        MessageSet1("001", "Старт процедуры объединения баз")
        ' Saves the merge start time under name93 before any table is touched, so the time is
        ' saved even if later steps log errors.
        SaveSetting(MyName, MySection, name93, Now().ToString)
        job1()
        ' Compl is raised with True once job1 returns. Errors inside mergeHistory are caught and
        ' only logged, so they still lead here.
        RaiseEvent Compl(True)
    End Sub

    ''' <summary>
    ''' Runs the same fixed table list for every checked node. j counts only checked nodes, so the
    ''' progress offsets stay consecutive even when unchecked nodes lie between them.
    ''' </summary>
    Public Sub job1()
        Dim t As mFiles
        Dim j As Integer = 0
        ' Each node in trv1 is read as an mFiles. Its Patch, NameSQL and similar fields tell the
        ' merge routines where the other database lies.
        For Each t In trv1.Nodes
            If t.Checked Then
                j = j + 1
                ' Lookup tables come first. Most tables named as a parent in later calls, such as
                ' tblSprFirm, tblSprShop, tblSite, tblSprPeople, tblDevice and tblPlanService, are
                ' merged before the calls that name them, so their rows are already in the main
                ' database when child rows arrive.
                mergeList(t, "tblSprPlacing", "fldKodPlacing")
                mergeList(t, "tblEdizm", "fldKodEdizm")
                mergeList(t, "tblSprDop", "fldKodAdd")
                mergeList(t, "tblSprDriver", "fldKodDriver")
                mergeList(t, "tblSprLiquidate", "fldKodLiquidate")
                ' Progress is counted in steps of 100 per checked database: 14, 28, 42, 56, 70,
                ' 84, 100, each added to 100 for every earlier database. With 3 databases the
                ' maximum is 300, and the second database ends at 200.
                RaiseEvent SetPgr(100 * (j - 1) + 14)

                mergeList(t, "tblSprProgramms", "fldKodProgramm")
                mergeList(t, "tblSprService", "fldKodService")
                mergeList(t, "tblSprState", "fldKodState")
                mergeList(t, "tblSprSupplier", "fldKodSupplier")
                mergeList(t, "tblDomain", "fldKodDomain")
                mergeList(t, "tblSprNation", "fldKodNation")
                mergeList(t, "tblSprNationality", "fldKodNationality")
                mergeList(t, "tblSprFamilyStatus", "fldKodFamilyStatus")
                mergeList(t, "tblSprRelation", "fldKodRelation")
                mergeList(t, "tblSprTypeHoliday", "fldKodTypeHoliday")
                mergeList(t, "tblSprTypeTraining", "fldKodTypeTraining")
                mergeList(t, "tblSprEducation", "fldKodEducation")
                mergeList(t, "tblSprDocuments", "fldKodDocument")
                mergeList(t, "tblSprPost", "fldKodPost")
                RaiseEvent SetPgr(100 * (j - 1) + 28)

                mergeList(t, "tblSprType", "fldKodType")
                mergeList(t, "tblSprModel", "fldKodModel")

                mergeList(t, "tblTypeOutlay", "fldKodTypeOutlay")
                mergeList(t, "tblModelOutlay", "fldKodModelOutlay")

                ' tblSprDepot is merged here, before mergeDevice names it as the parent of
                ' tblDevice.
                mergeFirm(t, "tblSprDepot", "fldKodDepot")

                RaiseEvent SetPgr(100 * (j - 1) + 42)

                mergeList(t, "tblSprFirm", "fldKodFirm")
                mergeShop(t, "tblSprShop", "fldKodShop", "tblSprFirm", "fldKodFirm")
                mergeShop(t, "tblSite", "fldKodSite", "tblSprShop", "fldKodShop")
                mergeShop(t, "tblSprPeople", "fldKodPeople", "tblSite", "fldKodSite")
                mergeShop(t, "tblSprPlace", "fldKodPlace", "tblSite", "fldKodSite")
                RaiseEvent SetPgr(100 * (j - 1) + 56)

                mergeDevice(t, "tblDevice", "fldKodDevice", "tblSprDepot", "fldKodDepot")
                mergeOutlay(t, "tblMotionOutlay", "fldKodMotion")
                mergeArrival(t, "tblArrivalOutlay", "fldKodArrivalOutlay")
                mergeAdd(t, "tblAddNet", "fldKodAddNet", "tblSprPlace", "fldKodPlace", "tblSprPeople", "fldKodPeople")
                mergeAdd1(t, "tblHoliday", "fldKodHoliday", "tblSprPeople", "fldKodPeople")
                mergeAdd1(t, "tblTraining", "fldKodTraining", "tblSprPeople", "fldKodPeople")
                mergeAdd1(t, "tblWorkBook", "fldKodWorkBook", "tblSprPeople", "fldKodPeople")
                mergeAdd1(t, "tblFamily", "fldKodFamily", "tblSprPeople", "fldKodPeople")
                mergeAdd1(t, "tblDocuments", "fldKodDocuments", "tblSprPeople", "fldKodPeople")

                mergeAdd(t, "tblProgramms", "fldKodProg", "tblSprPlace", "fldKodPlace", "tblSprPeople", "fldKodPeople")
                RaiseEvent SetPgr(100 * (j - 1) + 70)

                mergeAddAnd(t, "tblAddPeople", "fldKodAddPeople", "tblSprPlace", "fldKodPlace", "tblSprPeople", "fldKodPeople")
                mergeAddAnd(t, "tblAddPlace", "fldKodAddPlace", "tblSprPlace", "fldKodPlace", "tblSprPeople", "fldKodPeople")
                mergeAddAnd(t, "tblPeopleServicePeople", "fldKodPeopleServicePeople", "tblSprPeople", "fldKodPeople", "tblSprServicePeople", "fldKodServicePeople")
                mergeAddAnd(t, "tblPlaceServicePeople", "fldKodPlaceServicePeople", "tblSprPlace", "fldKodPlace", "tblSprServicePeople", "fldKodServicePeople")
                ' Tables that mergeHistory reconciles by fldChange, each tied to a parent in
                ' tblDevice or tblSprPeople.
                mergeHistory(t, "tblHistoryMove", "fldKodMove", "tblDevice", "fldKodDevice")
                mergeHistory(t, "tblSprMolPeople", "fldKodMol", "tblSprPeople", "fldKodPeople")
                mergeHistory(t, "tblSprServicePeople", "fldKodServicePeople", "tblSprPeople", "fldKodPeople")
                mergeHistory(t, "tblPlanService", "fldKodPlan", "tblDevice", "fldKodDevice")
                RaiseEvent SetPgr(100 * (j - 1) + 84)

                mergeHistory(t, "tblHistoryService", "fldKodHistory", "tblDevice", "fldKodDevice")

                ' These link tables refer to tblSprMolPeople, tblPlanService and
                ' tblHistoryService, all merged just above.
                mergeAddAnd(t, "tblDeviceMolPeople", "fldKodDeviceMolPeople", "tblDevice", "fldKodDevice", "tblSprMolPeople", "fldKodMol")
                mergeAddAnd(t, "tblDeviceServicePeople", "fldKodDeviceServicePeople", "tblDevice", "fldKodDevice", "tblSprServicePeople", "fldKodServicePeople")
                mergeAddAnd(t, "tblPlanServicePeople", "fldKodPlanServicePeople", "tblPlanService", "fldKodPlan", "tblSprServicePeople", "fldKodServicePeople")
                mergeAddAnd(t, "tblHistoryServicePeople", "fldKodHistoryServicePeople", "tblHistoryService", "fldKodHistory", "tblSprServicePeople", "fldKodServicePeople")
                RaiseEvent SetPgr(100 * (j - 1) + 100)

            End If
        Next
    End Sub

    ''' <summary>
    ''' Arr_TableInfo's first column holds groups of three entries: a table name, then its display
    ''' name, then a third entry. The search compares trimmed, upper-cased names and steps three at
    ''' a time. It stops at the first empty or Nothing entry, since VB's string compare treats
    ''' Nothing as "". For example, if (3,0) is "tblDevice", calling with " TBLDEVICE " returns
    ''' (4,0).
    ''' </summary>
    Public Function SeekNameTable(ByVal nt As String) As String
        Dim i As Integer = 0
        While Arr_TableInfo(i, 0) <> ""
            Try
                Dim t As String = Arr_TableInfo(i, 0)
                If Arr_TableInfo(i, 0).ToUpper.Trim = nt.ToUpper.Trim Then
                    Return Arr_TableInfo(i + 1, 0)
                Else
                    i = i + 3
                End If
            Catch ex As Exception
            End Try
        End While
        ' An unlisted name is returned unchanged, so log messages still show the raw table name.
        Return nt
    End Function

    ''' <summary>
    ''' Makes a value fit between single quotes in both SQL text and DataTable.Select filters by
    ''' doubling each quote. Nothing and DBNull both give "".
    ''' </summary>
    Private Shared Function QuoteSql(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' kDB counts the checked nodes and sets the progress scale. With 3 checked databases
    ''' pgr1.Maximum is 300, matching the 100 per database that job1 reports through SetPgr.
    ''' </summary>
    Private Sub merge()
        kDB = 0
        For Each t As mFiles In trv1.Nodes
            If t.Checked Then
                kDB = kDB + 1
            End If
        Next

        If kDB = 0 Then
            MessageSet1("003", "Нет баз для объединения")
            Exit Sub
        End If
        ' The selection, the buttons and the timer settings are disabled before the merge starts,
        ' so the set of checked databases cannot change while it runs.
        trv1.Enabled = False
        Button1.Enabled = False
        Button4.Enabled = False
        Button2.Enabled = False
        cAuto.Enabled = False
        Up.Enabled = False
        Button5.Enabled = False
        cTime.Enabled = False
        tTime.Enabled = False

        pgr1.Value = 0
        pgr1.Maximum = kDB * 100

        ThreadMergeStart()
    End Sub

    ''' <summary>
    ''' Writes one log entry of type t with text m to tblMerge in the main database, then raises
    ''' Message with the saved row. The codes used here are "001" start, "003" nothing to merge,
    ''' "004" error and "005" table started. An exception here is not caught, so it reaches the
    ''' caller.
    ''' </summary>
    Public Sub MessageSet1(ByVal t As String, ByVal m As String)
        Dim db As OleDbDataAdapter = Nothing
        Dim dbSQL As SqlClient.SqlDataAdapter = Nothing
        Dim ds As New DataSet
        If TypeOfVersion = "0" Then
            Dim C As New OleDb.OleDbConnection(S_Con)
            ' The 'xxx' filter only loads tblMerge's columns. ds.Clear then drops any matching
            ' rows, so the DataTable holds just the new row when update_table runs.
            db = New OleDbDataAdapter("select * from tblMerge where fldKodMerge='xxx' ", C)
            Dim cb As New OleDb.OleDbCommandBuilder(db)
            db.Fill(ds, "tblMerge")
        End If
        If TypeOfVersion = "1" Then
            Dim C As New SqlClient.SqlConnection(S_Con1)
            dbSQL = New SqlClient.SqlDataAdapter("select * from tblMerge where fldKodMerge='xxx' ", C)
            Dim cb As New SqlClient.SqlCommandBuilder(dbSQL)
            dbSQL.Fill(ds, "tblMerge")
        End If
        ds.Clear()
        Dim dr As DataRow
        dr = ds.Tables("tblMerge").NewRow()
        ' add_tmp runs before the type and message are set, so the new row's fldKodMerge column is
        ' handled before add_Row is called.
        add_tmp(dr, "fldKodMerge")
        dr("fldTypeRec") = t
        dr("fldMessage") = m
        add_Row(ds, dr, "tblMerge", "fldKodMerge")
        If TypeOfVersion = "0" Then
            update_table(ds, db, "tblMerge", "fldKodMerge", dr, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, dbSQL, "tblMerge", "fldKodMerge", dr, 1)
        End If

        RaiseEvent Message(dr)
    End Sub

    ''' <summary>
    ''' Builds a list item from a tblMerge row with columns fldChange, fldUser, fldOperator and
    ''' fldMessage. Its icon depends on fldTypeRec: "003" uses image 2, "004" image 1, "005" image
    ''' 3, and "001", "002" or any other code image 0.
    ''' </summary>
    Public Sub MessageSet(ByVal drMerge As DataRow)
        Dim itms(3) As String
        itms(0) = drMerge("fldChange")
        itms(1) = drMerge("fldUser")
        itms(2) = drMerge("fldOperator")
        itms(3) = drMerge("fldMessage")
        Dim lstV As New ListViewItem(itms)
        Dim tt As String = drMerge("fldTypeRec").ToString
        If tt = "001" Then
            lstV.ImageIndex = 0
        ElseIf tt = "002" Then
            lstV.ImageIndex = 0
        ElseIf tt = "003" Then
            lstV.ImageIndex = 2
        ElseIf tt = "004" Then
            lstV.ImageIndex = 1
        ElseIf tt = "005" Then
            lstV.ImageIndex = 3
        Else
            lstV.ImageIndex = 0
        End If
        ' Inserting at index 0 puts the newest entry at the top of lsv1.
        lsv1.Items.Insert(0, lstV)
    End Sub
End Class
