' Shows the movement history of one device, strKodDevice, in the list view lsv1, and lets the user
' delete selected history records or export the list to Excel. init_comp loads the tblHistoryMove
' rows for that device. When TypeOfVersion is "0" it uses the designer OleDb adapters; when it is
' "1" it uses SqlDataAdapters that it builds at runtime on odc1. It then turns each visible row
' into a ListViewItem whose texts come from the ret_ lookup functions. Each lookup clears its
' reference table in the shared Ds_showHistoryMove1, refills it for one code and returns a name
' from the first row, so that table only ever holds the latest lookup. Deletion goes through del,
' which reloads the record by fldKodMove into Ds_ShowHistoryMoveSele1 and writes the deletion back
' with update_table; in the "1" branch it depends on sdaSQLSeleMove having been created by
' init_comp first.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmShowHistoryMove
    Inherits parent


    ''' <summary>
    ''' Fills lsv1 with the device's history: it loads the records, adds twelve columns and builds
    ''' one item per row the current user may see, resolving codes to names through the ret_
    ''' functions.
    ''' </summary>
    Private Sub init_comp()

        ' ArrGlF holds the access flags that GlobAccess returns for tblHistoryMove: index 1 drives
        ' the delete menu item here and in ContextMenu1_Popup, and index 0 decides below whether
        ' any rows are listed.
        ArrGlF = GlobAccess("tblHistoryMove")
        MenuItem1.Visible = ArrGlF(1)  'Удаление записиы

        ' Only Lang "2" replaces the header captions and menu text; for any other value s1 to s11
        ' keep whatever they already hold.
        If Lang = "2" Then
            Me.s1 = "Date placing"
            Me.s2 = "State"
            Me.s3 = "Name of employee"
            Me.s4 = "Reason of placing"
            Me.s5 = "Firm"
            Me.s6 = "Division"
            Me.s7 = "Subdivision"
            Me.s8 = "Warehouse"
            Me.s9 = "Workplace"
            Me.s10 = "Employee"
            Me.s11 = "Note"

            Me.Text = "History of removals"
            Me.MenuItem1.Text = "To delete the marked lines"
        End If

        ' odc gets S_Con before the OleDb branch fills anything.
        odc.ConnectionString = S_Con

        ' Clearing first keeps rows from an earlier load from being added twice.
        Ds_showHistoryMove1.Clear()
        ' OleDb branch: the command text is set on each call and the device code goes into the
        ' positional ? parameter named fldKodDevice.
        If TypeOfVersion = "0" Then
            sdaHistory.SelectCommand.CommandText = "SELECT fldUser, fldKodMove, fldKodDepot, fldKodPlace, fldKodPeople, fldKodFirm, fldKodShop, fldKodSite, fldDatePlacing, fldKodState, fldFioPlacing, fldKodPlacing, fldKodDevice, fldOperator, fldNote, fldTypeMove, fldKodDevice1 FROM tblHistoryMove WHERE fldKodDevice=? "
            sdaHistory.SelectCommand.Parameters("fldKodDevice").Value = strKodDevice
            sdaHistory.Fill(Ds_showHistoryMove1)
        End If

        ' SQL branch: each call creates a new connection and adapter, and a Nothing strKodDevice
        ' is sent as "" rather than as a null parameter, so the query then looks for an empty
        ' code.
        If TypeOfVersion = "1" Then
            odc1 = New SqlConnection(S_Con1)
            sdaSQLHistory = New SqlDataAdapter("SELECT fldUser, fldKodMove, fldKodDepot, fldKodPlace, fldKodPeople, fldKodFirm, fldKodShop, fldKodSite, fldDatePlacing, fldKodState, fldFioPlacing, fldKodPlacing, fldKodDevice, fldOperator, fldNote, fldTypeMove, fldKodDevice1 FROM tblHistoryMove WHERE fldKodDevice=@kodDevice", odc1)
            sdaSQLHistory.SelectCommand.Parameters.AddWithValue("@kodDevice", If(strKodDevice, ""))
            cb1 = New SqlCommandBuilder(sdaSQLHistory)
            sdaSQLHistory.Fill(Ds_showHistoryMove1, "tblHistoryMove")

            ' Created with a WHERE that only matches the literal 'xxx'; del replaces its command
            ' text and parameters before every use, and cb10 lets update_table derive the DELETE
            ' from this SELECT. If TypeOfVersion is neither "0" nor "1", nothing is loaded and the
            ' list stays empty.
            sdaSQLSeleMove = New SqlDataAdapter("SELECT fldKodMove, fldKodDepot, fldKodPlace, fldKodPeople, fldKodFirm, fldKodShop, fldKodSite, fldDatePlacing, fldKodState, fldFioPlacing, fldKodPlacing, fldKodDevice, fldOperator, fldNote, fldTypeMove, fldKodDevice1 FROM tblHistoryMove WHERE fldKodMove='xxx' ", odc1)
            cb10 = New SqlCommandBuilder(sdaSQLSeleMove)
        End If



        ' Columns and rows are added only when at least one record was loaded; with none, lsv1
        ' gets no columns at all.
        If Ds_showHistoryMove1.tblHistoryMove.Count > 0 Then
            iml1 = New ImageList()
            ' Slots 0 to 11 line up with the twelve columns added below. The array is reused for
            ' every row, because the ListViewItem constructor builds its sub-items from the
            ' strings at that moment.
            Dim mas(12) As String

            Me.lsv1.SmallImageList = iml1
            Me.lsv1.View = View.Details

            Me.lsv1.Columns.Add(Me.s1, 100, HorizontalAlignment.Center)
            Me.lsv1.Columns.Add(Me.s2, 100, HorizontalAlignment.Left)
            Me.lsv1.Columns.Add(Me.s3, 100, HorizontalAlignment.Left)
            Me.lsv1.Columns.Add(Me.s4, 100, HorizontalAlignment.Left)
            Me.lsv1.Columns.Add(Me.s5, 100, HorizontalAlignment.Left)
            Me.lsv1.Columns.Add(Me.s6, 100, HorizontalAlignment.Left)
            Me.lsv1.Columns.Add(Me.s7, 100, HorizontalAlignment.Left)
            Me.lsv1.Columns.Add(Me.s8, 100, HorizontalAlignment.Left)
            Me.lsv1.Columns.Add(Me.s9, 100, HorizontalAlignment.Left)
            Me.lsv1.Columns.Add(Me.s10, 100, HorizontalAlignment.Left)
            Me.lsv1.Columns.Add(Me.s11, 150, HorizontalAlignment.Left)
            ' This twelfth column holds fldUser; ContextMenu1_Popup reads it back as SubItems(11)
            ' to check record ownership.
            Me.lsv1.Columns.Add("Пользователь", 150, HorizontalAlignment.Left)

            ' Must run after iml1 is created and assigned. It puts pct1's picture at image index
            ' 0, which every item below uses.
            init_image()

            Dim b As Boolean = False

            ' When ArrGlF(0) is False the columns are shown but no rows are listed.
            If Me.ArrGlF(0) = True Then
                For i As Integer = 0 To Ds_showHistoryMove1.tblHistoryMove.Count - 1
                    ' A row is shown when the user's group is Str_Name_Adm, when PEnableShow is
                    ' True, or when the row's fldUser equals UsName ignoring case and surrounding
                    ' spaces. For example, fldUser "USER1 " matches UsName " user1", so that row
                    ' is listed.
                    If (NameGr <> Str_Name_Adm) And (PEnableShow = False) And (Ds_showHistoryMove1.tblHistoryMove.Rows(i).Item("fldUser").ToString.ToUpper.Trim <> UsName.ToUpper.Trim) Then
                        b = False
                    Else
                        b = True
                    End If

                    If b = True Then
                        Dim DTime As DateTime

                        ' The date appears in the short date format of the current culture,
                        ' without the time.
                        DTime = CDate(Me.Ds_showHistoryMove1.tblHistoryMove(i).fldDatePlacing)
                        mas(0) = DTime.ToShortDateString
                        ' Every visible row runs eight lookup queries, so a device with 20 shown
                        ' moves causes 160 fills.
                        mas(1) = ret_state(Me.Ds_showHistoryMove1.tblHistoryMove(i).fldKodState)
                        mas(2) = Me.Ds_showHistoryMove1.tblHistoryMove(i).fldFioPlacing
                        mas(3) = ret_placing(Me.Ds_showHistoryMove1.tblHistoryMove(i).fldKodPlacing)
                        mas(4) = ret_firm(Me.Ds_showHistoryMove1.tblHistoryMove(i).fldKodFirm)
                        mas(5) = ret_shop(Me.Ds_showHistoryMove1.tblHistoryMove(i).fldKodShop)
                        mas(6) = ret_site(Me.Ds_showHistoryMove1.tblHistoryMove(i).fldKodSite)
                        mas(7) = ret_depot(Me.Ds_showHistoryMove1.tblHistoryMove(i).fldKodDepot)
                        mas(8) = ret_place(Me.Ds_showHistoryMove1.tblHistoryMove(i).fldKodPlace)
                        mas(9) = ret_people(Me.Ds_showHistoryMove1.tblHistoryMove(i).fldKodPeople)
                        mas(10) = Me.Ds_showHistoryMove1.tblHistoryMove(i).fldNote
                        mas(11) = CStr(Me.Ds_showHistoryMove1.tblHistoryMove.Rows(i).Item("fldUser"))

                        Dim lvItem As New ListViewItem(mas, 0)
                        ' The Tag carries fldKodMove so that MenuItem1_Click can hand it to del.
                        lvItem.Tag = Me.Ds_showHistoryMove1.tblHistoryMove(i).fldKodMove

                        Me.lsv1.Items.Add(lvItem)
                    End If
                Next
                If Me.lsv1.Items.Count > 0 Then Me.lsv1.Items(0).Selected = True
            End If
        End If

    End Sub

    Private Sub init_image()
        Me.iml1.Images.Add(pct1.Image)
    End Sub

#Region "Retrieval from the tables"

    ''' <summary>
    ''' Clears tblSprState, loads the rows whose fldKodState equals kState and returns fldName from
    ''' the first one, or "" when nothing matches. The other ret_ functions follow the same clear,
    ''' fill, first-row pattern.
    ''' </summary>
    Function ret_state(ByVal kState As String) As String
        Dim Return_val As String

        Ds_showHistoryMove1.tblSprState.Clear()

        If TypeOfVersion = "0" Then
            Me.sdaState.SelectCommand.Parameters("fldKodState").Value = kState
            Me.sdaState.Fill(Ds_showHistoryMove1)
        End If

        ' A new adapter and command builder are made on every call, replacing the previous
        ' sdaSQLState and cb2; the Nothing-to-"" rule is the same as in init_comp.
        If TypeOfVersion = "1" Then
            sdaSQLState = New SqlDataAdapter("SELECT fldKodState, fldName, fldOperator, fldNote FROM tblSprState WHERE fldKodState=@kState", odc1)
            sdaSQLState.SelectCommand.Parameters.AddWithValue("@kState", If(kState, ""))
            cb2 = New SqlCommandBuilder(sdaSQLState)
            sdaSQLState.Fill(Ds_showHistoryMove1, "tblSprState")
        End If

        If Ds_showHistoryMove1.tblSprState.Count > 0 Then
            Return_val = Me.Ds_showHistoryMove1.tblSprState(0).fldName
        Else
            Return_val = ""
        End If

        Return Return_val
    End Function

    ''' <summary>
    ''' Resolves a placing code to fldName from tblSprPlacing, or "" when none matches.
    ''' </summary>
    Function ret_placing(ByVal kPlacing As String) As String
        Dim Return_val As String

        Me.Ds_showHistoryMove1.tblSprPlacing.Clear()

        If TypeOfVersion = "0" Then
            Me.sdaPlacing.SelectCommand.Parameters("fldKodPlacing").Value = kPlacing
            Me.sdaPlacing.Fill(Ds_showHistoryMove1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLPlacing = New SqlDataAdapter("SELECT fldKodPlacing, fldName, fldOperator, fldNote FROM tblSprPlacing WHERE fldKodPlacing=@kPlacing", odc1)
            sdaSQLPlacing.SelectCommand.Parameters.AddWithValue("@kPlacing", If(kPlacing, ""))
            cb3 = New SqlCommandBuilder(sdaSQLPlacing)
            sdaSQLPlacing.Fill(Ds_showHistoryMove1, "tblSprPlacing")
        End If

        If Ds_showHistoryMove1.tblSprPlacing.Count > 0 Then
            Return_val = Me.Ds_showHistoryMove1.tblSprPlacing(0).fldName
        Else
            Return_val = ""
        End If

        Return Return_val
    End Function

    ''' <summary>
    ''' Resolves a firm code to fldName from tblSprFirm, or "" when none matches.
    ''' </summary>
    Function ret_firm(ByVal k As String) As String
        Dim Return_val As String

        Me.Ds_showHistoryMove1.tblSprFirm.Clear()

        If TypeOfVersion = "0" Then
            Me.sdaFirm.SelectCommand.Parameters("fldKodfirm").Value = k
            Me.sdaFirm.Fill(Ds_showHistoryMove1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLFirm = New SqlDataAdapter("SELECT fldKodFirm, fldName, fldAdr, fldPhone, fldEmail, fldNote, fldOperator, fldIconFirm FROM tblSprFirm WHERE fldKodFirm=@k", odc1)
            sdaSQLFirm.SelectCommand.Parameters.AddWithValue("@k", If(k, ""))
            cb4 = New SqlCommandBuilder(sdaSQLFirm)
            sdaSQLFirm.Fill(Ds_showHistoryMove1, "tblSprFirm")
        End If

        If Ds_showHistoryMove1.tblSprFirm.Count > 0 Then
            Return_val = Me.Ds_showHistoryMove1.tblSprFirm(0).fldName
        Else
            Return_val = ""
        End If

        Return Return_val
    End Function

    ''' <summary>
    ''' Resolves a shop code to fldName from tblSprShop, or "" when none matches.
    ''' </summary>
    Function ret_shop(ByVal k As String) As String
        Dim Return_val As String

        Me.Ds_showHistoryMove1.tblSprShop.Clear()

        If TypeOfVersion = "0" Then
            Me.sdaShop.SelectCommand.Parameters("fldKodShop").Value = k
            Me.sdaShop.Fill(Ds_showHistoryMove1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLShop = New SqlDataAdapter("SELECT fldKodShop, fldName, fldAdr, fldPhone, fldEmail, fldNote, fldKodFirm, fldOperator, fldIcoShop FROM tblSprShop WHERE fldKodShop=@k", odc1)
            sdaSQLShop.SelectCommand.Parameters.AddWithValue("@k", If(k, ""))
            cb5 = New SqlCommandBuilder(sdaSQLShop)
            sdaSQLShop.Fill(Ds_showHistoryMove1, "tblSprShop")
        End If

        If Ds_showHistoryMove1.tblSprShop.Count > 0 Then
            Return_val = Me.Ds_showHistoryMove1.tblSprShop(0).fldName
        Else
            Return_val = ""
        End If

        Return Return_val
    End Function

    ''' <summary>
    ''' Resolves a site code from tblSite; this table's name column is fldNameSite rather than
    ''' fldName.
    ''' </summary>
    Function ret_site(ByVal k As String) As String
        Dim Return_val As String

        Me.Ds_showHistoryMove1.tblSite.Clear()

        If TypeOfVersion = "0" Then
            Me.sdaSite.SelectCommand.Parameters("fldKodSite").Value = k
            Me.sdaSite.Fill(Ds_showHistoryMove1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLSite = New SqlDataAdapter("SELECT fldKodSite, fldNameSite, fldAdr, fldPhone, fldEmail, fldKodBoss, fldOperator, fldNote, fldIconSite, fldKodFirm, fldKodShop FROM tblSite WHERE fldKodSite=@k", odc1)
            sdaSQLSite.SelectCommand.Parameters.AddWithValue("@k", If(k, ""))
            cb6 = New SqlCommandBuilder(sdaSQLSite)
            sdaSQLSite.Fill(Ds_showHistoryMove1, "tblSite")
        End If

        If Ds_showHistoryMove1.tblSite.Count > 0 Then
            Return_val = Me.Ds_showHistoryMove1.tblSite(0).fldNameSite
        Else
            Return_val = ""
        End If

        Return Return_val
    End Function

    ''' <summary>
    ''' Resolves a depot code to fldName from tblSprDepot, or "" when none matches.
    ''' </summary>
    Function ret_depot(ByVal k As String) As String
        Dim Return_val As String

        Me.Ds_showHistoryMove1.tblSprDepot.Clear()

        If TypeOfVersion = "0" Then
            Me.sdaDepot.SelectCommand.Parameters("fldKodDepot").Value = k
            Me.sdaDepot.Fill(Ds_showHistoryMove1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLDepot = New SqlDataAdapter("SELECT fldKodDepot, fldName, fldAdr, fldFio, fldOperator, fldNote FROM tblSprDepot WHERE fldKodDepot=@k", odc1)
            sdaSQLDepot.SelectCommand.Parameters.AddWithValue("@k", If(k, ""))
            cb7 = New SqlCommandBuilder(sdaSQLDepot)
            sdaSQLDepot.Fill(Ds_showHistoryMove1, "tblSprDepot")
        End If

        If Ds_showHistoryMove1.tblSprDepot.Count > 0 Then
            Return_val = Me.Ds_showHistoryMove1.tblSprDepot(0).fldName
        Else
            Return_val = ""
        End If

        Return Return_val
    End Function

    ''' <summary>
    ''' Resolves a workplace code to fldName from tblSprPlace, or "" when none matches.
    ''' </summary>
    Function ret_place(ByVal k As String) As String
        Dim Return_val As String

        Me.Ds_showHistoryMove1.tblSprPlace.Clear()

        If TypeOfVersion = "0" Then
            Me.sdaPlace.SelectCommand.Parameters("fldKodPlace").Value = k
            Me.sdaPlace.Fill(Ds_showHistoryMove1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLPlace = New SqlDataAdapter("SELECT fldKodFirm, fldKodPlace, fldKodShop, fldKodSite, fldKodPeople, fldName, fldNetName, fldKodDomain, fldOperator, fldNote, fldIconPlace, fldHar, fldAdr FROM tblSprPlace WHERE fldKodPlace=@k", odc1)
            sdaSQLPlace.SelectCommand.Parameters.AddWithValue("@k", If(k, ""))
            cb8 = New SqlCommandBuilder(sdaSQLPlace)
            sdaSQLPlace.Fill(Ds_showHistoryMove1, "tblSprPlace")
        End If

        If Ds_showHistoryMove1.tblSprPlace.Count > 0 Then
            Return_val = Me.Ds_showHistoryMove1.tblSprPlace(0).fldName
        Else
            Return_val = ""
        End If

        Return Return_val
    End Function

    ''' <summary>
    ''' Resolves an employee code from tblSprPeople and returns fldFio as the name.
    ''' </summary>
    Function ret_people(ByVal k As String) As String
        Dim Return_val As String

        Me.Ds_showHistoryMove1.tblSprPeople.Clear()

        If TypeOfVersion = "0" Then
            Me.sdaPeople.SelectCommand.Parameters("fldKodPeople").Value = k
            Me.sdaPeople.Fill(Ds_showHistoryMove1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLPeople = New SqlDataAdapter("SELECT fldKodFirm, fldKodShop, fldKodSite, fldKodPeople, fldFio, fldTn, fldAdr, fldNetName, fldPhone, fldKodDomain, fldIco, fldOperator, fldNote, fldDol, fldKodPlace FROM tblSprPeople WHERE fldKodPeople=@k", odc1)
            sdaSQLPeople.SelectCommand.Parameters.AddWithValue("@k", If(k, ""))
            cb9 = New SqlCommandBuilder(sdaSQLPeople)
            sdaSQLPeople.Fill(Ds_showHistoryMove1, "tblSprPeople")
        End If
        If Ds_showHistoryMove1.tblSprPeople.Count > 0 Then
            Return_val = Me.Ds_showHistoryMove1.tblSprPeople(0).fldFio
        Else
            Return_val = ""
        End If

        Return Return_val
    End Function

#End Region

    ''' <summary>
    ''' Deletes in two passes after confirmation: first each selected record is removed from the
    ''' database through its Tag, then the items are removed from the list.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If Me.lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Данные будут удалены." & Chr(13) & "Вы уверены?", _
                      MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, _
                      "Внимание ...") = MsgBoxResult.Ok Then
                For i As Integer = 0 To lsv1.SelectedItems.Count - 1
                    del(CStr(Me.lsv1.SelectedItems(i).Tag))

                Next
                ' Always removing index 0 empties the selection; removing by index i inside the
                ' first loop would shift the remaining selected items.
                While Me.lsv1.SelectedItems.Count > 0
                    Me.lsv1.SelectedItems(0).Remove()
                End While
            End If
            ' Focus goes back to the list whether or not the user confirmed.
            Me.lsv1.Select()
        End If

    End Sub

    ''' <summary>
    ''' Deletes one history record: it loads the record by fldKodMove into Ds_ShowHistoryMoveSele1,
    ''' marks it deleted and lets update_table write the change with fldKodMove as the key.
    ''' </summary>
    Private Sub del(ByVal kMove As String)

        Ds_ShowHistoryMoveSele1.Clear()

        If TypeOfVersion = "0" Then
            sdaSeleMove.SelectCommand.Parameters("fldKodMove").Value = kMove
            sdaSeleMove.Fill(Ds_ShowHistoryMoveSele1)
        End If

        If TypeOfVersion = "1" Then
            ' The placeholder query from init_comp is replaced by the real filter.
            sdaSQLSeleMove.SelectCommand.CommandText = "SELECT fldKodMove, fldKodDepot, fldKodPlace, fldKodPeople, fldKodFirm, fldKodShop, fldKodSite, fldDatePlacing, fldKodState, fldFioPlacing, fldKodPlacing, fldKodDevice, fldOperator, fldNote, fldTypeMove, fldKodDevice1 FROM tblHistoryMove WHERE fldKodMove=@kMove "
            ' Clearing first stops @kMove from being added again on each call when several items
            ' are deleted in one go.
            sdaSQLSeleMove.SelectCommand.Parameters.Clear()
            sdaSQLSeleMove.SelectCommand.Parameters.AddWithValue("@kMove", If(kMove, ""))
            Me.sdaSQLSeleMove.Fill(Ds_ShowHistoryMoveSele1, "tblHistoryMove")

        End If

        ' The query filters on a single fldKodMove, so the row at the binding position is the
        ' record just loaded; when nothing was found, nothing is deleted.
        If Ds_ShowHistoryMoveSele1.tblHistoryMove.Count > 0 Then
            Me.Ds_ShowHistoryMoveSele1.tblHistoryMove(Me.BindingContext(Ds_ShowHistoryMoveSele1, "tblHistoryMove").Position).Delete()
            ' EndCurrentEdit commits the pending change before update_table sends it.
            Me.BindingContext(Ds_ShowHistoryMoveSele1, "tblHistoryMove").EndCurrentEdit()
            If TypeOfVersion = "0" Then update_table(Me.Ds_ShowHistoryMoveSele1, Me.sdaSeleMove, "tblHistoryMove", "fldKodMove")
            If TypeOfVersion = "1" Then update_table(Me.Ds_ShowHistoryMoveSele1, Me.sdaSQLSeleMove, "tblHistoryMove", "fldKodMove")
        End If
    End Sub

    ''' <summary>
    ''' Sorts the list by the clicked column: assigning a new comparer makes the ListView re-sort
    ''' straight away.
    ''' </summary>
    Private Sub lsv1_ColumnClick(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' Create an instance of the ColumnHeader comparer object and
        'passed it the index of the column that was clicked.
        Me.lsv1.ListViewItemSorter = _
        New MListViewItemComparer(e.Column)
        ' Mset_header receives the same column index and the list that raised the event.
        Mset_header(e.Column, CType(sender, ListView))

    End Sub

    ''' <summary>
    ''' Exports lsv1 through the HistoryMove.xlt template. Each of the 11 rows of ArrExp puts a
    ''' field name in slot 0 and the matching list column index, as text, in slot 4, and slots 1 to
    ''' 3 stay Nothing.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim k As Integer = 10
        Dim ArrExp(k, 4) As String
        ArrExp(0, 0) = "fldDatePlacing"
        ArrExp(0, 4) = "0"
        ArrExp(1, 0) = "fldNameState"
        ArrExp(1, 4) = "1"
        ArrExp(2, 0) = "fldFioPlacing"
        ArrExp(2, 4) = "2"
        ArrExp(3, 0) = "fldNamePlacing"
        ArrExp(3, 4) = "3"
        ArrExp(4, 0) = "fldNameFirm"
        ArrExp(4, 4) = "4"
        ArrExp(5, 0) = "fldNameShop"
        ArrExp(5, 4) = "5"
        ArrExp(6, 0) = "fldNameSite"
        ArrExp(6, 4) = "6"
        ArrExp(7, 0) = "fldNameDepot"
        ArrExp(7, 4) = "7"
        ArrExp(8, 0) = "fldNamePlace"
        ArrExp(8, 4) = "8"
        ' fldFio maps to column 9, the employee column; column 11, the user, has no row and is not
        ' exported.
        ArrExp(9, 0) = "fldFio"
        ArrExp(9, 4) = "9"
        ArrExp(10, 0) = "fldNote"
        ArrExp(10, 4) = "10"

        ' The wait cursor covers the whole export and is set back to the default when it returns.
        Me.Cursor = Cursors.WaitCursor
        Export_At_Excel(ArrExp, k, "HistoryMove.xlt", "Move", Me.lsv1, 25, 14, True, False)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sets whether delete is offered for the current selection. When nothing is selected, or the
    ''' user is an administrator, or the first selected record belongs to the user, ArrGlF(1) alone
    ''' decides.
    ''' </summary>
    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        If Me.lsv1.SelectedItems.Count > 0 Then
            ' Only the first selected item's owner is checked, even when several items are
            ' selected.
            If (NameGr <> Str_Name_Adm) And (Me.lsv1.SelectedItems(0).SubItems(11).Text.ToUpper.Trim <> UsName.ToUpper.Trim) Then
                If PEnableMod = False Then
                    MenuItem1.Enabled = False
                Else
                    MenuItem1.Enabled = Me.ArrGlF(1)  'Удаление записиы
                End If

                ' This check runs after the PEnableMod one and overwrites its result, so for
                ' another user's record delete ends up enabled only when PEnableDele and ArrGlF(1)
                ' are both True.
                If PEnableDele = False Then
                    MenuItem1.Enabled = False
                Else
                    MenuItem1.Enabled = Me.ArrGlF(1)  'Удаление записиы
                End If
            Else
                MenuItem1.Enabled = Me.ArrGlF(1)  'Удаление записиы
            End If

        Else
            MenuItem1.Enabled = Me.ArrGlF(1)  'Удаление записиы
        End If

    End Sub
End Class
