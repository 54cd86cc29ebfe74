' Maintains the list of service staff, where each tblSprServicePeople row links a person in
' tblSprPeople to extra details and a note. It works against either an OleDb database
' (TypeOfVersion "0", connection S_Con) or SQL Server (TypeOfVersion "1", connection S_Con1), and
' every handler branches the same way. init_comp loads a filtered, joined list into lsv1 and
' stores each item's fldKodServicePeople in its Tag. Selecting an item reloads that row into the
' text boxes. The save, add and delete buttons each re-read or check the database by that key
' before writing. All handlers share one DataSet whose first table is cleared and refilled for
' each action, and one adapter per table whose select text is put back to a single-table query
' before updates so its command builder can generate them.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Data.sqlClient

Public Class frmSprServicePeople
    Inherits parent
    ''' <summary>
    ''' Only the OleDb objects or only the SqlClient objects below get created, depending on
    ''' TypeOfVersion; the other set stays Nothing for the life of the form.
    ''' </summary>
    Dim c1 As OleDbConnection
    Dim da, da1 As OleDbDataAdapter
    Dim cm, cm1 As OleDbCommandBuilder

    Dim cSQL1 As SqlConnection
    Dim daSQL, daSQL1 As SqlDataAdapter
    Dim cmSQL, cmSQL1 As SqlCommandBuilder

    ''' <summary>
    ''' Shared by every handler. Tables(0) is always the service-people table because it is the
    ''' first one filled, so handlers clear it and refill it with just the rows they need.
    ''' </summary>
    Dim ds As New DataSet
    Dim iml1 As ImageList

    ''' <summary>
    ''' Current row, reused by the list loop, the save and add paths and the selection handler;
    ''' whichever ran last overwrites it.
    ''' </summary>
    Dim dr As DataRow

    ''' <summary>
    ''' Access flags from GlobAccess: index 0 allows reading the list, 1 shows the delete button
    ''' (Button2), 2 the add button (Button3), 3 the save button (Button1).
    ''' </summary>
    Private ArrGlF(3) As Boolean

    'Для обработки фирм
    Dim sdaGrFirm As OleDbDataAdapter
    Dim cmGrFirm As OleDbCommandBuilder
    Dim drGr As DataRow
    ''' <summary>
    ''' Firms assigned to the current user's group (KodGr). They are loaded only for non-admin
    ''' groups and used to exclude those firms from the list.
    ''' </summary>
    Dim dsGr As New DataSet

    'Для обработки фирм
    Dim sdaSQLGrFirm As SqlDataAdapter
    Dim cmSQLGrFirm As SqlCommandBuilder

    ''' <summary>
    ''' Extra WHERE conditions for the list query. It starts empty, so an admin group gets no
    ''' filtering.
    ''' </summary>
    Dim sAdd As String = ""

    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        'Добавьте все инициализирующие действия после вызова InitializeComponent()
        init_comp()
    End Sub

    ''' <summary>
    ''' Runs once from the constructor. It builds the data objects, fills the list by the caller's
    ''' rights and filters, sets up the buttons, then restores a previous selection if one was
    ''' passed in through StrKodServicePeople.
    ''' </summary>
    Private Sub init_comp()
        tDop.Text = "?"
        tNote.Text = "?"
        AddHandler tNote.Leave, AddressOf RefrTxt
        AddHandler tDop.Leave, AddressOf RefrTxt

        ' OleDb branch. Its placeholders are positional "?", so parameters must be added in the
        ' same order they appear in the command text.
        If TypeOfVersion = "0" Then
            c1 = New OleDbConnection(S_Con)

            'Для обработки фирм
            If NameGr <> Str_Name_Adm Then
                ' The adapter is created with empty text because AddParam needs the command object
                ' before the final text can be built.
                sdaGrFirm = New OleDbDataAdapter("", c1)
                sdaGrFirm.SelectCommand.CommandText = "select * from tblGrFirm where fldKodGr=" & AddParam(sdaGrFirm.SelectCommand, KodGr) & " "
                cmGrFirm = New OleDbCommandBuilder(sdaGrFirm)
                sdaGrFirm.Fill(dsGr, "tblGrFirm")
            End If

            ' The 'xxx' key is the same marker the form uses elsewhere for "nothing selected".
            ' This fill gives ds its first table and its columns before the real query runs.
            da = New OleDbDataAdapter("select * from tblSprServicePeople where fldKodServicePeople='xxx'", c1)
            cm = New OleDbCommandBuilder(da)
            da.Fill(ds)

            'Для обработки фирм
            If Not (NameGr = Str_Name_Adm) And Not (PEnableShow) Then
                ' A non-admin user without PEnableShow sees only rows whose fldUser is their own
                ' login name.
                sAdd = " tblSprServicePeople.fldUser=" & AddParam(da.SelectCommand, UsName) & " "
            End If
            If NameGr <> Str_Name_Adm Then
                ' Each group firm adds one exclusion. For a user without PEnableShow and group
                ' firms 5 and 7, sAdd ends up as " and  tblSprServicePeople.fldUser=? and
                ' tblSprFirm.fldKodFirm<>? and tblSprFirm.fldKodFirm<>? ", with parameters UsName,
                ' 5 and 7 in that order.
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblSprFirm.fldKodFirm<>" + AddParam(da.SelectCommand, drGr("fldKodFirm")) + " "
                Next
                If sAdd <> "" Then
                    sAdd = " and " + sAdd
                End If
            End If

            ' Joins each service record to its person, firm, shop and site. Rows are sorted by
            ' firm, shop, site and name, and the list keeps that order until a column is clicked.
            da.SelectCommand.CommandText = "select tblSprServicePeople.*, tblSprPeople.*, tblSprFirm.*, tblSprShop.*, tblSite.* " + _
                                           "from tblSprServicePeople, tblSprPeople, tblSprFirm, tblSprShop, tblSite " + _
                                           "Where tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople  and tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm and tblSprPeople.fldKodShop=tblSprShop.fldKodShop and tblSprPeople.fldKodSite=tblSite.fldKodSite " + _
                                           sAdd + _
                                           " order by tblSprFirm.fldName, tblSprShop.fldName, tblSite.fldNameSite, tblSprPeople.fldFio"

            ' Appends the joined rows into the same table filled by the placeholder query, so
            ' Tables(0) stays the one table the list loop reads.
            da.Fill(ds)
            ' Parameters are cleared and the text is reset to a single-table select. The command
            ' builder derives its insert and update commands from this text, and it cannot do that
            ' from the join.
            da.SelectCommand.Parameters.Clear()
            da.SelectCommand.CommandText = "select * from tblSprServicePeople where fldKodServicePeople='xxx'"

            ' Second adapter for tblSprPeople. It is refilled later in Button3_Click to build the
            ' display text of a newly added entry.
            da1 = New OleDbDataAdapter("select * from tblSprPeople where fldKodPeople='xxx'", c1)
            cm1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblSprPeople")
        End If

        If TypeOfVersion = "1" Then
            cSQL1 = New SqlConnection(S_Con1)

            'Для обработки фирм
            If NameGr <> Str_Name_Adm Then
                ' SQL Server mirror of the OleDb branch. Here AddParam returns named "@pN"
                ' placeholders, so order matters less, but the parameters must still be cleared
                ' before each reuse.
                sdaSQLGrFirm = New SqlDataAdapter("", cSQL1)
                sdaSQLGrFirm.SelectCommand.CommandText = "select * from tblGrFirm where fldKodGr=" & AddParam(sdaSQLGrFirm.SelectCommand, KodGr) & " "
                cmSQLGrFirm = New SqlCommandBuilder(sdaSQLGrFirm)
                sdaSQLGrFirm.Fill(dsGr, "tblGrFirm")
            End If

            daSQL = New SqlDataAdapter("select * from tblSprServicePeople where fldKodServicePeople='xxx'", cSQL1)
            cmSQL = New SqlCommandBuilder(daSQL)
            ' Filling by table name makes this table "tblSprServicePeople". It is still Tables(0)
            ' because it is filled first.
            daSQL.Fill(ds, "tblSprServicePeople")

            'Для обработки фирм
            If Not (NameGr = Str_Name_Adm) And Not (PEnableShow) Then
                sAdd = " tblSprServicePeople.fldUser=" & AddParam(daSQL.SelectCommand, UsName) & " "
            End If
            If NameGr <> Str_Name_Adm Then
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblSprFirm.fldKodFirm<>" + AddParam(daSQL.SelectCommand, drGr("fldKodFirm")) + " "
                Next
                If sAdd <> "" Then
                    sAdd = " and " + sAdd
                End If
            End If

            ' Same joined, filtered and sorted list query as the OleDb branch, built on daSQL's
            ' command.
            daSQL.SelectCommand.CommandText = "select tblSprServicePeople.*, tblSprPeople.*, tblSprFirm.*, tblSprShop.*, tblSite.* " + _
                                            "from tblSprServicePeople, tblSprPeople, tblSprFirm, tblSprShop, tblSite " + _
                                            "Where tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm and tblSprPeople.fldKodShop=tblSprShop.fldKodShop and tblSprPeople.fldKodSite=tblSite.fldKodSite " + _
                                            sAdd + _
                                            " order by tblSprFirm.fldName, tblSprShop.fldName, tblSite.fldNameSite, tblSprPeople.fldFio "
            daSQL.Fill(ds, "tblSprServicePeople")
            daSQL.SelectCommand.Parameters.Clear()
            daSQL.SelectCommand.CommandText = "select * from tblSprServicePeople where fldKodServicePeople='xxx'"

            daSQL1 = New SqlDataAdapter("select * from tblSprPeople where fldKodPeople='xxx'", cSQL1)
            cmSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblSprPeople")
        End If

        ' One image is shared by every list item; each item is created with image index 0.
        iml1 = New ImageList()
        iml1.Images.Add(p1.Image)
        lsv1.SmallImageList = iml1

        lsv1.View = View.Details

        lsv1.Columns.Add("Сотрудник", 500, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дополнительные сведения", 300, HorizontalAlignment.Left)
        lsv1.Columns.Add("Примечание", 450, HorizontalAlignment.Left)

        Dim cLi As ListViewItem
        Dim strr(2) As String

        ' GlobAccess must run before the list fill and the button setup below, which both read
        ' ArrGlF.
        ArrGlF = GlobAccess("tblSprServicePeople")

        ' Without read rights the list stays empty, and focus falls to the add button further
        ' down.
        If ArrGlF(0) Then
            For Each dr In ds.Tables(0).Rows
                If TypeOfVersion = "0" Then
                    ' The OleDb provider returns table-qualified names such as
                    ' "tblSprFirm.fldName" for columns that appear in more than one joined table,
                    ' so those columns are read by qualified name here.
                    strr(0) = dr("tblSprFirm.fldName") + "-" + dr("tblSprShop.fldName") + "-" + dr("fldNameSite") + ":" + dr("fldFio") + ", " + dr("fldDol") + ", " + dr("tblSprPeople.fldAdr") + ", " + dr("fldNetName")
                End If
                If TypeOfVersion = "1" Then
                    ' With SqlClient, the fill renames a repeated column by numbering it. Firm
                    ' comes before shop in the select, so the firm name is "fldName" and the shop
                    ' name is "fldName1".
                    strr(0) = dr("fldName") + "-" + dr("fldName1") + "-" + dr("fldNameSite") + ":" + dr("fldFio") + ", " + dr("fldDol") + ", " + dr("fldAdr") + ", " + dr("fldNetName")
                End If
                strr(1) = dr("fldDop")
                If TypeOfVersion = "0" Then
                    strr(2) = dr("tblSprServicePeople.fldNote")
                End If
                If TypeOfVersion = "1" Then
                    strr(2) = dr("fldNote")
                End If

                cLi = New ListViewItem(strr, 0)
                ' The Tag holds the record key. Every later handler uses it to re-read, update or
                ' delete that row.
                cLi.Tag = dr("fldKodServicePeople")
                lsv1.Items.Add(cLi)
            Next

            'Для чтения элементов
            setMagazineRead("tblSprServicePeople")
        End If

        ' Selecting the first item raises SelectedIndexChanged, which fills the detail boxes for
        ' it.
        If lsv1.Items.Count > 0 Then
            lsv1.Items(0).Selected = True
            lsv1.Select()
        Else
            Button3.Select()
        End If

        ' Button2 deletes, Button3 adds, Button1 saves; their visibility follows the matching
        ' ArrGlF flags.
        Button2.Visible = ArrGlF(1)

        Button3.Visible = ArrGlF(2)

        Button1.Visible = ArrGlF(3)

        ' The context menu holds MenuItem1, which returns the chosen record to the caller. It is
        ' attached only when the form is opened for picking.
        If EnableShowServicePeople Then
            lsv1.ContextMenu = ContextMenu1
        End If

        'Поиск в случае возврата
        If StrKodServicePeople <> "xxx" Then
            ' Restores the selection by matching Tags against the key passed back in. If no item
            ' matches, nothing is selected.
            For Each cLi In lsv1.Items
                If cLi.Tag = StrKodServicePeople Then
                    cLi.Selected = True
                    lsv1.Select()
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Saves the detail and note boxes into the selected record. It re-reads the row by key first,
    ''' so a row deleted elsewhere is dropped from the list instead of being written.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim intindex As Integer
        Dim rr As MsgBoxResult
        If lsv1.SelectedItems.Count > 0 Then
            rr = MsgBox("Вы хотите сохранить изменения данных?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...")
            If rr = MsgBoxResult.Ok Then
                Try
                    ' Clearing is wrapped in Try so a failure here does not stop the save.
                    ds.Clear()
                Catch ex As Exception

                End Try
                If TypeOfVersion = "0" Then
                    da.SelectCommand.Parameters.Clear()
                    ' A single-table select is used here so that the command builder inside
                    ' update_table can generate the UPDATE for this row.
                    da.SelectCommand.CommandText = "select * from tblSprServicePeople where fldKodServicePeople=" + AddParam(da.SelectCommand, lsv1.SelectedItems(0).Tag) + " "
                    da.Fill(ds)
                End If
                If TypeOfVersion = "1" Then
                    daSQL.SelectCommand.Parameters.Clear()
                    daSQL.SelectCommand.CommandText = "select * from tblSprServicePeople where fldKodServicePeople=" + AddParam(daSQL.SelectCommand, lsv1.SelectedItems(0).Tag) + " "
                    daSQL.Fill(ds, "tblSprServicePeople")
                End If

                If ds.Tables(0).Rows.Count > 0 Then
                    dr = ds.Tables(0).Rows(0)
                    dr("fldDop") = tDop.Text
                    dr("fldNote") = tNote.Text
                    If TypeOfVersion = "0" Then
                        ' The OleDb and SqlClient forms of update_table take different argument
                        ' lists; both are passed the same table, key column and row.
                        update_table(ds, da, "tblSprServicePeople", "fldKodServicePeople", dr, False, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds, daSQL, "tblSprServicePeople", "fldKodServicePeople", dr, 1)
                    End If

                    With lsv1.SelectedItems(0)
                        .SubItems(1).Text = tDop.Text
                        .SubItems(2).Text = tNote.Text
                    End With
                    ' fldUser, fldOperator and fldChange are read back from the row after
                    ' update_table, so the audit boxes show whatever the row holds after saving.
                    tUser.Text = dr("fldUser")
                    tOperator.Text = dr("fldOperator")
                    tChange.Text = dr("fldChange")
                Else
                    ' The row no longer exists, so its item is removed and a neighbour is
                    ' selected. Removing index 2 of 5 leaves 4 items, and 2 is at most 3, so the
                    ' item that moved into index 2 is selected. Removing index 4 gives 4, which is
                    ' above 3, so the last item is selected instead.
                    intindex = lsv1.SelectedItems(0).Index
                    lsv1.SelectedItems(0).Remove()
                    If intindex <= lsv1.Items.Count - 1 Then
                        lsv1.Items(intindex).Selected = True
                    Else
                        If lsv1.Items.Count > 0 Then
                            lsv1.Items(lsv1.Items.Count - 1).Selected = True
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a person to the list. It opens frmShowPeople, rejects a person who is already listed,
    ''' then inserts a new row and appends a matching list item.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim cfrmShowPeople As frmShowPeople
        Dim rez As Object

        Try
            ds.Clear()
        Catch ex As Exception

        End Try

        ' The selected record's person key is put into the shared strKodPeople before the dialog
        ' opens.
        If lsv1.SelectedItems.Count > 0 Then
            If TypeOfVersion = "0" Then
                da.SelectCommand.Parameters.Clear()
                da.SelectCommand.CommandText = "select * from tblSprServicePeople where fldKodServicePeople=" + AddParam(da.SelectCommand, lsv1.SelectedItems(0).Tag) + " "
                da.Fill(ds)
            End If
            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.Parameters.Clear()
                daSQL.SelectCommand.CommandText = "select * from tblSprServicePeople where fldKodServicePeople=" + AddParam(daSQL.SelectCommand, lsv1.SelectedItems(0).Tag) + " "
                daSQL.Fill(ds, "tblSprServicePeople")
            End If

            If ds.Tables(0).Rows.Count > 0 Then
                strKodPeople = ds.Tables(0).Rows(0)("fldKodPeople")
            End If
        End If

        ' Both flags are cleared before the dialog opens, so only a choice made in this dialog
        ' sets enable_SelectPeople and leads to an insert.
        enable_SelectPeople = False
        EnSeekPeople = False
        cfrmShowPeople = New frmShowPeople
        cfrmShowPeople.ShowDialog(Me)

        If enable_SelectPeople Then
            enable_SelectPeople = False

            Dim cmd
            If TypeOfVersion = "0" Then
                ' A short-lived command on its own connection is used for the duplicate check,
                ' separate from the form's adapters.
                cmd = New OleDbCommand("select * from tblSprServicePeople where fldKodPeople='xxx' ", New OleDbConnection(S_Con))
            End If
            If TypeOfVersion = "1" Then
                cmd = New SqlCommand("select * from tblSprServicePeople where fldKodPeople='xxx' ", New SqlConnection(S_Con1))
            End If
            ' AddParam is called on the command whose concrete type was picked above, so it
            ' returns "?" or "@p0" to match.
            cmd.CommandText = "select * from tblSprServicePeople where fldKodPeople=" + AddParam(cmd, strKodPeople) + " "

            If cmd.Connection.State = ConnectionState.Closed Then
                cmd.Connection.Open()
            End If

            Try
                ' The connection is disposed in Finally, so it is released even if the query
                ' throws.
                rez = cmd.ExecuteScalar()
            Finally
                cmd.Connection.Dispose()
            End Try

            ' ExecuteScalar gives Nothing when no row matches, and with Option Strict Off, Nothing
            ' = "" is True, so "no existing row" leads to the insert.
            If rez = "" Then 'если такого сотрудника нет, то добавляем
                Try
                    ds.Clear()
                Catch ex As Exception

                End Try

                'Для обработки фирм
                If TypeOfVersion = "0" Then
                    ' The select goes back to the single-table placeholder so the command builder
                    ' can produce the INSERT for the new row.
                    da.SelectCommand.Parameters.Clear()
                    da.SelectCommand.CommandText = "select * from tblSprServicePeople where fldKodServicePeople='xxx'"
                End If
                If TypeOfVersion = "1" Then
                    daSQL.SelectCommand.Parameters.Clear()
                    daSQL.SelectCommand.CommandText = "select * from tblSprServicePeople where fldKodServicePeople='xxx'"
                End If

                ' NewRow works here because ds was cleared but kept its columns. add_Row1 and
                ' update_table then receive this row along with the key column name.
                dr = ds.Tables(0).NewRow()
                add_tmp(dr, "fldKodServicePeople")
                dr("fldDop") = tDop.Text
                dr("fldNote") = tNote.Text
                dr("fldKodPeople") = strKodPeople

                add_Row1(ds, dr, 0, "fldKodServicePeople")
                If TypeOfVersion = "0" Then
                    update_table(ds, da, "tblSprServicePeople", "fldKodServicePeople", dr, False, 1)
                End If
                If TypeOfVersion = "1" Then
                    update_table(ds, daSQL, "tblSprServicePeople", "fldKodServicePeople", dr, 1)
                End If

                ' The audit fields are read from the row after update_table has run.
                tUser.Text = dr("fldUser")
                tOperator.Text = dr("fldOperator")
                tChange.Text = dr("fldChange")

                Dim strr(2) As String
                Dim cLi As ListViewItem

                Try
                    ' The people table is cleared so that Rows(0) below can only be the newly
                    ' added person.
                    ds.Tables("tblSprPeople").Clear()
                Catch ex As Exception

                End Try

                If TypeOfVersion = "0" Then
                    da1.SelectCommand.Parameters.Clear()
                    ' Same join as the list query, limited to one person, so the new item's text
                    ' matches what init_comp would show for it.
                    da1.SelectCommand.CommandText = "select tblSprPeople.*,tblSprFirm.*,tblSprShop.*,tblSite.* from tblSprPeople,tblSprFirm,tblSprShop,tblSite where tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm and tblSprPeople.fldKodShop=tblSprShop.fldKodShop and tblSprPeople.fldKodSite=tblSite.fldKodSite and  fldKodPeople=" + AddParam(da1.SelectCommand, strKodPeople) + " "
                    da1.Fill(ds, "tblSprPeople")
                End If
                If TypeOfVersion = "1" Then
                    daSQL1.SelectCommand.Parameters.Clear()
                    daSQL1.SelectCommand.CommandText = "select tblSprPeople.*,tblSprFirm.*,tblSprShop.*,tblSite.* from tblSprPeople,tblSprFirm,tblSprShop,tblSite where tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm and tblSprPeople.fldKodShop=tblSprShop.fldKodShop and tblSprPeople.fldKodSite=tblSite.fldKodSite and fldKodPeople=" + AddParam(daSQL1.SelectCommand, strKodPeople) + " "
                    daSQL1.Fill(ds, "tblSprPeople")
                End If

                ' If the person cannot be found, the item is still added, with an empty first
                ' column.
                If ds.Tables("tblSprPeople").Rows.Count > 0 Then
                    If TypeOfVersion = "0" Then
                        strr(0) = ds.Tables("tblSprPeople").Rows(0)("tblSprFirm.fldName") + "-" + ds.Tables("tblSprPeople").Rows(0)("tblSprShop.fldName") + "-" + ds.Tables("tblSprPeople").Rows(0)("fldNameSite") + ":" + ds.Tables("tblSprPeople").Rows(0)("fldFio") + ", " + ds.Tables("tblSprPeople").Rows(0)("fldDol") + ", " + ds.Tables("tblSprPeople").Rows(0)("tblSprPeople.fldAdr") + ", " + ds.Tables("tblSprPeople").Rows(0)("fldNetName")
                    End If
                    If TypeOfVersion = "1" Then
                        strr(0) = ds.Tables("tblSprPeople").Rows(0)("fldName") + "-" + ds.Tables("tblSprPeople").Rows(0)("fldName1") + "-" + ds.Tables("tblSprPeople").Rows(0)("fldNameSite") + ":" + ds.Tables("tblSprPeople").Rows(0)("fldFio") + ", " + ds.Tables("tblSprPeople").Rows(0)("fldDol") + ", " + ds.Tables("tblSprPeople").Rows(0)("fldAdr") + ", " + ds.Tables("tblSprPeople").Rows(0)("fldNetName")
                    End If
                Else
                    strr(0) = ""
                End If

                strr(1) = tDop.Text
                strr(2) = tNote.Text
                cLi = New ListViewItem(strr, 0)
                ' The new item gets the key held by dr after update_table, the value later
                ' handlers use to find the row.
                cLi.Tag = dr("fldKodServicePeople")
                lsv1.Items.Add(cLi)
                lsv1.Items(lsv1.Items.Count - 1).Selected = True
                lsv1.Select()
                lsv1.EnsureVisible(cLi.Index)

                ' strKodPeople is reset to the "none" marker so the next dialog does not start on
                ' this person.
                strKodPeople = "xxx"
            Else
                MsgBox("Этот сотрудник уже есть в данном списке.", MsgBoxStyle.Information, "Внимание ...")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected record. If devices are linked to it, the user must confirm, and then
    ''' its rows in the device, plan and history tables are removed as well.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim flag_d1 As Boolean = False
        Dim flag_d2 As Boolean = False
        Dim rr As MsgBoxResult
        Dim cmd, rez
        Dim intIndex As Integer
        If lsv1.SelectedItems.Count > 0 Then
            rr = MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...")
            If rr = MsgBoxResult.Ok Then
                If TypeOfVersion = "0" Then
                    cmd = New OleDbCommand("select * from tblSprServicePeople where fldKodServicePeople='xxx' ", New OleDbConnection(S_Con))
                End If
                If TypeOfVersion = "1" Then
                    cmd = New SqlCommand("select * from tblSprServicePeople where fldKodServicePeople='xxx' ", New SqlConnection(S_Con1))
                End If

                ' Looks for devices assigned to this staff member. Only whether any row comes back
                ' matters.
                cmd.CommandText = "select * from tblDeviceServicePeople where fldKodServicePeople=" + AddParam(cmd, lsv1.SelectedItems(0).Tag) + " "

                If cmd.Connection.State = ConnectionState.Closed Then
                    cmd.Connection.Open()
                End If

                rez = cmd.ExecuteScalar()

                ' As in Button3_Click, Nothing compares equal to "", so any returned first-column
                ' value means at least one device link exists.
                If rez <> "" Then
                    rr = MsgBox("За этим сотрудником закреплены устройства." + Chr(13) + "При его удалении, эти сведения будут потеряны!" + Chr(13) + "Хотите продолжить операцию удаления?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, " Внимание ...")
                    If rr = MsgBoxResult.Ok Then
                        flag_d1 = True
                        flag_d2 = True
                    End If
                Else
                    flag_d1 = True
                End If

                ' flag_d1 allows the main delete; flag_d2 also clears the dependent tables.
                ' Cancelling the device warning leaves both False, so nothing is deleted. The
                ' deletion is logged through setMagazineDele before any delete runs.
                If flag_d1 Then
                    'Для протоколирования
                    setMagazineDele("tblSprServicePeople", Nothing, lsv1.SelectedItems(0).Tag)

                    ' The same command object is reused for every statement. Clearing its
                    ' parameters each time keeps the new key at "@p0", or alone behind the single
                    ' "?".
                    cmd.Parameters.Clear()
                    cmd.CommandText = "delete from tblSprServicePeople where fldKodServicePeople=" + AddParam(cmd, lsv1.SelectedItems(0).Tag) + " "
                    If cmd.Connection.State = ConnectionState.Closed Then
                        cmd.Connection.Open()
                    End If
                    cmd.ExecuteNonQuery()

                    ' These dependent deletes run only after the user confirmed losing the device
                    ' links. Without links, those tables are left untouched.
                    If flag_d2 Then
                        cmd.Parameters.Clear()
                        cmd.CommandText = "delete from tblDeviceServicePeople where fldKodServicePeople=" + AddParam(cmd, lsv1.SelectedItems(0).Tag) + " "
                        If cmd.Connection.State = ConnectionState.Closed Then
                            cmd.Connection.Open()
                        End If
                        cmd.ExecuteNonQuery()

                        cmd.Parameters.Clear()
                        cmd.CommandText = "delete from tblPlanServicePeople where fldKodServicePeople=" + AddParam(cmd, lsv1.SelectedItems(0).Tag) + " "
                        If cmd.Connection.State = ConnectionState.Closed Then
                            cmd.Connection.Open()
                        End If
                        cmd.ExecuteNonQuery()

                        cmd.Parameters.Clear()
                        cmd.CommandText = "delete from tblHistoryServicePeople where fldKodServicePeople=" + AddParam(cmd, lsv1.SelectedItems(0).Tag) + " "
                        If cmd.Connection.State = ConnectionState.Closed Then
                            cmd.Connection.Open()
                        End If
                        cmd.ExecuteNonQuery()
                    End If


                    ' Same neighbour-selection rule as in Button1_Click.
                    intIndex = lsv1.SelectedItems(0).Index
                    lsv1.SelectedItems(0).Remove()
                    If intIndex <= lsv1.Items.Count - 1 Then
                        lsv1.Items(intIndex).Selected = True
                    Else
                        If lsv1.Items.Count > 0 Then
                            lsv1.Items(lsv1.Items.Count - 1).Selected = True
                        End If
                    End If

                    ' With the list empty, no SelectedIndexChanged clears the detail boxes, so it
                    ' is done here.
                    If lsv1.Items.Count = 0 Then
                        tPeople.Text = ""
                        tUser.Text = ""
                        tOperator.Text = ""
                        tChange.Text = ""
                    End If
                End If
                ' The connection is disposed whether or not a delete ran, as long as the user
                ' confirmed the first prompt.
                cmd.Connection.Dispose()
            End If
        End If
        lsv1.Select()
    End Sub

    ''' <summary>
    ''' Fills the detail boxes for the selected record and enables save and delete by ownership and
    ''' rights. It runs again whenever code changes the selection.
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        Dim intIndex As Integer
        Dim strUserT As String
        If lsv1.SelectedItems.Count > 0 Then
            Try
                ds.Clear()
            Catch ex As Exception

            End Try

            If TypeOfVersion = "0" Then
                da.SelectCommand.Parameters.Clear()
                ' Joining to tblSprPeople supplies the person's name, position, address and
                ' network name for tPeople.
                da.SelectCommand.CommandText = "select tblSprServicePeople.*, tblSprPeople.* from tblSprServicePeople, tblSprPeople " + _
                                            "where tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblSprServicePeople.fldKodServicePeople=" + AddParam(da.SelectCommand, lsv1.SelectedItems(0).Tag) + " "

                da.Fill(ds)
            End If
            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.Parameters.Clear()
                daSQL.SelectCommand.CommandText = "select tblSprServicePeople.*, tblSprPeople.* from tblSprServicePeople, tblSprPeople " + _
                                                  "where tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblSprServicePeople.fldKodServicePeople=" + AddParam(daSQL.SelectCommand, lsv1.SelectedItems(0).Tag) + " "
                daSQL.Fill(ds, "tblSprServicePeople")
            End If

            If ds.Tables(0).Rows.Count > 0 Then
                dr = ds.Tables(0).Rows(0)
                tDop.Text = dr("fldDop")
                If TypeOfVersion = "0" Then
                    ' On OleDb, fldNote, fldUser, fldOperator and fldChange are read by qualified
                    ' names because the joined tables repeat those column names.
                    tNote.Text = dr("tblSprServicePeople.fldNote")
                End If
                If TypeOfVersion = "1" Then
                    tNote.Text = dr("fldNote")
                End If
                tPeople.Text = dr("fldFio") + ", " + dr("fldDol") + ", " + dr("fldAdr") + ", " + dr("fldNetName")

                If TypeOfVersion = "0" Then
                    tUser.Text = dr("tblSprServicePeople.fldUser")
                    tOperator.Text = dr("tblSprServicePeople.fldOperator")
                    tChange.Text = dr("tblSprServicePeople.fldChange").ToString
                End If
                If TypeOfVersion = "1" Then
                    tUser.Text = dr("fldUser")
                    tOperator.Text = dr("fldOperator")
                    tChange.Text = dr("fldChange").ToString
                End If

                'Доработка пользователей - запрет на удаление "чужих строк"

                strUserT = ""
                If TypeOfVersion = "0" Then
                    strUserT = dr("tblSprServicePeople.fldUser").ToString.ToUpper.Trim
                End If
                If TypeOfVersion = "1" Then
                    strUserT = dr("fldUser").ToString.ToUpper.Trim
                End If
                ' Owners are compared case-insensitively after trimming. A non-admin user opening
                ' someone else's row (for example owner "IVANOV" when UsName is "petrov") gets
                ' save and delete only if PEnableMod and PEnableDele allow them. Admins and owners
                ' always get both.
                If NameGr <> Str_Name_Adm And strUserT <> UsName.ToUpper.Trim Then
                    If PEnableMod = False Then
                        Button1.Enabled = False
                    Else
                        Button1.Enabled = True
                    End If

                    If PEnableDele = False Then
                        Button2.Enabled = False
                    Else
                        Button2.Enabled = True
                    End If
                Else
                    Button1.Enabled = True
                    Button2.Enabled = True
                End If
            Else
                ' The row no longer exists. The buttons are re-enabled, the item is removed and a
                ' neighbour is selected. That new selection raises this handler again for the
                ' neighbour.
                Button1.Enabled = True
                Button2.Enabled = True

                intIndex = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                If intIndex <= lsv1.Items.Count - 1 Then
                    lsv1.Items(intIndex).Selected = True
                Else
                    If lsv1.Items.Count > 0 Then
                        lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                End If
            End If
        Else
            ' With nothing selected, both buttons are enabled. Their own handlers do nothing
            ' without a selection.
            Button1.Enabled = True
            Button2.Enabled = True
        End If
    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' A new comparer is set on every header click. Assigning ListViewItemSorter re-sorts the
        ' list by that column.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub


    ''' <summary>
    ''' Returns the picked record to the caller through the shared globals and closes the form. With
    ''' nothing selected, it returns "xxx" and an empty text.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If lsv1.SelectedItems.Count > 0 Then
            enable_SelectServicePeople = True
            StrKodServicePeople = lsv1.SelectedItems(0).Tag
            StrTextServicePeople = tPeople.Text.Trim
        Else
            enable_SelectServicePeople = False
            StrKodServicePeople = "xxx"
            StrTextServicePeople = ""
        End If
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        show_html(instr_fileSpr)
    End Sub

    Private Function AddParam(ByVal cmd As IDbCommand, ByVal value As Object) As String
        Dim p As IDbDataParameter = cmd.CreateParameter()
        ' Names come from the current parameter count, so callers clear Parameters before building
        ' new text on a reused command; otherwise the numbering keeps climbing.
        p.ParameterName = "@p" & cmd.Parameters.Count
        p.Value = value
        cmd.Parameters.Add(p)
        If TypeOf cmd Is SqlCommand Then
            Return p.ParameterName
        End If
        Return "?"
    End Function
End Class
