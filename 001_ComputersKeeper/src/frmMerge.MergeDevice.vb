' Performs a two-way merge of a device table between a local database and a server database. The
' local side is Jet through OLE DB or SQL Server, chosen by TypeOfVersion. The server side is a
' Jet file when t.Patch is set, otherwise SQL Server. mergeDevice loads both copies of table nT
' into DataSets, then walks the server rows: whichever side has the later fldChange is copied onto
' the other, and rows found only on the server are inserted locally. A second pass over the local
' rows deletes server rows whose linked records are all absent, and pushes local-only rows to the
' server when at least one linked record exists. Rows are matched on the key fldKod + fldKod100 +
' fldKod200, and writes go through update_table and add_Row.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frmMerge
    Inherits parent
    ''' <summary>
    ''' nT and fldKod name the device table and its key column; nT1 and fldKod1 name a related table
    ''' and the column in nT that points into it. t supplies either a Jet file path (Patch) or SQL
    ''' Server login details for the server side.
    ''' </summary>
    Private Sub mergeDevice(ByVal t As mFiles, ByVal nT As String, ByVal fldKod As String, ByVal nT1 As String, ByVal fldKod1 As String)

        Try
            ' Shows a progress message with the table's display name. Any exception below ends the
            ' whole merge and is reported with code 004 instead.
            MessageSet1("005", "Объединение таблицы - " & SeekNameTable(nT))
            Dim s2, s3 As OleDbConnection
            Dim da As OleDbDataAdapter = Nothing
            Dim da1 As OleDbDataAdapter = Nothing
            ' ds and ds1 hold the full local and server copies. ds3 and ds4 are single-row working
            ' sets for the local and server adapters. ds2 and ds5 hold the server's linked tables.
            Dim ds, ds1, ds2, ds3, ds4, ds5 As New DataSet
            Dim cb, cb1, cb2, cb3, cb4 As OleDbCommandBuilder
            Dim s, sC As SqlConnection
            Dim daC As SqlDataAdapter = Nothing
            Dim dac1 As SqlDataAdapter = Nothing
            Dim cb5, cb6, cb7, cb8, cb9 As SqlCommandBuilder
            Dim sConStr As String


            'открытие таблиц с удаленного клиента
            If TypeOfVersion = "0" Then
                s2 = New OleDbConnection(S_Con)
                da = New OleDbDataAdapter("select * from " & nT & " ", s2)
                cb = New OleDbCommandBuilder(da)
                da.Fill(ds, nT)

                'стркутура таблицы
                da.SelectCommand.CommandText = "select * from " & nT & " where " & _
                ((fldKod) & "='xxx'")
                ' The 'xxx' filter only brings the table schema into ds3; Clear then drops
                ' anything that matched. This leaves ds3.Tables(nT) existing but empty, so NewRow
                ' works later in the insert branch.
                da.Fill(ds3, nT)
                ds3.Clear()
            End If
            If TypeOfVersion = "1" Then
                sC = New SqlConnection(S_Con1)
                daC = New SqlDataAdapter("select * from " & nT & " ", sC)
                cb5 = New SqlCommandBuilder(daC)
                daC.Fill(ds, nT)
                daC.SelectCommand.CommandText = "select * from " & nT & " where " & _
                ((fldKod) & "='xxx'")
                daC.Fill(ds3, nT)
                ds3.Clear()
            End If
            If t.Patch <> EmptyString Then
                'открытие таблиц с сервера
                sConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Password='';User ID=Admin;Data Source=" & t.Patch.Trim & ";Mode=Share Deny None;Extended Properties='';Jet OLEDB:System database='';Jet OLEDB:Registry Path='';Jet OLEDB:Database Password='';Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password='';Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
                ' Opens a Jet connection to the file at t.Patch. Each adapter keeps a command
                ' builder so update_table can write back through it.
                s3 = New OleDbConnection(sConStr)
                da1 = New OleDbDataAdapter("select * from " & nT & " ", s3)
                cb1 = New OleDbCommandBuilder(da1)
                da1.Fill(ds1, nT)
                'стркутура таблицы
                da1.SelectCommand.CommandText = "select * from " & nT & " where " & _
                ((fldKod) & "='xxx'")
                da1.Fill(ds4, nT)
                ds4.Clear()

                ' Linked data is read only from the server: table nT1 plus the place and people
                ' directories. The second pass uses them to decide deletes and inserts.
                Dim dat1 As New OleDbDataAdapter("select * from " & nT1 & " ", s3)
                cb2 = New OleDbCommandBuilder(dat1)
                dat1.Fill(ds2, nT1)

                Dim da3 As New OleDbDataAdapter("select * from tblSprPlace ", s3)
                cb3 = New OleDbCommandBuilder(da3)
                da3.Fill(ds5, "tblSprPlace")

                Dim da31 As New OleDbDataAdapter("select * from tblSprPeople ", s3)
                cb4 = New OleDbCommandBuilder(da31)
                da31.Fill(ds5, "tblSprPeople")

            Else
                'открытие таблиц с сервера
                sConStr = set_Con1(t.NameSQL, t.NameUser, t.Pass, t.DataBase)
                ' The SQL Server branch fills the same DataSets as the Jet branch, so the loops
                ' below need not know which engine is in use.
                s = New SqlConnection(sConStr)
                dac1 = New SqlDataAdapter("select * from " & nT & " ", s)
                cb6 = New SqlCommandBuilder(dac1)
                dac1.Fill(ds1, nT)

                dac1.SelectCommand.CommandText = "select * from " & nT & " where " & _
    ((fldKod) & "='xxx'")
                dac1.Fill(ds4, nT)
                ds4.Clear()

                Dim dac2 As New SqlDataAdapter("select * from " & nT1 & " ", s)
                cb7 = New SqlCommandBuilder(dac2)
                dac2.Fill(ds2, nT1)

                Dim dac31 As New SqlDataAdapter("select * from tblSprPlace ", s)
                cb8 = New SqlCommandBuilder(dac31)
                dac31.Fill(ds5, "tblSprPlace")


                Dim dac3 As New SqlDataAdapter("select * from tblSprPeople ", s)
                cb9 = New SqlCommandBuilder(dac3)
                dac3.Fill(ds5, "tblSprPeople")
            End If
            Dim sort3, sort1, sort4, sort2 As String
            sort3 = ""
            sort1 = ""
            sort4 = ""
            sort2 = ""

            Dim drN1() As DataRow
            Dim drplace() As DataRow
            Dim drpeople() As DataRow
            Dim dr As DataRow
            ' First pass: server rows drive updates in both directions and inserts into the local
            ' database.
            For Each dr In ds1.Tables(nT).Rows
                sort3 = fldKod & "='" & SqlQuote(dr(fldKod)) & "' and fldKod100='" & SqlQuote(dr("fldKod100")) & "' and fldKod200='" & SqlQuote(dr("fldKod200")) & "' "
                sort1 = ""
                ' Looks up the local copy by the three-part key; only the first match is used.
                drN1 = ds.Tables(nT).Select(sort3, sort1, DataViewRowState.CurrentRows)
                If drN1.Length > 0 Then
                    ' The later fldChange wins. If the server row's value is later than the local
                    ' one, the local row is overwritten; if earlier, the server row is
                    ' overwritten; equal values leave both untouched.
                    Dim dr6 As DataRow = drN1(0)
                    'сравнение даты изменений записей в таблицах
                    If dr("fldChange") > dr6("fldChange") Then
                        'изменения на сервере
                        ds3.Clear()
                        ' Re-reads the local row through the same adapter whose command builder
                        ' will write it, so ds3 holds exactly that row in an updatable state.
                        If TypeOfVersion = "0" Then
                            da.SelectCommand.CommandText = "select * from " & nT & " where " & _
                            ((fldKod) & "='" & SqlQuote(dr(fldKod)) & "' and fldKod100='" & SqlQuote(dr("fldKod100")) & "' and fldKod200='" & SqlQuote(dr("fldKod200")) & "' ")
                            da.Fill(ds3, nT)
                        End If
                        If TypeOfVersion = "1" Then
                            daC.SelectCommand.CommandText = "select * from " & nT & " where " & _
                            ((fldKod) & "='" & SqlQuote(dr(fldKod)) & "' and fldKod100='" & SqlQuote(dr("fldKod100")) & "' and fldKod200='" & SqlQuote(dr("fldKod200")) & "' ")
                            daC.Fill(ds3, nT)
                        End If
                        ' If the local row has disappeared since ds was loaded, nothing is
                        ' written.
                        If ds3.Tables(nT).Rows.Count > 0 Then
                            Dim dr1 As DataRow = ds3.Tables(nT).Rows(0)
                            ' ItemArray copies every column, key included, so both tables must
                            ' share the same column layout.
                            dr1.ItemArray = dr.ItemArray
                            If TypeOfVersion = "0" Then
                                update_table(ds3, da, nT, fldKod, dr1, True, 0)
                            End If
                            If TypeOfVersion = "1" Then
                                update_table(ds3, daC, nT, fldKod, dr1, 0)
                            End If

                        End If
                    ElseIf dr("fldChange") < dr6("fldChange") Then
                        'изменения с удаленного клиента
                        ds4.Clear()
                        ' Chooses the server side by t.Patch, just as when the tables were opened,
                        ' so the adapter matches the connection.
                        If t.Patch <> EmptyString Then
                            da1.SelectCommand.CommandText = "select * from " & nT & " where " & _
                            ((fldKod) & "='" & SqlQuote(dr(fldKod)) & "' and fldKod100='" & SqlQuote(dr("fldKod100")) & "' and fldKod200='" & SqlQuote(dr("fldKod200")) & "' ")
                            da1.Fill(ds4, nT)
                        Else
                            dac1.SelectCommand.CommandText = "select * from " & nT & " where " & _
                            ((fldKod) & "='" & SqlQuote(dr(fldKod)) & "' and fldKod100='" & SqlQuote(dr("fldKod100")) & "' and fldKod200='" & SqlQuote(dr("fldKod200")) & "' ")
                            dac1.Fill(ds4, nT)
                        End If
                        ' Takes the first re-read server row. The row was seen in ds1 just before,
                        ' so the query is expected to return it.
                        Dim dr1 As DataRow = ds4.Tables(nT).Rows(0)
                        dr1.ItemArray = dr6.ItemArray
                        If t.Patch <> EmptyString Then
                            update_table(ds4, da1, nT, fldKod, dr1, True, 0)
                        Else
                            update_table(ds4, dac1, nT, fldKod, dr1, 0)
                        End If

                    End If
                Else
                    'добавление записи
                    ds3.Clear()
                    ' The row exists only on the server. A blank row from the empty ds3 schema is
                    ' filled with its values, added locally through add_Row, and then saved by
                    ' update_table.
                    Dim dr1 As DataRow = ds3.Tables(nT).NewRow
                    dr1.ItemArray = dr.ItemArray
                    add_Row(ds3, dr1, nT, fldKod)
                    If TypeOfVersion = "0" Then
                        update_table(ds3, da, nT, fldKod, dr1, True, 0)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds3, daC, nT, fldKod, dr1, 0)
                    End If

                End If
            Next
            ' Second pass: local rows are checked against the server snapshot ds1, which was
            ' loaded before the first pass.
            For Each dr In ds.Tables(nT).Rows
                sort3 = fldKod & "='" & SqlQuote(dr(fldKod)) & "' and fldKod100='" & SqlQuote(dr("fldKod100")) & "' and fldKod200='" & SqlQuote(dr("fldKod200")) & "' "
                sort1 = ""
                drN1 = ds1.Tables(nT).Select(sort3, sort1, DataViewRowState.CurrentRows)
                If drN1.Length > 0 Then
                    ' The row is on both sides, so its linked records are looked up in the
                    ' server's nT1, place and people tables.
                    sort3 = fldKod1 & "='" & SqlQuote(dr(fldKod1)) & "' "
                    sort1 = ""
                    drN1 = ds2.Tables(nT1).Select(sort3, sort1, DataViewRowState.CurrentRows)

                    sort3 = "fldKodPlace='" & SqlQuote(dr("fldKodPlace")) & "' "
                    sort1 = ""
                    drplace = ds5.Tables("tblSprPlace").Select(sort3, sort1, DataViewRowState.CurrentRows)

                    sort3 = "fldKodPeople='" & SqlQuote(dr("fldKodPeople")) & "' "
                    sort1 = ""
                    drpeople = ds5.Tables("tblSprPeople").Select(sort3, sort1, DataViewRowState.CurrentRows)

                    ' Deletes only when none of the three links finds a match. For example, a
                    ' device whose fldKod1, fldKodPlace and fldKodPeople values are all missing on
                    ' the server is removed there.
                    If Not (drN1.Length > 0 Or drplace.Length > 0 Or drpeople.Length > 0) Then
                        ' Deletes from tblDevice on the server by fldKodDevice and the two extra
                        ' key columns. The last argument is "0" for the Jet file and "1" for SQL
                        ' Server, following t.Patch.
                        tblCommandC1("delete from tblDevice where fldKodDevice='" & SqlQuote(dr(fldKod)) & "' and fldKod100='" & SqlQuote(dr("fldKod100")) & "' and fldKod200='" & SqlQuote(dr("fldKod200")) & "' ", sConStr, sConStr, IIf(t.Patch <> EmptyString, "0", "1"))
                    End If
                Else
                    ' The row is only local. It is copied to the server only if at least one of
                    ' its linked records already exists there; otherwise it is skipped.
                    sort3 = fldKod1 & "='" & SqlQuote(dr(fldKod1)) & "' "
                    sort1 = ""
                    drN1 = ds2.Tables(nT1).Select(sort3, sort1, DataViewRowState.CurrentRows)

                    sort3 = "fldKodPlace='" & SqlQuote(dr("fldKodPlace")) & "' "
                    sort1 = ""
                    drplace = ds5.Tables("tblSprPlace").Select(sort3, sort1, DataViewRowState.CurrentRows)

                    sort3 = "fldKodPeople='" & SqlQuote(dr("fldKodPeople")) & "' "
                    sort1 = ""
                    drpeople = ds5.Tables("tblSprPeople").Select(sort3, sort1, DataViewRowState.CurrentRows)

                    If drN1.Length > 0 Or drplace.Length > 0 Or drpeople.Length > 0 Then
                        ds4.Clear()
                        Dim dr1 As DataRow = ds4.Tables(nT).NewRow
                        dr1.ItemArray = dr.ItemArray
                        add_Row(ds4, dr1, nT, fldKod)
                        If t.Patch <> EmptyString Then
                            update_table(ds4, da1, nT, fldKod, dr1, True, 0)
                        Else
                            update_table(ds4, dac1, nT, fldKod, dr1, 0)
                        End If
                    End If

                End If
            Next
        Catch ex As Exception
            ' Shows only the exception message. Rows handled before the failure stay written, and
            ' the rest are not processed.
            MessageSet1("004", "Ошибка - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Turns any value into text through string concatenation and doubles each single quote, e.g.
    ''' it's becomes it''s. This lets the value sit inside the quoted literals of the filter and
    ''' delete strings built above.
    ''' </summary>
    Private Shared Function SqlQuote(ByVal value As Object) As String
        Return ("" & value).Replace("'", "''")
    End Function
End Class
