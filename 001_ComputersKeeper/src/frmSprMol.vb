' Lists tblSprMolPeople entries and lets the user edit, add and delete them; each entry links a
' tblSprPeople person to free text in fldDop and fldNote, and is shown with that person's firm,
' shop and site. Every database step exists twice: OleDb on S_Con when TypeOfVersion is "0", and
' SqlClient on S_Con1 when it is "1". Both paths share DataSet ds, whose first table each handler
' clears and refills after swapping the adapter's SelectCommand text. Selecting an item reloads
' its details and button states. The context menu returns the chosen fldKodMol through StrKodMol
' and enable_SelectMol.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class frmSprMol
    Inherits Computers_Keeper.parent


    ''' <summary>
    ''' OleDb objects used only when TypeOfVersion is "0". da works on tblSprMolPeople and da1 on
    ''' tblSprPeople, each with a command builder bound to it.
    ''' </summary>
    Dim c1 As OleDbConnection
    Dim da, da1 As OleDbDataAdapter
    Dim cm, cm1 As OleDbCommandBuilder
    ''' <summary>
    ''' SqlClient counterparts of the OleDb fields above, used only when TypeOfVersion is "1", with
    ''' daSQL on tblSprMolPeople and daSQL1 on tblSprPeople.
    ''' </summary>
    Dim cSQL1 As SqlConnection
    Dim daSQL, daSQL1 As SqlDataAdapter
    Dim cmSQL, cmSQL1 As SqlCommandBuilder
    ''' <summary>
    ''' Shared by every handler. Its first table holds whatever the last Fill through da or daSQL
    ''' returned, so any code reading ds.Tables(0) depends on the most recent query.
    ''' </summary>
    Dim ds As New DataSet
    Dim iml1 As ImageList
    Dim dr As DataRow
    ''' <summary>
    ''' Four flags, indexes 0 to 3, replaced by GlobAccess in init_comp: index 0 gates loading the
    ''' list, 1 shows Button2, 2 shows Button3 and 3 shows Button1.
    ''' </summary>
    Dim ArrGlF(3) As Boolean

    ''' <summary>
    ''' Hold the tblGrFirm rows for group KodGr; their fldKodFirm values are excluded from the list
    ''' for non-admin groups.
    ''' </summary>
    Dim sdaGrFirm As OleDbDataAdapter
    Dim cmGrFirm As OleDbCommandBuilder
    Dim drGr As DataRow
    Dim dsGr As New DataSet

    Dim sdaSQLGrFirm As SqlDataAdapter
    Dim cmSQLGrFirm As SqlCommandBuilder

    ''' <summary>
    ''' Extra WHERE text appended to the list query in init_comp. It stays empty for the admin
    ''' group, so admins see every row.
    ''' </summary>
    Dim sAdd As String = ""


    Public Sub New()
        MyBase.New()

        'Данный вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        'Добавьте все инициализирующие действия после вызова InitializeComponent()
        init_comp()
    End Sub

    ''' <summary>
    ''' Builds the filter, loads the joined list, sets up columns and the image, applies the
    ''' GlobAccess flags and preselects StrKodMol if one was passed in. Runs once from the
    ''' constructor after InitializeComponent, so the controls already exist.
    ''' </summary>
    Private Sub init_comp()

        ' Placeholder text until an item is selected and lsv1_SelectedIndexChanged fills the
        ' boxes.
        tDop.Text = "?"
        tNote.Text = "?"

        AddHandler tNote.Leave, AddressOf RefrTxt
        AddHandler tDop.Leave, AddressOf RefrTxt

        ' Non-admin users without PEnableShow see only rows whose fldUser equals their UsName;
        ' quotes in the name are doubled for the SQL literal.
        If (NameGr <> Str_Name_Adm) And (Not (PEnableShow)) Then
            sAdd = " tblSprMolPeople.fldUser='" & Replace(UsName, "'", "''") & "' "
        End If

        If (TypeOfVersion = "0") Then

            c1 = New OleDbConnection(S_Con)

            ' Each firm linked to group KodGr adds a "<>" condition joined by "and". Example: with
            ' the user clause set and firms F1 and F2, sAdd becomes " and " + user clause + " and
            ' " + F1 clause + " and " + F2 clause. With no user clause and no group firms it stays
            ' empty, so no leading "and" is added.
            If NameGr <> Str_Name_Adm Then
                sdaGrFirm = New OleDbDataAdapter("select * from tblGrFirm where fldKodGr='" & _
                                                  Replace(KodGr, "'", "''") & "' ", c1)
                cmGrFirm = New OleDbCommandBuilder(sdaGrFirm)
                sdaGrFirm.Fill(dsGr, "tblGrFirm")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + _
                              " tblSprFirm.fldKodFirm<>'" + _
                              Replace(Convert.ToString(drGr("fldKodFirm")), "'", "''") + "' "
                Next
                If sAdd <> "" Then
                    sAdd = " and " & sAdd
                End If
            End If

            ' Creates ds's first table from this single-table query before the joined query below
            ' adds its rows to the same table.
            da = New OleDbDataAdapter("select * from tblSprMolPeople where fldKodMol='xxx'", c1)
            cm = New OleDbCommandBuilder(da)
            da.Fill(ds)

            ' Joins five tables through the WHERE clause. sAdd sits just before ORDER BY, which is
            ' why it must start with " and " when not empty. Rows sort by firm, shop, site, then
            ' fldFio.
            da.SelectCommand.CommandText = "select tblSprMolPeople.*, tblSprPeople.*, " & _
                                            "tblSprFirm.*, tblSprShop.*, tblSite.* " & _
                                            "from tblSprMolPeople, tblSprPeople, tblSprFirm, " & _
                                            "tblSprShop, tblSite Where " & _
                                            "tblSprMolPeople.fldKodPeople=tblSprPeople.fldKodPeople " & _
                                            " and tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm " & _
                                            "and tblSprPeople.fldKodShop=tblSprShop.fldKodShop " & _
                                            "and tblSprPeople.fldKodSite=tblSite.fldKodSite " & _
                                            "" & sAdd & " " & _
                                            "order by tblSprFirm.fldName, tblSprShop.fldName, " & _
                                            "tblSite.fldNameSite, tblSprPeople.fldFio"
            da.Fill(ds)
            ' Resetting the select to the single-table 'xxx' form leaves da pointing at
            ' tblSprMolPeople alone; later handlers and the command builder cm rely on that.
            da.SelectCommand.CommandText = "select * from tblSprMolPeople where fldKodMol='xxx'"
            ' da1 starts with an empty table named tblSprPeople; Button3_Click later reuses it for
            ' the joined person lookup.
            da1 = New OleDbDataAdapter("select * from tblSprPeople where fldKodPeople='xxx'", c1)
            cm1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblSprPeople")
        End If

        ' Same steps as the OleDb branch, but fills go to the named table "tblSprMolPeople", which
        ' is also ds's first table here.
        If (TypeOfVersion = "1") Then
            cSQL1 = New SqlConnection(S_Con1)


            If NameGr <> Str_Name_Adm Then
                sdaSQLGrFirm = New SqlDataAdapter("select * from tblGrFirm where fldKodGr='" & _
                                                  Replace(KodGr, "'", "''") & "' ", cSQL1)
                cmSQLGrFirm = New SqlCommandBuilder(sdaSQLGrFirm)
                sdaSQLGrFirm.Fill(dsGr, "tblGrFirm")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + _
                              " tblSprFirm.fldKodFirm<>'" + _
                              Replace(Convert.ToString(drGr("fldKodFirm")), "'", "''") + "' "
                Next
                If sAdd <> "" Then
                    sAdd = " and " & sAdd
                End If
            End If

            daSQL = New SqlDataAdapter("select * from tblSprMolPeople where fldKodMol='xxx'", cSQL1)
            cmSQL = New SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblSprMolPeople")

            daSQL.SelectCommand.CommandText = "select tblSprMolPeople.*, tblSprPeople.*, " & _
                                            "tblSprFirm.*, tblSprShop.*, tblSite.* " & _
                                            "from tblSprMolPeople, tblSprPeople, tblSprFirm, " & _
                                            "tblSprShop, tblSite Where " & _
                                            "tblSprMolPeople.fldKodPeople=tblSprPeople.fldKodPeople " & _
                                            "and tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm " & _
                                            "and tblSprPeople.fldKodShop=tblSprShop.fldKodShop " & _
                                            "and tblSprPeople.fldKodSite=tblSite.fldKodSite " & _
                                            "" & sAdd & " " & _
                                            "order by tblSprFirm.fldName, tblSprShop.fldName, " & _
                                            "tblSite.fldNameSite, tblSprPeople.fldFio "
            daSQL.Fill(ds, "tblSprMolPeople")
            daSQL.SelectCommand.CommandText = "select * from tblSprMolPeople where fldKodMol='xxx'"
            daSQL1 = New SqlDataAdapter("select * from tblSprPeople where fldKodPeople='xxx'", cSQL1)
            cmSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblSprPeople")
        End If


        ' The list has one image, taken from p1, so every item uses image index 0.
        iml1 = New ImageList
        iml1.Images.Add(p1.Image)

        lsv1.SmallImageList = iml1
        lsv1.View = View.Details

        lsv1.Columns.Add("Сотрудник", 500, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дополнительные сведения", 300, HorizontalAlignment.Left)
        lsv1.Columns.Add("Примечание", 450, HorizontalAlignment.Left)
        Dim lItem As ListViewItem
        Dim strr(2) As String

        ' Without read access (flag 0) the list stays empty and setMagazineRead is not called. The
        ' buttons are still shown according to the other flags.
        ArrGlF = GlobAccess("tblSprMolPeople")

        If ArrGlF(0) = True Then

            ' The two branches read different column names for the same data. The OleDb join
            ' yields table-qualified names such as tblSprFirm.fldName, while the SqlClient fill
            ' exposes the duplicate shop name as fldName1. Item text is firm-shop-site:fldFio,
            ' fldDol, fldAdr, fldNetName. The Tag holds fldKodMol, which every handler uses as the
            ' row key.
            For Each dr In ds.Tables(0).Rows
                If (TypeOfVersion = "0") Then
                    strr(0) = dr("tblSprFirm.fldName") + _
                              "-" + dr("tblSprShop.fldName") + _
                              "-" + dr("fldNameSite") + _
                              ":" + dr("fldFio") + ", " + dr("fldDol") + _
                              ", " + dr("tblSprPeople.fldAdr") + _
                              ", " + dr("fldNetName")
                End If
                If (TypeOfVersion = "1") Then
                    strr(0) = dr("fldName") + _
                              "-" + dr("fldName1") + _
                              "-" + dr("fldNameSite") + _
                              ":" + dr("fldFio") + ", " + dr("fldDol") + _
                              ", " + dr("fldAdr") + ", " + dr("fldNetName")
                End If
                strr(1) = dr("fldDop")
                If (TypeOfVersion = "0") Then
                    strr(2) = dr("tblSprMolPeople.fldNote")
                End If
                If (TypeOfVersion = "1") Then
                    strr(2) = dr("fldNote")
                End If
                lItem = New ListViewItem(strr, 0)
                lItem.Tag = dr("fldKodMol")
                lsv1.Items.Add(lItem)
            Next
            setMagazineRead("tblSprMolPeople")
        End If

        ' Selecting the first item raises SelectedIndexChanged, which loads its details; with an
        ' empty list, focus goes to Button3 instead.
        If lsv1.Items.Count > 0 Then
            lsv1.Items(0).Selected = True
            lsv1.Select()
        Else
            Button3.Select()
        End If

        Button2.Visible = ArrGlF(1)
        Button3.Visible = ArrGlF(2)
        Button1.Visible = ArrGlF(3)

        ' The context menu that returns a selection is attached only when EnableShowMol is set.
        If EnableShowMol Then
            lsv1.ContextMenu = ContextMenu1
        End If

        ' "xxx" means no key was passed. Otherwise the item whose Tag matches StrKodMol is
        ' selected, which also loads its details.
        If StrKodMol <> "xxx" Then
            For Each lItem In lsv1.Items
                If lItem.Tag = StrKodMol Then
                    lItem.Selected = True
                    lsv1.Select()
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Saves the edit boxes into the selected row. The row is first re-read by fldKodMol, so a row
    ''' deleted in the meantime is detected instead of written.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If lsv1.SelectedItems.Count > 0 Then


            Dim res As MsgBoxResult = MsgBox("Вы хотите сохранить изменения данных?", _
                            MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...")
            If (res = MsgBoxResult.Ok) Then
                Dim i As Integer
                Try
                    ' Clear removes rows but keeps the table's columns, so Fill can reuse ds's
                    ' first table; the empty Catch ignores any failure here.
                    ds.Clear()
                Catch eReady1 As Exception
                End Try

                If (TypeOfVersion = "0") Then
                    da.SelectCommand.CommandText = "select * from tblSprMolPeople where fldKodMol='" & _
                                                    Replace(Convert.ToString(lsv1.SelectedItems(0).Tag), "'", "''") & "' "
                    da.Fill(ds)
                End If

                If (TypeOfVersion = "1") Then
                    daSQL.SelectCommand.CommandText = "select * from tblSprMolPeople where fldKodMol='" & _
                                                    Replace(Convert.ToString(lsv1.SelectedItems(0).Tag), "'", "''") & "' "
                    daSQL.Fill(ds, "tblSprMolPeople")
                End If

                If ds.Tables(0).Rows.Count > 0 Then

                    dr = ds.Tables(0).Rows(0)

                    dr("fldDop") = tDop.Text
                    dr("fldNote") = tNote.Text

                    ' update_table is called with different argument lists for the OleDb and
                    ' SqlClient adapters. Both calls pass the table name, the key field and the
                    ' edited row.
                    If (TypeOfVersion = "0") Then
                        update_table(ds, da, "tblSprMolPeople", "fldKodMol", dr, False, 1)
                    End If
                    If (TypeOfVersion = "1") Then
                        update_table(ds, daSQL, "tblSprMolPeople", "fldKodMol", dr, 1)
                    End If

                    ' The list row is updated straight from the boxes rather than re-read from the
                    ' database.
                    With lsv1.SelectedItems(0)
                        .SubItems(1).Text = tDop.Text
                        .SubItems(2).Text = tNote.Text
                    End With

                    ' Shows fldUser, fldOperator and fldChange as they stand in dr after
                    ' update_table returns.
                    tUser.Text = dr("fldUser")
                    tOperator.Text = dr("fldOperator")
                    tChange.Text = dr("fldChange")

                Else
                    ' The row no longer exists, so its item is removed. The item now at the same
                    ' index is selected, or the last one if the removed item was at the end.
                    ' Example: with five items and index 4 removed, four remain, 4 > 3, so index 3
                    ' is selected.
                    i = lsv1.SelectedItems(0).Index
                    lsv1.SelectedItems(0).Remove()
                    If i <= lsv1.Items.Count - 1 Then
                        lsv1.Items(i).Selected = True
                    ElseIf lsv1.Items.Count > 0 Then
                        lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reloads the selected entry, joined with its tblSprPeople row, into ds's first table and
    ''' fills the detail boxes. Runs on every selection change, including those made by code in this
    ''' form.
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        If lsv1.SelectedItems.Count > 0 Then
            Dim i As Integer
            Try
                ds.Clear()
            Catch eReady1 As Exception
            End Try

            ' The join adds tblSprPeople columns so tPeople can show fldFio, fldDol, fldAdr and
            ' fldNetName. The OleDb branch must read the duplicated fldNote, fldUser, fldOperator
            ' and fldChange with their table prefix.
            If TypeOfVersion = "0" Then
                da.SelectCommand.CommandText = "select tblSprMolPeople.*, tblSprPeople.* " & _
                                               "from tblSprMolPeople, tblSprPeople " & _
                                               "where tblSprMolPeople.fldKodPeople=tblSprPeople.fldKodPeople" & _
                                               " and tblSprMolPeople.fldKodMol='" & _
                                                    Replace(Convert.ToString(lsv1.SelectedItems(0).Tag), "'", "''") & "' "
                da.Fill(ds)
            End If

            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.CommandText = "select tblSprMolPeople.*, tblSprPeople.* " & _
                                               "from tblSprMolPeople, tblSprPeople " & _
                                               "where tblSprMolPeople.fldKodPeople=tblSprPeople.fldKodPeople" & _
                                               " and tblSprMolPeople.fldKodMol='" & _
                                                    Replace(Convert.ToString(lsv1.SelectedItems(0).Tag), "'", "''") & "' "
                daSQL.Fill(ds, "tblSprMolPeople")
            End If


            If ds.Tables(0).Rows.Count > 0 Then
                dr = ds.Tables(0).Rows(0)
                tDop.Text = dr("fldDop")

                If TypeOfVersion = "0" Then
                    tNote.Text = dr("tblSprMolPeople.fldNote")
                End If
                If TypeOfVersion = "1" Then
                    tNote.Text = dr("fldNote")
                End If
                tPeople.Text = dr("fldFio") + ", " + dr("fldDol") + _
                                                  ", " + dr("fldAdr") + ", " + dr("fldNetName")

                If TypeOfVersion = "0" Then
                    tUser.Text = dr("tblSprMolPeople.fldUser")
                    tOperator.Text = dr("tblSprMolPeople.fldOperator")
                    ' ToString lets a DBNull fldChange show as empty text.
                    tChange.Text = dr("tblSprMolPeople.fldChange").ToString
                End If
                If TypeOfVersion = "1" Then
                    tUser.Text = dr("fldUser")
                    tOperator.Text = dr("fldOperator")
                    tChange.Text = dr("fldChange").ToString
                End If

                ' The owner comparison ignores case and surrounding spaces. Example: fldUser "
                ' user1" and UsName "USER1" match.
                Dim uss As String = ""
                If TypeOfVersion = "0" Then
                    uss = dr("tblSprMolPeople.fldUser").ToString.ToUpper.Trim
                End If
                If TypeOfVersion = "1" Then
                    uss = dr("fldUser").ToString.ToUpper.Trim
                End If

                ' For non-admins viewing another user's row, Button1 follows PEnableMod and
                ' Button2 follows PEnableDele. Admins and the row's own user get both buttons
                ' enabled.
                If (NameGr <> Str_Name_Adm) And (uss <> UsName.ToUpper.Trim) Then

                    If Not PEnableMod Then
                        Button1.Enabled = False
                    Else
                        Button1.Enabled = True
                    End If
                    If Not PEnableDele Then
                        Button2.Enabled = False
                    Else
                        Button2.Enabled = True
                    End If
                Else
                    Button1.Enabled = True
                    Button2.Enabled = True
                End If
            Else
                ' The entry was not found, so its item is removed and a neighbour selected as in
                ' Button1_Click. That selection raises this handler again for the new item.
                Button1.Enabled = True
                Button2.Enabled = True
                i = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                If i <= lsv1.Items.Count - 1 Then
                    lsv1.Items(i).Selected = True
                ElseIf lsv1.Items.Count > 0 Then
                    lsv1.Items(lsv1.Items.Count - 1).Selected = True
                End If
            End If
        Else
            ' With nothing selected both buttons are re-enabled, so they stay disabled only while
            ' a restricted row is selected.
            Button1.Enabled = True
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Adds a person through the frmShowPeople dialog. Before the dialog opens, strKodPeople is set
    ''' to the selected entry's fldKodPeople when there is one. Afterwards, enable_SelectPeople set
    ''' to True is treated as a choice, and the chosen code is read from strKodPeople.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            ds.Clear()
        Catch eReady As Exception
        End Try
        If lsv1.SelectedItems.Count > 0 Then
            If TypeOfVersion = "0" Then
                da.SelectCommand.CommandText = "select * from tblSprMolPeople " & _
                                                         "where fldKodMol='" & _
                                                         Replace(Convert.ToString(lsv1.SelectedItems(0).Tag), "'", "''") & "' "
                da.Fill(ds)
            End If

            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.CommandText = "select * from tblSprMolPeople " & _
                                                         "where fldKodMol='" & _
                                                         Replace(Convert.ToString(lsv1.SelectedItems(0).Tag), "'", "''") & "' "
                daSQL.Fill(ds, "tblSprMolPeople")
            End If

            If ds.Tables(0).Rows.Count > 0 Then
                strKodPeople = ds.Tables(0).Rows(0)("fldKodPeople")
            End If
        End If
        ' Both flags are cleared before the dialog opens, so a True left over from an earlier
        ' dialog cannot be taken as a new choice.
        enable_SelectPeople = False
        EnSeekPeople = False
        Dim frm As New frmShowPeople
        frm.ShowDialog(Me)

        If enable_SelectPeople Then
            enable_SelectPeople = False

            ' Declared as Object so the same late-bound calls serve either an OleDbCommand or a
            ' SqlCommand, each on its own new connection.
            Dim cm As Object = Nothing
            If TypeOfVersion = "0" Then
                cm = New OleDbCommand("select * from tblSprMolPeople where fldKodPeople='xxx' ", _
                                                   New OleDbConnection(S_Con))
            End If
            If TypeOfVersion = "1" Then
                cm = New SqlCommand("select * from tblSprMolPeople where fldKodPeople='xxx' ", _
                                                   New SqlConnection(S_Con1))
            End If


            cm.CommandText = "select * from tblSprMolPeople where fldKodPeople='" & _
                                              Replace(strKodPeople, "'", "''") & "' "

            If cm.Connection.State = ConnectionState.Closed Then
                cm.Connection.Open()
            End If
            ' ExecuteScalar returns Nothing when no row matches, and Nothing compares equal to ""
            ' in Visual Basic. So this branch runs when the person has no entry yet; a found row
            ' leads to the duplicate message.
            If cm.ExecuteScalar = "" Then

                Try
                    ds.Clear()
                Catch eReady1 As Exception
                End Try

                ' Restores the single-table select so the adapter passed to update_table works on
                ' tblSprMolPeople alone.
                If TypeOfVersion = "0" Then
                    da.SelectCommand.CommandText = "select * from tblSprMolPeople where fldKodMol='xxx'"
                End If
                If TypeOfVersion = "1" Then
                    daSQL.SelectCommand.CommandText = "select * from tblSprMolPeople where fldKodMol='xxx'"
                End If

                ' The new row takes its columns from ds's first table, which keeps its schema
                ' after Clear. add_tmp and add_Row1 receive the row and the key field name
                ' fldKodMol; the key read back below becomes the item's Tag.
                dr = ds.Tables(0).NewRow

                add_tmp(dr, "fldKodMol")
                dr("fldDop") = tDop.Text
                dr("fldNote") = tNote.Text
                dr("fldKodPeople") = strKodPeople

                add_Row1(ds, dr, 0, "fldKodMol")
                If TypeOfVersion = "0" Then
                    update_table(ds, da, "tblSprMolPeople", "fldKodMol", dr, False, 1)
                End If
                If TypeOfVersion = "1" Then
                    update_table(ds, daSQL, "tblSprMolPeople", "fldKodMol", dr, 1)
                End If
                tUser.Text = dr("fldUser")
                tOperator.Text = dr("fldOperator")
                tChange.Text = dr("fldChange")

                Dim strr(2) As String

                ' The tblSprPeople table is cleared before the joined lookup so that row 0 belongs
                ' to the chosen person; a failure to clear is ignored.
                Try
                    ds.Tables("tblSprPeople").Clear()
                Catch eReady As Exception
                End Try

                If TypeOfVersion = "0" Then
                    da1.SelectCommand.CommandText = "select tblSprPeople.*,tblSprFirm.*,tblSprShop.*,tblSite.* " & _
                                                 "from tblSprPeople,tblSprFirm,tblSprShop,tblSite " & _
                                                 "where tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm" & _
                                                 " and tblSprPeople.fldKodShop=tblSprShop.fldKodShop" & _
                                                 " and tblSprPeople.fldKodSite=tblSite.fldKodSite" & _
                                                 " and  fldKodPeople='" & _
                                                     Replace(strKodPeople, "'", "''") & "' "
                    da1.Fill(ds, "tblSprPeople")
                End If
                If TypeOfVersion = "1" Then
                    daSQL1.SelectCommand.CommandText = "select tblSprPeople.*,tblSprFirm.*,tblSprShop.*,tblSite.* " & _
                                                 "from tblSprPeople,tblSprFirm,tblSprShop,tblSite " & _
                                                 "where tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm" & _
                                                 " and tblSprPeople.fldKodShop=tblSprShop.fldKodShop" & _
                                                 " and tblSprPeople.fldKodSite=tblSite.fldKodSite" & _
                                                 " and fldKodPeople='" & _
                                                     Replace(strKodPeople, "'", "''") & "' "
                    daSQL1.Fill(ds, "tblSprPeople")
                End If


                ' If the person's firm, shop or site row is missing, the join returns nothing and
                ' the item gets an empty first column.
                If ds.Tables("tblSprPeople").Rows.Count > 0 Then
                    If TypeOfVersion = "0" Then
                        strr(0) = ds.Tables("tblSprPeople").Rows(0)("tblSprFirm.fldName") + _
                                    "-" + ds.Tables("tblSprPeople").Rows(0)("tblSprShop.fldName") + _
                                    "-" + ds.Tables("tblSprPeople").Rows(0)("fldNameSite") + _
                                    ":" + ds.Tables("tblSprPeople").Rows(0)("fldFio") + _
                                    ", " + ds.Tables("tblSprPeople").Rows(0)("fldDol") + _
                                    ", " + ds.Tables("tblSprPeople").Rows(0)("tblSprPeople.fldAdr") + _
                                    ", " + ds.Tables("tblSprPeople").Rows(0)("fldNetName")
                    End If
                    If TypeOfVersion = "1" Then
                        strr(0) = ds.Tables("tblSprPeople").Rows(0)("fldName") + _
                                    "-" + ds.Tables("tblSprPeople").Rows(0)("fldName1") + _
                                    "-" + ds.Tables("tblSprPeople").Rows(0)("fldNameSite") + _
                                    ":" + ds.Tables("tblSprPeople").Rows(0)("fldFio") + _
                                    ", " + ds.Tables("tblSprPeople").Rows(0)("fldDol") + _
                                    ", " + ds.Tables("tblSprPeople").Rows(0)("fldAdr") + _
                                    ", " + ds.Tables("tblSprPeople").Rows(0)("fldNetName")
                    End If
                Else
                    strr(0) = ""
                End If
                strr(1) = tDop.Text
                strr(2) = tNote.Text

                ' The new item is added, then the last item in the list is selected, focused and
                ' scrolled into view via itm's index.
                Dim itm As New ListViewItem(strr, 0)
                itm.Tag = dr("fldKodMol")
                lsv1.Items.Add(itm)
                lsv1.Items(lsv1.Items.Count - 1).Selected = True
                lsv1.Select()
                lsv1.EnsureVisible(itm.Index)

                ' Resets strKodPeople to "xxx", the value the form uses elsewhere for no code.
                strKodPeople = "xxx"
            Else
                MsgBox("Этот сотрудник уже есть в данном списке.", _
                       MsgBoxStyle.Information, "Внимание ...")
            End If
            ' Disposing the command's connection closes it, whichever branch ran.
            cm.Connection.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected entry after confirmation. DelInfo decides whether anything is deleted,
    ''' and AttDele whether the entry's tblDeviceMolPeople rows are deleted too.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim DelInfo As Boolean = False
        Dim AttDele As Boolean = False
        If lsv1.SelectedItems.Count > 0 Then
            Dim res As MsgBoxResult = MsgBox("Запись будет удалена. Вы уверены?", _
                        MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...")
            If (res = MsgBoxResult.Ok) Then
                Dim cm As Object = Nothing
                If TypeOfVersion = "0" Then
                    cm = New OleDbCommand("select * from tblSprMolPeople where fldKodMol='xxx' ", _
                                           New OleDbConnection(S_Con))
                End If
                If TypeOfVersion = "1" Then
                    cm = New SqlCommand("select * from tblSprMolPeople where fldKodMol='xxx' ", _
                                           New SqlConnection(S_Con1))
                End If

                Dim i As Integer
                cm.CommandText = "select * from tblDeviceMolPeople " & _
                                 "where fldKodMol='" & _
                                    Replace(Convert.ToString(lsv1.SelectedItems(0).Tag), "'", "''") & "' "
                If cm.Connection.State = ConnectionState.Closed Then
                    cm.Connection.Open()
                End If
                ' Rows in tblDeviceMolPeople for this fldKodMol require a second confirmation.
                ' With no rows, ExecuteScalar returns Nothing, which is not unequal to "", so
                ' deletion proceeds without asking.
                If cm.ExecuteScalar <> "" Then
                    res = MsgBox("За этим сотрудником закреплены устройства." & Chr(13) & _
                                 "При его удалении, эти сведения будут потеряны!" & Chr(13) & _
                                  "Хотите продолжить операцию удаления?", _
                                   MsgBoxStyle.OkCancel + MsgBoxStyle.Question, " Внимание ...")
                    If (res = MsgBoxResult.Ok) Then
                        DelInfo = True
                        AttDele = True
                    Else
                        DelInfo = False
                        AttDele = False
                    End If
                Else
                    DelInfo = True
                End If

                If DelInfo Then

                    ' setMagazineDele receives the key before the delete runs, while the row still
                    ' exists.
                    setMagazineDele("tblSprMolPeople", Nothing, lsv1.SelectedItems(0).Tag)

                    ' The entry is deleted first, then its tblDeviceMolPeople rows, both on the
                    ' same open connection. Refusing the second prompt deletes neither.
                    cm.CommandText = "delete from tblSprMolPeople where fldKodMol='" & _
                                     Replace(Convert.ToString(lsv1.SelectedItems(0).Tag), "'", "''") & "' "
                    If cm.Connection.State = ConnectionState.Closed Then
                        cm.Connection.Open()
                    End If
                    cm.ExecuteNonQuery()

                    If AttDele Then
                        cm.CommandText = "delete from tblDeviceMolPeople " & _
                                         "where fldKodMol='" & _
                                        Replace(Convert.ToString(lsv1.SelectedItems(0).Tag), "'", "''") & "' "
                        If cm.Connection.State = ConnectionState.Closed Then
                            cm.Connection.Open()
                        End If
                        cm.ExecuteNonQuery()
                    End If

                    ' Same neighbour selection as in Button1_Click. When the last item goes, the
                    ' detail boxes are cleared, since no selection remains to refill them.
                    i = lsv1.SelectedItems(0).Index()
                    lsv1.SelectedItems(0).Remove()
                    If i <= lsv1.Items.Count - 1 Then
                        lsv1.Items(i).Selected = True
                    ElseIf lsv1.Items.Count > 0 Then
                        lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                    If lsv1.Items.Count = 0 Then
                        tPeople.Text = ""
                        tUser.Text = ""
                        tOperator.Text = ""
                        tChange.Text = ""
                    End If
                End If
                cm.Connection.Dispose()
            End If
        End If
        ' Focus returns to the list whether or not anything was deleted.
        lsv1.Select()
    End Sub

    ''' <summary>
    ''' Sorts by the clicked column through MListViewItemComparer and passes the column index and
    ''' the list to Mset_header.
    ''' </summary>
    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        Me.lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)
    End Sub

    ''' <summary>
    ''' Returns the selection to the caller through shared variables, then closes the form. With an
    ''' item selected, enable_SelectMol is True and StrKodMol holds its fldKodMol; otherwise they
    ''' are False and "xxx".
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If lsv1.SelectedItems.Count > 0 Then
            enable_SelectMol = True
            StrKodMol = lsv1.SelectedItems(0).Tag
        Else
            enable_SelectMol = False
            StrKodMol = "xxx"
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Passes instr_fileSpr to show_html; the form's data is left untouched.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        show_html(instr_fileSpr)
    End Sub
End Class
