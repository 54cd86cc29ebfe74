' Merges one table between the local database and a remote one described by an mFiles record. Only
' rows whose fldKod1 value exists in the remote nT1 table take part. mergeAdd1 loads full local
' and remote copies of the table, plus empty schema-only datasets that push single rows back
' through command-builder adapters. A first pass walks the remote rows and copies each one in
' whichever direction its fldChange favours, or deletes it remotely when its fldKod1 value is
' gone. A second pass deletes local rows that the remote side lacks.
Imports System.Data.OleDb
Imports System.Data.SqlClient


Partial Public Class frmMerge
    Inherits parent

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted literal, both in
    ''' DataTable.Select filters and in SQL text sent to the databases; for example it's becomes
    ''' it''s.
    ''' </summary>
    Private Shared Function SqlValue(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Rows of nT are matched across databases by fldKod together with the fixed columns fldKod100
    ''' and fldKod200, and fldKod1 links each row to the remote nT1 table.
    ''' </summary>
    Private Sub mergeAdd1(ByVal t As mFiles, ByVal nT As String, ByVal fldKod As String, _
                          ByVal nT1 As String, ByVal fldKod1 As String)

        ' Any exception from loading, filtering or updating ends the merge of this table and is
        ' only reported through MessageSet1.
        Try


            ' Reports progress with the table's display name from SeekNameTable.
            MessageSet1("005", "Объединение таблицы - " & SeekNameTable(nT))

            Dim d1_Ado As OleDbConnection
            Dim d2_Ado As OleDbConnection

            Dim dt1_Ado As OleDbDataAdapter = Nothing
            Dim dt2_Ado As OleDbDataAdapter = Nothing
            Dim dt3_Ado As OleDbDataAdapter

            Dim cb1_Ado As OleDbCommandBuilder
            Dim cb2_Ado As OleDbCommandBuilder
            Dim cb3_Ado As OleDbCommandBuilder

            Dim con1SQL As SqlConnection
            Dim con2SQL As SqlConnection
            Dim cb1SQL As SqlCommandBuilder
            Dim cb2SQL As SqlCommandBuilder
            Dim cb3SQL As SqlCommandBuilder
            Dim dt1_ADOSQL As SqlDataAdapter = Nothing
            Dim dt2_ADOSQL As SqlDataAdapter = Nothing
            Dim dt3_ADOSQL As SqlDataAdapter

            Dim drRow, drRow1, rCurrent As DataRow
            Dim drTbl() As DataRow
            Dim dsCurrent, dsCurrent1, dsCurrent2, dsCurrent5, dsCurrent6, dsCurrent8 As DataSet


            dsCurrent = New DataSet
            dsCurrent1 = New DataSet
            dsCurrent2 = New DataSet
            dsCurrent5 = New DataSet
            dsCurrent6 = New DataSet
            dsCurrent8 = New DataSet

            Dim strFind1 As String
            Dim strFind2 As String
            Dim strSort1 As String


            dt1_ADOSQL = Nothing
            dt2_ADOSQL = Nothing
            ' The local side is read with OleDb when TypeOfVersion is "0" and with SqlClient when
            ' it is "1"; the command builder stays attached so the adapter can later generate
            ' insert, update and delete commands.
            If TypeOfVersion = "0" Then
                d1_Ado = New OleDbConnection(S_Con)
                dt1_Ado = New OleDbDataAdapter("select * from " & nT & " ", d1_Ado)
                cb1_Ado = New OleDbCommandBuilder(dt1_Ado)
                dt1_Ado.Fill(dsCurrent, nT)
                ' Refilling with a filter on the literal key 'xxx' gives dsCurrent5 a table with
                ' the local schema, and Clear then empties it, so it serves as a staging dataset
                ' for single-row local updates.
                dt1_Ado.SelectCommand.CommandText = String.Concat("select * from ", nT, " where ", fldKod, "='xxx'")
                dt1_Ado.Fill(dsCurrent5, nT)
                dsCurrent5.Clear()
            End If
            If TypeOfVersion = "1" Then
                con1SQL = New SqlConnection(S_Con1)
                dt1_ADOSQL = New SqlDataAdapter("select * from " & nT & " ", con1SQL)
                cb1SQL = New SqlCommandBuilder(dt1_ADOSQL)
                dt1_ADOSQL.Fill(dsCurrent, nT)
                dt1_ADOSQL.SelectCommand.CommandText = String.Concat("select * from ", nT, " where ", fldKod, "='xxx'")
                dt1_ADOSQL.Fill(dsCurrent5, nT)
                dsCurrent5.Clear()
            End If
            ' An empty Patch means the remote source is a SQL Server database whose connection
            ' string set_Con1 builds from the record; strFind2 keeps that string for the remote
            ' deletes below.
            If t.Patch = EmptyString Then
                strFind2 = set_Con1(t.NameSQL, t.NameUser, t.Pass, t.DataBase)
                con2SQL = New SqlConnection(strFind2)
                dt2_ADOSQL = New SqlDataAdapter("select * from " & nT & " ", con2SQL)
                cb2SQL = New SqlCommandBuilder(dt2_ADOSQL)
                dt2_ADOSQL.Fill(dsCurrent1, nT)
                dt2_ADOSQL.SelectCommand.CommandText = String.Concat("select * from ", nT, " where ", fldKod, "='xxx'")

                ' Same schema-only step as on the local side, producing dsCurrent6 as the remote
                ' staging dataset.
                dt2_ADOSQL.Fill(dsCurrent6, nT)
                dsCurrent6.Clear()


                ' The remote nT1 table is loaded whole; its fldKod1 values decide which nT rows
                ' are merged.
                dt3_ADOSQL = New SqlDataAdapter("select * from " & nT1 & " ", con2SQL)
                cb3SQL = New SqlCommandBuilder(dt3_ADOSQL)
                dt3_ADOSQL.Fill(dsCurrent2, nT1)

            Else
                ' Otherwise Patch is the path of a Jet database file and the remote side goes
                ' through OleDb.
                strFind2 = "Provider=Microsoft.Jet.OLEDB.4.0;Password='';User ID=Admin;Data Source=" & t.Patch.Trim & ";Mode=Share Deny None;Extended Properties='';Jet OLEDB:System database='';Jet OLEDB:Registry Path='';Jet OLEDB:Database Password='';Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password='';Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
                d2_Ado = New OleDbConnection(strFind2)

                dt2_Ado = New OleDbDataAdapter("select * from " & nT & " ", d2_Ado)
                cb2_Ado = New OleDbCommandBuilder(dt2_Ado)
                dt2_Ado.Fill(dsCurrent1, nT)
                dt2_Ado.SelectCommand.CommandText = String.Concat("select * from ", nT, " where ", fldKod, "='xxx'")

                dt2_Ado.Fill(dsCurrent6, nT)
                dsCurrent6.Clear()


                dt3_Ado = New OleDbDataAdapter("select * from " & nT1 & " ", d2_Ado)
                cb3_Ado = New OleDbCommandBuilder(dt3_Ado)
                dt3_Ado.Fill(dsCurrent2, nT1)

            End If

            drTbl = Nothing
            Dim drTbl1() As DataRow = Nothing

            ' First pass over every remote row, as loaded before any changes.
            For Each drRow In dsCurrent1.Tables(nT).Rows
                strFind1 = fldKod1 & "='" & SqlValue(drRow(fldKod1)) & "' "
                strSort1 = ""
                drTbl = dsCurrent2.Tables(nT1).Select(strFind1, strSort1, DataViewRowState.CurrentRows)
                If drTbl.Length > 0 OrElse (drTbl1 IsNot Nothing AndAlso drTbl1.Length > 0) Then
                    ' Looks up the local copy by the three-column key.
                    strFind1 = fldKod & "='" & SqlValue(drRow(fldKod)) & "' and fldKod100='" & SqlValue(drRow("fldKod100")) & "' and fldKod200='" & SqlValue(drRow("fldKod200")) & "' "
                    strSort1 = ""
                    drTbl = dsCurrent.Tables(nT).Select(strFind1, strSort1, DataViewRowState.CurrentRows)
                    If drTbl.Length > 0 Then
                        rCurrent = drTbl(0)
                        ' The larger fldChange wins: local 7 against remote 4 sends the local row
                        ' to the remote source, local 4 against remote 7 pulls the remote row into
                        ' the local table, and equal values leave both copies unchanged.
                        If rCurrent("fldChange") > drRow("fldChange") Then
                            ' Clearing first makes Rows(0) after the refill the row just read for
                            ' this key rather than one left from an earlier iteration.
                            dsCurrent6.Clear()
                            If t.Patch <> EmptyString Then

                                dt2_Ado.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='" & SqlValue(drRow(fldKod)) & "' and fldKod100='" & SqlValue(drRow("fldKod100")) & "' and fldKod200='" & SqlValue(drRow("fldKod200")) & "' "
                                dt2_Ado.Fill(dsCurrent6, nT)

                            Else

                                dt2_ADOSQL.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='" & SqlValue(drRow(fldKod)) & "' and fldKod100='" & SqlValue(drRow("fldKod100")) & "' and fldKod200='" & SqlValue(drRow("fldKod200")) & "' "
                                dt2_ADOSQL.Fill(dsCurrent6, nT)

                            End If
                            If dsCurrent6.Tables(nT).Rows.Count > 0 Then

                                drRow1 = dsCurrent6.Tables(nT).Rows(0)
                                ' ItemArray copies values by position, so both tables need the
                                ' same columns in the same order.
                                drRow1.ItemArray = rCurrent.ItemArray

                                If t.Patch <> EmptyString Then
                                    update_table(dsCurrent6, dt2_Ado, nT, fldKod, drRow1, True, 0)
                                Else

                                    update_table(dsCurrent6, dt2_ADOSQL, nT, fldKod, drRow1, 0)
                                End If
                            End If
                        ElseIf rCurrent("fldChange") < drRow("fldChange") Then
                            ' Mirror of the branch above: the local row is reloaded by key into
                            ' the local staging dataset and overwritten with the remote values.
                            dsCurrent5.Clear()
                            ' TypeOfVersion picks the local adapter: "0" uses the OleDb one and
                            ' "1" the SQL one.
                            If TypeOfVersion = "0" Then

                                dt1_Ado.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='" & SqlValue(drRow(fldKod)) & "' and fldKod100='" & SqlValue(drRow("fldKod100")) & "' and fldKod200='" & SqlValue(drRow("fldKod200")) & "' "
                                dt1_Ado.Fill(dsCurrent5, nT)

                            End If
                            If TypeOfVersion = "1" Then
                                dt1_ADOSQL.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='" & SqlValue(drRow(fldKod)) & "' and fldKod100='" & SqlValue(drRow("fldKod100")) & "' and fldKod200='" & SqlValue(drRow("fldKod200")) & "' "
                                dt1_ADOSQL.Fill(dsCurrent5, nT)
                            End If
                            If dsCurrent5.Tables(nT).Rows.Count > 0 Then

                                rCurrent = dsCurrent5.Tables(nT).Rows(0)
                                rCurrent.ItemArray = drRow.ItemArray

                                If TypeOfVersion = "0" Then
                                    update_table(dsCurrent5, dt1_Ado, nT, fldKod, rCurrent, True, 0)
                                End If

                                If TypeOfVersion = "1" Then
                                    update_table(dsCurrent5, dt1_ADOSQL, nT, fldKod, rCurrent, 0)
                                End If


                            End If
                        End If
                    Else
                        ' No local copy exists, so a new row built from the remote values is added
                        ' to the emptied staging table and sent to the local database.
                        dsCurrent5.Clear()
                        rCurrent = dsCurrent5.Tables(nT).NewRow
                        rCurrent.ItemArray = drRow.ItemArray
                        add_Row(dsCurrent5, rCurrent, nT, fldKod)
                        If TypeOfVersion = "0" Then
                            update_table(dsCurrent5, dt1_Ado, nT, fldKod, rCurrent, True, 0)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(dsCurrent5, dt1_ADOSQL, nT, fldKod, rCurrent, 0)
                        End If
                    End If

                Else
                    ' The row's fldKod1 value is missing from nT1, so the row is deleted from the
                    ' remote source; strFind2 supplies the connection string and the last argument
                    ' is "0" for a Jet file or "1" for SQL Server.
                    tblCommandC1("delete from " & nT & " where " & fldKod & "='" & SqlValue(drRow(fldKod)) & "' and fldKod100='" & SqlValue(drRow("fldKod100")) & "' and fldKod200='" & SqlValue(drRow("fldKod200")) & "' ", strFind2, strFind2, CStr(IIf(t.Patch <> EmptyString, "0", "1")))
                End If

            Next

            ' Second pass over the local snapshot taken at the start, which does not include rows
            ' inserted by the first pass; rows whose fldKod1 value exists remotely but which have
            ' no remote copy are deleted locally through tblCommand.
            For Each drRow In dsCurrent.Tables(nT).Rows
                strFind1 = fldKod1 & "='" & SqlValue(drRow(fldKod1)) & "' "
                strSort1 = ""
                drTbl = dsCurrent2.Tables(nT1).Select(strFind1, strSort1, DataViewRowState.CurrentRows)
                If drTbl.Length > 0 OrElse (drTbl1 IsNot Nothing AndAlso drTbl1.Length > 0) Then
                    strFind1 = fldKod & "='" & SqlValue(drRow(fldKod)) & "' and fldKod100='" & SqlValue(drRow("fldKod100")) & "' and fldKod200='" & SqlValue(drRow("fldKod200")) & "' "
                    strSort1 = ""
                    drTbl = dsCurrent1.Tables(nT).Select(strFind1, strSort1, DataViewRowState.CurrentRows)
                    If drTbl.Length <= 0 Then
                        tblCommand("delete from " & nT & " where " & fldKod & "='" & SqlValue(drRow(fldKod)) & "' and fldKod100='" & SqlValue(drRow("fldKod100")) & "' and fldKod200='" & SqlValue(drRow("fldKod200")) & "' ")
                    End If

                End If

            Next


        Catch ex As Exception
            ' Shows the exception message with status code 004.
            MessageSet1("004", "Ошибка - " & ex.Message)
        End Try
    End Sub

End Class
