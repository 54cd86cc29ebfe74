' Manages two things on the admin form: per-group table rights shown in the trv5 tree, and links
' between users and people records shown in trv. Each database step branches on TypeOfVersion,
' using OleDb with S_Con for "0" and SqlClient with S_Con1 for "1". A top-level trv5 node carries
' its tblGrTables key in Tag, and its four child nodes carry "0" to "3", which pick the right
' column a check box writes. add_2tmp inserts a row with every right set and builds the node,
' trv5_AfterCheck writes each check change back, and dele_2 and Button7 remove rows. btnAdd and
' btnDel add and delete tblUsersPeople rows for the user selected in trv1, after a people dialog
' reports back through enable_SelectPeople and strKodPeople.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmAdm
    Inherits parent



    ''' <summary>
    ''' dele_2 runs first, while the node still exists, and looks up the selected node's Tag as a
    ''' tblGrTables key. The node is removed from the tree afterwards whether or not a row was
    ''' found.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        If Not (Me.trv5.SelectedNode Is Nothing) Then

            Me.Cursor = Cursors.WaitCursor

            dele_2(Me.trv5.SelectedNode)
            Me.trv5.SelectedNode.Remove()

            Me.Cursor = Cursors.Default
        Else
            MsgBox("Вы не выбрали таблицу.", MsgBoxStyle.Information, "Внимание ...")
        End If

    End Sub

    ''' <summary>
    ''' Clears every table right of the group, one row per top-level node, then empties the tree.
    ''' Child nodes need no delete because they share their parent's row. The command is built once
    ''' with placeholder text that each loop pass overwrites, so its connection opens on the first
    ''' pass and is reused for the rest.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Me.Cursor = Cursors.WaitCursor
        Dim c
        If TypeOfVersion = "0" Then
            c = New OleDbCommand("delete from tblGrTables where fldKodGrTables='xxx' ", New OleDbConnection(S_Con))
        End If
        If TypeOfVersion = "1" Then
            c = New SqlCommand("delete from tblGrTables where fldKodGrTables='xxx' ", New SqlConnection(S_Con1))
        End If
        Dim t As TreeNode
        For Each t In trv5.Nodes
            ' Quotes in the key are doubled, so a Tag of O'K becomes the literal 'O''K'.
            c.CommandText = "delete from tblGrTables where fldKodGrTables='" + Replace(CStr(t.Tag), "'", "''") + "' "
            If c.Connection.State = ConnectionState.Closed Then c.Connection.Open()
            c.ExecuteNonQuery()
        Next
        trv5.Nodes.Clear()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fetches the row whose key equals the node's Tag, marks it deleted and lets update_table send
    ''' the change. The command builder is attached before the select text gains its WHERE clause.
    ''' The column list stays "select *", so the commands it derives still match the table. When no
    ''' row matches, nothing is written.
    ''' </summary>
    Private Sub dele_2(ByRef t As TreeNode)
        Dim dt1 As New DataSet
        Dim da1 As OleDbDataAdapter = Nothing
        Dim dp1 As SqlDataAdapter = Nothing
        Dim dr1 As DataRow

        If TypeOfVersion = "0" Then
            Dim cn As New OleDbConnection(S_Con)
            da1 = New OleDbDataAdapter("select * from tblGrTables ", cn)
            Dim cb1 As New OleDbCommandBuilder(da1)
            da1.SelectCommand.CommandText = " select * from tblGrTables where fldKodGrTables='" + Replace(CStr(t.Tag), "'", "''") + "' "
            da1.Fill(dt1)
        End If
        If TypeOfVersion = "1" Then
            Dim cn As New SqlConnection(S_Con1)
            dp1 = New SqlDataAdapter("select * from tblGrTables ", cn)
            Dim cb1 As New SqlCommandBuilder(dp1)
            dp1.SelectCommand.CommandText = " select * from tblGrTables where fldKodGrTables='" + Replace(CStr(t.Tag), "'", "''") + "' "
            dp1.Fill(dt1, "tblGrTables")
        End If

        If dt1.Tables(0).Rows.Count > 0 Then
            dr1 = dt1.Tables(0).Rows(0)
            dr1.Delete()
            ' The OleDb and SQL branches call update_table with different argument lists, so each
            ' keeps its own call.
            If TypeOfVersion = "0" Then update_table(dt1, da1, "tblGrTables", "fldKodGrTables", dr1, False, 1)
            If TypeOfVersion = "1" Then update_table(dt1, dp1, "tblGrTables", "fldKodGrTables", dr1, 1)
        End If
    End Sub

    ''' <summary>
    ''' Writes one check box change to the group's tblGrTables row. A top-level node sets fldItemE.
    ''' A child node uses its parent's Tag as the row key and its own Tag to choose the column. For
    ''' example, checking the child tagged "2" under a table node tagged K sets fldItemAdd of row K
    ''' to True.
    ''' </summary>
    Private Sub trv5_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv5.AfterCheck
        If Not (e.Node Is Nothing) Then
            Dim ds1 As New DataSet, Fld As String
            Dim da1 As OleDbDataAdapter = Nothing
            Dim dp1 As SqlDataAdapter = Nothing
            ' A child node's own Tag is only "0" to "3", so the row key has to come from its
            ' parent.
            If e.Node.Parent Is Nothing Then Fld = e.Node.Tag Else Fld = e.Node.Parent.Tag
            If TypeOfVersion = "0" Then
                Dim cn As New OleDbConnection(S_Con)
                da1 = New OleDbDataAdapter("select * from tblGrTables ", cn)
                Dim cb1 As New OleDbCommandBuilder(da1)
                da1.SelectCommand.CommandText = " select * from tblGrTables where fldKodGrTables='" & Replace(Fld, "'", "''") & "' "
                da1.Fill(ds1)
            End If
            If TypeOfVersion = "1" Then
                Dim cn As New SqlConnection(S_Con1)
                dp1 = New SqlDataAdapter("select * from tblGrTables ", cn)
                Dim cb1 As New SqlCommandBuilder(dp1)
                dp1.SelectCommand.CommandText = " select * from tblGrTables where fldKodGrTables='" & Replace(Fld, "'", "''") & "' "
                dp1.Fill(ds1, "tblGrTables")
            End If
            ' If the key has no row, the check change stays in the tree only and is not saved.
            If ds1.Tables(0).Rows.Count > 0 Then
                If e.Node.Parent Is Nothing Then
                    ds1.Tables(0).Rows(0)("fldItemE") = e.Node.Checked
                Else
                    ' These cases must stay in step with the child Tags assigned in add_2tmp.
                    Select Case e.Node.Tag.ToString
                        Case "0"
                            ds1.Tables(0).Rows(0)("fldItemRead") = e.Node.Checked
                        Case "1"
                            ds1.Tables(0).Rows(0)("fldItemMod") = e.Node.Checked
                        Case "2"
                            ds1.Tables(0).Rows(0)("fldItemAdd") = e.Node.Checked
                        Case "3"
                            ds1.Tables(0).Rows(0)("fldItemDel") = e.Node.Checked
                    End Select
                End If
                If TypeOfVersion = "0" Then
                    update_table(ds1, da1, "tblGrTables", "fldKodGrTables")
                End If
                If TypeOfVersion = "1" Then
                    update_table(ds1, dp1, "tblGrTables", "fldKodGrTables")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Scans arr_TName rows 0 to max_TName and stops at the first row whose column 0 equals s.
    ''' Returns column 1 when Lang is "1" and column 2 when Lang is "2". Returns an empty string
    ''' when nothing matches or Lang is any other value.
    ''' </summary>
    Private Function add_Name(ByVal s As String) As String
        Dim i As Integer, str As String
        str = ""

        For i = 0 To max_TName
            If s = arr_TName(i, 0) Then
                Select Case Lang
                    Case "1"
                        str = arr_TName(i, 1)
                    Case "2"
                        str = arr_TName(i, 2)
                End Select
                Exit For
            End If
        Next
        add_Name = str
    End Function

    ''' <summary>
    ''' GroupBox5, GroupBox6 and GroupBox4 each get a quarter of the form width, and GroupBox9 takes
    ''' the rest minus 3 pixels. Int truncates, so a width of 803 gives wid 200 and GroupBox9 gets
    ''' 803 - 600 - 3 = 200. All four boxes keep GroupBox6's current height.
    ''' </summary>
    Private Sub frmAdm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim wid As Integer = Int(Me.Size.Width / 4), Hei As Integer = Me.GroupBox6.Size.Height
        Me.GroupBox5.Size = New System.Drawing.Size(wid, Hei)
        Me.GroupBox6.Location = New Point(3 + Me.GroupBox5.Size.Width, Me.GroupBox6.Location.Y)
        Me.GroupBox6.Size = New System.Drawing.Size(wid, Hei)
        Me.GroupBox4.Size = New System.Drawing.Size(wid, Hei)
        Me.GroupBox9.Size = New System.Drawing.Size(Me.Size.Width - (wid * 3) - 3, Hei)
    End Sub

    ''' <summary>
    ''' Both flags are cleared before frmShowPeople opens modally. The link is added only if
    ''' enable_SelectPeople is True once the dialog closes, and strKodPeople is then read as the
    ''' chosen person's key.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        enable_SelectPeople = False
        EnSeekPeople = False
        Dim ftree As New frmShowPeople
        ftree.ShowDialog(Me)

        If enable_SelectPeople = True Then
            Try
                ' Any exception from clearing ds6 is ignored, so a failed clear does not stop the
                ' add.
                ds6.Clear()
            Catch ex As Exception

            End Try
            Try
                ds6.Clear()
            Catch exs As Exception

            End Try

            ' add_tmp fills the new row's key before the row is added. The row links the user
            ' selected in trv1 to the chosen person, so trv1 must have a selected node at this
            ' point.
            dr6 = ds6.Tables(0).NewRow()
            add_tmp(dr6, "fldKodUsersPeople")
            dr6("fldKodUsers") = trv1.SelectedNode.Tag
            dr6("fldKodPeople") = strKodPeople
            add_Row1(ds6, dr6, 0, "fldKodUsersPeople")
            If TypeOfVersion = "0" Then update_table(ds6, da6, "tblUsersPeople", "fldKodUsersPeople", dr6, False, 1)
            If TypeOfVersion = "1" Then update_table(ds6, daSQL6, "tblUsersPeople", "fldKodUsersPeople", dr6, 1)
            Dim n As TreeNode

            Try
                ds5.Clear()
            Catch ex As Exception

            End Try

            ' The person's own record is reloaded only to build the display text "fio, position,
            ' address, network name".
            If TypeOfVersion = "0" Then
                da5.SelectCommand.CommandText = "SELECT * FROM tblSprPeople where fldKodPeople='" & Replace(strKodPeople, "'", "''") & "'"
                da5.Fill(ds5)
            End If
            If TypeOfVersion = "1" Then
                daSQL5.SelectCommand.CommandText = "SELECT * FROM tblSprPeople where fldKodPeople='" & Replace(strKodPeople, "'", "''") & "'"
                daSQL5.Fill(ds5, "tblUsersPeople")
            End If
            For Each dr5 In ds5.Tables(0).Rows
                n = New TreeNode(dr5("fldFio") + ", " + dr5("fldDol") + ", " + dr5("fldAdr") + ", " + dr5("fldNetName"))
                ' The Tag holds the link row's key rather than the person's key, so btnDel removes
                ' only the link.
                n.Tag = dr6("fldKodUsersPeople")
                trv.Nodes.Add(n)
            Next
            ' Resetting the flag keeps a later cancelled dialog from reusing this selection.
            enable_SelectPeople = False
        End If

    End Sub
    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If Not (Me.trv.SelectedNode Is Nothing) Then
            ' A return of 1 is the OK button, so Cancel skips the delete.
            If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание") = 1 Then
                Dim c
                If TypeOfVersion = "0" Then
                    c = New OleDbCommand("delete from tblUsersPeople where fldKodUsersPeople='" + Replace(CStr(Me.trv.SelectedNode.Tag), "'", "''") + "' ", New OleDbConnection(S_Con))
                End If
                If TypeOfVersion = "1" Then
                    c = New SqlCommand("delete from tblUsersPeople where fldKodUsersPeople='" + Replace(CStr(Me.trv.SelectedNode.Tag), "'", "''") + "' ", New SqlConnection(S_Con1))
                End If
                If c.Connection.State = ConnectionState.Closed Then c.Connection.Open()
                c.ExecuteNonQuery()
                Me.trv.SelectedNode.Remove()
            End If
        Else
            MsgBox("Вы не выбрали сотрудника.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub
    ''' <summary>
    ''' Selecting on MouseDown makes a right-click act on the node under the pointer. A click on
    ''' empty space leaves the previous selection in place.
    ''' </summary>
    Private Sub trv_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv.MouseDown

        ' Выбираем узел под указателем мыши
        myselectednode5 = trv.GetNodeAt(e.X, e.Y)

        ' Если узел под указателем не пропуск (например пустая область)
        If (myselectednode5 IsNot Nothing) Then

            ' сбрасываем выделение и выделяем узел
            trv.SelectedNode = myselectednode5
            trv.Select()

        End If

    End Sub


    ''' <summary>
    ''' The group key is the node's own Tag for a root node, or its parent's Tag for a child.
    ''' frmGrFirm receives it through the shared StrKodGr, which must be set before ShowDialog.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        If Not (Me.trv1.SelectedNode Is Nothing) Then
            StrKodGr = "xxx"
            If Me.trv1.SelectedNode.Parent Is Nothing Then
                StrKodGr = Me.trv1.SelectedNode.Tag
            Else
                StrKodGr = Me.trv1.SelectedNode.Parent.Tag
            End If
            Dim fr As New frmGrFirm
            fr.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Resolves the group key the same way as MenuItem5, then opens frmGrDepot.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        If Not (Me.trv1.SelectedNode Is Nothing) Then
            StrKodGr = "xxx"
            If Me.trv1.SelectedNode.Parent Is Nothing Then
                StrKodGr = Me.trv1.SelectedNode.Tag
            Else
                StrKodGr = Me.trv1.SelectedNode.Parent.Tag
            End If
            Dim fr As New frmGrDepot
            fr.ShowDialog(Me)
        End If
    End Sub
    ''' <summary>
    ''' Adds a table to group cod with every right granted, unless a trv5 node with the same text
    ''' already exists. Duplicates are judged by display text, not by key.
    ''' </summary>
    Private Sub add_2tmp(ByVal t As TreeNode, ByVal cod As String)
        Dim t2 As TreeNode
        Dim fl_add As Boolean = False
        For Each t2 In trv5.Nodes
            If t2.Text = t.Text Then
                fl_add = True
                Exit For
            End If
        Next

        If fl_add = False Then
            Dim ds6 As New DataSet
            Dim da6 As OleDbDataAdapter = Nothing
            Dim dp1 As SqlDataAdapter = Nothing
            Dim dr6 As DataRow

            If TypeOfVersion = "0" Then
                Dim cn As New OleDbConnection(S_Con)
                da6 = New OleDbDataAdapter("select * from tblGrTables ", cn)
                Dim cb As New OleDbCommandBuilder(da6)
                ' The key 'xxxxxxxxxx' is used only to get an empty table that has the right
                ' schema for NewRow.
                da6.SelectCommand.CommandText = " select * from tblGrTables where fldKodGrTables='xxxxxxxxxx' "
                da6.Fill(ds6)
            End If
            If TypeOfVersion = "1" Then
                Dim cn As New SqlConnection(S_Con1)
                dp1 = New SqlDataAdapter("select * from tblGrTables ", cn)
                Dim cb As New SqlCommandBuilder(dp1)
                dp1.SelectCommand.CommandText = " select * from tblGrTables where fldKodGrTables='xxxxxxxxxx' "
                dp1.Fill(ds6, "tblGrTables")
            End If
            dr6 = ds6.Tables(0).NewRow
            add_tmp(dr6, "fldKodGrTables")
            dr6("fldKodGr") = cod
            ' Keeps the text after the first hyphen, so "12 - Computers" stores "Computers". Text
            ' with no hyphen gives IndexOf -1, the substring starts at 0, and the whole trimmed
            ' text is kept.
            dr6("fldItemName") = t.Text.Substring((t.Text.IndexOf("-") + 1)).Trim
            dr6("fldItemE") = True
            dr6("fldItemRead") = True
            dr6("fldItemDel") = True
            dr6("fldItemAdd") = True
            dr6("fldItemMod") = True
            test_key("tblGrTables", "fldKodGrTables", dr6("fldKodGrTables"), dr6)
            add_Row1(ds6, dr6, 0, "fldKodGrTables")
            If TypeOfVersion = "0" Then update_table(ds6, da6, "tblGrTables", "fldKodGrTables", dr6, False, 1)
            If TypeOfVersion = "1" Then update_table(ds6, dp1, "tblGrTables", "fldKodGrTables", dr6, 1)

            ' The node mirrors the row just saved: its Tag is the new key and all four child
            ' rights start checked. The children are tagged "0" to "3" in the order read, modify,
            ' add and delete, which trv5_AfterCheck maps to columns.
            Dim t1, tchild As TreeNode
            t1 = New TreeNode(t.Text, 0, 0)
            t1.Tag = dr6("fldKodGrTables")
            t1.Checked = True
            tchild = New TreeNode("Просмотр данных", 1, 1)
            tchild.Checked = True
            tchild.Tag = "0"
            t1.Nodes.Add(tchild)
            tchild = New TreeNode("Корректировка данных", 2, 2)
            tchild.Checked = True
            tchild.Tag = "1"
            t1.Nodes.Add(tchild)
            tchild = New TreeNode("Добавление данных", 3, 3)
            tchild.Checked = True
            tchild.Tag = "2"
            t1.Nodes.Add(tchild)
            tchild = New TreeNode("Удаление данных", 4, 4)
            tchild.Checked = True
            tchild.Tag = "3"
            t1.Nodes.Add(tchild)
            trv5.Nodes.Add(t1)
        End If

    End Sub

    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Passes instr_fileAdmin to show_html.
        show_html(instr_fileAdmin)
    End Sub
    Private Sub btnSetCurUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetCurUser.Click
        ' Copies user_fio into TextDomUsName.
        TextDomUsName.Text = user_fio
    End Sub
End Class
