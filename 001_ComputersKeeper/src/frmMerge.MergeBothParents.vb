' Merges one child table between the local database and a second database, matching rows on three
' key columns and requiring both parent rows to exist. mergeAddAnd loads full snapshots of the
' child table from both sides, plus the two parent tables from the second side. It then walks the
' second side's rows. A row whose parents both exist there is copied in whichever direction has
' the larger fldChange, or inserted locally when absent. A row with a missing parent is deleted
' from the second side, and a later pass deletes local rows that the second side lacks.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmMerge
    Inherits parent

#Region "Merge Code"

    ''' <summary>
    ''' Escapes a value for a single-quoted literal in a DataTable filter or SQL text, so O'Neil
    ''' becomes O''Neil; Nothing or DBNull gives an empty string, so such a key is matched as ''
    ''' rather than as null.
    ''' </summary>
    Private Shared Function QuoteValue(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' t describes the second database; nT is the child table keyed by fldKod, and nT1 and nT2 are
    ''' parent tables linked through the columns fldKod1 and fldKod2, which carry the same name in
    ''' child and parent.
    ''' </summary>
    Private Sub mergeAddAnd(ByVal t As mFiles, ByVal nT As String, ByVal fldKod As String, ByVal nT1 As String, ByVal fldKod1 As String, ByVal nT2 As String, ByVal fldKod2 As String)
        Try
            Dim filtr, filtr1 As String
            MessageSet1("005", "Объединение таблицы - " & SeekNameTable(nT))
            Dim adI, adI_i, adI_Iv, adI_Is As OleDbDataAdapter 'локальные адаптеры со структурой, для добавления
            Dim cmI, cmI_i, cmI_Iv, cmI_Is As OleDbCommandBuilder
            Dim dtI, dt1, dtIv, dtIs, dt22, dt As DataSet

            adI_i = Nothing
            adI = Nothing
            dtI = New DataSet
            dt1 = New DataSet
            dtIv = New DataSet
            dtIs = New DataSet
            dt22 = New DataSet
            dt = New DataSet

            Dim adCh11, adCh11_i, adCh11_i1, adCh11_i2 As SqlDataAdapter
            Dim cmCh11, cmCh11_i, cmCh11_i1, cmCh11_i2 As SqlCommandBuilder
            Dim ds1, ds2, dsu As DataRow
            Dim dsGru1(), dsGru2() As DataRow

            Dim S_Cos As OleDbConnection
            Dim S_Cos_Patch As OleDbConnection
            Dim S_Con_Sql As SqlConnection
            Dim S_Conn As SqlConnection
            Dim S_Con_i As String

            adCh11 = Nothing
            adCh11_i = Nothing
            ' The local side is OleDb on S_Con when TypeOfVersion is "0" and SQL Server on S_Con1
            ' otherwise. dtI receives every local row of nT. The SelectCommand is then narrowed
            ' and the result cleared, so dt22 keeps only the table's schema as a work area for
            ' single-row writes.
            If TypeOfVersion = "0" Then
                S_Cos = New OleDbConnection(S_Con)
                adI_i = New OleDbDataAdapter("select * from " & nT & " ", S_Cos)
                cmI_i = New OleDbCommandBuilder(adI_i)
                adI_i.Fill(dtI, nT)
                With adI_i.SelectCommand
                    .CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                End With
                adI_i.Fill(dt22, nT)
                dt22.Clear()
            Else
                S_Con_Sql = New SqlConnection(S_Con1)
                adCh11_i = New SqlDataAdapter("select * from " & nT & " ", S_Con_Sql)
                cmCh11_i = New SqlCommandBuilder(adCh11_i)
                adCh11_i.Fill(dtI, nT)
                With adCh11_i.SelectCommand
                    .CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                End With
                adCh11_i.Fill(dt22, nT)
                dt22.Clear()
            End If
            ' A non-empty t.Patch names an Access file opened through Jet; otherwise set_Con1
            ' builds a SQL Server connection string from t. Either way, dt1 holds every nT row
            ' there, dt is an empty schema copy, and dtIv and dtIs hold the whole of nT1 and nT2
            ' from that same database.
            If t.Patch <> EmptyString Then

                S_Con_i = "Provider=Microsoft.Jet.OLEDB.4.0;Password='';User ID=Admin;Data Source=" & t.Patch.Trim & ";Mode=Share Deny None;Extended Properties='';Jet OLEDB:System database='';Jet OLEDB:Registry Path='';Jet OLEDB:Database Password='';Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password='';Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
                S_Cos_Patch = New OleDbConnection(S_Con_i)
                adI = New OleDbDataAdapter("select * from " & nT & " ", S_Cos_Patch)
                cmI = New OleDbCommandBuilder(adI)
                adI.Fill(dt1, nT)
                With adI.SelectCommand
                    .CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                End With
                adI.Fill(dt, nT)
                dt.Clear()

                adI_Iv = New OleDbDataAdapter("select * from " & nT1 & " ", S_Cos_Patch)
                cmI_Iv = New OleDbCommandBuilder(adI_Iv)
                adI_Iv.Fill(dtIv, nT1)

                adI_Is = New OleDbDataAdapter("select * from " & nT2 & " ", S_Cos_Patch)
                cmI_Is = New OleDbCommandBuilder(adI_Is)
                adI_Is.Fill(dtIs, nT2)
            Else
                S_Con_i = set_Con1(t.NameSQL, t.NameUser, t.Pass, t.DataBase)
                S_Conn = New SqlConnection(S_Con_i)

                adCh11 = New SqlDataAdapter("select * from " & nT & " ", S_Conn)
                cmCh11 = New SqlCommandBuilder(adCh11)
                adCh11.Fill(dt1, nT)
                With adCh11.SelectCommand
                    .CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                End With
                adCh11.Fill(dt, nT)
                dt.Clear()

                adCh11_i1 = New SqlDataAdapter("select * from " & nT1 & " ", S_Conn)
                cmCh11_i1 = New SqlCommandBuilder(adCh11_i1)
                adCh11_i1.Fill(dtIv, nT1)

                adCh11_i2 = New SqlDataAdapter("select * from " & nT2 & " ", S_Conn)
                cmCh11_i2 = New SqlCommandBuilder(adCh11_i2)
                adCh11_i2.Fill(dtIs, nT2)
            End If
            ' First pass, over the second database's rows; parents are looked up only in that
            ' database's copies of nT1 and nT2, never locally.
            For Each ds1 In dt1.Tables(nT).Rows
                filtr = fldKod1 & "='" & QuoteValue(ds1(fldKod1)) & "' "
                filtr1 = ""
                dsGru1 = dtIv.Tables(nT1).Select(filtr, filtr1, DataViewRowState.CurrentRows)
                filtr = fldKod2 & "='" & QuoteValue(ds1(fldKod2)) & "' "
                filtr1 = ""
                dsGru2 = dtIs.Tables(nT2).Select(filtr, filtr1, DataViewRowState.CurrentRows)

                ' Both parents must exist on the second side; otherwise the row is deleted from
                ' that side in the else branch.
                If dsGru1.Length > 0 And dsGru2.Length > 0 Then
                    ' Rows are matched on the triple fldKod, fldKod100, fldKod200 against dtI, a
                    ' snapshot this loop never modifies.
                    filtr = fldKod & "='" & QuoteValue(ds1(fldKod)) & "' and fldKod100='" & QuoteValue(ds1("fldKod100")) & "' and fldKod200='" & QuoteValue(ds1("fldKod200")) & "' "
                    filtr1 = ""
                    dsGru1 = dtI.Tables(nT).Select(filtr, filtr1, DataViewRowState.CurrentRows)
                    If dsGru1.Length > 0 Then
                        dsu = dsGru1(0)
                        ' The larger fldChange wins; for example, local 5 against source 3 copies
                        ' local to source, and equal values leave both sides untouched. Here the
                        ' source row is reloaded alone into dt, overwritten from the local row and
                        ' saved back through the source adapter.
                        If dsu("fldChange") > ds1("fldChange") Then
                            dt.Clear()
                            If t.Patch <> EmptyString Then
                                adI.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='" & QuoteValue(ds1(fldKod)) & "' and fldKod100='" & QuoteValue(ds1("fldKod100")) & "' and fldKod200='" & QuoteValue(ds1("fldKod200")) & "' "
                                adI.Fill(dt, nT)
                            Else
                                adCh11.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='" & QuoteValue(ds1(fldKod)) & "' and fldKod100='" & QuoteValue(ds1("fldKod100")) & "' and fldKod200='" & QuoteValue(ds1("fldKod200")) & "' "
                                adCh11.Fill(dt, nT)
                            End If
                            ' If the reload returns no row, nothing is written for this key.
                            If dt.Tables(nT).Rows.Count > 0 Then
                                ds2 = dt.Tables(nT).Rows(0)
                                ' Copying ItemArray relies on both databases listing nT's columns
                                ' in the same order and number.
                                ds2.ItemArray = dsu.ItemArray
                                If t.Patch <> EmptyString Then
                                    update_table(dt, adI, nT, fldKod, ds2, True, 0)
                                Else
                                    update_table(dt, adCh11, nT, fldKod, ds2, 0)
                                End If
                            End If
                        ElseIf dsu("fldChange") < ds1("fldChange") Then
                            ' Source newer: the same reload-and-overwrite runs the other way,
                            ' writing ds1's values into the local row through the adapter for
                            ' TypeOfVersion "0" or "1".
                            dt22.Clear()
                            If TypeOfVersion = "0" Then
                                adI_i.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='" & QuoteValue(ds1(fldKod)) & "' and fldKod100='" & QuoteValue(ds1("fldKod100")) & "' and fldKod200='" & QuoteValue(ds1("fldKod200")) & "' "
                                adI_i.Fill(dt22, nT)
                            End If
                            If TypeOfVersion = "1" Then
                                adCh11_i.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='" & QuoteValue(ds1(fldKod)) & "' and fldKod100='" & QuoteValue(ds1("fldKod100")) & "' and fldKod200='" & QuoteValue(ds1("fldKod200")) & "' "
                                adCh11_i.Fill(dt22, nT)
                            End If
                            If dt22.Tables(nT).Rows.Count > 0 Then
                                ds2 = dt22.Tables(nT).Rows(0)
                                ds2.ItemArray = ds1.ItemArray
                                If TypeOfVersion = "0" Then
                                    update_table(dt22, adI_i, nT, fldKod, ds2, True, 0)
                                End If
                                If TypeOfVersion = "1" Then
                                    update_table(dt22, adCh11_i, nT, fldKod, ds2, 0)
                                End If
                            End If
                        End If
                    Else
                        ' No local match: dt22 is emptied, and a new row carrying the source
                        ' values is added and inserted locally through the adapter that matches
                        ' TypeOfVersion.
                        dt22.Clear()
                        ds2 = dt22.Tables(nT).NewRow()
                        ds2.ItemArray = ds1.ItemArray
                        add_Row(dt22, ds2, nT, fldKod)
                        If TypeOfVersion = "0" Then
                            update_table(dt22, adI_i, nT, fldKod, ds2, True, 0)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(dt22, adCh11_i, nT, fldKod, ds2, 0)
                        End If
                    End If
                Else
                    ' S_Con_i is the second database's connection string here, and the flag is "0"
                    ' for the Access file and "1" for SQL Server, so the delete reaches the side
                    ' that lacks a parent.
                    tblCommandC1("delete from " & nT & " where " & fldKod & "='" & QuoteValue(ds1(fldKod)) & "' and fldKod100='" & QuoteValue(ds1("fldKod100")) & "' and fldKod200='" & QuoteValue(ds1("fldKod200")) & "' ", S_Con_i, S_Con_i, IIf(t.Patch <> EmptyString, "0", "1"))
                End If
            Next
            ' Second pass, over the local snapshot taken before the first pass, so rows inserted
            ' above are not revisited. A local row is deleted when both its parents exist on the
            ' second side but dt1 has no row with its triple. Rows whose parents are missing there
            ' are kept.
            For Each ds1 In dtI.Tables(nT).Rows
                filtr = fldKod1 & "='" & QuoteValue(ds1(fldKod1)) & "' "
                filtr1 = ""
                dsGru1 = dtIv.Tables(nT1).Select(filtr, filtr1, DataViewRowState.CurrentRows)
                filtr = fldKod2 & "='" & QuoteValue(ds1(fldKod2)) & "' "
                filtr1 = ""
                dsGru2 = dtIs.Tables(nT2).Select(filtr, filtr1, DataViewRowState.CurrentRows)

                If dsGru1.Length > 0 And dsGru2.Length > 0 Then
                    filtr = fldKod & "='" & QuoteValue(ds1(fldKod)) & "' and fldKod100='" & QuoteValue(ds1("fldKod100")) & "' and fldKod200='" & QuoteValue(ds1("fldKod200")) & "' "
                    filtr1 = ""
                    dsGru1 = dt1.Tables(nT).Select(filtr, filtr1, DataViewRowState.CurrentRows)
                    If dsGru1.Length <= 0 Then
                        tblCommand("delete from " & nT & " where " & fldKod & "='" & QuoteValue(ds1(fldKod)) & "' and fldKod100='" & QuoteValue(ds1("fldKod100")) & "' and fldKod200='" & QuoteValue(ds1("fldKod200")) & "' ")
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any exception ends the merge at that point and is only reported; rows already
            ' written on either side stay written.
            MessageSet1("004", "Ошибка - " & ex.Message)
        End Try

    End Sub

#End Region

End Class
