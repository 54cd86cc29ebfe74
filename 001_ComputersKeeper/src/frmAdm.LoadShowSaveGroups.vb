Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frmAdm
    Inherits parent

    Private Sub init_comp()

        ' Each row of arr_TName pairs a table name in column 0 with a Russian caption in column 1
        ' and an English caption in column 2. Column 2 is filled only for rows 0 and 1 and is
        ' empty in rows 2 to 29.
        arr_TName(0, 0) = "tblDomain"
        arr_TName(0, 1) = "Список доменов"
        arr_TName(0, 2) = "List of domains"

        arr_TName(1, 0) = "tblSprFirm"
        arr_TName(1, 1) = "Список организаций"
        arr_TName(1, 2) = "List of firms"

        arr_TName(2, 0) = "tblSprShop"
        arr_TName(2, 1) = "Список подразделений"
        arr_TName(2, 2) = ""

        arr_TName(3, 0) = "tblSite"
        arr_TName(3, 1) = "Список отделов"
        arr_TName(3, 2) = ""

        arr_TName(4, 0) = "tblSprPeople"
        arr_TName(4, 1) = "Список сотрудников"
        arr_TName(4, 2) = ""

        arr_TName(5, 0) = "tblSprPlace"
        arr_TName(5, 1) = "Список рабочих мест"
        arr_TName(5, 2) = ""

        arr_TName(6, 0) = "tblSprDepot"
        arr_TName(6, 1) = "Список складов"
        arr_TName(6, 2) = ""

        arr_TName(7, 0) = "tblSprSupplier"
        arr_TName(7, 1) = "Список поставщиков"
        arr_TName(7, 2) = ""

        arr_TName(8, 0) = "tblSprProgramms"
        arr_TName(8, 1) = "Список программ"
        arr_TName(8, 2) = ""

        arr_TName(9, 0) = "tblSprCorp"
        arr_TName(9, 1) = "Список производителей"
        arr_TName(9, 2) = ""

        arr_TName(10, 0) = "tblSprDop"
        arr_TName(10, 1) = "Список дополнений"
        arr_TName(10, 2) = ""

        arr_TName(11, 0) = "tblSprType"
        arr_TName(11, 1) = "Список типов устройств"
        arr_TName(11, 2) = ""

        arr_TName(12, 0) = "tblSprModel"
        arr_TName(12, 1) = "Список моделей устройств"
        arr_TName(12, 2) = ""

        arr_TName(13, 0) = "tblTypeOutlay"
        arr_TName(13, 1) = "Список типов товаров"
        arr_TName(13, 2) = ""

        arr_TName(14, 0) = "tblModelOutlay"
        arr_TName(14, 1) = "Список моделей товаров"
        arr_TName(14, 2) = ""

        arr_TName(15, 0) = "tblArrivalOutlay"
        arr_TName(15, 1) = "Картотека товаров"
        arr_TName(15, 2) = ""

        arr_TName(16, 0) = "tblMotionOutlay"
        arr_TName(16, 1) = "Данные о товарах"
        arr_TName(16, 2) = ""

        arr_TName(17, 0) = "tblEdizm"
        arr_TName(17, 1) = "Список единиц измерения"
        arr_TName(17, 2) = ""

        arr_TName(18, 0) = "tblDevice"
        arr_TName(18, 1) = "База устройств"
        arr_TName(18, 2) = ""

        arr_TName(19, 0) = "tblHistoryService"
        arr_TName(19, 1) = "История обслуживания"
        arr_TName(19, 2) = ""

        arr_TName(20, 0) = "tblHistoryMove"
        arr_TName(20, 1) = "История перемещений"
        arr_TName(20, 2) = ""

        arr_TName(21, 0) = "tblProgramms"
        arr_TName(21, 1) = "Данные по программам"
        arr_TName(21, 2) = ""

        arr_TName(22, 0) = "tblSprPlacing"
        arr_TName(22, 1) = "Список причин установки"
        arr_TName(22, 2) = ""

        arr_TName(23, 0) = "tblSprService"
        arr_TName(23, 1) = "Виды обслуживания"
        arr_TName(23, 2) = ""

        arr_TName(24, 0) = "tblSprLiquidate"
        arr_TName(24, 1) = "Причины ликвидации"
        arr_TName(24, 2) = ""

        arr_TName(25, 0) = "tblSprDriver"
        arr_TName(25, 1) = "Характеристики драйверов"
        arr_TName(25, 2) = ""

        arr_TName(26, 0) = "tblSprState"
        arr_TName(26, 1) = "Список состояний"
        arr_TName(26, 2) = ""

        arr_TName(27, 0) = "tblSprMolPeople"
        arr_TName(27, 1) = "Список МОЛ"
        arr_TName(27, 2) = ""

        arr_TName(28, 0) = "tblSprServicePeople"
        arr_TName(28, 1) = "Специалисты по обслуживанию"
        arr_TName(28, 2) = ""

        arr_TName(29, 0) = "tblPlanService"
        arr_TName(29, 1) = "Плановое обслуживание"
        arr_TName(29, 2) = ""

        ' Each tree gets its own ImageList, and the nodes below pick their image by index, so the
        ' order of the Images.Add calls decides which picture each index shows. In iml1, index 0
        ' (p1) is used for group nodes and index 1 (p2) for user nodes.
        iml1 = New ImageList
        iml2 = New ImageList
        iml3 = New ImageList
        iml4 = New ImageList
        iml5 = New ImageList
        imltrv = New ImageList
        trv1.ImageList = iml1
        trv2.ImageList = iml2
        trv3.ImageList = iml3
        trv4.ImageList = iml4
        trv5.ImageList = iml5
        trv.ImageList = imltrv
        iml1.Images.Add(p1.Image)
        iml1.Images.Add(p2.Image)
        iml2.Images.Add(p3.Image)
        iml3.Images.Add(p4.Image)
        iml4.Images.Add(p5.Image)
        iml5.Images.Add(p6.Image)
        iml5.Images.Add(p7.Image)
        iml5.Images.Add(p8.Image)
        iml5.Images.Add(p9.Image)
        iml5.Images.Add(p10.Image)

        ' ds1 first holds every group so the tree can be built. show_gr later clears it and
        ' refills it with only the selected group, so after the first selection ds1 no longer
        ' lists all groups.
        ds1 = New DataSet
        ' TypeOfVersion picks the backend: "0" uses OleDb with S_Con and positional ? parameters,
        ' and "1" uses SqlClient with S_Con1 and named @ parameters. Every data step in this file
        ' repeats that split, and any other value leaves the adapters unset.
        If TypeOfVersion = "0" Then
            c1 = New OleDbConnection(S_Con)
            da1 = New OleDbDataAdapter("select * from tblGrUsers ", c1)
            ' The command builder is kept so that update_table can later write edited rows back
            ' through this adapter.
            cb1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds1)
        End If
        If TypeOfVersion = "1" Then
            cSQL1 = New sqlconnection(S_Con1)
            daSQL1 = New sqldataadapter("select * from tblGrUsers ", cSQL1)
            cbSQL1 = New sqlcommandbuilder(daSQL1)
            daSQL1.Fill(ds1, "tblGrUsers")
        End If


        ' ds2 is only set up here and not filled. It gets its table on the first Fill inside the
        ' loop below.
        ds2 = New DataSet
        If TypeOfVersion = "0" Then
            c2 = New OleDbConnection(S_Con)
            da2 = New OleDbDataAdapter("select * from tblUsers ", c2)
            cb2 = New OleDbCommandBuilder(da2)
        End If
        If TypeOfVersion = "1" Then
            cSQL2 = New sqlconnection(S_Con1)
            daSQL2 = New sqldataadapter("select * from tblUsers ", cSQL2)
            cbSQL2 = New sqlcommandbuilder(daSQL2)
        End If


        ' Builds trv1 as a two-level tree: one root per group, tagged with fldKodGr, and under it
        ' one child per user of that group, tagged with fldKodUsers. These tags are the keys later
        ' passed to show_gr and show_users.
        For Each dr In ds1.Tables(0).Rows
            Try
                ' On the first pass ds2 has no table yet, so Tables(0) throws and the empty Catch
                ' ignores it. On later passes this empties the previous group's users so that each
                ' group gets only its own.
                ds2.Tables(0).Rows.Clear()
            Catch ex As Exception
            End Try
            t = New TreeNode(Trim(dr("fldGrName")), 0, 0)
            t.Tag = dr("fldKodGr")
            If TypeOfVersion = "0" Then
                da2.SelectCommand.CommandText = " select * from tblUsers where fldKodGr=? "
                da2.SelectCommand.Parameters.Clear()
                da2.SelectCommand.Parameters.AddWithValue("?", dr("fldKodGr"))
                ' OleDb Fill names its new table "Table", while the SqlClient branch names it
                ' "tblUsers". The code reads Tables(0), so both branches work.
                da2.Fill(ds2)
            End If

            If TypeOfVersion = "1" Then
                daSQL2.SelectCommand.CommandText = " select * from tblUsers where fldKodGr=@kod "
                daSQL2.SelectCommand.Parameters.Clear()
                daSQL2.SelectCommand.Parameters.AddWithValue("@kod", dr("fldKodGr"))
                daSQL2.Fill(ds2, "tblUsers")
            End If


            For Each dr1 In ds2.Tables(0).Rows
                t1 = New TreeNode(Trim(dr1("fldUsName")), 1, 1)
                t1.Tag = dr1("fldKodUsers")
                t.Nodes.Add(t1)
            Next
            trv1.Nodes.Add(t)
        Next

        ds3 = New DataSet
        Dim n As Integer
        n = 0
        ' Adds one trv2 root per Arr_Menu entry and stops at the first empty string in column 0,
        ' so the array needs an empty entry after its last used row.
        While Arr_Menu(n, 0) <> ""
            t3 = New TreeNode(Arr_Menu(n, 0).Trim(), 0, 0)

            trv2.Nodes.Add(t3)
            n = n + 1
        End While
        ds4 = New DataSet
        n = 0
        ' Arr_TableInfo is read in steps of three. At n=0 the node shows entry 1, then " - ", then
        ' entry 0; the next node uses entries 4 and 3, and so on. The loop stops only when column
        ' 0 of a row at a multiple of three is empty.
        While Arr_TableInfo(n, 0) <> ""
            t3 = New TreeNode(Arr_TableInfo(n + 1, 0) + " - " + Arr_TableInfo(n, 0), 0, 0)
            trv4.Nodes.Add(t3)
            n = n + 3
        End While
        '############################################
        ds5 = New DataSet
        ' The where clause on a fixed literal is only a starting query. show_users replaces the
        ' command text before da5 or daSQL5 ever fills ds5.
        If TypeOfVersion = "0" Then
            c5 = New OleDbConnection(S_Con)
            da5 = New OleDbDataAdapter("select * from tblUsersPeople where fldKodUsersPeople='xxx' ", c5)
            cb5 = New OleDbCommandBuilder(da5)

        End If
        If TypeOfVersion = "1" Then
            cSQL5 = New sqlconnection(S_Con1)
            daSQL5 = New sqldataadapter("select * from tblUsersPeople where fldKodUsersPeople='xxx' ", cSQL5)
            cbSQL5 = New sqlcommandbuilder(daSQL5)
        End If

        ' Unlike ds5, ds6 is filled right away with the same literal-filtered query.
        ds6 = New DataSet
        If TypeOfVersion = "0" Then
            c6 = New OleDbConnection(S_Con)
            da6 = New OleDbDataAdapter("select * from tblUsersPeople where fldKodUsersPeople='xxx' ", c6)
            cb6 = New OleDbCommandBuilder(da6)
            da6.Fill(ds6)
        End If
        If TypeOfVersion = "1" Then
            cSQL6 = New sqlconnection(S_Con1)
            daSQL6 = New sqldataadapter("select * from tblUsersPeople where fldKodUsersPeople='xxx' ", cSQL6)
            cbSQL6 = New sqlcommandbuilder(daSQL6)
            daSQL6.Fill(ds6, "tblUsersPeople")
        End If
    End Sub

    '#####################################################################################################

    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        ' Selects the node under the pointer for any mouse button, so a right-click also changes
        ' the selection and raises the BeforeSelect and AfterSelect handlers.
        mySelectedNode = trv1.GetNodeAt(e.X, e.Y)
        If Not mySelectedNode Is Nothing Then
            trv1.SelectedNode = mySelectedNode
            trv1.Select()
        End If
    End Sub

    ''' <summary>
    ''' Shows the group panel for the group that owns the new node and, for a user node, the user
    ''' panel too. show_gr is skipped when LastNode belonged to the same group: moving from user A
    ''' to user B in group 5 compares LastNode.Parent.Tag 5 with the new parent's tag 5, so only
    ''' show_users runs. The tags are compared with &lt;&gt; as late-bound objects.
    ''' </summary>
    Private Sub trv1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv1.AfterSelect
        If Not trv1.SelectedNode Is Nothing Then
            If Not trv1.SelectedNode.Parent Is Nothing Then
                If Not LastNode Is Nothing Then
                    If LastNode.Parent Is Nothing Then
                        If LastNode.Tag <> trv1.SelectedNode.Parent.Tag Then
                            show_gr(trv1.SelectedNode.Parent.Tag)
                        End If
                    Else
                        If LastNode.Parent.Tag <> trv1.SelectedNode.Parent.Tag Then
                            show_gr(trv1.SelectedNode.Parent.Tag)
                        End If
                    End If
                Else
                    show_gr(trv1.SelectedNode.Parent.Tag)
                End If
                show_users(trv1.SelectedNode.Tag)
            Else
                ' A group node is selected. If the previous node was also a group, the group is
                ' reloaded even when it is the same one. The reload is skipped only when coming
                ' from a user of this group.
                If Not LastNode Is Nothing Then
                    If LastNode.Parent Is Nothing Then
                        show_gr(trv1.SelectedNode.Tag)
                    Else
                        If LastNode.Parent.Tag <> trv1.SelectedNode.Tag Then
                            show_gr(trv1.SelectedNode.Tag)
                        End If
                    End If
                Else
                    show_gr(trv1.SelectedNode.Tag)
                End If
                ' clear_users empties and disables the user controls, which also stops save_users
                ' from writing while a group is selected.
                clear_users()
            End If
            ' LastNode must be updated after the comparisons above, because they need the previous
            ' selection.
            LastNode = trv1.SelectedNode
        Else
            clear_txtGr()
            clear_users()
        End If
    End Sub

    ''' <summary>
    ''' kod is the group key taken from a node tag, and If(kod, "") passes an empty string instead
    ''' of Nothing. On a match the name box is enabled, which is what lets save_gr write later; with
    ''' no match the group panel is cleared.
    ''' </summary>
    Private Sub show_gr(ByVal kod As String)
        Try
            ' Clearing first keeps ds1 down to the one fetched row, which save_gr edits as
            ' Rows(0). The Try swallows the error when ds1 has no table.
            ds1.Tables(0).Rows.Clear()
        Catch ex As Exception
        End Try
        If TypeOfVersion = "0" Then
            da1.SelectCommand.CommandText = "select * from tblGrUsers where fldKodGr=? "
            da1.SelectCommand.Parameters.Clear()
            da1.SelectCommand.Parameters.AddWithValue("?", If(kod, ""))
            da1.Fill(ds1)
        End If

        If TypeOfVersion = "1" Then
            daSQL1.SelectCommand.CommandText = "select * from tblGrUsers where fldKodGr=@kod "
            daSQL1.SelectCommand.Parameters.Clear()
            daSQL1.SelectCommand.Parameters.AddWithValue("@kod", If(kod, ""))
            daSQL1.Fill(ds1, "tblGrUsers")
        End If

        If ds1.Tables(0).Rows.Count > 0 Then
            tGrName.Enabled = True
            tGrName.Text = ds1.Tables(0).Rows(0)("fldGrName")
            show_menu(kod)
            show_tables(kod)
        Else
            clear_txtGr()
        End If
    End Sub

    ''' <summary>
    ''' A disabled tGrName is the flag save_gr checks, so no group is saved after this runs.
    ''' </summary>
    Private Sub clear_txtGr()
        tGrName.Enabled = False
        tGrName.Text = ""
        trv3.Nodes.Clear()
        trv5.Nodes.Clear()
    End Sub

    ''' <summary>
    ''' Resets every user control and disables the add and delete buttons. It also disables tUsName
    ''' and tFio, the pair that save_users tests before writing.
    ''' </summary>
    Private Sub clear_users()
        tUsName.Enabled = False
        tUsName.Text = ""
        tFio.Enabled = False
        tFio.Text = ""
        tProf.Enabled = False
        tProf.Text = ""
        tP.Enabled = False
        tP.Text = ""

        TextDomUsName.Enabled = False
        TextDomUsName.Text = ""

        CheckUseDomName.Enabled = False
        CheckUseDomName.Checked = False


        CheckUser.Enabled = False
        CheckUser.Checked = False

        cShow.Enabled = False
        cShow.Checked = False

        cMod.Enabled = False
        cMod.Checked = False

        cDele.Enabled = False
        cDele.Checked = False

        trv.Nodes.Clear()

        btnAdd.Enabled = False
        btnDel.Enabled = False
    End Sub

    ''' <summary>
    ''' Loads the user row keyed by kod into ds2, and that user's linked people (tblUsersPeople
    ''' joined to tblSprPeople) into ds5, then fills the controls. With no user row, everything is
    ''' cleared and disabled instead.
    ''' </summary>
    Private Sub show_users(ByVal kod As String)
        Try
            ds2.Tables(0).Rows.Clear()
        Catch ex As Exception
        End Try
        Try
            ' ds5.Clear empties the rows of every table in ds5, so the list shows only this user's
            ' links. The Try ignores any error.
            ds5.Clear()
        Catch ex As Exception
        End Try

        If TypeOfVersion = "0" Then
            da2.SelectCommand.CommandText = " select * from tblUsers where fldKodUsers=? "
            da2.SelectCommand.Parameters.Clear()
            da2.SelectCommand.Parameters.AddWithValue("?", If(kod, ""))
            da2.Fill(ds2)
            da5.SelectCommand.CommandText = "SELECT tblUsersPeople.*, tblSprPeople.* FROM tblUsersPeople INNER JOIN tblSprPeople ON tblUsersPeople.fldKodPeople = tblSprPeople.fldKodPeople WHERE (((tblUsersPeople.fldKodUsers)=?));"
            da5.SelectCommand.Parameters.Clear()
            da5.SelectCommand.Parameters.AddWithValue("?", If(kod, ""))
            da5.Fill(ds5)
        End If

        If TypeOfVersion = "1" Then
            daSQL2.SelectCommand.CommandText = " select * from tblUsers where fldKodUsers=@kod "
            daSQL2.SelectCommand.Parameters.Clear()
            daSQL2.SelectCommand.Parameters.AddWithValue("@kod", If(kod, ""))
            daSQL2.Fill(ds2, "tblUsers")
            daSQL5.SelectCommand.CommandText = "SELECT tblUsersPeople.*, tblSprPeople.* FROM tblUsersPeople INNER JOIN tblSprPeople ON tblUsersPeople.fldKodPeople = tblSprPeople.fldKodPeople WHERE tblUsersPeople.fldKodUsers=@kod "
            daSQL5.SelectCommand.Parameters.Clear()
            daSQL5.SelectCommand.Parameters.AddWithValue("@kod", If(kod, ""))
            daSQL5.Fill(ds5, "tblUsersPeople")
        End If


        Dim tn1 As TreeNode
        If ds2.Tables(0).Rows.Count > 0 Then
            tUsName.Enabled = True
            tUsName.Text = ds2.Tables(0).Rows(0)("fldUsName")

            tFio.Enabled = True
            tFio.Text = ds2.Tables(0).Rows(0)("fldFio")

            tProf.Enabled = True
            tProf.Text = ds2.Tables(0).Rows(0)("fldProf")

            tP.Enabled = True
            ' A null password column is replaced in the row with a single space so the Trim test
            ' below works, and a blank value then shows as an empty box. save_users writes " "
            ' back for an empty box, so a blank value stays blank in both directions.
            If ds2.Tables(0).Rows(0)("fldP") Is System.DBNull.Value Then
                ds2.Tables(0).Rows(0)("fldP") = " "
            End If

            If Trim(ds2.Tables(0).Rows(0)("fldP")) <> "" Then
                ' The stored value goes through tran with first argument 1 before it is shown.
                ' save_users applies tran with first argument 0 when storing.
                tP.Text = tran(1, 1, ds2.Tables(0).Rows(0)("fldP"), 4)
            Else
                tP.Text = ""
            End If

            CheckUser.Enabled = True
            CheckUser.Checked = ds2.Tables(0).Rows(0)("fldDisabled")

            TextDomUsName.Enabled = True
            TextDomUsName.Text = loadText(ds2.Tables(0).Rows(0), "fldDomUsName")

            CheckUseDomName.Enabled = True
            CheckUseDomName.Checked = ds2.Tables(0).Rows(0)("fldUseDomName")

            cShow.Enabled = True
            cShow.Checked = ds2.Tables(0).Rows(0)("fldShow")

            cMod.Enabled = True
            cMod.Checked = ds2.Tables(0).Rows(0)("fldMod")


            cDele.Enabled = True
            cDele.Checked = ds2.Tables(0).Rows(0)("fldDele")
            trv.Nodes.Clear()

            ' Each linked person becomes a trv node built from fldFio, fldDol, fldAdr and
            ' fldNetName joined by commas. The node is tagged with the fldKodUsersPeople key of
            ' the link row.
            For Each dr5 In ds5.Tables(0).Rows
                tn1 = New TreeNode(dr5("fldFio") + ", " + dr5("fldDol") + ", " + dr5("fldAdr") + ", " + dr5("fldNetName"))
                tn1.Tag = dr5("fldKodUsersPeople")
                trv.Nodes.Add(tn1)
            Next


            btnAdd.Enabled = True
            btnDel.Enabled = True
        Else
            clear_users()
        End If
    End Sub

    ''' <summary>
    ''' Runs before the selection moves, while SelectedNode still points at the node being left, so
    ''' edits are saved against the right rows. A user node saves both its group and itself; a group
    ''' node saves only the group.
    ''' </summary>
    Private Sub trv1_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles trv1.BeforeSelect
        If Not trv1.SelectedNode Is Nothing Then
            If Not trv1.SelectedNode.Parent Is Nothing Then
                save_gr()
                save_users()
            Else
                save_gr()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the name from tGrName to the tree and to row 0 of ds1, then update_table sends it to
    ''' the database. For a user node the name goes on the parent node. It relies on show_gr having
    ''' left exactly that group in ds1.
    ''' </summary>
    Private Sub save_gr()
        If tGrName.Enabled = True Then
            If Not trv1.SelectedNode.Parent Is Nothing Then
                trv1.SelectedNode.Parent.Text = tGrName.Text.Trim()
            Else
                trv1.SelectedNode.Text = tGrName.Text.Trim()
            End If
            ds1.Tables(0).Rows(0)("fldGrName") = tGrName.Text.Trim()

            If TypeOfVersion = "0" Then
                update_table(ds1, da1, "tblGrUsers", "fldKodGr")
            End If
            If TypeOfVersion = "1" Then
                update_table(ds1, daSQL1, "tblGrUsers", "fldKodGr")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies every user control back into row 0 of ds2 and saves it through update_table. The
    ''' Enabled check protects against an empty ds2, because show_users enables these controls only
    ''' when it found a row.
    ''' </summary>
    Private Sub save_users()
        If tUsName.Enabled = True And tFio.Enabled = True Then
            ' The null check covers the form closing with no node selected.
            If Not trv1.SelectedNode Is Nothing Then
                trv1.SelectedNode.Text = tUsName.Text.Trim()
            End If

            ds2.Tables(0).Rows(0)("fldUsName") = tUsName.Text.Trim()
            ds2.Tables(0).Rows(0)("fldFio") = tFio.Text.Trim()
            ds2.Tables(0).Rows(0)("fldProf") = tProf.Text.Trim()
            ds2.Tables(0).Rows(0)("fldDisabled") = CheckUser.Checked
            ds2.Tables(0).Rows(0)("fldShow") = cShow.Checked
            ds2.Tables(0).Rows(0)("fldMod") = cMod.Checked
            ds2.Tables(0).Rows(0)("fldDele") = cDele.Checked
            ds2.Tables(0).Rows(0)("fldDomUsName") = TextDomUsName.Text.Trim()
            ds2.Tables(0).Rows(0)("fldUseDomName") = CheckUseDomName.Checked
            ' An empty box is stored as a single space, matching the space that show_users puts in
            ' place of null.
            If tP.Text.Trim <> "" Then
                ds2.Tables(0).Rows(0)("fldP") = tran(0, 1, tP.Text.Trim, 4)
            Else
                ds2.Tables(0).Rows(0)("fldP") = " "
            End If

            If TypeOfVersion = "0" Then
                update_table(ds2, da2, "tblUsers", "fldKodUsers")
            End If
            If TypeOfVersion = "1" Then
                update_table(ds2, daSQL2, "tblUsers", "fldKodUsers")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Saves pending edits on close, because BeforeSelect saves only when the selection moves. The
    ''' users are saved before the group.
    ''' </summary>
    Private Sub frmAdm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        save_users()
        save_gr()
    End Sub

    '#####################################################################################################

    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        add_gr()
    End Sub

    ''' <summary>
    ''' Creates a new group named "?" and adds its root to trv1. The whole table is loaded only so
    ''' that ds gets the table's columns and the command builder can build the insert command.
    ''' </summary>
    Private Sub add_gr()
        Dim ds As DataSet = New DataSet
        Dim dr As DataRow
        Dim da As OleDbDataAdapter = Nothing
        Dim cb As OleDbCommandBuilder
        Dim cSQL As sqlconnection
        Dim cbSQL As sqlcommandbuilder
        Dim daSQL As sqldataadapter = Nothing

        If TypeOfVersion = "0" Then
            Dim c As OleDbConnection = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select * from tblGrUsers ", c)
            cb = New OleDbCommandBuilder(da)
            da.Fill(ds)
        End If
        If TypeOfVersion = "1" Then
            cSQL = New sqlconnection(S_Con1)
            daSQL = New sqldataadapter("select * from tblGrUsers ", cSQL)
            cbSQL = New sqlcommandbuilder(daSQL)
            daSQL.Fill(ds, "tblGrUsers")
        End If

        ' Rows.Clear removes the loaded rows from the table without marking them deleted, so the
        ' update sends only the new row.
        ds.Tables(0).Rows.Clear()
        dr = ds.Tables(0).NewRow()
        ' add_tmp and add_Row1 are given the key column name fldKodGr, and the new key is read
        ' back from dr for the node tag below.
        add_tmp(dr, "fldKodGr")
        dr("fldGrName") = "?"
        add_Row1(ds, dr, 0, "fldKodGr")

        If TypeOfVersion = "0" Then
            update_table(ds, da, "tblGrUsers", "fldKodGr")
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, daSQL, "tblGrUsers", "fldKodGr")
        End If

        ' The node tag takes the key held in dr after the update, so selecting this node lets
        ' show_gr find the new row.
        t = New TreeNode(dr("fldGrName"), 0, 0)
        t.Tag = dr("fldKodGr")
        trv1.Nodes.Add(t)
        ' Moves focus to the tree but leaves the selection unchanged, so the new group opens only
        ' when the user clicks it.
        trv1.Select()
    End Sub

End Class
