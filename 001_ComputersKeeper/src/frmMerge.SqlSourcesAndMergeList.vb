' Lets the merge form register extra databases and combine their tables with the working database.
' Registering happens in Button4_Click: the user picks a SQL Server source, which is checked
' against the working database and existing tree entries, stored in tblFiles and shown as a node
' in trv1. mergeList synchronises one table between the working database and one source node. Rows
' are matched on fldKod, fldKod100 and fldKod200 and copied in whichever direction fldChange makes
' newer. add_Table turns a Jet file into a firm, shop and site tree.
Partial Public Class frmMerge
    Inherits parent

#Region "Files"

    ''' <summary>
    ''' Builds one child of tn per firm, each with its shops and each shop with its sites; every
    ''' node's Tag carries the row's code (fldKodFirm, fldKodShop, fldKodSite) so later code can
    ''' identify the record without parsing the text.
    ''' </summary>
    Private Sub add_Table(ByVal sf As String, ByRef tn As TreeNode)

        ' Connection string for the Jet OLE DB provider, pointing at file sf and using the pass
        ' field as the user password.
        Dim str As String = "Provider=Microsoft.Jet.OLEDB.4.0;" _
        & "Password='" & pass & "';User ID=Admin;Data Source=" & sf _
                     & ";Mode=Share Deny None;Extended Properties='';" _
                     & "Jet OLEDB:System database='';" _
                     & "Jet OLEDB:Registry Path='';" _
                     & "Jet OLEDB:Database Password='';" _
                     & "Jet OLEDB:Engine Type=5;" _
                     & "Jet OLEDB:Database Locking Mode=1;" _
                     & "Jet OLEDB:Global Partial Bulk Ops=2;" _
                     & "Jet OLEDB:Global Bulk Transactions=1;" _
                     & "Jet OLEDB:New Database Password='';" _
                     & "Jet OLEDB:Create System Database=False;" _
                     & "Jet OLEDB:Encrypt Database=False;" _
                     & "Jet OLEDB:Don't Copy Locale on Compact=False;" _
                     & "Jet OLEDB:Compact Without Replica Repair=False;" _
                     & "Jet OLEDB:SFP=False"

        Dim con As New OleDb.OleDbConnection(str)      'соединение подключения

        Dim ds0 As New DataSet
        ' The firm query is filled first with no table name, so it becomes Tables(0); the next two
        ' fills land in Tables(1) and Tables(2), which the loops below reach by index.
        Dim db0 As New OleDb.OleDbDataAdapter("select * from tblSprFirm order by fldName", con)
        Dim dcb0 As New OleDb.OleDbCommandBuilder(db0)
        db0.Fill(ds0)

        Dim db2 As New OleDb.OleDbDataAdapter("select * from tblSprShop ", con)
        Dim dcb2 As New OleDb.OleDbCommandBuilder(db2)
        db2.Fill(ds0, "tblSprShop")

        Dim db3 As New OleDb.OleDbDataAdapter("select * from tblSite ", con)
        Dim dcb3 As New OleDb.OleDbCommandBuilder(db3)
        db3.Fill(ds0, "tblSite")

        Dim ss As String
        Dim dr As DataRow
        ' Firms come sorted by fldName from the query; a firm with no shops still gets a node,
        ' just with no children.
        For Each dr In ds0.Tables(0).Rows
            Dim tn0 As New TreeNode(dr("fldName"))
            tn0.Tag = dr("fldKodFirm")
            ' Filter for DataTable.Select: shops of the current firm, returned sorted by fldName.
            ss = "fldKodFirm = '" & dr("fldKodFirm") & "' "
            Dim dr0() As DataRow
            Dim ss2 As String = "fldName"
            dr0 = ds0.Tables(1).Select(ss, ss2, DataViewRowState.CurrentRows)
            For Each dr2 As DataRow In dr0
                Dim tn2 As New TreeNode(dr2("fldName") & ", " & dr2("fldAdr"))
                tn2.Tag = dr2.Item("fldKodShop")
                ss2 = "fldNameSite"
                ' Sites are selected by both firm and shop code, so a site shows up only under its
                ' own shop of its own firm, sorted by fldNameSite.
                ss = "fldKodFirm = '" & dr("fldKodFirm") & "' and fldKodShop='" & dr2("fldKodShop") & "' "
                Dim dr3() As DataRow
                dr3 = ds0.Tables(2).Select(ss, ss2, DataViewRowState.CurrentRows)
                For Each dr4 As DataRow In dr3
                    Dim tn4 As New TreeNode(dr4("fldNameSite") & ", " & dr4("fldPhone") & ", " & dr4("fldAdr"))
                    tn4.Tag = dr4.Item("fldKodSite")
                    tn2.Nodes.Add(tn4)
                Next

                tn0.Nodes.Add(tn2)
            Next
            ' The firm node is attached only after all its shops and sites are built.
            tn.Nodes.Add(tn0)

        Next
    End Sub


#End Region

#Region "Button"
    ''' <summary>
    ''' Registers a new SQL Server source for merging, after the user fills in the frmSetSQL dialog.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Reset before showing the dialog so a True left over from an earlier call cannot make
        ' this run continue.
        PEnableSeleSQL = False
        Dim dlg As New frmSetSQL
        dlg.ShowDialog(Me)
        If PEnableSeleSQL Then
            Try
                ' Clearing tblFiles can fail, for example if the table is not in ds1; the error is
                ' swallowed so adding the source still goes on.
                ds1.Tables("tblFiles").Clear()
            Catch ex As Exception

            End Try
            Dim sConSel As String = set_Con1(PNameSQL, PNameUser, PPass, _
                                                       PDataBase)
            ' The chosen connection equals S_Con1, the working connection, so merging a database
            ' with itself is refused in the Else branch.
            If sConSel <> S_Con1 Then
                Dim nd As mFiles
                ' Duplicate check: each existing node's connection string is rebuilt and compared
                ' after trimming, so the same server, user, password and database cannot be added
                ' twice.
                For Each nd In trv1.Nodes
                    Dim sc As String = set_Con1(nd.NameSQL, nd.NameUser, nd.Pass, nd.DataBase)
                    If sc.Trim = sConSel.Trim Then
                        MsgBox("Эта база уже есть в списке.", _
                                      MsgBoxStyle.Information, "Внимание ...")
                        Exit Sub
                    End If
                Next

                dr = ds1.Tables("tblFiles").NewRow
                add_tmp(dr, "fldKodFiles")
                ' An empty fldPatch marks the entry as a SQL Server source; mergeList tests
                ' t.Patch against EmptyString to choose the SqlClient path instead of a Jet file.
                dr("fldPatch") = EmptyString
                dr("fldChecked") = False

                dr("fldNameSQL") = PNameSQL

                dr("fldNameUser") = PNameUser
                dr("fldPass") = PPass
                dr("fldDataBase") = PDataBase
                dr("fldNT") = PNT
                ' The row is added to ds1 and then saved through whichever adapter matches
                ' TypeOfVersion: db1 for "0", dbSQL1 for "1".
                add_Row(ds1, dr, "tblFiles", "fldKodFiles")
                If TypeOfVersion = "0" Then
                    update_table(ds1, db1, "tblFiles", "fldKodFiles", dr, True, 1)
                End If
                If TypeOfVersion = "1" Then
                    update_table(ds1, dbSQL1, "tblFiles", "fldKodFiles", dr, 1)
                End If
                ' The tree node is built from the same saved row, so it carries the connection
                ' details mergeList will read.
                Dim nd2 As New mFiles
                nd2.setP(dr)
                nd2.ImageIndex = 1
                nd2.SelectedImageIndex = 1
                trv1.Nodes.Add(nd2)
            Else
                MsgBox("Нельзя выбирать рабочую базу.", _
                       MsgBoxStyle.Information, "Внимание ...")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts merging all registered sources through merge().
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        merge()
    End Sub

#End Region

#Region "merge"

    ''' <summary>
    ''' Synchronises table nT between the working database and source t. Rows match on fldKod plus
    ''' fldKod100 and fldKod200, and the larger fldChange wins. Rows missing on one side are
    ''' inserted there. If either side throws, the error is reported and the rest of the table is
    ''' skipped, while writes already done stay.
    ''' </summary>
    Private Sub mergeList(ByVal t As mFiles, ByVal nT As String, ByVal fldKod As String)
        Try
            MessageSet1("005", "Объединение таблицы - " & SeekNameTable(nT))

            Dim dt1, dt2 As OleDb.OleDbDataAdapter
            Dim dc1, dc2 As OleDb.OleDbCommandBuilder

            Dim dt1SQL, dt2SQL As SqlClient.SqlDataAdapter
            Dim dc1SQL, dc2SQL As SqlClient.SqlCommandBuilder

            Dim dsWork As New DataSet
            Dim dsMerge As New DataSet

            Dim dsWork2 As New DataSet
            Dim dsMerge2 As New DataSet

            Dim dr01, dr02, dr2 As DataRow
            Dim drs() As DataRow

            dt1 = Nothing
            dt2 = Nothing

            dt1SQL = Nothing
            dt2SQL = Nothing

            Dim ss, sort, Con_Merge As String

            ' TypeOfVersion picks the working database's access: OleDb with S_Con for "0",
            ' SqlClient with S_Con1 for "1". The source side is chosen separately by t.Patch.
            If TypeOfVersion = "0" Then
                Dim con As New OleDb.OleDbConnection(S_Con)
                dt1 = New OleDb.OleDbDataAdapter("select * from " & nT & " ", con)
                dc1 = New OleDb.OleDbCommandBuilder(dt1)

                ' dsWork gets a full snapshot of the working table for comparing.
                dt1.Fill(dsWork, nT)
                ' The second fill under a placeholder key followed by Clear leaves dsWork2 with
                ' nT's columns and no rows, so NewRow and single-row reloads work later on the
                ' same adapter.
                dt1.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                dt1.Fill(dsWork2, nT)
                dsWork2.Clear()


            End If
            If TypeOfVersion = "1" Then
                Dim con As New SqlClient.SqlConnection(S_Con1)
                dt1SQL = New SqlClient.SqlDataAdapter("select * from " & nT & " ", con)
                dc1SQL = New SqlClient.SqlCommandBuilder(dt1SQL)
                dt1SQL.Fill(dsWork, nT)
                dt1SQL.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                dt1SQL.Fill(dsWork2, nT)
                dsWork2.Clear()
            End If
            ' A non-empty Patch means the source is a Jet file at that path; otherwise its SQL
            ' Server details build the connection.
            If t.Patch <> EmptyString Then
                Con_Merge = "Provider=Microsoft.Jet.OLEDB.4.0;" _
                     & "Password='';User ID=Admin;Data Source=" & t.Patch.Trim _
                     & ";Mode=Share Deny None;Extended Properties='';" _
                     & "Jet OLEDB:System database='';" _
                     & "Jet OLEDB:Registry Path='';" _
                     & "Jet OLEDB:Database Password='';" _
                     & "Jet OLEDB:Engine Type=5;" _
                     & "Jet OLEDB:Database Locking Mode=1;" _
                     & "Jet OLEDB:Global Partial Bulk Ops=2;" _
                     & "Jet OLEDB:Global Bulk Transactions=1;" _
                     & "Jet OLEDB:New Database Password='';" _
                     & "Jet OLEDB:Create System Database=False;" _
                     & "Jet OLEDB:Encrypt Database=False;" _
                     & "Jet OLEDB:Don't Copy Locale on Compact=False;" _
                     & "Jet OLEDB:Compact Without Replica Repair=False;" _
                     & "Jet OLEDB:SFP=False"
                Dim con1 As New OleDb.OleDbConnection(Con_Merge)
                dt2 = New OleDb.OleDbDataAdapter("select * from " & nT & " ", con1)
                dc2 = New OleDb.OleDbCommandBuilder(dt2)
                dt2.Fill(dsMerge, nT)
                dt2.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                dt2.Fill(dsMerge2, nT)
                dsMerge2.Clear()
            Else
                Con_Merge = set_Con1(t.NameSQL, t.NameUser, t.Pass, t.DataBase)

                Dim con1 As New SqlClient.SqlConnection(Con_Merge)
                dt2SQL = New SqlClient.SqlDataAdapter("select * from " & nT & " ", con1)
                dc2SQL = New SqlClient.SqlCommandBuilder(dt2SQL)
                dt2SQL.Fill(dsMerge, nT)
                dt2SQL.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "='xxx'"
                dt2SQL.Fill(dsMerge2, nT)
                dsMerge2.Clear()
            End If

            ' First pass: each working row is matched against the source snapshot.
            For Each dr01 In dsWork.Tables(nT).Rows
                ' Key values go through QuoteSql because this filter is built as text for
                ' DataTable.Select, not sent as a parameter.
                ss = fldKod & "='" & QuoteSql(dr01.Item(fldKod)) & "' and fldKod100='" & QuoteSql(dr01.Item("fldKod100")) & "' and fldKod200='" & QuoteSql(dr01.Item("fldKod200")) & "' "

                sort = ""
                drs = dsMerge.Tables(nT).Select(ss, sort, DataViewRowState.CurrentRows)
                If drs.Length > 0 Then
                    dr02 = drs(0)
                    ' Example: working fldChange 5 and source fldChange 7 takes this branch, so
                    ' the source row is copied into the working database; with 7 and 5 the ElseIf
                    ' below copies the other way; equal values change nothing.
                    If dr02("fldChange") > dr01("fldChange") Then

                        ' Only the one matching working row is reloaded through a parameterised
                        ' query, so update_table writes just that row. OleDb uses positional ?
                        ' markers and SqlClient uses named @ markers.
                        dsWork2.Clear()
                        If TypeOfVersion = "0" Then
                            dt1.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "=? and fldKod100=? and fldKod200=? "
                            dt1.SelectCommand.Parameters.Clear()
                            dt1.SelectCommand.Parameters.AddWithValue("@k", dr01.Item(fldKod))
                            dt1.SelectCommand.Parameters.AddWithValue("@k100", dr01.Item("fldKod100"))
                            dt1.SelectCommand.Parameters.AddWithValue("@k200", dr01.Item("fldKod200"))
                            dt1.Fill(dsWork2, nT)
                        End If
                        If TypeOfVersion = "1" Then
                            dt1SQL.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "=@k and fldKod100=@k100 and fldKod200=@k200 "
                            dt1SQL.SelectCommand.Parameters.Clear()
                            dt1SQL.SelectCommand.Parameters.AddWithValue("@k", dr01.Item(fldKod))
                            dt1SQL.SelectCommand.Parameters.AddWithValue("@k100", dr01.Item("fldKod100"))
                            dt1SQL.SelectCommand.Parameters.AddWithValue("@k200", dr01.Item("fldKod200"))
                            dt1SQL.Fill(dsWork2, nT)
                        End If

                        If dsWork2.Tables(nT).Rows.Count > 0 Then
                            dr2 = dsWork2.Tables(nT).Rows(0)
                            ' ItemArray copies every column by position, keys included, so both
                            ' databases must have nT's columns in the same order.
                            dr2.ItemArray = dr02.ItemArray
                            If TypeOfVersion = "0" Then
                                update_table(dsWork2, dt1, nT, fldKod, dr2, True, 0)
                            End If

                            If TypeOfVersion = "1" Then
                                update_table(dsWork2, dt1SQL, nT, fldKod, dr2, 0)
                            End If

                        End If

                    ElseIf dr02("fldChange") < dr01("fldChange") Then
                        ' Mirror of the branch above: the source row is reloaded through the
                        ' source's own adapter and overwritten with the newer working values.
                        dsMerge2.Clear()
                        If t.Patch <> EmptyString Then
                            dt2.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "=? and fldKod100=? and fldKod200=? "
                            dt2.SelectCommand.Parameters.Clear()
                            dt2.SelectCommand.Parameters.AddWithValue("@k", dr01.Item(fldKod))
                            dt2.SelectCommand.Parameters.AddWithValue("@k100", dr01.Item("fldKod100"))
                            dt2.SelectCommand.Parameters.AddWithValue("@k200", dr01.Item("fldKod200"))
                            dt2.Fill(dsMerge2, nT)
                        Else
                            dt2SQL.SelectCommand.CommandText = "select * from " & nT & " where " & fldKod & "=@k and fldKod100=@k100 and fldKod200=@k200 "
                            dt2SQL.SelectCommand.Parameters.Clear()
                            dt2SQL.SelectCommand.Parameters.AddWithValue("@k", dr01.Item(fldKod))
                            dt2SQL.SelectCommand.Parameters.AddWithValue("@k100", dr01.Item("fldKod100"))
                            dt2SQL.SelectCommand.Parameters.AddWithValue("@k200", dr01.Item("fldKod200"))
                            dt2SQL.Fill(dsMerge2, nT)
                        End If
                        If dsMerge2.Tables(nT).Rows.Count > 0 Then
                            dr2 = dsMerge2.Tables(nT).Rows(0)
                            dr2.ItemArray = dr01.ItemArray

                            If t.Patch <> EmptyString Then
                                update_table(dsMerge2, dt2, nT, fldKod, dr2, True, 0)
                            End If

                            If t.Patch = EmptyString Then
                                update_table(dsMerge2, dt2SQL, nT, fldKod, dr2, 0)
                            End If
                        End If
                    End If
                Else

                    ' No source row has this key, so the working row is inserted into the source
                    ' using the empty dsMerge2 table as a template.
                    dsMerge2.Clear()

                    dr2 = dsMerge2.Tables(nT).NewRow
                    dr2.ItemArray = dr01.ItemArray
                    add_Row(dsMerge2, dr2, nT, fldKod)

                    If t.Patch <> EmptyString Then
                        update_table(dsMerge2, dt2, nT, fldKod, dr2, True, 0)
                    Else
                        update_table(dsMerge2, dt2SQL, nT, fldKod, dr2, 0)
                    End If
                End If

            Next

            ' Second pass: source rows missing from the working snapshot are inserted into the
            ' working database. dsMerge was filled before the first pass, so rows just inserted
            ' there are not visited again.
            For Each dr01 In dsMerge.Tables(nT).Rows
                ss = fldKod & "='" & QuoteSql(dr01.Item(fldKod)) & "' and fldKod100='" & QuoteSql(dr01.Item("fldKod100")) & "' and fldKod200='" & QuoteSql(dr01.Item("fldKod200")) & "' "

                sort = ""
                drs = dsWork.Tables(nT).Select(ss, sort, DataViewRowState.CurrentRows)
                If drs.Length <= 0 Then
                    dsWork2.Clear()

                    dr2 = dsWork2.Tables(nT).NewRow
                    dr2.ItemArray = dr01.ItemArray
                    add_Row(dsWork2, dr2, nT, fldKod)

                    If TypeOfVersion = "0" Then
                        update_table(dsWork2, dt1, nT, fldKod, dr2, True, 0)
                    End If

                    If TypeOfVersion = "1" Then
                        update_table(dsWork2, dt1SQL, nT, fldKod, dr2, 0)
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any failure in either pass ends up here and is reported through MessageSet1 with
            ' code "004".
            MessageSet1("004", "Ошибка - " & ex.Message)
        End Try
    End Sub

#End Region

End Class
