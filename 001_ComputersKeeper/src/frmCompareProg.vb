' Lets the user compare the program records kept for one person at one place with an imported
' program tree, and bring the two into line. The constructor runs init_comp, which loads the
' records through OLE DB or SQL Server depending on TypeOfVersion, fills lsv1 and copies the
' imported tree into trv1. It then builds trv2 from imported nodes with no matching list name, and
' trv3 from list rows with no matching imported node. The menu handlers act on selected rows or
' checked nodes: they delete records, append imported programs through add_prog, or replace all
' records with the imported set. add_prog reuses the vendor adapters that init_comp creates, so
' init_comp must run first, and the rights that GlobAccess returns decide which menu items stay
' enabled.
Imports System.io
Imports VB = Microsoft.VisualBasic


Public Class frmCompareProg
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' OLE DB connection, used only when TypeOfVersion is "0"; its adapters fill the shared dataset
    ''' ds.
    ''' </summary>
    Dim c As OleDb.OleDbConnection 'подключение
    ''' <summary>
    ''' da reads the recorded programs joined with the catalogue and vendor tables. daDev1 is first
    ''' filled with rows whose code is the literal 'xxx', and add_prog later replaces its command
    ''' text to look up a vendor by name.
    ''' </summary>
    Dim da, daDev1 As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' The builders supply insert, update and delete commands for their adapters; cmDev1 is what
    ''' lets daDev1 write the new vendor rows that add_prog creates.
    ''' </summary>
    Dim cm, cmDev1 As OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' Holds the "tblProgramms" and "tblSprCorp" tables that init_comp fills.
    ''' </summary>
    Dim ds As New DataSet
    Dim dr As DataRow

    '------------------------------		
    Dim cSQL As System.Data.SqlClient.SqlConnection 'подключение
    ''' <summary>
    ''' SQL Server counterparts of da and daDev1, used only when TypeOfVersion is "1", with the same
    ''' roles.
    ''' </summary>
    Dim daSQL, daSQLDev1 As SqlClient.SqlDataAdapter
    Dim cmSQL, cmSQLDev1 As SqlClient.SqlCommandBuilder
    '------------------------------		

    Private iml1 As ImageList 'объект со списком картинок

    ''' <summary>
    ''' Rights flags for tblProgramms. Index 0 gates filling the list, 1 the two delete items
    ''' (MenuItem4, MenuItem3), 2 the append item (MenuItem2) and 3 the replace item (MenuItem1).
    ''' </summary>
    Dim ArrGlF1(3) As Boolean
    ''' <summary>
    ''' The person and place codes are copied from the globals when the form is created; every query
    ''' and every new tblProgramms row uses these copies.
    ''' </summary>
    Dim StrKodPeopleF As String = strKodPeople
    Dim StrKodPlaceF As String = strKodPlace

    ''' <summary>
    ''' Each field holds the node last under a mouse press in trv1, trv2 or trv3.
    ''' </summary>
    Dim mySelectedNode1 As TreeNode = Nothing, mySelectedNode2 As TreeNode = Nothing, mySelectedNode3 As TreeNode = Nothing

    Public Sub New()

        ' Этот вызов является обязательным для конструктора форм Windows.

        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова процедуры InitializeComponent().
        init_comp()

    End Sub
    ''' <summary>
    ''' Loads the records, sets up the list and icons, applies the rights, then derives trv2 and
    ''' trv3 by comparing names in both directions.
    ''' </summary>
    Private Sub init_comp()
        '----------------------------------------------------------
        '      Подключение базы данных ОФИС и наполнение данными списка
        '----------------------------------------------------------
        ArrGlF1 = GlobAccess("tblProgramms")
        '-------------------------------------------------------------
        If TypeOfVersion = "0" Then
            c = New OleDb.OleDbConnection(S_Con)

            ' Both tblProgramms.* and tblSprProgramms.* are selected, so shared column names come
            ' back twice. That is why the loop below reads the note, change, user and operator
            ' columns under different names for each provider. Rows come sorted by setup date,
            ' then by program name.
            da = New OleDb.OleDbDataAdapter("select tblSprCorp.fldName as fldNameCorp, tblProgramms.*, tblSprProgramms.* from " & _
                                                       "tblProgramms, tblSprProgramms, tblSprCorp " & _
                                                        "where tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm and tblSprProgramms.fldKodCorp=tblSprCorp.fldKodCorp and tblProgramms.fldKodPlace='" & StrKodPlaceF & _
                                                            "' AND tblProgramms.fldKodPeople='" & StrKodPeopleF & _
                                                        "' order by tblProgramms.fldDateSetup, tblSprProgramms.fldNameProg ", c)
            cm = New OleDb.OleDbCommandBuilder(da)
            da.Fill(ds, "tblProgramms")

            daDev1 = New OleDb.OleDbDataAdapter("select * from tblSprCorp where fldKodCorp='xxx' ", c)
            cmDev1 = New OleDb.OleDbCommandBuilder(daDev1)
            daDev1.Fill(ds, "tblSprCorp")

        End If
        '------------------------------		
        If TypeOfVersion = "1" Then
            cSQL = New System.Data.SqlClient.SqlConnection(S_Con1)

            daSQL = New SqlClient.SqlDataAdapter("select tblSprCorp.fldName as fldNameCorp, tblProgramms.*, tblSprProgramms.* from " & _
                                                       "tblProgramms, tblSprProgramms, tblSprCorp " & _
                                                        "where tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm and tblSprProgramms.fldKodCorp=tblSprCorp.fldKodCorp and tblProgramms.fldKodPlace='" & StrKodPlaceF & "' AND tblProgramms.fldKodPeople='" & StrKodPeopleF & "' order by tblProgramms.fldDateSetup, tblSprProgramms.fldNameProg ", cSQL)
            cmSQL = New SqlClient.SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblProgramms")

            daSQLDev1 = New SqlClient.SqlDataAdapter("select * from tblSprCorp where fldKodCorp='xxx' ", cSQL)
            cmSQLDev1 = New SqlClient.SqlCommandBuilder(daSQLDev1)
            daSQLDev1.Fill(ds, "tblSprCorp")

        End If
        '------------------------------		

        '=================================================
        '   Объявление иконок и присвоение в качестве источника данных списка
        '=================================================		
        iml1 = New ImageList
        ' Only one icon is added, so image index 0 serves every list row and every trv3 node.
        iml1.Images.Add(Me.pctProg.Image)
        Me.lsv1.SmallImageList = iml1
        Me.lsv1.View = View.Details

        Me.trv3.ImageList = iml1

        '------------------------------------------------------------
        '       Формирование пунктов заголовка таблицы
        '-------------------------------------------------------------
        lsv1.Columns.Add("Дата установки", 100, HorizontalAlignment.Center)
        lsv1.Columns.Add("Наименование", 200, HorizontalAlignment.Left)
        lsv1.Columns.Add("Данные о разработчике", 250, HorizontalAlignment.Left)
        lsv1.Columns.Add("Регистрационный ключ", 250, HorizontalAlignment.Left)
        lsv1.Columns.Add("Примечание", 150, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дата модификации", 120, HorizontalAlignment.Center)
        lsv1.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("Оператор", 120, HorizontalAlignment.Left)
        '--------------------------------------

        '------------------------------------------------------------------------------------
        '   Убираем контекстное меню при отстутствии привилегий для текущей таблицы
        '------------------------------------------------------------------------------------
        If ArrGlF1(1) = False Then
            MenuItem4.Enabled = False
            MenuItem3.Enabled = False
        End If
        If ArrGlF1(3) = False Then
            MenuItem1.Enabled = False
        End If
        If ArrGlF1(2) = False Then
            MenuItem2.Enabled = False
        End If
        '----------------------------------------------------------------------------
        '   Объявление переменной для наполнения строк и списка
        Dim it As ListViewItem
        Dim strMas(7) As String
        '----------------------------------------------------------------------------
        '   Наполнение программами списка и дерева
        '------------------------------------------------------

        If ArrGlF1(0) = True Then
            For Each dr In ds.Tables("tblProgramms").Rows
                strMas(0) = dr("fldDateSetup")
                strMas(1) = dr("fldNameProg")
                strMas(2) = dr("fldNameCorp")
                strMas(3) = dr("fldKey")
                '--------------------------------------
                If TypeOfVersion = "0" Then
                    strMas(4) = dr("tblProgramms.fldNote")
                    strMas(5) = dr("tblProgramms.fldChange")
                    strMas(6) = dr("tblProgramms.fldUser")
                    strMas(7) = dr("tblProgramms.fldOperator")
                End If
                '------------------------------		
                If TypeOfVersion = "1" Then
                    strMas(4) = dr("fldNote")
                    strMas(5) = dr("fldChange")
                    strMas(6) = dr("fldUser")
                    strMas(7) = dr("fldOperator")
                End If

                '----------------------------------------------------------------------------
                '   Объявление нового элемента списка с передачей ему строки 
                it = New ListViewItem(strMas, 0)
                ' The Tag holds fldKodProg, the record key that the delete handlers use in their
                ' DELETE statements.
                it.Tag = dr("fldKodProg")
                lsv1.Items.Add(it)
            Next
        End If

        '--------------------------------------

        '----------------------------------------------------------------------------
        '   Объявление переменных дерева для наполнения строк и списка
        Dim itTreeNode As MytreeNode
        '----------------------------------------------------------------------------
        '   Наполнение импортируемыми программами
        '-------------------------------------------------------------------


        '----------------------------------------------------------------------------
        '   Если открыт проект тогда
        If ImgProg IsNot Nothing Then
            ' The imported trees get the project's image list, so node image indexes refer to
            ' ImgProg, not to iml1.
            Me.trv1.ImageList = ImgProg
            Me.trv2.ImageList = ImgProg
        End If
        '----------------------------------------------------------------------------
        '   Наполнение дерева и сравниваемых списков
        '-------------------------------------------------------------------
        If ProgTree IsNot Nothing Then
            ' Top-level nodes are cloned before they are added, because a TreeNode can belong to
            ' only one tree. trv1 therefore gets its own nodes, and ProgTree is not changed by
            ' checking or removing them.
            For Each mnod As MytreeNode In ProgTree.Nodes
                itTreeNode = DirectCast(mnod.Clone(), MytreeNode)
                itTreeNode.TrClone(mnod)
                trv1.Nodes.Add(itTreeNode)
            Next
        End If

        '-- наполнение дерева - импорта новыми прогами

        Dim flagL As Boolean = False
        '------------------------------------------------------------
        '   Заполняем дерево не найденных программ
        '------------------------------------------------------------
        For Each mnod As MytreeNode In trv1.Nodes
            flagL = False
            For Each it In lsv1.Items
                ' A program counts as recorded when the node text, in the form the save stores it
                ' (apostrophes as spaces, at most 150 characters), equals the name in list column 1.
                ' The comparison is case-sensitive, and one list row matches any number of nodes.
                If StoredName(it.SubItems(1).Text) = StoredName(mnod.Text) Then
                    flagL = True
                    Exit For
                End If
            Next
            If flagL = False Then
                itTreeNode = DirectCast(mnod.Clone(), MytreeNode)
                itTreeNode.TrClone(mnod)
                trv2.Nodes.Add(itTreeNode)
            End If
        Next

        '----------------------------------------------------------------------------
        '   Заполняем дерево программ не установленных
        '-----------------------------------
        Dim ittree2 As TreeNode
        ' The reverse check: a list row goes to trv3 when no node in trv1 carries its name.
        For Each it In lsv1.Items
            flagL = False
            For Each mnod As MytreeNode In trv1.Nodes
                If StoredName(it.SubItems(1).Text) = StoredName(mnod.Text) Then
                    flagL = True
                    Exit For
                End If
            Next
            If flagL = False Then
                ' Node text is the trimmed list name, and the Tag carries the row's fldKodProg.
                ' The node starts checked, so MenuItem3 deletes it unless the user unchecks it;
                ' MenuItem3 finds the list row again by comparing trimmed text.
                ittree2 = New TreeNode(it.SubItems(1).Text.Trim, 0, 0)
                ittree2.Tag = it.Tag
                ittree2.Checked = True
                trv3.Nodes.Add(ittree2)
            End If
        Next

    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' A new comparer is created on each click with the clicked column index, and the list
        ' re-sorts when the sorter is assigned.
        Me.lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)

        ' Set the column header style.
        Call Mset_header(e.Column, CType(sender, ListView))

    End Sub
    ''' <summary>
    ''' Deletes the database records of the selected list rows after one confirmation. Each deletion
    ''' is first passed to setMagazineDele with the row key, then the matching rows leave the list.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim flg1 As Boolean, flgl As Boolean = False, it As ListViewItem, i As Integer

        If lsv1.SelectedItems.Count > 0 Then
            flg1 = False
            If flgl = False Then
                flgl = True
                ' Cancel jumps to 1001, past the cursor change and the list updates, so nothing is
                ' deleted or removed.
                If MsgBox("Записи будут удалены." + Chr(13) + "Вы уверены? ", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание...") = MsgBoxResult.Ok Then
                    flg1 = True
                Else : GoTo 1001
                End If
            End If
            Me.Cursor = Cursors.WaitCursor

            For Each it In lsv1.SelectedItems
                If flg1 = True Then
                    setMagazineDele("tblProgramms", Nothing, it.Tag)
                    tblCommand("delete FROM tblProgramms WHERE fldKodProg='" + it.Tag + "' ")
                End If
            Next
            Me.Cursor = Cursors.Default
            If flg1 = True Then

                ' The first selected index is taken before the rows are removed, so it can restore
                ' a nearby selection afterwards.
                i = lsv1.SelectedItems.Item(0).Index
                '--------------------------------------------

                For Each it In lsv1.SelectedItems
                    it.Remove()
                Next

                ' Example: in a 5-row list, deleting indexes 1 and 2 gives i = 1, and the row now
                ' at index 1 (formerly 3) is selected. Deleting indexes 3 and 4 gives i = 3, which
                ' exceeds the last index 2, so the last row is selected.
                If i <= lsv1.Items.Count - 1 Then
                    lsv1.Items(i).Selected = True
                ElseIf lsv1.Items.Count > 0 Then
                    lsv1.Items(lsv1.Items.Count - 1).Selected = True
                End If

            End If

            lsv1.Select()
1001:
        End If
    End Sub
    ''' <summary>
    ''' Deletes the records behind the checked trv3 nodes. The confirmation is asked at the first
    ''' checked node; each deleted record also removes the first list row whose trimmed name equals
    ''' the node text.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim flg1 As Boolean, flgl As Boolean = False

        flg1 = False
        For Each itT As TreeNode In trv3.Nodes
            If itT.Checked = True Then
                If flgl = False Then
                    flgl = True
                    If MsgBox("Помеченные записи будут удалены." + Chr(13) + "Вы уверены? ", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание...") = MsgBoxResult.Ok Then
                        flg1 = True
                    Else : flg1 = False : GoTo 1001
                    End If
                End If
                If flg1 = True Then
                    '----------------------------------------- удаляем программу с листвью
                    setMagazineDele("tblProgramms", Nothing, itT.Tag)
                    ' itT.Tag holds the fldKodProg copied from the list row in init_comp, so the
                    ' delete targets exactly that record.
                    tblCommand("delete FROM tblProgramms WHERE fldKodProg='" + itT.Tag + "' ")
                    For Each it As ListViewItem In lsv1.Items
                        If it.SubItems(1).Text.Trim = itT.Text.Trim Then
                            it.Remove()
                            Exit For
                        End If
                    Next
                    '----------------------------------------
                End If
            End If
        Next
        '-----------------------------------------
        ' Удаляем все помеченные
        '-----------------------------------------
1001:
        If flg1 = True Then
            Dim tnode As TreeNode, tnnext As TreeNode
            ' The next node is read before the current one is removed, because a removed node no
            ' longer has siblings to step to.
            tnnext = trv3.Nodes.Item(0)
            While tnnext IsNot Nothing
                tnode = tnnext
                tnnext = tnode.NextNode

                '--------------
                If tnode.Checked Then
                    tnode.Remove()
                End If
            End While

        End If

    End Sub

    ''' <summary>
    ''' Appends the checked trv2 nodes as new records through add_prog, then removes the checked
    ''' nodes from trv2.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim flg1 As Boolean, flgl As Boolean = False

        flg1 = False
        For Each itT As MytreeNode In trv2.Nodes
            If itT.Checked = True Then
                If flgl = False Then
                    flgl = True
                    ' A non-empty result from tblCommand1 is taken to mean the person already has
                    ' records at this place, which calls for the "append?" confirmation. Otherwise
                    ' the import proceeds without asking.
                    If tblCommand1("select * from tblProgramms where fldKodPeople='" & StrKodPeopleF & "' and fldKodPlace='" & StrKodPlaceF & "' ") <> "" Then
                        If MsgBox("Данные по программам уже существуют." + Chr(13) + "Хотите дополнить?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание...") = MsgBoxResult.Ok Then
                            flg1 = True
                        Else : flg1 = False : GoTo 1001
                        End If
                    Else : flg1 = True
                    End If
                End If
            End If
        Next

1001:
        If flg1 = True Then
            ' add_prog unchecks every node it fails to import, so the removal pass below leaves
            ' those nodes in trv2 for another attempt.
            add_prog(trv2)
        End If

        '----------------------------------------------------
        'удаляем элементы, которые не установлены
        '---------------------------------------------------
        If flg1 Then
            Dim tnode As TreeNode, tnnext As TreeNode
            tnnext = trv2.Nodes.Item(0)
            While tnnext IsNot Nothing
                tnode = tnnext
                tnnext = tnode.NextNode

                '--------------
                If tnode.Checked Then
                    tnode.Remove()
                End If
            End While
        End If
    End Sub

    ''' <summary>
    ''' For each checked node, finds or creates a catalogue entry by name, and when it creates one,
    ''' also finds or creates its vendor by name. It then inserts a tblProgramms row for this person
    ''' and place and appends a matching list row. The locals da, ds, cm and the SQL ones shadow the
    ''' form fields, while daDev1 and daSQLDev1 are the form's vendor adapters, here filling the
    ''' local ds. Each node runs in its own Try, so one failure does not stop the rest.
    ''' </summary>
    Private Sub add_prog(ByRef trv As TreeView)
        Dim da As OleDb.OleDbDataAdapter = Nothing, dam As OleDb.OleDbDataAdapter = Nothing 'для поиска
        Dim cm, cmm As OleDb.OleDbCommandBuilder
        Dim dr As Data.DataRow, drprog As Data.DataRow
        Dim ds As New DataSet
        Dim ctmp As OleDb.OleDbConnection
        '---------------------------------
        Dim daSQL As SqlClient.SqlDataAdapter = Nothing, damSQL As SqlClient.SqlDataAdapter = Nothing  'для поиска
        Dim cmSQL, cmmSQL As SqlClient.SqlCommandBuilder
        Dim cSQL As SqlClient.SqlConnection
        '-------------------------------------------------

        '----------------------------------
        dr = Nothing
        'открываем для работы с ДБ
        If TypeOfVersion = "0" Then
            ctmp = New OleDb.OleDbConnection(S_Con)

            ' These first fills create the local tblSprProgramms and tblProgramms tables and give
            ' the command builders a select to work from; each node's lookup below replaces the
            ' command text.
            da = New OleDb.OleDbDataAdapter("select * from tblSprProgramms where fldKodProgramm='' ", ctmp)
            cm = New OleDb.OleDbCommandBuilder(da)
            da.Fill(ds, "tblSprProgramms")

            dam = New OleDb.OleDbDataAdapter("select * from tblProgramms where fldKodProg='xxx' ", ctmp)
            cmm = New OleDb.OleDbCommandBuilder(dam)
            dam.Fill(ds, "tblProgramms")

        End If
        '------------------------------		
        If TypeOfVersion = "1" Then
            cSQL = New System.Data.SqlClient.SqlConnection(S_Con1)

            daSQL = New SqlClient.SqlDataAdapter("select * from tblSprProgramms where fldKodProgramm='' ", cSQL)
            cmSQL = New SqlClient.SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblSprProgramms")

            damSQL = New SqlClient.SqlDataAdapter("select * from tblProgramms where fldKodProg='xxx' ", cSQL)
            cmmSQL = New SqlClient.SqlCommandBuilder(damSQL)
            damSQL.Fill(ds, "tblProgramms")

        End If
        '-------------------------------------
        Me.Cursor = Cursors.WaitCursor
        '--------------------------------------------------

        Dim strKod As String = "xxx"
        Dim itProg As ListViewItem
        Dim strMasL(7) As String 'массив строки для списка
        Dim fldNameProg, fldCorp, fldKey As String
        fldNameProg = EmptyString
        fldCorp = EmptyString : fldKey = EmptyString
        Dim strNameProg As String, strKodCorp As String, dateSetup As Date

        For Each mnod As MytreeNode In trv.Nodes
            If mnod.Checked = True Then
                Try
                    Try
                        ' Empties every table in the local dataset, so that Rows(0) after the fill
                        ' below belongs to this node's lookup and not to a previous one.
                        ds.Clear()
                    Catch ex As Exception
                    End Try
                    '------------------------------------------
                    '   Проверяем код наименования программы
                    '----------------------------------------------
                    strNameProg = mnod.NameProg.Trim
                    strNameProg = strNameProg.Replace("'", " ")
                    If strNameProg.Length > 150 Then
                        strNameProg = strNameProg.Substring(0, 150)
                    End If

                    '------------------------------------------
                    '   Проверяем код корп
                    '-----------------------------------------
                    If TypeOfVersion = "0" Then
                        ' The OLE DB provider binds positional ? markers, so the parameter name
                        ' there is only a label; SqlClient binds by the @fldNameProg name.
                        da.SelectCommand.CommandText = "select * from tblSprProgramms where fldNameProg=? "
                        da.SelectCommand.Parameters.Clear()
                        da.SelectCommand.Parameters.AddWithValue("@fldNameProg", strNameProg)
                        da.Fill(ds, "tblSprProgramms")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQL.SelectCommand.CommandText = "select * from tblSprProgramms where fldNameProg=@fldNameProg "
                        daSQL.SelectCommand.Parameters.Clear()
                        daSQL.SelectCommand.Parameters.AddWithValue("@fldNameProg", strNameProg)
                        daSQL.Fill(ds, "tblSprProgramms")
                    End If


                    ' Found by name: the code, name and key come from the existing catalogue row,
                    ' and the vendor name is read by its code. Otherwise a vendor and a catalogue
                    ' entry are created.
                    If ds.Tables("tblSprProgramms").Rows.Count > 0 Then
                        strKod = ds.Tables("tblSprProgramms").Rows(0)("fldKodProgramm")
                        fldNameProg = ds.Tables("tblSprProgramms").Rows(0)("fldNameProg")
                        fldCorp = tblCommand1("SELECT fldName FROM tblSprCorp WHERE fldKodCorp='" + ds.Tables("tblSprProgramms").Rows(0)("fldKodCorp") + "'")
                        fldKey = ds.Tables("tblSprProgramms").Rows(0)("fldKey")
                    Else

                        Dim drCorp As Data.DataRow = Nothing
                        ' The vendor table from an earlier node is emptied, so that Rows(0) below
                        ' reflects this node's vendor lookup.
                        If ds.Tables("tblSprCorp") IsNot Nothing Then ds.Tables("tblSprCorp").Rows.Clear()
                        If TypeOfVersion = "0" Then
                            daDev1.SelectCommand.CommandText = "select * from tblSprCorp where fldName=? "
                            daDev1.SelectCommand.Parameters.Clear()
                            ' Appending "" turns a Nothing Corp into an empty string, so the
                            ' parameter always has a string value.
                            daDev1.SelectCommand.Parameters.AddWithValue("@fldName", mnod.Corp & "")
                            daDev1.Fill(ds, "tblSprCorp")
                        End If
                        If TypeOfVersion = "1" Then
                            daSQLDev1.SelectCommand.CommandText = "select * from tblSprCorp where fldName=@fldName "
                            daSQLDev1.SelectCommand.Parameters.Clear()
                            daSQLDev1.SelectCommand.Parameters.AddWithValue("@fldName", mnod.Corp & "")
                            daSQLDev1.Fill(ds, "tblSprCorp")
                        End If


                        ' An existing vendor with exactly this name is reused; otherwise a new
                        ' vendor row is built from the node's Corp and written through the form's
                        ' vendor adapter.
                        If ds.Tables("tblSprCorp").Rows.Count > 0 Then
                            strKodCorp = ds.Tables("tblSprCorp").Rows(0)("fldKodCorp")
                            fldCorp = ds.Tables("tblSprCorp").Rows(0)("fldName")
                        Else

                            ds.Tables("tblSprCorp").Rows.Clear()
                            drCorp = ds.Tables("tblSprCorp").NewRow
                            add_tmp(drCorp, "fldKodCorp")
                            drCorp("fldOperator") = user_fio
                            drCorp("fldName") = mnod.Corp
                            drCorp("fldNote") = EmptyString
                            drCorp("fldWWW") = " "
                            test_key("tblSprCorp", "fldKodCorp", drCorp("fldKodCorp"), drCorp)
                            '----------------------------------------------
                            add_Row(ds, drCorp, "tblSprCorp", "fldKodCorp")
                            If TypeOfVersion = "0" Then
                                update_table(ds, daDev1, "tblSprCorp", "fldKodCorp", drCorp, True, 1)
                            End If
                            If TypeOfVersion = "1" Then
                                update_table(ds, daSQLDev1, "tblSprCorp", "fldKodCorp", drCorp, 1)
                            End If
                            ' The code is read back from drCorp after update_table, so the new
                            ' catalogue entry links to whatever key the stored vendor row holds.
                            strKodCorp = drCorp("fldKodCorp")
                            fldCorp = drCorp("fldName")
                        End If
                        Try
                            ' Clears the vendor rows and any leftovers, so only the new catalogue
                            ' row takes part in the next update.
                            ds.Clear()
                        Catch ex As Exception
                        End Try

                        dr = ds.Tables("tblSprProgramms").NewRow
                        add_tmp(dr, "fldKodProgramm")
                        dr("fldNameProg") = strNameProg
                        dr("fldNote") = mnod.NoteProg
                        dr("fldCorp") = EmptyString
                        dr("fldKey") = mnod.Key
                        dr("fldNameL") = EmptyString

                        dr("fldKodCorp") = strKodCorp
                        ' A new catalogue entry takes the first program type in name order and the
                        ' literal license code "xxx"; its note and key come from the node.
                        dr("fldKodTypeProgram") = tblCommand1("select top 1 fldKodTypeProgram from tblTypeProgram order by fldName")
                        dr("fldKodLicense") = "xxx"
                        add_Row(ds, dr, "tblSprProgramms", "fldKodProgramm")

                        If TypeOfVersion = "0" Then
                            update_table(ds, da, "tblSprProgramms", "fldKodProgramm", dr, True, 1)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(ds, daSQL, "tblSprProgramms", "fldKodProgramm", dr, 1)
                        End If
                        strKod = dr("fldKodProgramm")

                        fldNameProg = dr("fldNameProg")
                        fldKey = dr("fldKey")

                    End If

                    ' Clears the tables again, so the tblProgramms update below handles only this
                    ' node's new row.
                    Try
                        ds.Clear()
                    Catch ex As Exception
                    End Try

                    drprog = ds.Tables("tblProgramms").NewRow
                    add_tmp(drprog, "fldKodProg")
                    Try
                        ' If the node's DateSetup cannot be read as a Date, today's date is
                        ' recorded instead.
                        dateSetup = mnod.DateSetup
                    Catch ex As Exception
                        dateSetup = Today
                    End Try

                    drprog("fldDateSetup") = dateSetup
                    drprog("fldNote") = EmptyString
                    drprog("fldKodPlace") = StrKodPlaceF
                    drprog("fldKodPeople") = StrKodPeopleF


                    drprog("fldKodProgramm") = strKod
                    drprog("fldBillDate") = EmptyString
                    drprog("fldInvNom") = EmptyString
                    drprog("fldBillNom") = EmptyString
                    ' The supplier is the first one in name order, the price fields are zero and
                    ' fldKodMol is the literal "xxx".
                    drprog("fldKodSupplier") = tblCommand1("SELECT top 1 fldKodSupplier FROM tblSprSupplier ORDER BY fldName")
                    drprog("fldPrice") = 0
                    drprog("fldPrice1") = 0
                    drprog("fldCourseU") = 0
                    drprog("fldPriceU") = 0
                    drprog("fldKodMol") = "xxx"

                    add_Row(ds, drprog, "tblProgramms", "fldKodProg")
                    If TypeOfVersion = "0" Then
                        update_table(ds, dam, "tblProgramms", "fldKodProg", drprog, True, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds, damSQL, "tblProgramms", "fldKodProg", drprog, 1)
                    End If

                    ' Filled in column order. Columns 5 to 7 are read from drprog as it stands
                    ' after update_table, and the Tag gets the new fldKodProg, so MenuItem4 can
                    ' delete the row at once.
                    strMasL(0) = drprog("fldDateSetup")
                    strMasL(1) = fldNameProg
                    strMasL(2) = fldCorp
                    strMasL(3) = fldKey
                    strMasL(4) = drprog("fldNote")
                    strMasL(5) = drprog("fldChange")
                    strMasL(6) = drprog("fldUser")
                    strMasL(7) = drprog("fldOperator")
                    '----------------------------------------------------------------------------
                    '   Объявление нового элемента списка с передачей ему строки 
                    itProg = New ListViewItem(strMasL, 0)
                    itProg.Tag = drprog("fldKodProg")

                    lsv1.Items.Add(itProg)


                Catch ex As Exception
                    ' Unchecking the failed node keeps it out of the caller's removal pass; the
                    ' message shows the node text together with the error.
                    mnod.Checked = False
                    MsgBox(mnod.Text & Chr(13) & ex.Message, MsgBoxStyle.Exclamation, "Внимание...")
                End Try
            End If
        Next

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Replaces the recorded programs with the checked trv1 nodes: every record shown in the list
    ''' is logged and deleted, the list is cleared, add_prog imports the checked nodes, and
    ''' successfully imported nodes leave trv1.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim flg1 As Boolean, flgl As Boolean = False

        flg1 = False
        For Each itT As MytreeNode In trv1.Nodes
            If itT.Checked = True Then
                If flgl = False Then
                    flgl = True
                    ' The same existence check as in MenuItem2, but the confirmation warns that
                    ' the list will be replaced.
                    If tblCommand1("select * from tblProgramms where fldKodPeople='" & StrKodPeopleF & "' and fldKodPlace='" & StrKodPlaceF & "' ") <> "" Then
                        If MsgBox("Данные по программам уже существуют." + Chr(13) + "Список программ будет заменен данными импорта. Вы уверены?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание...") = MsgBoxResult.Ok Then
                            flg1 = True
                        Else : flg1 = False : GoTo 1001
                        End If
                    Else : flg1 = True
                    End If
                End If
            End If
        Next

1001:
        '------------------------------------
        ' удаление старых программ
        '---------------------------------
        If flg1 = True Then
            Me.Cursor = Cursors.WaitCursor
            ' Only records present in lsv1 are deleted, so rows that were never loaded into the
            ' list, for example without the read right, stay in the database.
            For Each it As ListViewItem In lsv1.Items
                setMagazineDele("tblProgramms", Nothing, it.Tag)
                tblCommand("delete FROM tblProgramms WHERE fldKodProg='" + it.Tag + "' ")
            Next
            lsv1.Items.Clear()
            Me.Cursor = Cursors.Default
            '---------------------------------------
            ' добавление новых программ
            '----------------------------------------
            add_prog(trv1)
        End If

        '----------------------------------------------------
        'удаляем элементы, которые не установлены
        '---------------------------------------------------
        If flg1 Then
            Dim tnode As TreeNode, tnnext As TreeNode
            tnnext = trv1.Nodes.Item(0)
            While tnnext IsNot Nothing
                tnode = tnnext
                tnnext = tnode.NextNode

                '--------------
                If tnode.Checked Then
                    tnode.Remove()
                End If
            End While
        End If

    End Sub
    Private Sub frmCompareProg_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim iw As Integer
        ' Splits the width among the three trees. Example: a width of 648 gives iw = 200, trv2 at
        ' x = 216 and trv3 at x = 424; trv1 keeps its X position.
        iw = Math.Ceiling((Me.Size.Width - 48) / 3)
        Me.trv1.Size = New Size(iw, Me.trv1.Size.Height)

        Me.trv2.Location = New Point(iw + 16, Me.trv2.Location.Y)
        Me.trv2.Size = New Size(iw, Me.trv2.Size.Height)


        Me.trv3.Location = New Point(iw * 2 + 24, Me.trv3.Location.Y)
        Me.trv3.Size = New Size(iw, Me.trv3.Size.Height)

        ' Each label sits 16 pixels right of the left edge of the tree it heads.
        Me.Label3.Location = New Point(Me.trv2.Location.X + 16, Me.Label3.Location.Y)
        Me.Label4.Location = New Point(Me.trv3.Location.X + 16, Me.Label4.Location.Y)
    End Sub

    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        ' A press of any mouse button selects the node under the pointer and focuses the tree; a
        ' press on empty space leaves the selection unchanged.
        mySelectedNode1 = trv1.GetNodeAt(e.X, e.Y)
        If Not (mySelectedNode1 Is Nothing) Then
            trv1.SelectedNode = mySelectedNode1
            trv1.Select()
        End If
    End Sub
    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown
        ' Same behaviour as trv1_MouseDown, for trv2.
        mySelectedNode2 = trv2.GetNodeAt(e.X, e.Y)
        If Not (mySelectedNode2 Is Nothing) Then
            trv2.SelectedNode = mySelectedNode2
            trv2.Select()
        End If
    End Sub

    Private Sub trv3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv3.MouseDown
        ' Same behaviour as trv1_MouseDown, for trv3.
        mySelectedNode3 = trv3.GetNodeAt(e.X, e.Y)
        If Not (mySelectedNode3 Is Nothing) Then
            trv3.SelectedNode = mySelectedNode3
            trv3.Select()
        End If
    End Sub

End Class
