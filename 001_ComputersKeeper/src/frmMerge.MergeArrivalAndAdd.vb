' Reconciles one table between the local database and a second copy described by an mFiles record,
' walking snapshots of both that are loaded once at the start. mergeArrival recomputes each
' arrival row's quantity from the summed fldQMotion movements in tblMotionOutlay and writes back
' any row whose stored fldQuantity differs, on each side separately. mergeAdd matches rows of both
' copies by fldKod, fldKod100 and fldKod200. It copies the row with the larger fldChange over the
' other and adds rows missing locally. It deletes from the second copy the rows that its nT1 and
' nT2 tables no longer reference, and deletes locally the referenced rows the second copy lacks.
' Both methods pick OleDb or SqlClient for the local side from TypeOfVersion and for the second
' copy from whether t.Patch is set, and report progress and errors through MessageSet1.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frmMerge
    Inherits parent
    ''' <summary>
    ''' Recomputes fldQuantity and fldSum of each arrival row on both sides; nT is expected to hold
    ''' fldKodArrivalOutlay, fldQuantity and fldPrice, since the loops read those columns from every
    ''' row of ds and ds1.
    ''' </summary>
    Private Sub mergeArrival(ByVal t As mFiles, ByVal nT As String, ByVal fldKod As String)
        Try
            MessageSet1("005", "Объединение таблицы - " & SeekNameTable(nT))
            Dim cn As OleDbConnection, cn1 As OleDbConnection
            Dim OleDbCommandBuilder1 As OleDbCommandBuilder
            Dim OleDbCommandBuilder2 As OleDbCommandBuilder
            Dim OleDbCommandBuilderM1 As OleDbCommandBuilder
            Dim OleDbCommandBuilderM2 As OleDbCommandBuilder
            Dim cn2 As SqlConnection, cn3 As SqlConnection
            Dim SqlCommandBuilder1 As SqlCommandBuilder
            Dim SqlCommandBuilder2 As SqlCommandBuilder
            Dim SqlCommandBuilder5 As SqlCommandBuilder
            Dim SqlCommandBuilder6 As SqlCommandBuilder
            Dim d As OleDbDataAdapter = Nothing
            Dim d1 As OleDbDataAdapter = Nothing
            Dim ds As New DataSet
            Dim ds1 As New DataSet
            Dim dsP As New DataSet
            Dim dsP1 As New DataSet
            Dim dsM As New DataSet
            Dim dsM1 As New DataSet
            Dim dr As DataRow
            Dim drTemp As DataRow
            Dim daS As SqlDataAdapter = Nothing
            Dim daS1 As SqlDataAdapter = Nothing
            Dim S As String
            Dim dadM As OleDbDataAdapter
            Dim dadM1 As OleDbDataAdapter
            Dim daSM As SqlDataAdapter
            Dim daSM1 As SqlDataAdapter

            If TypeOfVersion = "0" Then
                cn = New OleDbConnection(S_Con)
                ' ds receives the whole local table; this snapshot is what the first loop walks,
                ' so rows changed later by update_table do not alter the iteration.
                d = New OleDbDataAdapter("select * from " & nT & " ", cn)
                ' The command builder supplies the insert, update and delete commands the adapter
                ' needs when update_table writes changes back through it.
                OleDbCommandBuilder1 = New OleDbCommandBuilder(d)
                d.Fill(ds, nT)
                ' The 'xxx' key fetch only creates table nT with its columns in dsP; Clear drops
                ' whatever rows it returned, leaving an empty working table for single-row loads.
                d.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                d.Fill(dsP, nT)
                dsP.Clear()

                dadM = New OleDbDataAdapter("select * from tblMotionOutlay where fldKodMotion='xxx' ", cn)
                OleDbCommandBuilderM1 = New OleDbCommandBuilder(dadM)
                dadM.Fill(dsM1, "tblMotionOutlay")

            End If
            ''***************************SQL
            If TypeOfVersion = "1" Then
                cn2 = New SqlConnection(S_Con1)
                daS = New SqlDataAdapter("select * from " & nT & " ", cn2)
                SqlCommandBuilder1 = New SqlCommandBuilder(daS)
                daS.Fill(ds, nT)
                daS.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                daS.Fill(dsP, nT)
                dsP.Clear()

                daSM = New SqlDataAdapter("select * from tblMotionOutlay where fldKodMotion='xxx' ", cn2)
                SqlCommandBuilder5 = New SqlCommandBuilder(daSM)
                daSM.Fill(dsM1, "tblMotionOutlay")

            End If
            '******
            If t.Patch <> EmptyString Then
                '**********************ACCESS

                S = "Provider=Microsoft.Jet.OLEDB.4.0;Password='';User ID=Admin;Data Source=" & CType(t.Patch.Trim(), String) & ";Mode=Share Deny None;Extended Properties='';Jet OLEDB:System database='';Jet OLEDB:Registry Path='';Jet OLEDB:Database Password='';Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password='';Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
                ' The second copy is an Access file opened through the Jet OLE DB provider, with
                ' t.Patch, trimmed, as the data source; when t.Patch is empty the SqlClient branch
                ' below is used instead.
                cn1 = New OleDbConnection(S)
                d1 = New OleDbDataAdapter("select * from " & nT & " ", cn1)
                OleDbCommandBuilder2 = New OleDbCommandBuilder(d1)
                d1.Fill(ds1, nT)
                d1.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                d1.Fill(dsP1, nT)
                dsP1.Clear()


                dadM1 = New OleDbDataAdapter("select * from tblMotionOutlay where fldKodMotion='xxx' ", cn1)
                OleDbCommandBuilderM2 = New OleDbCommandBuilder(dadM1)
                dadM1.Fill(dsM, "tblMotionOutlay")
            Else
                ' The connection string is built by set_Con1 from the record's server, user,
                ' password and database fields, and S is kept because the second loop passes it to
                ' tblCommandC11.
                S = set_Con1(t.NameSQL, t.NameUser, t.Pass, t.DataBase)
                ''************************
                cn3 = New SqlConnection(S)
                daS1 = New SqlDataAdapter("select * from " & nT & " ", cn3)
                SqlCommandBuilder2 = New SqlCommandBuilder(daS1)
                daS1.Fill(ds1, nT)
                daS1.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                daS1.Fill(dsP1, nT)
                dsP1.Clear()


                daSM1 = New SqlDataAdapter("select * from tblMotionOutlay where fldKodMotion='xxx' ", cn3)
                SqlCommandBuilder6 = New SqlCommandBuilder(daSM1)
                daSM1.Fill(dsM, "tblMotionOutlay")

            End If

            Dim Q As Double
            For Each dr In ds.Tables(nT).Rows
                ' Q is the total moved quantity for this arrival code, read from tblMotionOutlay
                ' through tblCommand1; the GROUP BY yields one sum per code, and the whole local
                ' tblArrivalOutlay row is corrected only when it disagrees with that total.
                Q = tblCommand1("select sum(fldQMotion) as Q from tblMotionOutlay where fldKodArrivalOutlay='" + SqlLiteralText(dr("fldKodArrivalOutlay")) + "' GROUP BY fldKodArrivalOutlay ")

                ' Only rows whose stored quantity differs from the summed movements are touched,
                ' so a row already in agreement costs no extra query or write.
                If dr("fldQuantity") <> Q Then
                    dsP.Clear()
                    If TypeOfVersion = "0" Then
                        ' The row is reloaded by its code into dsP under the name
                        ' tblArrivalOutlay, so the table written back is always tblArrivalOutlay
                        ' whatever nT was passed.
                        d.SelectCommand.CommandText = "select * from tblArrivalOutlay where fldKodArrivalOutlay='" + SqlLiteralText(dr("fldKodArrivalOutlay")) + "' "
                        d.Fill(dsP, "tblArrivalOutlay")
                    End If
                    '****
                    If TypeOfVersion = "1" Then
                        daS.SelectCommand.CommandText = "select * from tblArrivalOutlay where fldKodArrivalOutlay='" + SqlLiteralText(dr("fldKodArrivalOutlay")) + "' "
                        daS.Fill(dsP, "tblArrivalOutlay")
                    End If
                    ' If the code no longer exists in the database the reload returns nothing and
                    ' the row is skipped.
                    If dsP.Tables("tblArrivalOutlay").Rows.Count > 0 Then
                        drTemp = dsP.Tables("tblArrivalOutlay").Rows(0)
                        drTemp("fldQuantity") = Q
                        ' fldSum is derived again from the new quantity, e.g. Q = 3 and fldPrice =
                        ' 150 give fldSum = 450.
                        drTemp("fldSum") = drTemp("fldQuantity") * drTemp("fldPrice")
                        ' The OleDb calls to update_table pass an extra True that the SqlClient
                        ' calls omit.
                        If TypeOfVersion = "0" Then update_table(dsP, d, "tblArrivalOutlay", "fldKodArrivalOutlay", drTemp, True)
                        If TypeOfVersion = "1" Then update_table(dsP, daS, "tblArrivalOutlay", "fldKodArrivalOutlay", drTemp)
                    End If
                End If
            Next
            ' Same correction for the second copy, working on its own snapshot ds1 and its own
            ' adapters.
            For Each dr In ds1.Tables(nT).Rows
                ' tblCommandC11 receives the second copy's connection string twice plus "0" for
                ' the Access branch or "1" for the SqlClient branch, chosen the same way the
                ' adapters were.
                Q = tblCommandC11("select sum(fldQMotion) as Q from tblMotionOutlay where fldKodArrivalOutlay='" + SqlLiteralText(dr("fldKodArrivalOutlay")) + "' GROUP BY fldKodArrivalOutlay ", S, S, IIf(t.Patch <> EmptyString, "0", "1"))
                If dr("fldQuantity") <> Q Then
                    dsP1.Clear()
                    If t.Patch <> EmptyString Then
                        d1.SelectCommand.CommandText = "select * from tblArrivalOutlay where fldKodArrivalOutlay='" + SqlLiteralText(dr("fldKodArrivalOutlay")) + "' "
                        d1.Fill(dsP1, "tblArrivalOutlay")
                    Else
                        daS1.SelectCommand.CommandText = "select * from tblArrivalOutlay where fldKodArrivalOutlay='" + SqlLiteralText(dr("fldKodArrivalOutlay")) + "' "
                        daS1.Fill(dsP1, "tblArrivalOutlay")
                    End If
                    If dsP1.Tables("tblArrivalOutlay").Rows.Count > 0 Then
                        drTemp = dsP1.Tables("tblArrivalOutlay").Rows(0)
                        drTemp("fldQuantity") = Q
                        drTemp("fldSum") = drTemp("fldQuantity") * drTemp("fldPrice")
                        If t.Patch <> EmptyString Then
                            update_table(dsP1, d1, "tblArrivalOutlay", "fldKodArrivalOutlay", drTemp, True)
                        Else
                            update_table(dsP1, daS1, "tblArrivalOutlay", "fldKodArrivalOutlay", drTemp)
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any exception ends the whole method with an error message, so rows after the failing
            ' one are not corrected.
            MessageSet1("004", "Ошибка - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Объединение таблиц разрешённых в добавление
    ''' </summary>
    Private Sub mergeAdd(ByVal t As mFiles, ByVal nT As String, ByVal fldKod As String, ByVal nT1 As String, _
                        ByVal fldKod1 As String, ByVal nT2 As String, ByVal fldKod2 As String)
        ' Row identity is the triple fldKod, fldKod100, fldKod200; a row counts as in use when its
        ' fldKod1 value occurs in the second copy's nT1 or its fldKod2 value occurs in its nT2.
        Try
            MessageSet1("005", "Объединение таблицы - " & SeekNameTable(nT))
            Dim cn As OleDbConnection, cn1 As OleDbConnection
            Dim OleDbCommandBuilder1 As OleDbCommandBuilder
            Dim OleDbCommandBuilder2 As OleDbCommandBuilder
            Dim OleDbCommandBuilderNT1 As OleDbCommandBuilder
            Dim OleDbCommandBuilderNT2 As OleDbCommandBuilder
            Dim cn2 As SqlConnection, cn3 As SqlConnection
            Dim SqlCommandBuilder1 As SqlCommandBuilder
            Dim SqlCommandBuilder2 As SqlCommandBuilder
            Dim SqlCommandBuilder3 As SqlCommandBuilder
            Dim SqlCommandBuilder4 As SqlCommandBuilder
            Dim d As OleDbDataAdapter = Nothing
            Dim d1 As OleDbDataAdapter = Nothing
            Dim dNT1 As OleDbDataAdapter
            Dim dNT2 As OleDbDataAdapter
            Dim ds As New DataSet
            Dim ds1 As New DataSet
            Dim dsNT1 As New DataSet
            Dim dsNT2 As New DataSet
            Dim dsP As New DataSet
            Dim dsP1 As New DataSet
            Dim dr As DataRow, dr1 As DataRow
            Dim drFound As DataRow
            Dim drsNT1 As DataRow()
            Dim drsNT2 As DataRow()
            Dim daS As SqlDataAdapter = Nothing
            Dim daS1 As SqlDataAdapter = Nothing
            Dim daNT1 As SqlDataAdapter
            Dim daNT2 As SqlDataAdapter
            Dim select1, S, order As String

            ' The local database is opened by TypeOfVersion, and the second copy by t.Patch:
            ' OleDb when t.Patch is set, SqlClient otherwise.
            If TypeOfVersion = "0" Then
                '**********************
                cn = New OleDbConnection(S_Con)
                d = New OleDbDataAdapter("select * from " & nT & " ", cn)
                OleDbCommandBuilder1 = New OleDbCommandBuilder(d)
                d.Fill(ds, nT)
                ' As in mergeArrival, this fetch only gives dsP an empty nT table with the right
                ' columns for later single-row loads and inserts.
                d.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                d.Fill(dsP, nT)
                dsP.Clear()
            End If
            If TypeOfVersion = "1" Then
                ''************************SQL
                cn2 = New SqlConnection(S_Con1)
                daS = New SqlDataAdapter("select * from " & nT & " ", cn2)
                SqlCommandBuilder1 = New SqlCommandBuilder(daS)
                daS.Fill(ds, nT)
                daS.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                daS.Fill(dsP, nT)
                dsP.Clear()
            End If
            If t.Patch <> EmptyString Then

                S = "Provider=Microsoft.Jet.OLEDB.4.0;Password='';User ID=Admin;Data Source=" & CType(t.Patch.Trim(), String) & ";Mode=Share Deny None;Extended Properties='';Jet OLEDB:System database='';Jet OLEDB:Registry Path='';Jet OLEDB:Database Password='';Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password='';Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
                cn1 = New OleDbConnection(S)

                d1 = New OleDbDataAdapter("select * from " & nT & " ", cn1)
                OleDbCommandBuilder2 = New OleDbCommandBuilder(d1)
                d1.Fill(ds1, nT)
                d1.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                d1.Fill(dsP1, nT)
                dsP1.Clear()

                'NT1
                dNT1 = New OleDbDataAdapter("select * from " & nT1 & " ", cn1)
                OleDbCommandBuilderNT1 = New OleDbCommandBuilder(dNT1)
                ' nT1 and nT2 are loaded only from the second copy, so both loops below judge
                ' whether a row is in use by that copy's data, never by the local one.
                dNT1.Fill(dsNT1, nT1)

                'NT2
                dNT2 = New OleDbDataAdapter("select * from " & nT2 & " ", cn1)
                OleDbCommandBuilderNT2 = New OleDbCommandBuilder(dNT2)
                dNT2.Fill(dsNT2, nT2)

            Else
                S = set_Con1(t.NameSQL, t.NameUser, t.Pass, t.DataBase)
                cn3 = New SqlConnection(S)

                daS1 = New SqlDataAdapter("select * from " & nT & " ", cn3)
                SqlCommandBuilder2 = New SqlCommandBuilder(daS1)
                daS1.Fill(ds1, nT)
                daS1.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                daS1.Fill(dsP1, nT)
                dsP1.Clear()

                'NT1
                daNT1 = New SqlDataAdapter("select * from " & nT1 & " ", cn3)
                SqlCommandBuilder3 = New SqlCommandBuilder(daNT1)
                daNT1.Fill(dsNT1, nT1)

                'NT2
                daNT2 = New SqlDataAdapter("select * from " & nT2 & " ", cn3)
                SqlCommandBuilder4 = New SqlCommandBuilder(daNT2)
                daNT2.Fill(dsNT2, nT2)

            End If
            ' First pass walks the second copy's rows and either syncs, adds locally, or deletes
            ' them from the second copy.
            For Each dr In ds1.Tables(nT).Rows
                select1 = fldKod1 + "='" + SqlLiteralText(dr(fldKod1)) + "' "
                order = ""
                drsNT1 = dsNT1.Tables(nT1).Select(select1, order, DataViewRowState.CurrentRows)
                select1 = fldKod2 + "='" + SqlLiteralText(dr(fldKod2)) + "' "
                order = ""
                drsNT2 = dsNT2.Tables(nT2).Select(select1, order, DataViewRowState.CurrentRows)

                ' Or, not OrElse, is used, but both sides are already computed arrays, so
                ' evaluating both changes nothing here.
                If drsNT1.Length > 0 Or drsNT2.Length > 0 Then
                    ' The composite key filter finds the local counterpart; drsNT1 is reused to
                    ' hold that local match.
                    select1 = fldKod + "='" + SqlLiteralText(dr(fldKod)) + "' and fldKod100='" + SqlLiteralText(dr("fldKod100")) + "' and fldKod200='" + SqlLiteralText(dr("fldKod200")) + "' "
                    order = ""
                    drsNT1 = ds.Tables(nT).Select(select1, order, DataViewRowState.CurrentRows)

                    If drsNT1.Length > 0 Then
                        drFound = drsNT1(0)
                        ' The larger fldChange wins: local 5 against remote 3 copies the local row
                        ' over the remote one, local 3 against remote 5 copies the remote row
                        ' locally, and equal values leave both untouched.
                        If drFound("fldChange") > dr("fldChange") Then
                            dsP1.Clear()
                            If t.Patch <> EmptyString Then
                                d1.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='" + SqlLiteralText(dr(fldKod)) + "' and fldKod100='" + SqlLiteralText(dr("fldKod100")) + "' and fldKod200='" + SqlLiteralText(dr("fldKod200")) + "' "
                                d1.Fill(dsP1, nT)
                            Else
                                daS1.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='" + SqlLiteralText(dr(fldKod)) + "' and fldKod100='" + SqlLiteralText(dr("fldKod100")) + "' and fldKod200='" + SqlLiteralText(dr("fldKod200")) + "' "
                                daS1.Fill(dsP1, nT)
                            End If
                            If dsP1.Tables(nT).Rows.Count > 0 Then
                                dr1 = dsP1.Tables(nT).Rows(0)
                                ' ItemArray copies every column, keys included; the keys already
                                ' agree because the row was found by them.
                                dr1.ItemArray = drFound.ItemArray
                                If t.Patch <> EmptyString Then
                                    update_table(dsP1, d1, nT, fldKod, dr1, True)
                                Else
                                    update_table(dsP1, daS1, nT, fldKod, dr1)
                                End If
                            End If
                        ElseIf drFound("fldChange") < dr("fldChange") Then
                            dsP.Clear()
                            If TypeOfVersion = "0" Then
                                d.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='" + SqlLiteralText(dr(fldKod)) + "' and fldKod100='" + SqlLiteralText(dr("fldKod100")) + "' and fldKod200='" + SqlLiteralText(dr("fldKod200")) + "' "
                                d.Fill(dsP, nT)
                            End If
                            If TypeOfVersion = "1" Then
                                daS.SelectCommand.CommandText = "select * from " + nT + " where " + fldKod + "='" + SqlLiteralText(dr(fldKod)) + "' and fldKod100='" + SqlLiteralText(dr("fldKod100")) + "' and fldKod200='" + SqlLiteralText(dr("fldKod200")) + "' "
                                daS.Fill(dsP, nT)
                            End If
                            If dsP.Tables(nT).Rows.Count > 0 Then
                                dr1 = dsP.Tables(nT).Rows(0)
                                dr1.ItemArray = dr.ItemArray
                                If TypeOfVersion = "0" Then update_table(dsP, d, nT, fldKod, dr1, True)
                                If TypeOfVersion = "1" Then update_table(dsP, daS, nT, fldKod, dr1)
                            End If
                        End If
                    Else
                        ' With no local counterpart the remote row is added locally: dsP is
                        ' emptied, a new row gets the remote values, add_Row places it in dsP and
                        ' update_table stores it.
                        dsP.Clear()
                        dr1 = dsP.Tables(nT).NewRow
                        dr1.ItemArray = dr.ItemArray
                        add_Row(dsP, dr1, nT, fldKod)
                        If TypeOfVersion = "0" Then update_table(dsP, d, nT, fldKod, dr1, True)
                        If TypeOfVersion = "1" Then update_table(dsP, daS, nT, fldKod, dr1)
                    End If

                Else
                    ' A row that neither nT1 nor nT2 references is deleted directly from the
                    ' second copy through tblCommandC1, using the same connection string and
                    ' "0"/"1" flag as tblCommandC11 above.
                    tblCommandC1("delete from " + nT + " where " + fldKod + "='" + SqlLiteralText(dr(fldKod)) + "' and fldKod100='" + SqlLiteralText(dr("fldKod100")) + "' and fldKod200='" + SqlLiteralText(dr("fldKod200")) + "' ", S, S, IIf(t.Patch <> EmptyString, "0", "1"))
                End If

            Next
            ' Second pass walks the local snapshot taken before the first pass, so rows added
            ' locally above are not visited again.
            For Each dr In ds.Tables(nT).Rows
                select1 = fldKod1 + "='" + SqlLiteralText(dr(fldKod1)) + "' "
                order = ""
                drsNT1 = dsNT1.Tables(nT1).Select(select1, order, DataViewRowState.CurrentRows)
                select1 = fldKod2 + "='" + SqlLiteralText(dr(fldKod2)) + "' "
                order = ""
                drsNT2 = dsNT2.Tables(nT2).Select(select1, order, DataViewRowState.CurrentRows)

                If drsNT1.Length > 0 Or drsNT2.Length > 0 Then
                    select1 = fldKod + "='" + SqlLiteralText(dr(fldKod)) + "' and fldKod100='" + SqlLiteralText(dr("fldKod100")) + "' and fldKod200='" + SqlLiteralText(dr("fldKod200")) + "' "
                    order = ""
                    ' The check is against ds1, the second copy's snapshot from before the first
                    ' pass, so rows deleted there in that pass still count as present.
                    drsNT1 = ds1.Tables(nT).Select(select1, order, DataViewRowState.CurrentRows)
                    ' A locally referenced row that the second copy lacks is deleted from the
                    ' local database through tblCommand; unreferenced local rows are left in
                    ' place.
                    If drsNT1.Length <= 0 Then
                        tblCommand("delete from " + nT + " where " + fldKod + "='" + SqlLiteralText(dr(fldKod)) + "' and fldKod100='" + SqlLiteralText(dr("fldKod100")) + "' and fldKod200='" + SqlLiteralText(dr("fldKod200")) + "' ")
                    End If
                End If
            Next

        Catch ex As Exception
            ' Any failure, including a missing column or table name, stops both passes at that
            ' point and only reports the message.
            MessageSet1("004", "Ошибка - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a column value into text for a quoted SQL or DataTable filter literal by doubling each
    ''' single quote, so O'Neil becomes O''Neil; CStr of a DBNull value throws InvalidCastException,
    ''' which the callers' Catch blocks report.
    ''' </summary>
    Private Shared Function SqlLiteralText(ByVal value As Object) As String
        Return CStr(value).Replace("'", "''")
    End Function

End Class
