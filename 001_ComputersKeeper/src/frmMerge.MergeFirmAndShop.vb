' Merges one table of the local database with the same table in another database described by an
' mFiles record, row by row and in both directions. The local side is reached through OleDb or
' SqlClient depending on TypeOfVersion. The other side is a Jet file when Patch is set, and SQL
' Server otherwise. Each method loads full snapshots of both tables and matches rows on the column
' named by fldKod plus fldKod100 and fldKod200. For each matched pair the row with the larger
' fldChange wins: its values are copied onto a freshly fetched copy of the other side's row and
' written back through update_table, while rows missing locally are inserted through add_Row.
' mergeShop adds a check against a second remote table and a second pass that pushes local rows
' out.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmMerge
    Inherits parent


    ''' <summary>
    ''' Visits only rows present in remote nT, so a local row with no remote counterpart is left
    ''' alone. Any exception ends the merge of this table and is reported through MessageSet1. No
    ''' transaction is opened here, so rows already written by update_table before a failure are not
    ''' undone by this method.
    ''' </summary>
    Private Sub mergeFirm(ByVal t As mFiles, ByVal nT As String, ByVal fldKod As String)
        Try
            ' Reports progress with the name SeekNameTable returns for nT before any database work
            ' starts.
            MessageSet1("005", "Объединение таблицы - " + SeekNameTable(nT))

            With t
                Dim dadd, dalter As OleDbDataAdapter

                Dim cbadd, cbalter As OleDbCommandBuilder
                dadd = Nothing
                dalter = Nothing

                ' ds and dsr hold full snapshots of the local and remote table. dsalter and dsadd
                ' are single-row work sets for writing to the local and remote side respectively.
                ' The snapshots are taken once, so rows written during the loop never appear in
                ' them.
                Dim ds, dsr, dsalter, dsadd As New DataSet

                Dim da, dare As SqlDataAdapter

                Dim cb, cbre As SqlCommandBuilder
                da = Nothing
                dare = Nothing


                Dim dr, drre, drv As DataRow
                Dim drs() As DataRow
                Dim strCon As String

                ' Only "0" and "1" are handled. With any other value ds gets no table nT, and the
                ' Select in the loop fails as soon as the remote table has a row, which lands in
                ' the Catch. No connection is opened explicitly, because Fill opens and closes a
                ' closed connection itself.
                If TypeOfVersion = "0" Then
                    Dim CN As New OleDbConnection(S_Con)
                    dadd = New OleDbDataAdapter("select * from " + nT + " ", CN)
                    ' The command builder lets the adapter generate insert, update and delete
                    ' commands from its select. It is not referenced again.
                    cbadd = New OleDbCommandBuilder(dadd)
                    dadd.Fill(ds, nT)
                    ' Refilling with a select on a single key value creates table nT in dsalter
                    ' with the full column schema. Clear then empties it, leaving a typed, empty
                    ' table for NewRow and for the later single-row fills.
                    dadd.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='xxx'"
                    dadd.Fill(dsalter, nT)
                    dsalter.Clear()
                End If
                If TypeOfVersion = "1" Then
                    Dim CN As New SqlConnection(S_Con1)
                    da = New SqlDataAdapter("select * from " + nT + " ", CN)
                    cb = New SqlCommandBuilder(da)
                    da.Fill(ds, nT)
                    da.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='xxx'"
                    da.Fill(dsalter, nT)
                    dsalter.Clear()
                End If
                ' A non-empty Patch means the other side is a Jet database file at that path.
                ' Otherwise set_Con1 builds a SQL Server connection string from NameSQL, NameUser,
                ' Pass and DataBase.
                If .Patch <> EmptyString Then
                    strCon = "Provider=Microsoft.Jet.OLEDB.4.0;Password='';User ID=Admin;Data Source=" + .Patch.Trim + ";Mode=Share Deny None;Extended Properties='';Jet OLEDB:System database='';Jet OLEDB:Registry Path='';Jet OLEDB:Database Password='';Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password='';Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
                    Dim CN1 As New OleDbConnection(strCon)
                    dalter = New OleDbDataAdapter("select * from " + nT + " ", CN1)
                    cbalter = New OleDbCommandBuilder(dalter)
                    dalter.Fill(dsr, nT)
                    dalter.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='xxx'"
                    dalter.Fill(dsadd, nT)
                    dsadd.Clear()
                Else
                    strCon = set_Con1(.NameSQL, .NameUser, .Pass, .DataBase)
                    Dim CN1 As New SqlConnection(strCon)
                    dare = New SqlDataAdapter("select * from " + nT + " ", CN1)
                    cbre = New SqlCommandBuilder(dare)
                    dare.Fill(dsr, nT)
                    dare.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='xxx'"
                    dare.Fill(dsadd, nT)
                    dsadd.Clear()
                End If


                ' Each remote row is looked up in the local snapshot by the three-part key.
                ' Example: if fldKod names column C and the remote row has C = A1, fldKod100 = 10
                ' and fldKod200 = 20, the filter is C='A1' and fldKod100='10' and fldKod200='20'.
                ' Each value is passed through QuoteValue first.
                For Each drre In dsr.Tables(nT).Rows
                    Dim key As String = fldKod + "='" + QuoteValue(drre(fldKod)) + "' and fldKod100='" + QuoteValue(drre("fldKod100")) + "' and fldKod200='" + QuoteValue(drre("fldKod200")) + "' "
                    Dim sort As String = ""
                    drs = ds.Tables(nT).Select(key, sort, DataViewRowState.CurrentRows)
                    If drs.Length > 0 Then
                        ' Only the first match is used; further local rows with the same key are
                        ' ignored.
                        drv = drs(0)
                        ' The larger fldChange wins. Example: local 5 against remote 3 sends the
                        ' local values to the remote row, and local 3 against remote 5 takes the
                        ' remote values. Equal values change nothing.
                        If drv("fldChange") > drre("fldChange") Then
                            ' The remote row is fetched again into the emptied dsadd, so the row
                            ' exists in the adapter's table and setting ItemArray marks it
                            ' Modified rather than Added. The whole local ItemArray, key columns
                            ' included, is copied over it.
                            dsadd.Clear()
                            If .Patch <> EmptyString Then
                                dalter.SelectCommand.CommandText = "select * from " + nT + " " + "where " + fldKod + "='" + QuoteValue(drre(fldKod)) + "' and fldKod100='" + QuoteValue(drre("fldKod100")) + "' and fldKod200='" + QuoteValue(drre("fldKod200")) + "' "
                                dalter.Fill(dsadd, nT)
                            Else
                                dare.SelectCommand.CommandText = "select * from " + nT + " " + "where " + fldKod + "='" + QuoteValue(drre(fldKod)) + "' and fldKod100='" + QuoteValue(drre("fldKod100")) + "' and fldKod200='" + QuoteValue(drre("fldKod200")) + "' "
                                dare.Fill(dsadd, nT)
                            End If
                            ' If the refetch returns no row, this pair is skipped without a
                            ' message.
                            If dsadd.Tables(nT).Rows.Count > 0 Then
                                dr = dsadd.Tables(nT).Rows(0)
                                dr.ItemArray = drv.ItemArray
                                If .Patch <> EmptyString Then
                                    ' The OleDb calls to update_table pass an extra True that the
                                    ' SqlClient calls do not.
                                    update_table(dsadd, dalter, nT, fldKod, dr, True, 0)
                                Else
                                    update_table(dsadd, dare, nT, fldKod, dr, 0)
                                End If
                            End If

                        ElseIf drre("fldChange") > drv("fldChange") Then
                            ' Mirrors the branch above: the local row is refetched into dsalter
                            ' through the local adapter and overwritten with the remote values.
                            dsalter.Clear()
                            If TypeOfVersion = "0" Then
                                dadd.SelectCommand.CommandText = "select * from " + nT + " " + "where " + fldKod + "='" + QuoteValue(drre(fldKod)) + "' and fldKod100='" + QuoteValue(drre("fldKod100")) + "' and fldKod200='" + QuoteValue(drre("fldKod200")) + "' "
                                dadd.Fill(dsalter, nT)
                            End If
                            If TypeOfVersion = "1" Then
                                da.SelectCommand.CommandText = "select * from " + nT + " " + "where " + fldKod + "='" + QuoteValue(drre(fldKod)) + "' and fldKod100='" + QuoteValue(drre("fldKod100")) + "' and fldKod200='" + QuoteValue(drre("fldKod200")) + "' "
                                da.Fill(dsalter, nT)
                            End If

                            If dsalter.Tables(nT).Rows.Count > 0 Then
                                dr = dsalter.Tables(nT).Rows(0)
                                dr.ItemArray = drre.ItemArray
                                If TypeOfVersion = "0" Then
                                    update_table(dsalter, dadd, nT, fldKod, dr, True, 0)
                                End If
                                If TypeOfVersion = "1" Then
                                    update_table(dsalter, da, nT, fldKod, dr, 0)
                                End If
                            End If
                        End If
                    Else
                        ' No local match: the remote values go into a new row of the emptied
                        ' dsadalter table, which is handed to add_Row and then written through the
                        ' local adapter.
                        dsalter.Clear()
                        dr = dsalter.Tables(nT).NewRow()
                        dr.ItemArray = drre.ItemArray
                        add_Row(dsalter, dr, nT, fldKod)

                        ' Because ds is not refreshed, two remote rows sharing one key both reach
                        ' this branch and both are written as new rows.
                        If TypeOfVersion = "0" Then update_table(dsalter, dadd, nT, fldKod, dr, True, 0)
                        If TypeOfVersion = "1" Then update_table(dsalter, da, nT, fldKod, dr, 0)

                    End If
                Next

            End With

        Catch ex As Exception
            ' Any failure stops the whole table; the message carries only ex.Message.
            MessageSet1("004", "Ошибка - " + ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Exchanges rows the same way as mergeFirm, with nT1 and fldKod1 naming a second table on the
    ''' remote side. A newer local row is pushed only when its fldKod1 value exists in remote nT1;
    ''' otherwise the remote row is deleted. A second pass then inserts into remote nT those local
    ''' rows whose fldKod1 value appears in both remote nT1 and remote nT but whose full key is
    ''' missing there.
    ''' </summary>
    Private Sub mergeShop(ByVal t As mFiles, ByVal nT As String, ByVal fldKod As String, ByVal nT1 As String, ByVal fldKod1 As String)
        Try
            MessageSet1("005", "Объединение таблицы - " + SeekNameTable(nT))

            With t
                Dim dadd, dalter, dShip As OleDbDataAdapter


                Dim cbadd, cbalter, cbShip As OleDbCommandBuilder
                dadd = Nothing
                dalter = Nothing

                ' dsf is the remote snapshot of nT and ds1 the remote snapshot of nT1. Like ds,
                ' they are loaded once and are not refreshed by the writes or the delete below.
                Dim ds, dsf, ds1, dsalter, dsadd As New DataSet

                Dim da, dare, dareShip As SqlDataAdapter

                Dim cb, cbre, cbreShip As SqlCommandBuilder
                da = Nothing
                dare = Nothing


                Dim dr, drre, drv As DataRow
                Dim drs() As DataRow
                Dim strCon As String

                If TypeOfVersion = "0" Then
                    Dim CN As New OleDbConnection(S_Con)
                    dadd = New OleDbDataAdapter("select * from " + nT + " ", CN)
                    cbadd = New OleDbCommandBuilder(dadd)
                    dadd.Fill(ds, nT)
                    dadd.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='xxx'"
                    dadd.Fill(dsalter, nT)
                    dsalter.Clear()
                End If
                If TypeOfVersion = "1" Then
                    Dim CN As New SqlConnection(S_Con1)
                    da = New SqlDataAdapter("select * from " + nT + " ", CN)
                    cb = New SqlCommandBuilder(da)
                    da.Fill(ds, nT)
                    da.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='xxx'"
                    da.Fill(dsalter, nT)
                    dsalter.Clear()
                End If
                If .Patch <> EmptyString Then
                    strCon = "Provider=Microsoft.Jet.OLEDB.4.0;Password='';User ID=Admin;Data Source=" + .Patch.Trim + ";Mode=Share Deny None;Extended Properties='';Jet OLEDB:System database='';Jet OLEDB:Registry Path='';Jet OLEDB:Database Password='';Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password='';Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
                    Dim CN1 As New OleDbConnection(strCon)
                    dalter = New OleDbDataAdapter("select * from " + nT + " ", CN1)
                    cbalter = New OleDbCommandBuilder(dalter)
                    dalter.Fill(dsf, nT)
                    dalter.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='xxx'"
                    dalter.Fill(dsadd, nT)
                    dsadd.Clear()
                    ' dShip reads nT1 over the same Jet connection as dalter. Only its snapshot
                    ' ds1 is used afterwards, for lookups by fldKod1.
                    dShip = New OleDbDataAdapter("select * from " + nT1 + " ", CN1)
                    cbShip = New OleDbCommandBuilder(dShip)
                    dShip.Fill(ds1, nT1)
                Else
                    strCon = set_Con1(.NameSQL, .NameUser, .Pass, .DataBase)
                    Dim CN1 As New SqlConnection(strCon)
                    dare = New SqlDataAdapter("select * from " + nT + " ", CN1)
                    cbre = New SqlCommandBuilder(dare)
                    dare.Fill(dsf, nT)
                    dare.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='xxx'"
                    dare.Fill(dsadd, nT)
                    dsadd.Clear()
                    dareShip = New SqlDataAdapter("select * from " + nT1 + " ", CN1)
                    cbreShip = New SqlCommandBuilder(dareShip)
                    dareShip.Fill(ds1, nT1)
                End If


                For Each drre In dsf.Tables(nT).Rows
                    Dim key As String = fldKod + "='" + QuoteValue(drre(fldKod)) + "' and fldKod100='" + QuoteValue(drre("fldKod100")) + "' and fldKod200='" + QuoteValue(drre("fldKod200")) + "' "
                    Dim sort As String = ""
                    drs = ds.Tables(nT).Select(key, sort, DataViewRowState.CurrentRows)
                    If drs.Length > 0 Then
                        drv = drs(0)
                        If drv("fldChange") > drre("fldChange") Then

                            ' The nT1 lookup uses the local row's fldKod1 value. Example: if
                            ' fldKod1 names column P with value 7, the filter is P='7'.
                            key = fldKod1 + "='" + QuoteValue(drv(fldKod1)) + "' "
                            sort = ""
                            drs = ds1.Tables(nT1).Select(key, sort, DataViewRowState.CurrentRows)
                            If drs.Length > 0 Then
                                dsadd.Clear()
                                If .Patch <> EmptyString Then
                                    dalter.SelectCommand.CommandText = "select * from " + nT + " " + "where " + fldKod + "='" + QuoteValue(drre(fldKod)) + "' and fldKod100='" + QuoteValue(drre("fldKod100")) + "' and fldKod200='" + QuoteValue(drre("fldKod200")) + "' "
                                    dalter.Fill(dsadd, nT)
                                Else
                                    dare.SelectCommand.CommandText = "select * from " + nT + " " + "where " + fldKod + "='" + QuoteValue(drre(fldKod)) + "' and fldKod100='" + QuoteValue(drre("fldKod100")) + "' and fldKod200='" + QuoteValue(drre("fldKod200")) + "' "
                                    dare.Fill(dsadd, nT)
                                End If
                                If dsadd.Tables(nT).Rows.Count > 0 Then
                                    dr = dsadd.Tables(nT).Rows(0)
                                    dr.ItemArray = drv.ItemArray
                                    If .Patch <> EmptyString Then
                                        update_table(dsadd, dalter, nT, fldKod, dr, True, 0)
                                    Else
                                        update_table(dsadd, dare, nT, fldKod, dr, 0)
                                    End If
                                End If
                            Else
                                ' Otherwise the remote row is removed with a direct delete on the
                                ' three-part key. strCon is passed twice, and the last argument is
                                ' "0" for a Jet remote and "1" for SQL Server.
                                tblCommandC1("delete from " + nT + " " + "where " + fldKod + "='" + QuoteValue(drre(fldKod)) + "' and fldKod100='" + QuoteValue(drre("fldKod100")) + "' and fldKod200='" + QuoteValue(drre("fldKod200")) + "' ", strCon, strCon, IIf(.Patch <> EmptyString, "0", "1"))
                            End If

                        ElseIf drv("fldChange") < drre("fldChange") Then

                            dsalter.Clear()
                            If TypeOfVersion = "0" Then
                                dadd.SelectCommand.CommandText = "select * from " + nT + " " + "where " + fldKod + "='" + QuoteValue(drre(fldKod)) + "' and fldKod100='" + QuoteValue(drre("fldKod100")) + "' and fldKod200='" + QuoteValue(drre("fldKod200")) + "' "
                                dadd.Fill(dsalter, nT)
                            End If
                            If TypeOfVersion = "1" Then
                                da.SelectCommand.CommandText = "select * from " + nT + " " + "where " + fldKod + "='" + QuoteValue(drre(fldKod)) + "' and fldKod100='" + QuoteValue(drre("fldKod100")) + "' and fldKod200='" + QuoteValue(drre("fldKod200")) + "' "
                                da.Fill(dsalter, nT)
                            End If
                            If dsalter.Tables(nT).Rows.Count > 0 Then
                                dr = dsalter.Tables(nT).Rows(0)
                                dr.ItemArray = drre.ItemArray
                                If TypeOfVersion = "0" Then
                                    update_table(dsalter, dadd, nT, fldKod, dr, True, 0)
                                End If
                                If TypeOfVersion = "1" Then
                                    update_table(dsalter, da, nT, fldKod, dr, 0)
                                End If
                            End If
                        End If
                    Else
                        ' A remote row absent locally is inserted without any check against nT1.
                        dsalter.Clear()
                        dr = dsalter.Tables(nT).NewRow()
                        dr.ItemArray = drre.ItemArray
                        add_Row(dsalter, dr, nT, fldKod)

                        If TypeOfVersion = "0" Then update_table(dsalter, dadd, nT, fldKod, dr, True, 0)
                        If TypeOfVersion = "1" Then update_table(dsalter, da, nT, fldKod, dr, 0)
                    End If
                Next

                ' Second pass over the local snapshot. A row is pushed only if three lookups line
                ' up: its fldKod1 value is found in remote nT1, the same filter matches some row
                ' in remote nT, and the full three-part key matches none there.
                For Each drre In ds.Tables(nT).Rows

                    Dim key As String = fldKod1 + "='" + QuoteValue(drre(fldKod1)) + "' "
                    Dim sort As String = ""

                    drs = ds1.Tables(nT1).Select(key, sort, DataViewRowState.CurrentRows)
                    If drs.Length > 0 Then
                        ' Applying the fldKod1 filter to dsf requires nT itself to have a column
                        ' named by fldKod1.
                        drs = dsf.Tables(nT).Select(key, sort, DataViewRowState.CurrentRows)
                        If drs.Length > 0 Then
                            key = fldKod + "='" + QuoteValue(drre(fldKod)) + "' and fldKod100='" + QuoteValue(drre("fldKod100")) + "' and fldKod200='" + QuoteValue(drre("fldKod200")) + "' "
                            sort = ""
                            drs = dsf.Tables(nT).Select(key, sort, DataViewRowState.CurrentRows)
                            ' Rows deleted remotely by the first loop are still in dsf, so this
                            ' pass does not re-insert them. Rows inserted locally in the first
                            ' loop are not in ds, so this pass never visits them.
                            If drs.Length <= 0 Then
                                dsadd.Clear()
                                ' The new row in the emptied dsadd goes through add_Row and the
                                ' remote adapter: OleDb with the extra True for a Jet file,
                                ' SqlClient otherwise.
                                dr = dsadd.Tables(nT).NewRow()
                                dr.ItemArray = drre.ItemArray
                                add_Row(dsadd, dr, nT, fldKod)
                                If .Patch <> EmptyString Then
                                    update_table(dsadd, dalter, nT, fldKod, dr, True, 0)
                                Else
                                    update_table(dsadd, dare, nT, fldKod, dr, 0)
                                End If
                            End If
                        End If
                    End If
                Next
            End With

        Catch ex As Exception
            ' An error in the first pass also skips the second pass entirely.
            MessageSet1("004", "Ошибка - " + ex.Message)
        End Try
    End Sub

End Class
