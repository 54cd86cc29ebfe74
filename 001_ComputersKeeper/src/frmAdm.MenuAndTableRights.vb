' Manages a group's rights in two tree views: trv3 lists the menu items granted to the group, and
' trv5 lists the tables granted to it, each with four checkable rights (view, correct, add and
' delete data) as child nodes. Every database step branches on TypeOfVersion: "0" uses OleDb over
' S_Con and "1" uses SqlClient over S_Con1. Each path fills a DataSet through an adapter that has
' a command builder attached, and update_table later writes the changes through that adapter.
' Inserts build a new row, pass it through add_tmp, test_key, add_Row1 and update_table in that
' order, and only then add a matching node whose Tag holds the new key. The group key comes from
' the node selected in trv1, or from that node's parent when a child is selected, and trv4
' supplies the tables that can be granted.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmAdm
    Inherits parent

    ''' <summary>
    ''' Grants menu item itm to group kodgr unless trv3 already shows a node with the same text. The
    ''' row is written to tblGrMenu first, and the tree node is added only afterwards, with its Tag
    ''' set to the new key so that dele and Button2_Click can find the row later.
    ''' </summary>
    Private Sub add_1(ByVal itm As TreeNode, ByVal kodgr As String)
        Dim node As TreeNode
        Dim ex As Boolean = False
        ' Duplicates are detected by display text only, not by key, so two items with equal text
        ' cannot both be granted.
        For Each node In trv3.Nodes
            If node.Text = itm.Text Then ex = True : Exit For
        Next
        If ex = False Then
            Dim da As OleDbDataAdapter
            Dim cb As OleDbCommandBuilder
            Dim sda As SqlDataAdapter
            Dim scb As SqlCommandBuilder
            Dim ds As DataSet = New DataSet
            Dim con As OleDbConnection
            Dim scon As SqlConnection
            da = Nothing
            sda = Nothing
            ' TypeOfVersion must be "0" or "1", because ds.Tables(0) below exists only after one
            ' of these Fill calls.
            If TypeOfVersion = "0" Then
                con = New OleDbConnection(S_Con)
                da = New OleDbDataAdapter("select * from tblGrMenu ", con)
                ' The command builder is kept for its effect on the adapter. It generates the
                ' insert, update and delete commands from the select statement when the adapter
                ' writes changes, which is what lets update_table save dr1.
                cb = New OleDbCommandBuilder(da)
                With da
                    ' The select is narrowed to one fixed key value, so Fill gives ds a table with
                    ' the columns of tblGrMenu for NewRow below.
                    .SelectCommand.CommandText = " select * from tblGrMenu " & _
                        "where fldKodGrMenu='xxxxxxxxxx' "
                    .Fill(ds)
                End With
            End If
            If TypeOfVersion = "1" Then
                scon = New SqlConnection(S_Con1)
                sda = New SqlDataAdapter("select * from tblGrMenu ", scon)
                scb = New SqlCommandBuilder(sda)
                With sda
                    .SelectCommand.CommandText = " select * from tblGrMenu " & _
                        "where fldKodGrMenu='xxxxxxxxxx' "
                    ' The OleDb path fills the default table name while this one names it
                    ' tblGrMenu. The code after this point reads ds.Tables(0), which works for
                    ' both.
                    .Fill(ds, "tblGrMenu")
                End With
            End If

            ' The key column is handed to add_tmp before any other field is set. Its value is then
            ' read by test_key, stored in ds by add_Row1, saved by update_table and finally copied
            ' into the node's Tag.
            Dim dr1 As DataRow = ds.Tables(0).NewRow
            add_tmp(dr1, "fldKodGrMenu")
            dr1("fldKodGr") = kodgr
            dr1("fldItemName") = itm.Text
            dr1("fldItemE") = True
            test_key("tblGrMenu", "fldKodGrMenu", dr1("fldKodGrMenu"), dr1)
            add_Row1(ds, dr1, 0, "fldKodGrMenu")
            ' The OleDb overload of update_table takes an extra False argument that the SqlClient
            ' call does not pass.
            If TypeOfVersion = "0" Then
                update_table(ds, da, "tblGrMenu", "fldKodGrMenu", dr1, False, 1)
            End If

            If TypeOfVersion = "1" Then
                update_table(ds, sda, "tblGrMenu", "fldKodGrMenu", dr1, 1)
            End If

            ' Image index 0 marks a top-level grant node, and it starts checked to match fldItemE
            ' = True.
            Dim t As TreeNode = New TreeNode(itm.Text, 0, 0)
            t.Tag = dr1("fldKodGrMenu")
            t.Checked = True
            trv3.Nodes.Add(t)
        End If
    End Sub

    'показ списка таблиц выделеной группы + принадлежности этих таблиц группе
    Private Sub show_tables(ByVal kod As String)
        ' With no group selected in trv1, nothing is cleared or loaded, so trv5 keeps its previous
        ' contents.
        If trv1.SelectedNode IsNot Nothing Then
            trv5.Nodes.Clear()

            Dim da As OleDbDataAdapter
            Dim cb As OleDbCommandBuilder
            Dim sda As SqlDataAdapter
            Dim scb As SqlCommandBuilder
            Dim ds As DataSet = New DataSet
            Dim con As OleDbConnection
            Dim scon As SqlConnection

            da = Nothing : sda = Nothing

            If TypeOfVersion = "0" Then
                con = New OleDbConnection(S_Con)
                da = New OleDbDataAdapter("select * from tblGrTables ", con)
                cb = New OleDbCommandBuilder(da)
                With da
                    .SelectCommand.CommandText = " select tblGrTables.* from " & _
                        "tblGrTables where tblGrTables.fldKodGr=?  "
                    ' OleDb binds parameters by position to the ? marker, so the name @kod is
                    ' ignored here. A Nothing kod is sent as an empty string.
                    .SelectCommand.Parameters.AddWithValue("@kod", If(kod, ""))
                    .Fill(ds)
                End With
            End If

            If TypeOfVersion = "1" Then
                scon = New SqlConnection(S_Con1)
                sda = New SqlDataAdapter("select * from tblGrTables ", scon)
                scb = New SqlCommandBuilder(sda)
                With sda
                    .SelectCommand.CommandText = " select tblGrTables.* from " & _
                        "tblGrTables where tblGrTables.fldKodGr=@kod  "
                    ' SqlClient binds by name, so this parameter must stay called @kod to match
                    ' the query text.
                    .SelectCommand.Parameters.AddWithValue("@kod", If(kod, ""))
                    .Fill(ds, "tblGrTables")
                End With
            End If

            ' Each row becomes a top node whose text is the set_NTable display name, a hyphen, and
            ' the stored table name, for example "??? - tblX" when the name is not in
            ' Arr_TableInfo. add_2 and Button5_Click compare full node texts against these nodes.
            For Each dr4 In ds.Tables(0).Rows
                t4 = New TreeNode(set_NTable(Trim(CType(dr4("fldItemName"), String))) & _
                    " - " & Trim(CType(dr4("fldItemName"), String)), 0, 0)
                t4.Tag = dr4("fldKodGrTables")
                t4.Checked = dr4("fldItemE")

                Dim t4_1 As TreeNode


                ' The four child nodes carry fldItemRead, fldItemMod, fldItemAdd and fldItemDel.
                ' Their Tags "0" to "3" and image indexes 1 to 4 identify the right, and add_2 and
                ' Button5_Click build the same four children in the same order.
                t4_1 = New TreeNode("Просмотр данных", 1, 1)
                t4_1.Checked = CType(dr4("fldItemRead"), Boolean)
                t4_1.Tag = "0"
                t4.Nodes.Add(t4_1)

                t4_1 = New TreeNode("Корректировка данных", 2, 2)
                t4_1.Checked = CType(dr4("fldItemMod"), Boolean)
                t4_1.Tag = "1"
                t4.Nodes.Add(t4_1)

                t4_1 = New TreeNode("Добавление данных", 3, 3)
                t4_1.Checked = CType(dr4("fldItemAdd"), Boolean)
                t4_1.Tag = "2"
                t4.Nodes.Add(t4_1)

                t4_1 = New TreeNode("Удаление данных", 4, 4)
                t4_1.Checked = CType(dr4("fldItemDel"), Boolean)
                t4_1.Tag = "3"
                t4.Nodes.Add(t4_1)

                trv5.Nodes.Add(t4)
            Next

        End If
    End Sub

    ''' <summary>
    ''' Looks up a display name in the first column of Arr_TableInfo, which is read in blocks of
    ''' three rows: row i holds a table name and row i+1 its display name. For example, if nt equals
    ''' Arr_TableInfo(3,0), the result is Arr_TableInfo(4,0). The scan stops at the first empty name
    ''' at a block start and returns "???". A Nothing entry also stops it, because VB string
    ''' comparison treats Nothing as "", and such an entry must exist before the array ends.
    ''' </summary>
    Public Function set_NTable(ByVal nt As String) As String
        Dim i As Integer = 0
        Do While Arr_TableInfo(i, 0) <> ""
            If Arr_TableInfo(i, 0) = nt Then Return Arr_TableInfo(i + 1, 0)
            i += 3
        Loop
        Return "???"
    End Function

    ''' <summary>
    ''' Grants table itm to group kodgr with all four rights on, unless trv5 already has a node with
    ''' the same text. It is the table counterpart of add_1: tblGrTables is written before the node
    ''' and its four rights children are added.
    ''' </summary>
    Private Sub add_2(ByVal itm As TreeNode, ByVal kodgr As String)
        Dim node As TreeNode
        Dim ex As Boolean = False
        For Each node In trv5.Nodes
            If node.Text = itm.Text Then ex = True : Exit For
        Next
        If ex = False Then
            Dim da As OleDbDataAdapter
            Dim cb As OleDbCommandBuilder
            Dim sda As SqlDataAdapter
            Dim scb As SqlCommandBuilder
            Dim ds As DataSet = New DataSet
            Dim con As OleDbConnection
            Dim scon As SqlConnection
            da = Nothing
            sda = Nothing
            If TypeOfVersion = "0" Then
                con = New OleDbConnection(S_Con)
                da = New OleDbDataAdapter("select * from tblGrTables ", con)
                cb = New OleDbCommandBuilder(da)
                With da
                    .SelectCommand.CommandText = " select * from tblGrTables " & _
                        "where fldKodGrTables='xxxxxxxxxx' "
                    .Fill(ds)
                End With
            End If
            If TypeOfVersion = "1" Then
                scon = New SqlConnection(S_Con1)
                sda = New SqlDataAdapter("select * from tblGrTables ", scon)
                scb = New SqlCommandBuilder(sda)

                With sda
                    .SelectCommand.CommandText = " select * from tblGrTables " & _
                        "where fldKodGrTables='xxxxxxxxxx' "
                    .Fill(ds, "tblGrTables")
                End With
            End If

            Dim dr1 As DataRow = ds.Tables(0).NewRow
            add_tmp(dr1, "fldKodGrTables")
            dr1("fldKodGr") = kodgr
            ' Only the text after the first hyphen is stored, so "Clients - tblX" gives "tblX".
            ' Text without a hyphen is kept whole, because IndexOf returns -1 and the substring
            ' then starts at 0.
            dr1("fldItemName") = itm.Text.Substring(itm.Text.IndexOf("-") + 1).Trim
            dr1("fldItemE") = True
            ' All four rights start as True, matching the checked children built below.
            dr1("fldItemRead") = True
            dr1("fldItemDel") = True
            dr1("fldItemAdd") = True
            dr1("fldItemMod") = True
            test_key("tblGrTables", "fldKodGrTables", dr1("fldKodGrTables"), dr1)
            add_Row1(ds, dr1, 0, "fldKodGrTables")
            If TypeOfVersion = "0" Then
                update_table(ds, da, "tblGrTables", "fldKodGrTables", dr1, False, 1)
            End If

            If TypeOfVersion = "1" Then
                update_table(ds, sda, "tblGrTables", "fldKodGrTables", dr1, 1)
            End If

            ' The node keeps the full text of itm, so later duplicate checks against trv5 compare
            ' texts in the same format.
            Dim t As TreeNode = New TreeNode(itm.Text, 0, 0)
            t.Tag = dr1("fldKodGrTables")
            t.Checked = True


            Dim t1 As TreeNode
            t1 = New TreeNode("Просмотр данных", 1, 1)
            t1.Checked = True
            t1.Tag = "0"
            t.Nodes.Add(t1)

            t1 = New TreeNode("Корректировка данных", 2, 2)
            t1.Checked = True
            t1.Tag = "1"
            t.Nodes.Add(t1)

            t1 = New TreeNode("Добавление данных", 3, 3)
            t1.Checked = True
            t1.Tag = "2"
            t.Nodes.Add(t1)

            t1 = New TreeNode("Удаление данных", 4, 4)
            t1.Checked = True
            t1.Tag = "3"
            t.Nodes.Add(t1)

            trv5.Nodes.Add(t)
        End If
    End Sub


#Region "onClick"

    ''' <summary>
    ''' Revokes the selected menu item. The row is deleted through dele while trv3.SelectedNode
    ''' still points at it, and only then is the node removed, since removing it first would change
    ''' SelectedNode.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button1.Click
        If trv3.SelectedNode IsNot Nothing Then
            Me.Cursor = Cursors.WaitCursor
            dele(trv3.SelectedNode)
            trv3.SelectedNode.Remove()
            Me.Cursor = Cursors.Default
        Else
            MsgBox("Вы не выбрали пункт меню.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub

    ''' <summary>
    ''' Revokes every menu item shown in trv3 by deleting each node's row by its Tag key, then
    ''' empties the tree.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button2.Click

        Me.Cursor = Cursors.WaitCursor

        ' cmd is typed Object so that one late-bound variable can hold either an OleDbCommand or a
        ' SqlCommand. The delete text set here is replaced inside the loop before each execution.
        Dim cmd As Object = Nothing

        If TypeOfVersion = "0" Then
            cmd = New OleDbCommand("delete from tblGrMenu where fldKodGrMenu='xxx' ", _
                                    New OleDbConnection(S_Con))
        End If
        If TypeOfVersion = "1" Then
            cmd = New SqlCommand("delete from tblGrMenu where fldKodGrMenu='xxx' ", _
                                 New SqlConnection(S_Con1))
        End If

        Dim t As TreeNode

        Try
        For Each t In trv3.Nodes
            If TypeOfVersion = "0" Then
                ' The parameter marker must match the provider: OleDb needs the positional ? and
                ' SqlClient the named @kod.
                cmd.CommandText = "delete from tblGrMenu where fldKodGrMenu=? "
            Else
                cmd.CommandText = "delete from tblGrMenu where fldKodGrMenu=@kod "
            End If
            cmd.Parameters.Clear()
            ' Concatenating with "" turns a Nothing Tag into an empty string rather than a null
            ' parameter value.
            cmd.Parameters.AddWithValue("@kod", "" & t.Tag)

            ' The connection is opened once and reused for every node; it is closed after the loop.
            If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
            ' One delete runs per node, and a key with no matching row deletes nothing without
            ' raising an error.
            cmd.ExecuteNonQuery()
        Next
        Finally
            ' The Finally block releases the connection and command even when a delete throws. In
            ' that case trv3 is not cleared, because the exception leaves the method first.
            If cmd IsNot Nothing Then cmd.Connection.Dispose() : cmd.Dispose()
        End Try

        trv3.Nodes.Clear()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Deletes the tblGrMenu row whose key equals t.Tag by loading it, marking it deleted and
    ''' handing it to update_table. Only the first loaded row is deleted, and nothing is written
    ''' when no row matches.
    ''' </summary>
    Private Sub dele(ByRef t As TreeNode)
        Dim da As OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim sda As SqlDataAdapter
        Dim scb As SqlCommandBuilder
        Dim ds As DataSet = New DataSet
        Dim con As OleDbConnection
        Dim scon As SqlConnection
        da = Nothing : sda = Nothing

        If TypeOfVersion = "0" Then
            con = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select * from tblGrMenu ", con)
            cb = New OleDbCommandBuilder(da)
            With da
                .SelectCommand.CommandText = " select * from tblGrMenu where " & _
                    "fldKodGrMenu=? "
                .SelectCommand.Parameters.AddWithValue("@kod", "" & t.Tag)
                .Fill(ds)
            End With
        End If

        If TypeOfVersion = "1" Then
            scon = New SqlConnection(S_Con1)
            sda = New SqlDataAdapter("select * from tblGrMenu ", scon)
            scb = New SqlCommandBuilder(sda)
            With sda
                .SelectCommand.CommandText = " select * from tblGrMenu where " & _
                    "fldKodGrMenu=@kod "
                .SelectCommand.Parameters.AddWithValue("@kod", "" & t.Tag)
                .Fill(ds, "tblGrMenu")
            End With
        End If

        ' An empty result means the key has no row, so no update is attempted.
        If ds.Tables(0).Rows.Count > 0 Then
            Dim dr2 As DataRow = ds.Tables(0).Rows(0)
            dr2.Delete()
            If TypeOfVersion = "0" Then
                update_table(ds, da, "tblGrMenu", "fldKodGrMenu", dr2, False, 1)
            End If
            If TypeOfVersion = "1" Then
                update_table(ds, sda, "tblGrMenu", "fldKodGrMenu", dr2, 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the table selected in trv4 to the group selected in trv1. A selected child in trv1
    ''' takes its group key from its parent's Tag, while a top node uses its own Tag. With no
    ''' selection in trv1, nothing is added and no message is shown.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button6.Click

        If trv4.SelectedNode IsNot Nothing Then
            Me.Cursor = Cursors.WaitCursor
            If trv1.SelectedNode IsNot Nothing Then
                If trv1.SelectedNode.Parent IsNot Nothing Then
                    add_2(trv4.SelectedNode, trv1.SelectedNode.Parent.Tag)
                Else
                    add_2(trv4.SelectedNode, trv1.SelectedNode.Tag)
                End If
            End If
            Me.Cursor = Cursors.Default
        Else
            MsgBox("Вы не выбрали таблицу.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub

    ''' <summary>
    ''' Adds every top-level table of trv4 to the selected group. For each node it repeats the steps
    ''' of add_2, with the group key chosen as in Button6_Click. Tables already in trv5, judged by
    ''' text, are skipped, and no table is added when trv1 has no selection.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button5.Click
        Me.Cursor = Cursors.WaitCursor
        Dim t As TreeNode
        For Each t In trv4.Nodes
            If trv1.SelectedNode IsNot Nothing Then
                If trv1.SelectedNode.Parent IsNot Nothing Then
                    ' p_tag is read from the parent, so a selected child in trv1 grants the table
                    ' to its group.
                    Dim node As TreeNode , p_tag As String = trv1.SelectedNode.Parent.Tag, ex As Boolean = False
                    For Each node In trv5.Nodes
                        If node.Text = t.Text Then ex = True : Exit For
                    Next
                    If ex = False Then
                        Dim da As OleDbDataAdapter
                        Dim cb As OleDbCommandBuilder
                        Dim sda As SqlDataAdapter
                        Dim scb As SqlCommandBuilder
                        Dim ds As DataSet = New DataSet
                        Dim con As OleDbConnection
                        Dim scon As SqlConnection
                        da = Nothing
                        sda = Nothing
                        If TypeOfVersion = "0" Then
                            con = New OleDbConnection(S_Con)
                            da = New OleDbDataAdapter("select * from tblGrTables ", con)
                            cb = New OleDbCommandBuilder(da)

                            With da
                                .SelectCommand.CommandText = " select * from tblGrTables " & _
                                    "where fldKodGrTables='xxxxxxxxxx' "
                                .Fill(ds)
                            End With
                        End If

                        If TypeOfVersion = "1" Then
                            scon = New SqlConnection(S_Con1)
                            sda = New SqlDataAdapter("select * from tblGrTables ", scon)
                            scb = New SqlCommandBuilder(sda)
                            With sda
                                .SelectCommand.CommandText = " select * from tblGrTables where fldKodGrTables='xxxxxxxxxx' "
                                .Fill(ds, "tblGrTables")
                            End With
                        End If

                        Dim dr1 As DataRow = ds.Tables(0).NewRow
                        add_tmp(dr1, "fldKodGrTables")
                        dr1("fldKodGr") = p_tag
                        dr1("fldItemName") = t.Text.Substring(t.Text.IndexOf("-") + 1).Trim
                        dr1("fldItemE") = True
                        dr1("fldItemRead") = True
                        dr1("fldItemDel") = True
                        dr1("fldItemAdd") = True
                        dr1("fldItemMod") = True
                        test_key("tblGrTables", "fldKodGrTables", dr1("fldKodGrTables"), dr1)
                        add_Row1(ds, dr1, 0, "fldKodGrTables")
                        If TypeOfVersion = "0" Then
                            update_table(ds, da, "tblGrTables", "fldKodGrTables", dr1, False, 1)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(ds, sda, "tblGrTables", "fldKodGrTables", dr1, 1)
                        End If

                        Dim t1 As TreeNode = New TreeNode(t.Text, 0, 0)
                        t1.Tag = dr1("fldKodGrTables")
                        t1.Checked = True

                        Dim t2 As TreeNode
                        t2 = New TreeNode("Просмотр данных", 1, 1)
                        t2.Checked = True
                        t2.Tag = "0"
                        t1.Nodes.Add(t2)
                        t2 = New TreeNode("Корректировка данных", 2, 2)
                        t2.Checked = True
                        t2.Tag = "1"
                        t1.Nodes.Add(t2)
                        t2 = New TreeNode("Добавление данных", 3, 3)
                        t2.Checked = True
                        t2.Tag = "2"
                        t1.Nodes.Add(t2)
                        t2 = New TreeNode("Удаление данных", 4, 4)
                        t2.Checked = True
                        t2.Tag = "3"
                        t1.Nodes.Add(t2)
                        trv5.Nodes.Add(t1)
                        ' Clearing t1 drops only the local reference; the node stays in trv5.
                        t1 = Nothing
                    End If
                Else
                    ' A selected top node in trv1 is itself the group, so its own Tag is the key.
                    Dim node As TreeNode, p_tag As String = trv1.SelectedNode.Tag, ex As Boolean = False
                    For Each node In trv5.Nodes
                        If node.Text = t.Text Then ex = True : Exit For
                    Next
                    If ex = False Then
                        Dim da As OleDbDataAdapter
                        Dim cb As OleDbCommandBuilder
                        Dim sda As SqlDataAdapter
                        Dim scb As SqlCommandBuilder
                        Dim ds As DataSet = New DataSet
                        Dim con As OleDbConnection
                        Dim scon As SqlConnection
                        da = Nothing
                        sda = Nothing
                        If TypeOfVersion = "0" Then
                            con = New OleDbConnection(S_Con)
                            da = New OleDbDataAdapter("select * from tblGrTables ", con)
                            cb = New OleDbCommandBuilder(da)

                            With da
                                .SelectCommand.CommandText = " select * from tblGrTables " & _
                                    "where fldKodGrTables='xxxxxxxxxx' "
                                .Fill(ds)
                            End With
                        End If

                        If TypeOfVersion = "1" Then
                            scon = New SqlConnection(S_Con1)
                            sda = New SqlDataAdapter("select * from tblGrTables ", scon)
                            scb = New SqlCommandBuilder(sda)
                            With sda
                                .SelectCommand.CommandText =  _
                                    " select * from tblGrTables where fldKodGrTables='xxxxxxxxxx' "
                                .Fill(ds, "tblGrTables")
                            End With
                        End If

                        Dim dr1 As DataRow = ds.Tables(0).NewRow
                        add_tmp(dr1, "fldKodGrTables")
                        dr1("fldKodGr") = p_tag
                        dr1("fldItemName") = t.Text.Substring(t.Text.IndexOf("-") + 1).Trim
                        dr1("fldItemE") = True
                        dr1("fldItemRead") = True
                        dr1("fldItemDel") = True
                        dr1("fldItemAdd") = True
                        dr1("fldItemMod") = True
                        test_key("tblGrTables", "fldKodGrTables", dr1("fldKodGrTables"), dr1)
                        add_Row1(ds, dr1, 0, "fldKodGrTables")

                        If TypeOfVersion = "0" Then
                            update_table(ds, da, "tblGrTables", "fldKodGrTables", dr1, False, 1)
                        End If

                        If TypeOfVersion = "1" Then
                            update_table(ds, sda, "tblGrTables", "fldKodGrTables", dr1, 1)
                        End If

                        Dim t1 As TreeNode = New TreeNode(t.Text, 0, 0)
                        t1.Tag = dr1("fldKodGrTables")
                        t1.Checked = True

                        Dim t2 As TreeNode
                        t2 = New TreeNode("Просмотр данных", 1, 1)
                        t2.Checked = True
                        t2.Tag = "0"
                        t1.Nodes.Add(t2)
                        t2 = New TreeNode("Корректировка данных", 2, 2)
                        t2.Checked = True
                        t2.Tag = "1"
                        t1.Nodes.Add(t2)
                        t2 = New TreeNode("Добавление данных", 3, 3)
                        t2.Checked = True
                        t2.Tag = "2"
                        t1.Nodes.Add(t2)
                        t2 = New TreeNode("Удаление данных", 4, 4)
                        t2.Checked = True
                        t2.Tag = "3"
                        t1.Nodes.Add(t2)
                        trv5.Nodes.Add(t1)
                        t1 = Nothing
                    End If
                End If
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Dr Drp"
    'для перетаскивания таблиц
    Private Sub trv4_MouseDown(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv4.MouseDown

        ' Selecting the node under the pointer on mouse down makes any button press, including a
        ' right-click, act on that node at once. A click on empty space leaves mySelectedNode3 as
        ' Nothing and the current selection unchanged.
        mySelectedNode3 = trv4.GetNodeAt(e.X, e.Y)
        If mySelectedNode3 IsNot Nothing Then
            trv4.SelectedNode = mySelectedNode3
            ' Focus moves to trv4 so the new selection shows as active.
            trv4.Select()
        End If
    End Sub

    Private Sub trv5_MouseDown(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv5.MouseDown
        ' Works the same way as trv4_MouseDown but for trv5, keeping the node under the pointer in
        ' mySelectedNode4.
        mySelectedNode4 = trv5.GetNodeAt(e.X, e.Y)
        If mySelectedNode4 IsNot Nothing Then
            trv5.SelectedNode = mySelectedNode4
            trv5.Select()
        End If
    End Sub

#End Region

End Class
