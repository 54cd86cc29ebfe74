' Synchronises one keyed table between the program's own database and an external database
' described by an mFiles record. It makes two passes over snapshots of both sides loaded at the
' start. The local side uses OleDb or SqlClient according to TypeOfVersion "0" or "1", and the
' external side is a Jet file when t.Patch is set, otherwise SQL Server. Rows are matched on the
' key column plus fldKod100 and fldKod200, and fldChange decides which copy wins. Rows found on
' one side only are copied across together with their tblArrivalOutlay record, and local rows
' reach the external side only when one of their reference codes is known there.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.IO
Imports System.DirectoryServices
Imports System.Data.SqlClient

Partial Public Class frmMerge
    Inherits Computers_Keeper.parent


    ''' <summary>
    ''' Takes the source record t, the table name nT and the name of its key column fldKod; nT and
    ''' fldKod are placed into SQL text without quoting, so they must be real table and column
    ''' names. Nothing is returned: progress and errors are reported through MessageSet1.
    ''' </summary>
    Private Sub mergeOutlay(ByVal t As mFiles, ByVal nT As String, ByVal fldKod As String)
        Try
            ' Status code "005" announces the start, showing the table's display name from
            ' SeekNameTable.
            MessageSet1("005", "Объединение таблицы - " & SeekNameTable(nT))

            Dim ConsqlOledb, ConsqlOledb1 As OleDb.OleDbConnection
            Dim Consql, Consql1 As SqlClient.SqlConnection

            Dim daoledbT1T, daoledbT2T, daoledbT1EA, daoledbT2EA As OleDb.OleDbDataAdapter
            Dim dasqlT1T, dasqlT2T As SqlClient.SqlDataAdapter
            Dim cbSqlT1T, cbSqlT2T As SqlClient.SqlCommandBuilder
            Dim cbSqlT1EA, cbSqlT2EA As SqlClient.SqlDataAdapter

            daoledbT1T = Nothing
            daoledbT2T = Nothing
            daoledbT1EA = Nothing
            daoledbT2EA = Nothing

            ' ds1T1T and ds1T2T hold full snapshots of each side, read once. The ds2 sets and the
            ' EA sets are working sets that are cleared and refilled before each write, so every
            ' update goes through a one-row table. dt holds the external reference tables.
            Dim ds1T1T, ds1T2T As New DataSet
            Dim dt As New DataSet
            Dim dt1 As New DataSet
            Dim ds2T1T, ds2T2T, dsT1EA, dsT2EA As New DataSet

            dasqlT1T = Nothing
            dasqlT2T = Nothing
            cbSqlT1EA = Nothing
            cbSqlT2EA = Nothing

            If TypeOfVersion = "0" Then
                ConsqlOledb = New OleDb.OleDbConnection(S_Con)
                daoledbT1T = New OleDb.OleDbDataAdapter("select * from " & nT & " ", ConsqlOledb)
                Dim cbT1T As New OleDb.OleDbCommandBuilder(daoledbT1T)
                daoledbT1T.Fill(ds1T1T, nT)
                ' Refilling with a filter on the literal 'xxx' gives the working dataset the
                ' table's columns. Clear then drops any rows, leaving an empty table on which
                ' NewRow can be called later.
                daoledbT1T.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                daoledbT1T.Fill(ds2T1T, nT)
                ds2T1T.Clear()

                ' Same schema-only load for tblArrivalOutlay on the local side; the command
                ' builder attached to the adapter supplies the insert and update commands the
                ' adapter uses when update_table writes through it.
                daoledbT1EA = New OleDb.OleDbDataAdapter("select * from tblArrivalOutlay where fldKodArrivalOutlay='xxx' ", ConsqlOledb)
                Dim cbT1EA As New OleDb.OleDbCommandBuilder(daoledbT1EA)
                daoledbT1EA.Fill(dsT1EA, "tblArrivalOutlay")

            End If

            ' The SQL Server branch mirrors the OleDb one above, step for step, on the S_Con1
            ' connection.
            If TypeOfVersion = "1" Then
                Consql = New SqlClient.SqlConnection(S_Con1)
                dasqlT1T = New SqlClient.SqlDataAdapter("select * from " & nT & " ", Consql)
                cbSqlT1T = New SqlClient.SqlCommandBuilder(dasqlT1T)
                dasqlT1T.Fill(ds1T1T, nT)
                dasqlT1T.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                dasqlT1T.Fill(ds2T1T, nT)
                ds2T1T.Clear()

                cbSqlT1EA = New SqlClient.SqlDataAdapter("select * from tblArrivalOutlay where fldKodArrivalOutlay='xxx' ", Consql)
                Dim cbSqlT1TOutlay As New SqlClient.SqlCommandBuilder(cbSqlT1EA)
                cbSqlT1EA.Fill(dsT1EA, "tblArrivalOutlay")
            End If

            Dim ss2 As String

            Dim daSp, daDp, daDepot, daDv As SqlClient.SqlDataAdapter
            Dim cbSp, cbDp, cbDepot, cbDv As SqlClient.SqlCommandBuilder

            Dim daSp2, daDp2, daDepot2, daDv2 As OleDb.OleDbDataAdapter
            Dim cbSp2, cbDp2, cbDepot2, cbDv2 As OleDb.OleDbCommandBuilder

            ' A non-empty file path selects the Jet branch for the external side. ss2 keeps the
            ' connection string in either branch because the delete in pass one reuses it.
            If t.Patch <> EmptyString Then
                ' Jet OLE DB connection in shared mode to the file named by t.Patch, with
                ' surrounding spaces trimmed.
                ss2 = "Provider=Microsoft.Jet.OLEDB.4.0;Password='';User ID=Admin;Data Source=" & t.Patch.Trim & ";Mode=Share Deny None;Extended Properties='';Jet OLEDB:System database='';Jet OLEDB:Registry Path='';Jet OLEDB:Database Password='';Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password='';Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
                ConsqlOledb1 = New OleDb.OleDbConnection(ss2)
                daoledbT2T = New OleDb.OleDbDataAdapter("select * from " & nT & " ", ConsqlOledb1)
                Dim cbT2T As New OleDb.OleDbCommandBuilder(daoledbT2T)
                daoledbT2T.Fill(ds1T2T, nT)
                daoledbT2T.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                daoledbT2T.Fill(ds2T2T, nT)
                ds2T2T.Clear()

                ' The four reference tables are read from the external side only; pass one and
                ' pass two test local rows against them before writing anything there.
                daSp2 = New OleDb.OleDbDataAdapter("select * from tblSprPlace", ConsqlOledb1)
                cbSp2 = New OleDb.OleDbCommandBuilder(daSp2)
                daSp2.Fill(dt, "tblSprPlace")
                daDp2 = New OleDb.OleDbDataAdapter("select * from tblSprPeople", ConsqlOledb1)
                cbDp2 = New OleDb.OleDbCommandBuilder(daDp2)
                daDp2.Fill(dt, "tblSprPeople")
                daDepot2 = New OleDb.OleDbDataAdapter("select * from tblSprDepot", ConsqlOledb1)
                cbDepot2 = New OleDb.OleDbCommandBuilder(daDepot2)
                daDepot2.Fill(dt, "tblSprDepot")
                daDv2 = New OleDb.OleDbDataAdapter("select * from tblDevice", ConsqlOledb1)
                cbDv2 = New OleDb.OleDbCommandBuilder(daDv2)
                daDv2.Fill(dt, "tblDevice")

                daoledbT2EA = New OleDb.OleDbDataAdapter("select * from tblArrivalOutlay where fldKodArrivalOutlay='xxx' ", ConsqlOledb1)
                Dim cbT2EA As New OleDb.OleDbCommandBuilder(daoledbT2EA)
                daoledbT2EA.Fill(dsT2EA, "tblArrivalOutlay")
            Else
                ' The external SQL Server connection string is built by set_Con1 from the server,
                ' user, password and database held in t.
                ss2 = set_Con1(t.NameSQL, t.NameUser, t.Pass, t.DataBase)
                Consql1 = New SqlClient.SqlConnection(ss2)
                dasqlT2T = New SqlClient.SqlDataAdapter("select * from " & nT & " ", Consql1)
                cbSqlT2T = New SqlClient.SqlCommandBuilder(dasqlT2T)
                dasqlT2T.Fill(ds1T2T, nT)
                dasqlT2T.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                dasqlT2T.Fill(ds2T2T, nT)
                ds2T2T.Clear()

                daSp = New SqlClient.SqlDataAdapter("select * from tblSprPlace", Consql1)
                cbSp = New SqlClient.SqlCommandBuilder(daSp)
                daSp.Fill(dt, "tblSprPlace")
                daDp = New SqlClient.SqlDataAdapter("select * from tblSprPeople", Consql1)
                cbDp = New SqlClient.SqlCommandBuilder(daDp)
                daDp.Fill(dt, "tblSprPeople")
                daDepot = New SqlClient.SqlDataAdapter("select * from tblSprDepot", Consql1)
                cbDepot = New SqlClient.SqlCommandBuilder(daDepot)
                daDepot.Fill(dt, "tblSprDepot")
                daDv = New SqlClient.SqlDataAdapter("select * from tblDevice", Consql1)
                cbDv = New SqlClient.SqlCommandBuilder(daDv)
                daDv.Fill(dt, "tblDevice")

                cbSqlT2EA = New SqlClient.SqlDataAdapter("select * from tblArrivalOutlay where fldKodArrivalOutlay='xxx' ", Consql1)
                Dim cbSqlT2TOutlay As New SqlClient.SqlCommandBuilder(cbSqlT2EA)
                cbSqlT2EA.Fill(dsT2EA, "tblArrivalOutlay")
            End If

            Dim strW, strS As String
            Dim rowS, rowT, rowTt As DataRow
            Dim rowCheckL() As DataRow
            Dim rowCheckPlace(), rowCheckPeople(), rowCheckDepot(), rowCheckDevice() As DataRow

            ' Pass one walks the external snapshot and looks each row up in the local snapshot;
            ' only the first matching local row is used.
            For Each rowS In ds1T2T.Tables(nT).Rows
                ' A row matches only when the key column, fldKod100 and fldKod200 are all equal.
                strW = fldKod + "='" + rowS(fldKod) + "' and fldKod100='" + rowS("fldKod100") + "' and fldKod200='" + rowS("fldKod200") + "' "
                strS = ""
                rowCheckL = ds1T1T.Tables(nT).Select(strW, strS, DataViewRowState.CurrentRows)
                If rowCheckL.Length > 0 Then
                    rowT = rowCheckL(0)
                    ' Late-bound comparison of the fldChange values. A greater external value
                    ' means the external copy is newer and overwrites the local row; equal values
                    ' leave both sides untouched.
                    If rowS("fldChange") > rowT("fldChange") Then
                        ' The working set is emptied and refilled with just the matching local
                        ' row, so the update sent through the adapter concerns that one row.
                        ds2T1T.Clear()

                        If TypeOfVersion = "0" Then
                            daoledbT1T.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='" & rowS(fldKod).ToString.Replace("'", "''") & "' and fldKod100='" & rowS("fldKod100").ToString.Replace("'", "''") & "' and fldKod200='" & rowS("fldKod200").ToString.Replace("'", "''") & "' "
                            daoledbT1T.Fill(ds2T1T, nT)
                        End If

                        If TypeOfVersion = "1" Then
                            dasqlT1T.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='" & rowS(fldKod).ToString.Replace("'", "''") & "' and fldKod100='" & rowS("fldKod100").ToString.Replace("'", "''") & "' and fldKod200='" & rowS("fldKod200").ToString.Replace("'", "''") & "' "
                            dasqlT1T.Fill(ds2T1T, nT)
                        End If

                        ' If the row is not found again on reload, nothing is written for it.
                        If ds2T1T.Tables(nT).Rows.Count > 0 Then
                            rowTt = ds2T1T.Tables(nT).Rows(0)
                            ' Copying the whole ItemArray replaces every column by position, key
                            ' columns included, so both tables must share the same column order.
                            rowTt.ItemArray = rowS.ItemArray
                            If TypeOfVersion = "0" Then
                                update_table(ds2T1T, daoledbT1T, nT, fldKod, rowTt, True, 0)
                            End If
                            If TypeOfVersion = "1" Then
                                update_table(ds2T1T, dasqlT1T, nT, fldKod, rowTt, 0)
                            End If
                        End If

                    ElseIf rowS("fldChange") < rowT("fldChange") Then

                        ' The local copy is newer. The external row is updated only if at least
                        ' one of the local row's place, people, depot or device codes exists in
                        ' the external reference tables. Because the four checks are joined with
                        ' Or, a known place code with an unknown device code still counts as a
                        ' match.
                        strW = "fldKodPlace='" + rowT("fldKodPlace") + "' "
                        strS = ""
                        rowCheckPlace = dt.Tables("tblSprPlace").Select(strW, strS, DataViewRowState.CurrentRows)

                        strW = "fldKodPeople='" + rowT("fldKodPeople") + "' "
                        strS = ""
                        rowCheckPeople = dt.Tables("tblSprPeople").Select(strW, strS, DataViewRowState.CurrentRows)

                        strW = "fldKodDepot='" + rowT("fldKodDepot") + "' "
                        strS = ""
                        rowCheckDepot = dt.Tables("tblSprDepot").Select(strW, strS, DataViewRowState.CurrentRows)

                        strW = "fldKodDevice='" + rowT("fldKodDevice") + "' "
                        strS = ""
                        rowCheckDevice = dt.Tables("tblDevice").Select(strW, strS, DataViewRowState.CurrentRows)


                        If rowCheckPlace.Length > 0 Or rowCheckPeople.Length > 0 Or rowCheckDepot.Length > 0 Or rowCheckDevice.Length > 0 Then

                            ' The external working set is refilled with the single external row
                            ' for this key before it is overwritten.
                            ds2T2T.Clear()

                            If t.Patch <> EmptyString Then
                                daoledbT2T.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='" & rowS(fldKod).ToString.Replace("'", "''") & "' and fldKod100='" & rowS("fldKod100").ToString.Replace("'", "''") & "' and fldKod200='" & rowS("fldKod200").ToString.Replace("'", "''") & "' "
                                daoledbT2T.Fill(ds2T2T, nT)
                            Else
                                dasqlT2T.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='" & rowS(fldKod).ToString.Replace("'", "''") & "' and fldKod100='" & rowS("fldKod100").ToString.Replace("'", "''") & "' and fldKod200='" & rowS("fldKod200").ToString.Replace("'", "''") & "' "
                                dasqlT2T.Fill(ds2T2T, nT)
                            End If

                            If ds2T2T.Tables(nT).Rows.Count > 0 Then
                                rowTt = ds2T2T.Tables(nT).Rows(0)
                                ' The external row takes every value of the local row held in
                                ' rowT.
                                rowTt.ItemArray = rowT.ItemArray
                                If t.Patch <> EmptyString Then
                                    update_table(ds2T2T, daoledbT2T, nT, fldKod, rowTt, True, 0)
                                Else
                                    update_table(ds2T2T, dasqlT2T, nT, fldKod, rowTt, 0)
                                End If
                            End If
                        Else
                            ' When none of the four codes exists externally, a delete on
                            ' tblMotionOutlay keyed by the same three values is passed to
                            ' tblCommandC1. It receives ss2 twice and a flag of "0" for a Jet file
                            ' or "1" for SQL Server.
                            tblCommandC1("delete from tblMotionOutlay where fldKodMotion='" & rowS(fldKod).ToString.Replace("'", "''") & "' and fldKod100='" & rowS("fldKod100").ToString.Replace("'", "''") & "' and fldKod200='" & rowS("fldKod200").ToString.Replace("'", "''") & "' ", ss2, ss2, IIf(t.Patch <> EmptyString, "0", "1"))
                        End If
                    End If


                Else
                    ' The row exists only externally, so it is inserted locally through add_Row
                    ' and update_table on an emptied working set.
                    ds2T1T.Clear()

                    rowTt = ds2T1T.Tables(nT).NewRow
                    rowTt.ItemArray = rowS.ItemArray
                    add_Row(ds2T1T, rowTt, nT, fldKod)

                    If TypeOfVersion = "0" Then
                        update_table(ds2T1T, daoledbT1T, nT, fldKod, rowTt, True, 0)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds2T1T, dasqlT1T, nT, fldKod, rowTt, 0)
                    End If

                    ' The tblArrivalOutlay record named by the row's fldKodArrivalOutlay is looked
                    ' up locally. It is fetched from the external side and copied in only if it is
                    ' missing, so an existing local record is not overwritten here.
                    dsT1EA.Clear()

                    If TypeOfVersion = "0" Then
                        daoledbT1EA.SelectCommand.CommandText = "select * from tblArrivalOutlay where fldKodArrivalOutlay='" & rowS("fldKodArrivalOutlay").ToString.Replace("'", "''") & "'  "
                        daoledbT1EA.Fill(dsT1EA, "tblArrivalOutlay")
                    End If

                    If TypeOfVersion = "1" Then
                        cbSqlT1EA.SelectCommand.CommandText = "select * from tblArrivalOutlay where fldKodArrivalOutlay='" & rowS("fldKodArrivalOutlay").ToString.Replace("'", "''") & "'  "
                        cbSqlT1EA.Fill(dsT1EA, "tblArrivalOutlay")
                    End If

                    If dsT1EA.Tables("tblArrivalOutlay").Rows.Count <= 0 Then
                        dsT2EA.Clear()

                        If t.Patch <> EmptyString Then
                            daoledbT2EA.SelectCommand.CommandText = "select * from  tblArrivalOutlay where fldKodArrivalOutlay='" & rowS("fldKodArrivalOutlay").ToString.Replace("'", "''") & "'  "
                            daoledbT2EA.Fill(dsT2EA, "tblArrivalOutlay")
                        Else
                            cbSqlT2EA.SelectCommand.CommandText = "select * from  tblArrivalOutlay where fldKodArrivalOutlay='" & rowS("fldKodArrivalOutlay").ToString.Replace("'", "''") & "'  "
                            cbSqlT2EA.Fill(dsT2EA, "tblArrivalOutlay")
                        End If

                        ' If the external side lacks the record too, the inserted row is left
                        ' without an arrival record.
                        If dsT2EA.Tables("tblArrivalOutlay").Rows.Count > 0 Then
                            rowT = dsT2EA.Tables("tblArrivalOutlay").Rows(0)

                            rowTt = dsT1EA.Tables("tblArrivalOutlay").NewRow

                            rowTt.ItemArray = rowT.ItemArray

                            ' The arrival record is copied unchanged; unlike pass two, its
                            ' quantity and sum are not recomputed.
                            add_Row(dsT1EA, rowTt, "tblArrivalOutlay", "fldKodArrivalOutlay")

                            If TypeOfVersion = "0" Then
                                update_table(dsT1EA, daoledbT1EA, "tblArrivalOutlay", "fldKodArrivalOutlay", rowTt, True, 0)
                            End If

                            If TypeOfVersion = "1" Then
                                update_table(dsT1EA, cbSqlT1EA, "tblArrivalOutlay", "fldKodArrivalOutlay", rowTt, 0)
                            End If

                        End If
                    End If

                End If
            Next

            ' Pass two walks the local snapshot taken at the start, so rows inserted locally
            ' during pass one are not visited. Each local row absent from the external snapshot is
            ' a candidate for export.
            For Each rowS In ds1T1T.Tables(nT).Rows
                strW = fldKod + "='" + rowS(fldKod) + "' and fldKod100='" + rowS("fldKod100") + "' and fldKod200='" + rowS("fldKod200") + "' "
                strS = ""
                rowCheckL = ds1T2T.Tables(nT).Select(strW, strS, DataViewRowState.CurrentRows)
                If rowCheckL.Length <= 0 Then


                    strW = "fldKodPlace='" + rowS("fldKodPlace") + "' "
                    strS = ""
                    rowCheckPlace = dt.Tables("tblSprPlace").Select(strW, strS, DataViewRowState.CurrentRows)

                    strW = "fldKodPeople='" + rowS("fldKodPeople") + "' "
                    strS = ""
                    rowCheckPeople = dt.Tables("tblSprPeople").Select(strW, strS, DataViewRowState.CurrentRows)

                    strW = "fldKodDepot='" + rowS("fldKodDepot") + "' "
                    strS = ""
                    rowCheckDepot = dt.Tables("tblSprDepot").Select(strW, strS, DataViewRowState.CurrentRows)

                    strW = "fldKodDevice='" + rowS("fldKodDevice") + "' "
                    strS = ""
                    rowCheckDevice = dt.Tables("tblDevice").Select(strW, strS, DataViewRowState.CurrentRows)


                    ' Same Or test of the four reference codes as in pass one; a local row with
                    ' none of its codes known externally is skipped without any message.
                    If rowCheckPlace.Length > 0 Or rowCheckPeople.Length > 0 Or rowCheckDepot.Length > 0 Or rowCheckDevice.Length > 0 Then

                        ds2T2T.Clear()

                        ' Inserts the local row into the external table through the emptied
                        ' external working set.
                        rowTt = ds2T2T.Tables(nT).NewRow
                        rowTt.ItemArray = rowS.ItemArray
                        add_Row(ds2T2T, rowTt, nT, fldKod)

                        If t.Patch <> EmptyString Then
                            update_table(ds2T2T, daoledbT2T, nT, fldKod, rowTt, True, 0)
                        Else
                            update_table(ds2T2T, dasqlT2T, nT, fldKod, rowTt, 0)
                        End If

                        ' After the export, the arrival record is written to the external side
                        ' only when it is missing there and present locally.
                        dsT2EA.Clear()

                        If t.Patch <> EmptyString Then
                            daoledbT2EA.SelectCommand.CommandText = "select * from tblArrivalOutlay where fldKodArrivalOutlay='" & rowS("fldKodArrivalOutlay").ToString.Replace("'", "''") & "' "
                            daoledbT2EA.Fill(dsT2EA, "tblArrivalOutlay")
                        Else
                            cbSqlT2EA.SelectCommand.CommandText = "select * from tblArrivalOutlay where fldKodArrivalOutlay='" & rowS("fldKodArrivalOutlay").ToString.Replace("'", "''") & "'  "
                            cbSqlT2EA.Fill(dsT2EA, "tblArrivalOutlay")
                        End If

                        If dsT2EA.Tables("tblArrivalOutlay").Rows.Count <= 0 Then
                            dsT1EA.Clear()

                            If TypeOfVersion = "0" Then
                                daoledbT1EA.SelectCommand.CommandText = "select * from  tblArrivalOutlay where fldKodArrivalOutlay='" & rowS("fldKodArrivalOutlay").ToString.Replace("'", "''") & "' "
                                daoledbT1EA.Fill(dsT1EA, "tblArrivalOutlay")
                            End If
                            If TypeOfVersion = "1" Then
                                cbSqlT1EA.SelectCommand.CommandText = "select * from  tblArrivalOutlay where fldKodArrivalOutlay='" & rowS("fldKodArrivalOutlay").ToString.Replace("'", "''") & "' "
                                cbSqlT1EA.Fill(dsT1EA, "tblArrivalOutlay")
                            End If

                            If dsT1EA.Tables("tblArrivalOutlay").Rows.Count > 0 Then
                                rowT = dsT1EA.Tables("tblArrivalOutlay").Rows(0)

                                rowTt = dsT2EA.Tables("tblArrivalOutlay").NewRow

                                rowTt.ItemArray = rowT.ItemArray

                                ' The copied arrival record takes its quantity from the row's
                                ' fldQMotion, and its sum is recomputed from that quantity and the
                                ' copied price. For example, fldQMotion 3 with fldPrice 250 gives
                                ' fldQuantity 3 and fldSum 750.
                                rowTt("fldQuantity") = rowS("fldQMotion")
                                rowTt("fldSum") = rowTt("fldQuantity") * rowTt("fldPrice")

                                add_Row(dsT2EA, rowTt, "tblArrivalOutlay", "fldKodArrivalOutlay")

                                If t.Patch <> EmptyString Then
                                    update_table(dsT2EA, daoledbT2EA, "tblArrivalOutlay", "fldKodArrivalOutlay", rowTt, True, 0)
                                Else
                                    update_table(dsT2EA, cbSqlT2EA, "tblArrivalOutlay", "fldKodArrivalOutlay", rowTt, 0)
                                End If
                            End If
                        End If


                    End If

                End If
            Next

        Catch ex As Exception
            ' Any exception stops the merge of this table at the current row and is reported with
            ' code "004"; this method does not roll back writes already made by update_table.
            MessageSet1("004", "Ошибка - " & ex.Message)
        End Try
    End Sub

End Class
