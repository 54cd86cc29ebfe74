' Compares the software found on a machine, given as a tree of MytreeNode items, with the install
' records stored in the database for one place and person, then reports and optionally reconciles
' the differences. compare_prog1 loads the stored records into a list view, copies the found tree,
' and splits the mismatches into two trees: programs found but not recorded, and programs recorded
' but not found. It raises Say events for each kind of result and then, depending on the PProg
' flags, calls add_p, which passes checked nodes to add_prog to create catalog, vendor and install
' rows, and dele_P, which deletes the records of checked nodes. Database work goes through the
' shared DataSet ds or local adapters, choosing the OleDb or SqlClient path by TypeOfVersion. The
' remaining handlers stop the import and open a reference form for a selected import-log entry.
Imports System
Imports System.Management
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmImportMag
    Inherits parent

#Region "Compare programms"
    ''' <summary>
    ''' Fills lsv1 with the stored installs of KodPlace/KodPeople, copies ProgTree into trv1, then
    ''' puts unrecorded found programs into trv2 and unfound recorded ones into trv3. trv2 and trv3
    ''' are only appended to, so callers pass them empty. s_m is only forwarded to the Say events.
    ''' </summary>
    Private Sub compare_prog1(ByVal KodPlace As String, ByVal KodPeople As String, ByRef lsv1 As ListView, ByRef ProgTree As TreeView, ByRef trv1 As TreeView, ByRef trv2 As TreeView, ByRef trv3 As TreeView, ByVal s_m As String)
        Dim itm As ListViewItem
        Dim pr As Boolean
        Dim dtr As DataRow
        Dim item As ListViewItem
        Dim arr(7) As String
        ' Fill appends rows, so the table is emptied first; otherwise rows from an earlier place
        ' or person would reach lsv1.
        ds.Tables("tblProgramms").Rows.Clear()
        If TypeOfVersion = TYPE_MDB Then
            ' Both codes have apostrophes doubled before being put into the quoted SQL literals.
            ' Rows come back ordered by install date, then program name.
            daProg.SelectCommand.CommandText = "select tblProgramms.*, tblSprProgramms.* from tblProgramms, tblSprProgramms where tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm and tblProgramms.fldKodPlace='" & Replace(KodPlace, "'", "''") & "' AND tblProgramms.fldKodPeople='" & Replace(KodPeople, "'", "''") & "' order by tblProgramms.fldDateSetup, tblSprProgramms.fldNameProg "
            daProg.Fill(ds, "tblProgramms")
        End If
        If TypeOfVersion = TYPE_MSSQL Then
            daSQLProg.SelectCommand.CommandText = "select tblProgramms.*, tblSprProgramms.* from tblProgramms, tblSprProgramms where tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm and tblProgramms.fldKodPlace='" & Replace(KodPlace, "'", "''") & "' AND tblProgramms.fldKodPeople='" & Replace(KodPeople, "'", "''") & "' order by tblProgramms.fldDateSetup, tblSprProgramms.fldNameProg "
            daSQLProg.Fill(ds, "tblProgramms")
        End If
        lsv1.View = View.Details

        For Each dtr In ds.Tables("tblProgramms").Rows
            arr(0) = dtr("fldDateSetup")
            arr(1) = dtr("fldNameProg")
            arr(2) = dtr("fldCorp")
            arr(3) = dtr("fldKey")
            If TypeOfVersion = TYPE_MDB Then
                ' Both joined tables have these column names; the MDB path reads them by
                ' table-qualified name, the SQL Server path by plain name.
                arr(4) = dtr("tblProgramms.fldNote")
                arr(5) = dtr("tblProgramms.fldChange")
                arr(6) = dtr("tblProgramms.fldUser")
                arr(7) = dtr("tblProgramms.fldOperator")
            End If
            If TypeOfVersion = TYPE_MSSQL Then
                arr(4) = dtr("fldNote")
                arr(5) = dtr("fldChange")
                arr(6) = dtr("fldUser")
                arr(7) = dtr("fldOperator")
            End If
            item = New ListViewItem(arr)
            ' The Tag holds the install record key fldKodProg; trv3 nodes copy it, and dele_P
            ' deletes by it.
            item.Tag = dtr("fldKodProg")
            lsv1.Items.Add(item)
        Next
        Dim trv_dst As MytreeNode
        Dim trv_cln As MytreeNode
        ' With no ProgTree nothing is copied, and the comparisons use whatever trv1 already holds.
        If Not ProgTree Is Nothing Then
            For Each trv_dst In ProgTree.Nodes
                trv_cln = trv_dst.Clone
                trv_cln.TrClone(trv_dst)
                trv1.Nodes.Add(trv_cln)
            Next
        End If
        Dim trv_cln1 As MytreeNode
        Dim trv_cln2 As MytreeNode

        ' Example: found "7-Zip" and "Notepad++", recorded "7-Zip" and "WinRAR"; the first pass
        ' puts Notepad++ into trv2, the second puts WinRAR into trv3.
        pr = False
        ' нет в магазине
        For Each trv_cln1 In trv1.Nodes
            ' First pass: each found node with no matching list name is copied, with its
            ' MytreeNode data, into trv2.
            pr = False
            For Each itm In lsv1.Items
                ' Names are compared in the form add_prog stores them, and the first match ends the search.
                If StoredName(itm.SubItems(1).Text) = StoredName(trv_cln1.Text) Then
                    pr = True
                    Exit For
                End If
            Next
            If Not pr Then
                trv_cln2 = trv_cln1.Clone
                trv_cln2.TrClone(trv_cln1)
                trv2.Nodes.Add(trv_cln2)
            End If
        Next
        ' нет в программе
        For Each itm In lsv1.Items
            ' Second pass: each list item with no matching found node becomes a trv3 node.
            pr = False
            For Each trv_cln2 In trv1.Nodes
                If StoredName(itm.SubItems(1).Text) = StoredName(trv_cln2.Text) Then
                    pr = True
                    Exit For
                End If
            Next
            If Not pr Then
                ' A plain TreeNode with the trimmed name and the record key, created checked so
                ' that dele_P deletes it unless it is unchecked first.
                Dim nd As New TreeNode(itm.SubItems(1).Text.Trim)
                nd.Tag = itm.Tag
                nd.Checked = True
                trv3.Nodes.Add(nd)
            End If
        Next
        ' st holds clones of the trv3 nodes and is what the "absent" event receives; dele_P later
        ' removes nodes from trv3 itself.
        Dim st As New TreeView
        Dim trd2 As TreeNode
        Dim trd3 As TreeNode
        For Each trd2 In trv3.Nodes
            trd3 = New TreeNode
            trd3 = trd2.Clone
            st.Nodes.Add(trd3)
        Next

        RaiseEvent SetPgr1(80)
        ' The "not found" report is raised only when its option is on and trv2 has nodes; the
        ' Boolean argument passes on whether they will also be added.
        If PProgNotFoundMag = True AndAlso trv2.GetNodeCount(False) > 0 Then
            If PProgNotFoundAdd = True Then
                RaiseEvent Say("00005", KodPlace, KodPeople, s_m, "Не найдены программы ", True, Nothing, Nothing, trv2, Nothing)
            Else
                RaiseEvent Say("00005", KodPlace, KodPeople, s_m, "Не найдены программы ", False, Nothing, Nothing, trv2, Nothing)
            End If
        End If
        ' The "no discrepancies" report is raised when both trees are empty, whatever the option
        ' flags are.
        If trv2.GetNodeCount(False) = 0 And _
        trv3.GetNodeCount(False) = 0 Then
            RaiseEvent Say("00011", KodPlace, KodPeople, s_m, "Расхождений по программам нет ", False, Nothing, Nothing, Nothing, Nothing)
        End If

        ' The "absent" report follows the same pattern, with the Boolean passing on whether
        ' deletion is enabled.
        If (PProgNotMag = True) AndAlso trv3.GetNodeCount(False) > 0 Then
            If PProgNotDelete = True Then
                RaiseEvent Say("00006", KodPlace, KodPeople, s_m, "Отсутствуют программы ", True, Nothing, Nothing, Nothing, st)
            Else
                RaiseEvent Say("00006", KodPlace, KodPeople, s_m, "Отсутствуют программы ", False, Nothing, Nothing, Nothing, st)
            End If
        End If

        ' Additions run before deletions, and add_prog appends new items to lsv1, which dele_P
        ' then searches by name.
        If PProgNotFoundAdd = True Then
            Call add_p(trv2, KodPlace, KodPeople, lsv1)
        End If
        RaiseEvent SetPgr1(90)

        If PProgNotDelete = True Then
            Call dele_P(trv3, lsv1)
        End If
    End Sub
    ''' <summary>
    ''' Saves the checked nodes of trv2 through add_prog, then removes the checked nodes from trv2.
    ''' If nothing is checked, neither step runs.
    ''' </summary>
    Private Sub add_p(ByRef trv2 As TreeView, ByVal KodPlace As String, ByVal KodPeople As String, ByRef lsv1 As ListView)
        Dim trv_cln As MytreeNode
        Dim Nod As TreeNode
        Dim nnd As TreeNode
        Dim reis As Boolean = False
        Dim del_nod As Boolean
        del_nod = False
        ' reis and del_nod are set together on the first checked node; after that the loop only
        ' keeps running to the end.
        For Each trv_cln In trv2.Nodes
            If trv_cln.Checked And reis = False Then
                reis = True
                del_nod = True
            End If
        Next
        ' add_prog unchecks a node whose rows could not be saved, so only saved nodes are removed
        ' below.
        If del_nod = True Then
            Call add_prog(trv2, KodPlace, KodPeople, lsv1)
        End If
        If del_nod = True Then
            ' del_nod can only be True when trv2 has at least one node, so Nodes(0) exists.
            ' NextNode is read before Remove so the walk continues past a removed node.
            nnd = trv2.Nodes(0)
            Do Until nnd Is Nothing
                Nod = nnd.NextNode
                If nnd.Checked = True Then
                    nnd.Remove()
                End If
                nnd = Nod
            Loop
        End If
    End Sub
    ''' <summary>
    ''' For each checked node, finds or creates the catalog entry and its vendor, inserts an install
    ''' row for KodPlace/KodPeople, and appends that row to lsv1. A failing node is reported and
    ''' unchecked, and the loop goes on with the next node.
    ''' </summary>
    Private Sub add_prog(ByRef trv As TreeView, ByVal KodPlace As String, ByVal KodPeople As String, ByRef lsv1 As ListView)
        Dim dpr As DataRow
        Dim cb1 As OleDbCommandBuilder
        Dim cb1sc As SqlCommandBuilder
        Dim cb2 As OleDbCommandBuilder
        Dim cb2sc As SqlCommandBuilder
        Dim conSC As SqlConnection
        Dim daCor1 As OleDb.OleDbDataAdapter = Nothing
        Dim daProg1 As OleDb.OleDbDataAdapter = Nothing
        Dim daCor1SC As SqlDataAdapter = Nothing
        Dim daProg1SC As SqlDataAdapter = Nothing
        Dim dsProg1 As DataSet = New DataSet
        If TypeOfVersion = TYPE_MDB Then
            '----------- tblSprProgramms
            Dim con1 As OleDbConnection = New OleDbConnection(S_Con)
            ' These selects match no rows and are used to load the table schema into dsProg1; the
            ' command builders derive write commands from them, and the select text is changed per
            ' node later.
            daCor1 = New OleDbDataAdapter("select * from tblSprProgramms where fldKodProgramm='' ", con1)
            cb1 = New OleDbCommandBuilder(daCor1)
            daCor1.Fill(dsProg1, "tblSprProgramms")
            '----------- tblProgramms
            daProg1 = New OleDbDataAdapter("select * from tblProgramms where fldKodProg='xxx' ", con1)
            cb2 = New OleDbCommandBuilder(daProg1)
            daProg1.Fill(dsProg1, "tblProgramms")
        End If
        If TypeOfVersion = TYPE_MSSQL Then
            conSC = New SqlConnection(S_Con1)
            '----------- tblSprProgramms
            daCor1SC = New SqlDataAdapter("select * from tblSprProgramms where fldKodProgramm='' ", conSC)
            cb1sc = New SqlCommandBuilder(daCor1SC)
            daCor1SC.Fill(dsProg1, "tblSprProgramms")
            '----------- tblProgramms
            daProg1SC = New SqlDataAdapter("select * from tblProgramms where fldKodProg='xxx' ", conSC)
            cb2sc = New SqlCommandBuilder(daProg1SC)
            daProg1SC.Fill(dsProg1, "tblProgramms")
        End If
        Dim dpr1 As DataRow
        ' KodProg, NameProg, KodCorp and KeyL are overwritten for every node before use; KodCorp
        ' holds a vendor name, while KodCorpP holds the vendor code.
        Dim KodProg As String = "xxx"
        Dim KodCorp As String
        Dim NameProg As String
        Dim item As ListViewItem
        Dim KeyL As String
        Dim arr(7) As String
        NameProg = EmptyString
        KodCorp = EmptyString
        KeyL = EmptyString
        Dim NameP As String
        Dim trv_cln As MytreeNode
        Dim KodCorpP As String
        For Each trv_cln In trv.Nodes
            If trv_cln.Checked Then
                Try
                    Try
                        ' dsProg1 is emptied per node so the catalog lookup below sees only rows
                        ' for this node's name.
                        dsProg1.Clear()
                    Catch ex As Exception
                    End Try
                    ' The name is trimmed, apostrophes become spaces, and it is cut to 150
                    ' characters. "O'Reilly Tool" becomes "O Reilly Tool", so it can be put into
                    ' the SQL literal without escaping and the same form is stored and looked up
                    ' again.
                    NameP = trv_cln.NameProg.Trim
                    NameP = NameP.Replace("'", " ")
                    If NameP.Length > 150 Then
                        NameP = NameP.Substring(0, 150)
                    End If
                    If TypeOfVersion = TYPE_MDB Then
                        daCor1.SelectCommand.CommandText = "select * from tblSprProgramms where fldNameProg='" & NameP & "' "
                        daCor1.Fill(dsProg1, "tblSprProgramms")
                    End If
                    If TypeOfVersion = TYPE_MSSQL Then
                        daCor1SC.SelectCommand.CommandText = "select * from tblSprProgramms where fldNameProg='" & NameP & "' "
                        daCor1SC.Fill(dsProg1, "tblSprProgramms")
                    End If
                    '---------------------------------------------------- tblSprProgramms
                    If dsProg1.Tables("tblSprProgramms").Rows.Count > 0 Then
                        '----------------------------------------------------
                        KodProg = dsProg1.Tables("tblSprProgramms").Rows(0).Item("fldKodProgramm")
                        ' On a catalog hit, the first matching row supplies code, name and key,
                        ' and the vendor name is read from tblSprCorp through the row's
                        ' fldKodCorp.
                        NameProg = dsProg1.Tables("tblSprProgramms").Rows(0).Item("fldNameProg")
                        KodCorp = tblCommand1("SELECT fldName FROM tblSprCorp WHERE fldKodCorp='" & Replace(CStr(dsProg1.Tables("tblSprProgramms").Rows(0).Item("fldKodCorp")), "'", "''") & "' ")
                        KeyL = dsProg1.Tables("tblSprProgramms").Rows(0).Item("fldKey")
                    Else

                        ' Find-or-create for the vendor named by the node, in the shared ds table
                        ' that is emptied first so the row count reflects only this lookup.
                        ds.Tables("tblSprCorp").Rows.Clear()
                        If TypeOfVersion = TYPE_MDB Then
                            daDev1.SelectCommand.CommandText = "select * from tblSprCorp where fldName='" & Replace(trv_cln.Corp, "'", "''") & "' "
                            daDev1.Fill(ds, "tblSprCorp")
                        End If
                        If TypeOfVersion = TYPE_MSSQL Then
                            daSQLDev1.SelectCommand.CommandText = "select * from tblSprCorp where fldName='" & Replace(trv_cln.Corp, "'", "''") & "' "
                            daSQLDev1.Fill(ds, "tblSprCorp")
                        End If
                        If ds.Tables("tblSprCorp").Rows.Count > 0 Then
                            KodCorpP = ds.Tables("tblSprCorp").Rows(0).Item("fldKodCorp")
                            KodCorp = ds.Tables("tblSprCorp").Rows(0).Item("fldName")
                        Else

                            ' No vendor with this name exists, so a new tblSprCorp row is built,
                            ' saved through the shared daDev1 or daSQLDev1 adapter, and its code
                            ' and name are kept.
                            ds.Tables("tblSprCorp").Rows.Clear()
                            dpr = ds.Tables("tblSprCorp").NewRow
                            add_tmp(dpr, "fldKodCorp")
                            dpr.Item("fldOperator") = user_fio
                            dpr.Item("fldName") = trv_cln.Corp
                            dpr.Item("fldNote") = EmptyString
                            dpr.Item("fldWWW") = " "
                            test_key("tblSprCorp", "fldKodCorp", dpr("fldKodCorp"), dpr)
                            add_Row(ds, dpr, "tblSprCorp", "fldKodCorp")
                            If TypeOfVersion = TYPE_MDB Then
                                update_table(ds, daDev1, "tblSprCorp", "fldKodCorp", dpr, True, 1)
                            End If
                            If TypeOfVersion = TYPE_MSSQL Then
                                update_table(ds, daSQLDev1, "tblSprCorp", "fldKodCorp", dpr, 1)
                            End If
                            KodCorpP = dpr("fldKodCorp")
                            KodCorp = dpr("fldName")
                        End If

                        Try
                            dsProg1.Clear()
                        Catch ex As Exception
                        End Try
                        ' The cleared table holds only the new catalog row when it is added and
                        ' saved.
                        dpr = dsProg1.Tables("tblSprProgramms").NewRow

                        add_tmp(dpr, "fldKodProgramm")
                        dpr.Item("fldNameProg") = NameP
                        dpr.Item("fldNote") = trv_cln.NoteProg
                        dpr.Item("fldCorp") = EmptyString
                        dpr.Item("fldKey") = trv_cln.Key
                        dpr.Item("fldNameL") = EmptyString
                        dpr.Item("fldKodCorp") = KodCorpP
                        ' The program type is the first tblTypeProgram row by name, and the
                        ' license code is the "xxx" literal.
                        dpr.Item("fldKodTypeProgram") = tblCommand1("select top 1 fldKodTypeProgram from tblTypeProgram order by fldName")
                        dpr.Item("fldKodLicense") = "xxx"

                        add_Row(dsProg1, dpr, "tblSprProgramms", "fldKodProgramm")
                        If TypeOfVersion = TYPE_MDB Then
                            update_table(dsProg1, daCor1, "tblSprProgramms", "fldKodProgramm", dpr, True, 1)
                        End If
                        If TypeOfVersion = TYPE_MSSQL Then
                            update_table(dsProg1, daCor1SC, "tblSprProgramms", "fldKodProgramm", dpr, 1)
                        End If
                        ' Code, name and key are read back from the saved row and used for the
                        ' install row and the list item.
                        KodProg = dpr("fldKodProgramm")
                        NameProg = dpr("fldNameProg")
                        KeyL = dpr("fldKey")
                        '-------------------------------------------------- tblProgramms
                        '----------------------------------------------------
                    End If
                    Try
                        dsProg1.Clear()
                    Catch ex As Exception
                    End Try
                    ' Whether the catalog row was found or created, one tblProgramms row is always
                    ' inserted for this place and person.
                    dpr1 = dsProg1.Tables("tblProgramms").NewRow

                    add_tmp(dpr1, "fldKodProg")
                    Dim DateU As Date
                    Try
                        ' An install date that CDate cannot parse falls back to today's date.
                        DateU = CDate(trv_cln.DateSetup)
                    Catch ex As Exception
                        DateU = Today
                    End Try
                    dpr1.Item("fldDateSetup") = DateU
                    dpr1.Item("fldNote") = EmptyString
                    dpr1.Item("fldKodPlace") = KodPlace
                    dpr1.Item("fldKodPeople") = KodPeople
                    dpr1.Item("fldKodProgramm") = KodProg
                    dpr1.Item("fldBillDate") = EmptyString
                    dpr1.Item("fldInvNom") = EmptyString
                    dpr1.Item("fldBillNom") = EmptyString
                    ' The supplier is the first tblSprSupplier row by name; prices and rate are
                    ' zero, and the responsible-person code is "xxx".
                    dpr1.Item("fldKodSupplier") = tblCommand1("SELECT top 1 fldKodSupplier FROM tblSprSupplier ORDER BY fldName")
                    dpr1.Item("fldPrice") = 0
                    dpr1.Item("fldPrice1") = 0
                    dpr1.Item("fldCourseU") = 0
                    dpr1.Item("fldPriceU") = 0
                    dpr1.Item("fldKodMol") = "xxx"

                    add_Row(dsProg1, dpr1, "tblProgramms", "fldKodProg")

                    If TypeOfVersion = TYPE_MDB Then
                        update_table(dsProg1, daProg1, "tblProgramms", "fldKodProg", dpr1, True, 1)
                    End If
                    If TypeOfVersion = TYPE_MSSQL Then
                        update_table(dsProg1, daProg1SC, "tblProgramms", "fldKodProg", dpr1, 1)
                    End If
                    ' The new list item is built from the saved install row and the catalog
                    ' values, in the same column order compare_prog1 uses, with the new record key
                    ' as its Tag.
                    arr(0) = dpr1("fldDateSetup")
                    arr(1) = NameProg
                    arr(2) = KodCorp
                    arr(3) = KeyL
                    arr(4) = dpr1("fldNote")
                    arr(5) = dpr1("fldChange")
                    arr(6) = dpr1("fldUser")
                    arr(7) = dpr1("fldOperator")
                    item = New ListViewItem(arr)
                    item.Tag = dpr1("fldKodProg")
                    lsv1.Items.Add(item)
                Catch ex As System.Threading.ThreadAbortException
                    ' Closing the form aborts the import; that is no error.
                Catch ex As Exception
                    ' Unchecking makes add_p keep this node in trv2, and the message names the
                    ' program and the error.
                    trv_cln.Checked = False
                    MsgBox(trv_cln.NameProg & ": " & ex.Message, MsgBoxStyle.Critical, "Внимание ...")
                End Try
            End If
        Next
    End Sub
    ''' <summary>
    ''' For each checked trv3 node, passes its record key to setMagazineDele, deletes that
    ''' tblProgramms row, and removes one matching item from lsv1; then it removes the checked nodes
    ''' from trv3.
    ''' </summary>
    Private Sub dele_P(ByRef trv3 As TreeView, ByRef lsv1 As ListView)
        Dim p As TreeNode
        Dim del_nod As Boolean
        Dim itm As ListViewItem
        Dim r3 As Boolean = False
        del_nod = False
        ' r3 and del_nod are both set on the first checked node, so every checked node, including
        ' the first, is deleted.
        For Each p In trv3.Nodes
            If p.Checked = True Then
                ' ---------------- удаление из журнала
                If r3 = False Then
                    r3 = True
                    del_nod = True
                End If
                If del_nod = True Then
                    setMagazineDele("tblProgramms", Nothing, p.Tag)
                    ' The record key from the node Tag is quoted with apostrophes doubled.
                    tblCommand("delete FROM tblProgramms WHERE fldKodProg='" & CStr(p.Tag).Replace("'", "''") & "' ")
                    ' The list item is matched by trimmed name, not by key, and only the first
                    ' match is removed.
                    For Each itm In lsv1.Items
                        If itm.SubItems(1).Text.Trim = p.Text.Trim Then
                            itm.Remove()
                            Exit For
                        End If
                    Next
                End If

            End If
        Next
        If del_nod = True Then
            Dim nd, dnd As TreeNode
            ' del_nod True means trv3 had a checked node, so Nodes(0) exists; NextNode is read
            ' before Remove to keep walking.
            nd = trv3.Nodes(0)
            Do Until nd Is Nothing
                dnd = nd.NextNode
                If nd.Checked = True Then
                    nd.Remove()
                End If
                nd = dnd
            Loop
        End If
    End Sub
#End Region
#Region " Functions, Subs "

    ''' <summary>
    ''' Closing sets End_Import and, if an import thread exists, aborts it; add_prog catches the
    ''' resulting ThreadAbortException without a message.
    ''' </summary>
    Private Sub frmImportMag_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        End_Import = True
        If ThreadImport IsNot Nothing Then
            ThreadImport.Abort()
        End If

    End Sub
    ''' <summary>
    ''' Only sets End_Import and disables the button; unlike closing, it does not abort the thread.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        End_Import = True
        Button2.Enabled = False
    End Sub
    ''' <summary>
    ''' Opens frmSprPeopleNew for the place or person of the selected import-log entry, found
    ''' through the entry's Tag key.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If lsv1.SelectedItems.Count > 0 Then

            ' The shared table is emptied so Rows(0) below is the selected entry and not a row
            ' left from an earlier lookup.
            ds.Tables("tblImportMag").Rows.Clear()
            If TypeOfVersion = TYPE_MDB Then
                da.SelectCommand.CommandText = "select * from tblImportMag where fldKodImportMag='" & Convert.ToString(lsv1.SelectedItems(0).Tag).Replace("'", "''") & "' "
                da.Fill(ds, "tblImportMag")
            End If
            If TypeOfVersion = TYPE_MSSQL Then
                daSQL.SelectCommand.CommandText = "select * from tblImportMag where fldKodImportMag='" & Convert.ToString(lsv1.SelectedItems(0).Tag).Replace("'", "''") & "' "
                daSQL.Fill(ds, "tblImportMag")
            End If
            If ds.Tables("tblImportMag").Rows.Count > 0 Then
                Dim r As DataRow = ds.Tables("tblImportMag").Rows(0)
                ' "xxx" is treated as no code: a place code wins over a person code, and with
                ' neither set the user is told there is no data. The Public* flags and
                ' strKodDevice are set before the dialog is shown.
                If r("fldKodPlace") <> "xxx" Then
                    strKodPlace = r("fldKodPlace")
                    PublicEnablePeople = False
                    PublicEnablePlace = True
                    PublicEnableDepot = False
                    PublicEnableTree = False
                    PublicEnableDevice = False
                    strKodDevice = "xxx"
                    Dim fspl As New frmSprPeopleNew
                    fspl.ShowDialog(Me)
                ElseIf r("fldKodPeople") <> "xxx" Then
                    strKodPeople = r("fldKodPeople")
                    PublicEnablePeople = True
                    PublicEnablePlace = False
                    PublicEnableDepot = False
                    PublicEnableTree = False
                    PublicEnableDevice = False
                    strKodDevice = "xxx"
                    Dim fspeo As New frmSprPeopleNew
                    fspeo.ShowDialog(Me)
                Else
                    MsgBox("Данных нет.", MsgBoxStyle.Information, "Внимание ...")
                End If
            Else
                MsgBox("Данных нет.", MsgBoxStyle.Information, "Внимание ...")
            End If

        End If
    End Sub
#End Region
End Class
