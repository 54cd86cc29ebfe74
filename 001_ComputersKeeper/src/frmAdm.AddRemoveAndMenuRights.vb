' Maintains the administration form's tree of user groups and users (trv1) and each group's menu
' rights (trv3), stored in tblUsers, tblGrUsers, tblGrMenu and tblGrTables. Every routine branches
' on TypeOfVersion: "0" works through OleDb with S_Con, and "1" works through SqlClient with
' S_Con1. A routine builds its own adapter with a command builder, fills a fresh DataSet, adds,
' edits or deletes rows, and passes the set to update_table with the table and key column names.
' In trv1 the root nodes are groups and their children are users, and each node's Tag holds the
' row key that later queries filter on. Menu items listed in trv2 are copied into a group's
' tblGrMenu rows, whose fldItemE flag follows the trv3 check boxes.
Option Strict Off
Option Explicit On 
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Partial Public Class frmAdm
    Inherits parent

#Region " Объявление "


#End Region
#Region " Пользователи и группы работы с АРМ "

#Region "Добавление/удаление пользвателей/групп"
    ''' <summary>
    ''' Добавление пользователей
    ''' </summary>
    ''' <param name="ttt">Выбранная папка в дереве</param>
    Private Sub add_users(ByRef ttt As TreeNode)
        ' Only the adapter for the active back end is created; the other stays Nothing and is
        ' never handed to update_table, because each call is guarded by the same TypeOfVersion
        ' test.
        Dim oly As DataSet = New DataSet()
        Dim adpt5 As OleDb.OleDbDataAdapter = Nothing
        Dim adpt15 As SqlClient.SqlDataAdapter = Nothing

        If TypeOfVersion = "0" Then 'access
            Dim acon As OleDb.OleDbConnection = New OleDb.OleDbConnection(S_Con)
            adpt5 = New OleDb.OleDbDataAdapter("select * from tblUsers ", acon)
            Dim acommmd4 As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(adpt5)
            adpt5.Fill(oly)
        End If
        If TypeOfVersion = "1" Then 'sql server
            Dim asqlcon As SqlClient.SqlConnection = New SqlClient.SqlConnection(S_Con1)
            adpt15 = New SqlClient.SqlDataAdapter("select * from tblUsers ", asqlcon)
            Dim acommmd4 As SqlClient.SqlCommandBuilder = New SqlClient.SqlCommandBuilder(adpt15)
            adpt15.Fill(oly, "tblUsers")
        End If
        ' Rows.Clear drops the loaded rows from the collection without marking them Deleted, so
        ' the adapter later sees the new row as the only change and no stored user is removed. The
        ' fill above only serves to give the table tblUsers' columns.
        oly.Tables(0).Rows.Clear()

        ' The new user starts with "?" as name, full name and profile, a blank fldP, enabled
        ' show/modify/delete flags, and fldKodGr taken from the group node's Tag, so it belongs to
        ' whichever group node was passed in.
        Dim dr5 As DataRow = oly.Tables(0).NewRow
        add_tmp(dr5, "fldKodUsers")
        dr5("fldUsName") = "?"
        dr5("fldFio") = "?"
        dr5("fldKodGr") = ttt.Tag
        dr5("fldProf") = "?"
        dr5("fldP") = " "
        dr5("fldDisabled") = False
        dr5("fldShow") = True
        dr5("fldMod") = True
        dr5("fldDele") = True
        add_Row1(oly, dr5, 0, "fldKodUsers")

        If TypeOfVersion = "0" Then 'access
            update_table(oly, adpt5, "tblUsers", "fldKodUsers")
        End If
        If TypeOfVersion = "1" Then 'sql server
            update_table(oly, adpt15, "tblUsers", "fldKodUsers")
        End If

        ' The node is built from the row after saving, with image index 1 and tagged with the
        ' row's fldKodUsers, so del_users can later find the row by that key.
        t = New TreeNode(dr5("fldUsName"), 1, 1)
        t.Tag = dr5("fldKodUsers")
        ttt.Nodes.Add(t)
        ' Select gives trv1 the focus but does not change its selected node, so the new user node
        ' is not selected by this call.
        trv1.Select()
    End Sub

    ''' <summary>
    ''' With a user selected, the new user goes into that user's parent group. With a group
    ''' selected, it goes into the group itself, and the group is made the selected node again
    ''' afterwards. With nothing selected, nothing is added.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If trv1.SelectedNode IsNot Nothing Then
            If trv1.SelectedNode.Parent IsNot Nothing Then
                add_users(trv1.SelectedNode.Parent)
            Else
                Dim temp As TreeNode
                temp = trv1.SelectedNode
                add_users(temp)
                trv1.SelectedNode = temp
            End If
        End If
    End Sub

    ''' <summary>
    ''' The selected node's depth decides what is deleted: a child node is a user and goes to
    ''' del_users, while a root node is a group and goes to del_gr.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If trv1.SelectedNode IsNot Nothing Then
            If trv1.SelectedNode.Parent IsNot Nothing Then
                del_users()
            Else
                del_gr()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected user's tblUsers row after confirmation. The empty connection, adapter
    ''' and builder objects are replaced inside the active back end's branch, where the adapter's
    ''' select is narrowed to the node's key; only the first matching row is deleted.
    ''' </summary>
    Private Sub del_users()
        If MsgBox("Пользователь будет удалён. Вы уверены?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
            Dim oly As DataSet = New DataSet()
            Dim acon As OleDb.OleDbConnection = New OleDb.OleDbConnection()
            Dim adpt5 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter()
            Dim acommmd4 As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder()
            Dim asqlcon As SqlClient.SqlConnection = New SqlClient.SqlConnection()
            Dim adpt15 As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter()
            Dim acommmd40 As SqlClient.SqlCommandBuilder = New SqlClient.SqlCommandBuilder()
            If TypeOfVersion = "0" Then 'access
                acon = New OleDb.OleDbConnection(S_Con)
                adpt5 = New OleDb.OleDbDataAdapter("select * from tblUsers ", acon)
                acommmd4 = New OleDb.OleDbCommandBuilder(adpt5)
                ' OleDb binds "?" parameters by position, so only their order matters, while
                ' SqlClient binds @kod by name. In both cases the key is passed as the string form
                ' of the node's Tag.
                Dim z As String = " select * from tblUsers where fldKodUsers=? "
                adpt5.SelectCommand.CommandText = z
                adpt5.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(trv1.SelectedNode.Tag))
                adpt5.Fill(oly)
            End If
            If TypeOfVersion = "1" Then 'sql server
                asqlcon = New SqlClient.SqlConnection(S_Con1)
                adpt15 = New SqlClient.SqlDataAdapter("select * from tblUsers ", asqlcon)
                acommmd40 = New SqlClient.SqlCommandBuilder(adpt15)
                Dim z As String = " select * from tblUsers where fldKodUsers=@kod "
                adpt15.SelectCommand.CommandText = z
                adpt15.SelectCommand.Parameters.AddWithValue("@kod", Convert.ToString(trv1.SelectedNode.Tag))
                adpt15.Fill(oly, "tblUsers")
            End If

            ' When no row matches the key, nothing is sent to the database, but the node is still
            ' removed below.
            If oly.Tables(0).Rows.Count > 0 Then
                Dim dr40 As DataRow = oly.Tables(0).Rows(0)
                dr40.Delete()

                If TypeOfVersion = "0" Then 'access
                    update_table(oly, adpt5, "tblUsers", "fldKodUsers")
                End If
                If TypeOfVersion = "1" Then 'sql server
                    update_table(oly, adpt15, "tblUsers", "fldKodUsers")
                End If
            End If
            ' The node is removed even when no row matched its key, so the tree never keeps a user
            ' the table lacks. Its fields are cleared first, so the selection that moves on saves
            ' nothing back into the deleted user and Add waits for another user. With no node
            ' left selected the group's fields are cleared as well.
            clear_users()
            trv1.SelectedNode.Remove()
            If trv1.SelectedNode Is Nothing Then clear_txtGr()
        End If
    End Sub

    ''' <summary>
    ''' A group that still has user nodes under it is refused; GetNodeCount(False) counts only the
    ''' direct children, which here are the users. After confirmation, three deletes run in order on
    ''' one command: the group's tblGrUsers row, its tblGrMenu rights and its tblGrTables rights.
    ''' </summary>
    Private Sub del_gr()
        If trv1.SelectedNode.GetNodeCount(False) > 0 Then
            MsgBox(s1, MsgBoxStyle.Exclamation, s2) 'выбор другой папки
            Exit Sub
        End If
        If MsgBox(s3, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s2) = MsgBoxResult.Ok Then
            ' zzz is declared As Object so that one late-bound variable, allowed under Option
            ' Strict Off, can hold either an OleDbCommand or a SqlCommand. prm switches to "?" for
            ' OleDb, whose parameters are positional.
            Dim zzz As Object = Nothing
            Dim prm As String = "@kod"
            If TypeOfVersion = "0" Then 'access
                zzz = New OleDb.OleDbCommand("delete from tblGrUsers where fldKodGr='xxx' ", New OleDb.OleDbConnection(S_Con))
                prm = "?"
            End If
            If TypeOfVersion = "1" Then 'sql server
                zzz = New SqlClient.SqlCommand("delete from tblGrUsers where fldKodGr='xxx' ", New SqlClient.SqlConnection(S_Con1))
            End If
            ' The parameter is added once and reused by all three statements, since each has a
            ' single placeholder in the same place. The command text given at construction is
            ' overwritten before the first run.
            zzz.Parameters.AddWithValue(prm, Convert.ToString(trv1.SelectedNode.Tag))
            zzz.CommandText = "delete from tblGrUsers where fldKodGr=" & prm & " "
            ' The connection is opened only while it is closed, so the three deletes share one
            ' open connection, which is disposed together with the command at the end.
            If zzz.Connection.State = ConnectionState.Closed Then zzz.Connection.Open()
            zzz.ExecuteNonQuery()

            zzz.CommandText = "delete from tblGrMenu where fldKodGr=" & prm & " "
            If zzz.Connection.State = ConnectionState.Closed Then zzz.Connection.Open()
            zzz.ExecuteNonQuery()

            zzz.CommandText = "delete from tblGrTables where fldKodGr=" & prm & " "
            If zzz.Connection.State = ConnectionState.Closed Then zzz.Connection.Open()
            zzz.ExecuteNonQuery()
            zzz.Connection.Dispose()
            zzz.Dispose()

            trv1.SelectedNode.Remove()
            ' With no node left selected the deleted group's fields are cleared.
            If trv1.SelectedNode Is Nothing Then clear_txtGr()
        End If
    End Sub

    ''' <summary>
    ''' Reads the group's tblGrUsers rows by the node's key, deletes the first one, removes the node
    ''' and then passes the deleted row's fldKodGr to del_menu. When no row matched, k stays empty
    ''' and del_menu filters on an empty key.
    ''' </summary>
    Private Sub del_grxxx()

        If trv1.SelectedNode.GetNodeCount(False) > 0 Then
            MsgBox(s1, MsgBoxStyle.Exclamation, s2) 'выбор другой папки
            Exit Sub
        End If
        If MsgBox(s3, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s2) = MsgBoxResult.Ok Then

            Dim oly As DataSet = New DataSet()
            Dim k As String = ""
            Dim adpt5 As OleDb.OleDbDataAdapter = Nothing
            Dim adpt15 As SqlClient.SqlDataAdapter = Nothing

            If TypeOfVersion = "0" Then 'access
                Dim acon As OleDb.OleDbConnection = New OleDb.OleDbConnection(S_Con)
                adpt5 = New OleDb.OleDbDataAdapter("select * from tblGrUsers ", acon)
                Dim acommmd4 As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(adpt5)
                Dim z As String = " select * from tblGrUsers where fldKodGr=? "
                adpt5.SelectCommand.CommandText = z
                adpt5.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(trv1.SelectedNode.Tag))
                adpt5.Fill(oly)
            End If
            If TypeOfVersion = "1" Then 'sql server
                Dim asqlcon As SqlClient.SqlConnection = New SqlClient.SqlConnection(S_Con1)
                adpt15 = New SqlClient.SqlDataAdapter("select * from tblGrUsers ", asqlcon)
                Dim acommmd4 As SqlClient.SqlCommandBuilder = New SqlClient.SqlCommandBuilder(adpt15)
                Dim z As String = " select * from tblGrUsers where fldKodGr=@kod "
                adpt15.SelectCommand.CommandText = z
                adpt15.SelectCommand.Parameters.AddWithValue("@kod", Convert.ToString(trv1.SelectedNode.Tag))
                adpt15.Fill(oly, "tblGrUsers")
            End If

            If oly.Tables(0).Rows.Count > 0 Then
                Dim dr41 As DataRow = oly.Tables(0).Rows(0)

                k = dr41("fldKodGr")

                dr41.Delete()

                If TypeOfVersion = "0" Then 'access
                    update_table(oly, adpt5, "tblGrUsers", "fldKodGr")
                End If
                If TypeOfVersion = "1" Then 'sql server
                    update_table(oly, adpt15, "tblGrUsers", "fldKodGr")
                End If
            End If

            trv1.SelectedNode.Remove()

            del_menu(k)
        End If
    End Sub
    ''' <summary>
    ''' Loads the tblGrMenu rows whose fldKodGr equals k, with a null k sent as an empty string, and
    ''' deletes them one at a time. After each Delete the set goes to update_table keyed on
    ''' fldKodGrMenu.
    ''' </summary>
    Private Sub del_menu(ByVal k As String)
        Dim oly As DataSet = New DataSet()
        Dim acon As OleDb.OleDbConnection
        Dim adpt5 As OleDb.OleDbDataAdapter = Nothing
        Dim acommmd4 As OleDb.OleDbCommandBuilder
        Dim asqlcon As SqlClient.SqlConnection
        Dim adpt15 As SqlClient.SqlDataAdapter = Nothing
        Dim acommmd40 As SqlClient.SqlCommandBuilder
        Dim dr41 As DataRow

        If TypeOfVersion = "0" Then 'access
            acon = New OleDb.OleDbConnection(S_Con)
            adpt5 = New OleDb.OleDbDataAdapter("select * from tblGrMenu ", acon)
            acommmd4 = New OleDb.OleDbCommandBuilder(adpt5)
            Dim z As String = " select * from tblGrMenu where fldKodGr=? "
            adpt5.SelectCommand.CommandText = z
            adpt5.SelectCommand.Parameters.AddWithValue("?", If(k, ""))
            adpt5.Fill(oly)
        End If
        If TypeOfVersion = "1" Then 'sql server
            asqlcon = New SqlClient.SqlConnection(S_Con1)
            adpt15 = New SqlClient.SqlDataAdapter("select * from tblGrMenu ", asqlcon)
            acommmd40 = New SqlClient.SqlCommandBuilder(adpt15)
            Dim z As String = " select * from tblGrMenu where fldKodGr=@kod "
            adpt15.SelectCommand.CommandText = z
            adpt15.SelectCommand.Parameters.AddWithValue("@kod", If(k, ""))
            adpt15.Fill(oly, "tblGrMenu")
        End If

        For Each dr41 In oly.Tables(0).Rows
            dr41.Delete()

            If TypeOfVersion = "0" Then 'access
                update_table(oly, adpt5, "tblGrMenu", "fldKodGrMenu")
            End If
            If TypeOfVersion = "1" Then 'sql server
                update_table(oly, adpt15, "tblGrMenu", "fldKodGrMenu")
            End If
        Next
    End Sub

#End Region
    ''' <summary>
    ''' Any mouse button, the right one included, selects and focuses the node under the pointer, so
    ''' handlers that read trv2.SelectedNode, such as Button4_Click, act on the node last clicked.
    ''' The node is also kept in mySelectedNode1, and a click on empty space keeps the previous
    ''' selection.
    ''' </summary>
    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown

        mySelectedNode1 = trv2.GetNodeAt(e.X, e.Y)
        If mySelectedNode1 IsNot Nothing Then
            trv2.SelectedNode = mySelectedNode1
            trv2.Select()
        End If
    End Sub

    Private Sub trv3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv3.MouseDown

        ' The node under the pointer is selected.
        mySelectedNode2 = trv3.GetNodeAt(e.X, e.Y)
        If mySelectedNode2 IsNot Nothing Then
            trv3.SelectedNode = mySelectedNode2
            trv3.Select()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds trv3 from group kod's tblGrMenu rows: each row becomes a root node with the trimmed
    ''' fldItemName as text, fldKodGrMenu as Tag and fldItemE as check state. It returns before
    ''' clearing when trv1 has no selection, so trv3 then keeps its old items.
    ''' </summary>
    Private Sub show_menu(ByVal kod As String)
        If trv1.SelectedNode Is Nothing Then Return
        trv3.Nodes.Clear()
        Dim oly As DataSet = New DataSet()
        Dim acon As OleDb.OleDbConnection
        Dim adpt5 As OleDb.OleDbDataAdapter = Nothing
        Dim acommmd4 As OleDb.OleDbCommandBuilder
        Dim asqlcon As SqlClient.SqlConnection
        Dim adpt15 As SqlClient.SqlDataAdapter = Nothing
        Dim acommmd40 As SqlClient.SqlCommandBuilder

        If TypeOfVersion = "0" Then 'access
            acon = New OleDb.OleDbConnection(S_Con)
            adpt5 = New OleDb.OleDbDataAdapter("select * from tblGrMenu ", acon)
            acommmd4 = New OleDb.OleDbCommandBuilder(adpt5)
            Dim z As String = " select tblGrMenu.* from tblGrMenu where tblGrMenu.fldKodGr=?  "
            adpt5.SelectCommand.CommandText = z
            adpt5.SelectCommand.Parameters.AddWithValue("?", If(kod, ""))
            adpt5.Fill(oly)
        End If
        If TypeOfVersion = "1" Then 'sql server
            asqlcon = New SqlClient.SqlConnection(S_Con1)
            adpt15 = New SqlClient.SqlDataAdapter("select * from tblGrMenu ", asqlcon)
            acommmd40 = New SqlClient.SqlCommandBuilder(adpt15)
            Dim z As String = " select tblGrMenu.* from tblGrMenu where tblGrMenu.fldKodGr=@kod  "
            adpt15.SelectCommand.CommandText = z
            adpt15.SelectCommand.Parameters.AddWithValue("@kod", If(kod, ""))
            adpt15.Fill(oly, "tblGrMenu")
        End If

        For Each dr4 In oly.Tables(0).Rows
            t4 = New TreeNode(Trim(dr4("fldItemName")), 0, 0)
            t4.Tag = dr4("fldKodGrMenu")
            t4.Checked = dr4("fldItemE")
            trv3.Nodes.Add(t4)
        Next
    End Sub

    ''' <summary>
    ''' Reads the single tblGrMenu row keyed by the checked node's Tag and writes the node's new
    ''' check state into fldItemE. A node whose key matches no row changes only on screen.
    ''' </summary>
    Private Sub trv3_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv3.AfterCheck
        ' The write goes to the checked node's row: under Mono AfterCheck comes before
        ' trv3_MouseDown selects the clicked node.

        Dim oly As DataSet = New DataSet()
        Dim acon As OleDb.OleDbConnection
        Dim adpt5 As OleDb.OleDbDataAdapter = Nothing
        Dim acommmd4 As OleDb.OleDbCommandBuilder
        Dim asqlcon As SqlClient.SqlConnection
        Dim adpt15 As SqlClient.SqlDataAdapter = Nothing
        Dim acommmd40 As SqlClient.SqlCommandBuilder

        If TypeOfVersion = "0" Then 'access
            acon = New OleDb.OleDbConnection(S_Con)
            adpt5 = New OleDb.OleDbDataAdapter("select * from tblGrMenu ", acon)
            acommmd4 = New OleDb.OleDbCommandBuilder(adpt5)
            Dim z As String = " select * from tblGrMenu where fldKodGrMenu=? "
            adpt5.SelectCommand.CommandText = z
            adpt5.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(e.Node.Tag))
            adpt5.Fill(oly)
        End If
        If TypeOfVersion = "1" Then 'sql server
            asqlcon = New SqlClient.SqlConnection(S_Con1)
            adpt15 = New SqlClient.SqlDataAdapter("select * from tblGrMenu ", asqlcon)
            acommmd40 = New SqlClient.SqlCommandBuilder(adpt15)
            Dim z As String = " select * from tblGrMenu where fldKodGrMenu=@kod "
            adpt15.SelectCommand.CommandText = z
            adpt15.SelectCommand.Parameters.AddWithValue("@kod", Convert.ToString(e.Node.Tag))
            adpt15.Fill(oly, "tblGrMenu")
        End If

        If oly.Tables(0).Rows.Count > 0 Then
            oly.Tables(0).Rows(0)("fldItemE") = e.Node.Checked

            If TypeOfVersion = "0" Then 'access
                update_table(oly, adpt5, "tblGrMenu", "fldKodGrMenu")
            End If
            If TypeOfVersion = "1" Then 'sql server
                update_table(oly, adpt15, "tblGrMenu", "fldKodGrMenu")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Marks the selected trv2 menu item for the group of the selected trv1 node. The parent's Tag
    ''' is used when a user is selected, otherwise the group's own Tag. With no trv1 selection
    ''' nothing is added, though the wait cursor is still shown and reset.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        'пометка пунктов меню(перемещение)
        If trv2.SelectedNode IsNot Nothing Then
            Me.Cursor = Cursors.WaitCursor
            If trv1.SelectedNode IsNot Nothing Then
                If trv1.SelectedNode.Parent IsNot Nothing Then
                    add_1(trv2.SelectedNode, trv1.SelectedNode.Parent.Tag)
                Else
                    add_1(trv2.SelectedNode, trv1.SelectedNode.Tag)
                End If
            End If
            Me.Cursor = Cursors.Default
        Else
            MsgBox("Вы не выбрали пункт меню.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub

    ''' <summary>
    ''' Adds every root trv2 item missing from trv3 to the selected group, both as an enabled
    ''' tblGrMenu row and as a checked trv3 node. Items are matched by node text only.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Me.Cursor = Cursors.WaitCursor
        Dim fnd As Boolean = False
        Dim oly As DataSet = New DataSet()
        Dim acon As OleDb.OleDbConnection
        Dim adpt5 As OleDb.OleDbDataAdapter = Nothing
        Dim acommmd4 As OleDb.OleDbCommandBuilder
        Dim asqlcon As SqlClient.SqlConnection
        Dim adpt15 As SqlClient.SqlDataAdapter = Nothing
        Dim acommmd40 As SqlClient.SqlCommandBuilder

        If TypeOfVersion = "0" Then 'access
            acon = New OleDb.OleDbConnection(S_Con)
            adpt5 = New OleDb.OleDbDataAdapter("select * from tblGrMenu ", acon)
            acommmd4 = New OleDb.OleDbCommandBuilder(adpt5)
            ' The select by a fixed key value serves to give the DataSet tblGrMenu's columns for
            ' NewRow; each new row is then added and saved through this same adapter.
            adpt5.SelectCommand.CommandText = " select * from tblGrMenu where fldKodGrMenu='xxxxxxxxxx' "
            adpt5.Fill(oly)
        End If
        If TypeOfVersion = "1" Then 'sql server
            asqlcon = New SqlClient.SqlConnection(S_Con1)
            adpt15 = New SqlClient.SqlDataAdapter("select * from tblGrMenu ", asqlcon)
            acommmd40 = New SqlClient.SqlCommandBuilder(adpt15)
            adpt15.SelectCommand.CommandText = " select * from tblGrMenu where fldKodGrMenu='xxxxxxxxxx' "
            adpt15.Fill(oly, "tblGrMenu")
        End If

        ' Only root nodes of trv2 are visited. k is the group key: the parent's Tag when a user is
        ' selected, otherwise the selected node's own Tag. With nothing selected in trv1, the loop
        ' adds nothing.
        For Each I As TreeNode In trv2.Nodes
            Dim k As String
            If trv1.SelectedNode IsNot Nothing Then
                If trv1.SelectedNode.Parent IsNot Nothing Then
                    t = I
                    k = trv1.SelectedNode.Parent.Tag
                Else
                    t = I
                    k = trv1.SelectedNode.Tag
                End If
                fnd = False
                ' Each added item goes into trv3 at once, so a name repeated in trv2 is stored
                ' only once. Example: trv2 holds A, B, A and trv3 holds B. The first A is added, B
                ' is skipped as present, and the second A finds the new A node and is skipped.
                For Each it4 As TreeNode In trv3.Nodes
                    If it4.Text = t.Text Then
                        fnd = True
                        Exit For
                    End If
                Next
                If fnd = False Then
                    Dim dr51 As DataRow = oly.Tables(0).NewRow
                    add_tmp(dr51, "fldKodGrMenu")
                    dr51("fldKodGr") = k
                    dr51("fldItemName") = t.Text
                    dr51("fldItemE") = True


                    test_key("tblGrMenu", "fldKodGrMenu", dr51("fldKodGrMenu"), dr51)
                    add_Row1(oly, dr51, 0, "fldKodGrMenu")

                    If TypeOfVersion = "0" Then 'access
                        update_table(oly, adpt5, "tblGrMenu", "fldKodGrMenu", dr51, False, 1)
                    End If
                    If TypeOfVersion = "1" Then 'sql server
                        update_table(oly, adpt15, "tblGrMenu", "fldKodGrMenu", dr51, 1)
                    End If

                    ' The node's Tag is read from dr51 after add_tmp, test_key and saving, so trv3
                    ' and tblGrMenu carry the same fldKodGrMenu, which trv3_AfterCheck then looks
                    ' up.
                    Dim ttt As TreeNode
                    ttt = New TreeNode(t.Text, 0, 0)
                    ttt.Tag = dr51("fldKodGrMenu")
                    ttt.Checked = True
                    trv3.Nodes.Add(ttt)

                End If
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
