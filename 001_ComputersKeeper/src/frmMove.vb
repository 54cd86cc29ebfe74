''' <summary>
''' A form for moving a quantity from one existing tblMotionOutlay movement row to a new holder: a
''' person, a place, a depot or a device. On construction it loads the depots the user may pick,
''' plus the row's two prices, through OleDb when TypeOfVersion is "0" or SqlClient when it is "1".
''' Each paired adapter and builder serves the same role in both branches. Each button first
''' validates the quantity with testQ and, except for the depot button, opens a picker dialog that
''' sets a shared code and flag. It then reloads the row by strKodMotion and either rewrites it
''' (modify) when the whole stock moves or splits it (add) when only part moves. Results go back to
''' the caller through shared variables: sub1 copies quantity, note, date and depot, kod_Move is 0
''' for a whole move and 1 for a split, and enable_Move reports that a move happened.
''' </summary>
Public Class frmMove
    ''' <summary>
    ''' Maps combo positions to depot codes: init_comp fills it in the same order as cmbDepot.Items,
    ''' so cmbDepot.SelectedIndex indexes straight into it.
    ''' </summary>
    Private arrDepot(200000) As String
    ''' <summary>
    ''' Message texts for MsgBox in Russian: s1 says the quantity cannot exceed what is available
    ''' and is followed by showQ, s2 is the warning caption, s3 says the quantity cannot be zero, s4
    ''' is the caption when the target depot already holds the same goods, and s5 asks whether to
    ''' increase that stock instead of adding a separate row.
    ''' </summary>
    Dim s1 As String = "Количество не может превышать наличие. "
    Dim s2 As String = "Внимание ..."
    Dim s3 As String = "Количество не быть нулевым."
    Dim s4 As String = "Внимание, на складе уже есть такие товары ... "
    Dim s5 As String = "Вы хотите увеличить остаток товара на складе?" & Chr(13) & "В противном случае товар будет добавлен" & Chr(13) & "отдельной строкой."
    ''' <summary>
    ''' SqlClient connection, adapters and command builders, created only when TypeOfVersion is "1";
    ''' the builders let the adapters generate the update, insert and delete commands that
    ''' update_table uses.
    ''' </summary>
    Dim odc1 As SqlClient.SqlConnection
    Dim sdaSQLDepot, sdaSQLMotion, sdaSQLSelect As SqlClient.SqlDataAdapter
    Dim cb1 As SqlClient.SqlCommandBuilder
    Dim cb2 As SqlClient.SqlCommandBuilder
    Dim cb3 As SqlClient.SqlCommandBuilder
    Dim sdaSQLGrDepot As SqlClient.SqlDataAdapter
    Dim cbSQLGrDepot As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' Shared row variables; the handlers put the loaded movement row or the matching target-depot
    ''' row into one of these before modifying it.
    ''' </summary>
    Dim dr, dr1, dr2 As DataRow
    ''' <summary>
    ''' OleDb counterparts of the SqlClient objects, created only when TypeOfVersion is "0".
    ''' </summary>
    Dim odc As OleDb.OleDbConnection
    Dim sdaDepot, sdaMotion, sdaSelect, sdaGrDepot As OleDb.OleDbDataAdapter
    Dim c1, c2, c3, cGrDepot As OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' ds_move1 holds tblGrDepot, tblSprDepot and the current movement row; ds_moveSelect1 holds a
    ''' matching row at the target depot, so clearing one set does not drop the other's rows.
    ''' </summary>
    Dim ds_move1 As New DataSet
    Dim ds_moveSelect1 As New DataSet

    ''' <summary>
    ''' InitializeComponent must run before init_comp, because init_comp fills and configures the
    ''' controls it creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Вызов требуется для конструктора форм Windows Forms.
        InitializeComponent()
        'Добавьте все инициализирующие действия после вызова InitializeComponent().
        init_comp()
    End Sub

    ''' <summary>
    ''' Makes a value usable inside a quoted SQL literal: Nothing or DBNull gives an empty string,
    ''' and each single quote is doubled, so O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return Replace(CStr(value), "'", "''")
    End Function

    ''' <summary>
    ''' Builds the adapters for the active database type, fills the depot combo and sets the default
    ''' date, quantity, note and prices.
    ''' </summary>
    Private Sub init_comp()
        txtNote.Text = EmptyString
        AddHandler txtNote.Leave, AddressOf Module_main.RefrTxt
        Try
            ' On a fresh DataSet this has nothing to clear; any exception is ignored.
            ds_move1.Clear()
        Catch ex As Exception
        End Try
        Dim a As String = ""
        If TypeOfVersion = "0" Then
            odc = New OleDb.OleDbConnection(S_Con)
            ' For users outside the admin group, every depot listed for group KodGr is excluded:
            ' rows D1 and D2 give " where  fldKodDepot<>'D1'  and  fldKodDepot<>'D2' ". Admins get
            ' no filter and see all depots.
            If NameGr <> Str_Name_Adm Then
                sdaGrDepot = New OleDb.OleDbDataAdapter("select * from tblGrDepot where fldKodGr='" & SqlText(KodGr) & "' ", odc)
                cGrDepot = New OleDb.OleDbCommandBuilder(sdaGrDepot)
                sdaGrDepot.Fill(ds_move1, "tblGrDepot")
                For Each dr As DataRow In ds_move1.Tables("tblGrDepot").Rows
                    a = a + IIf(a <> "", " and ", "") + " fldKodDepot<>'" + SqlText(dr.Item("fldKodDepot")) + "' "
                Next
                If a <> "" Then a = " where " & a
            End If
            ' When a is empty there is no where clause, so all depots are listed by name.
            sdaDepot = New OleDb.OleDbDataAdapter("select * from tblSprDepot " & a & " order by fldName ", odc)
            c1 = New OleDb.OleDbCommandBuilder(sdaDepot)
            sdaDepot.Fill(ds_move1, "tblSprDepot")
            ' Both movement adapters start with a select-all text; the handlers replace
            ' CommandText with a keyed query before each Fill.
            sdaMotion = New OleDb.OleDbDataAdapter("SELECT * FROM tblMotionOutlay ", odc)
            c2 = New OleDb.OleDbCommandBuilder(sdaMotion)
            sdaSelect = New OleDb.OleDbDataAdapter("SELECT * FROM tblMotionOutlay", odc)
            c3 = New OleDb.OleDbCommandBuilder(sdaSelect)
        End If
        ' Same setup as the OleDb branch, using the SqlClient types and S_Con1.
        If TypeOfVersion = "1" Then
            odc1 = New SqlClient.SqlConnection(S_Con1)
            If NameGr <> Str_Name_Adm Then
                sdaSQLGrDepot = New SqlClient.SqlDataAdapter("select * from tblGrDepot where fldKodGr='" & SqlText(KodGr) & "' ", odc1)
                cbSQLGrDepot = New SqlClient.SqlCommandBuilder(sdaSQLGrDepot)
                sdaSQLGrDepot.Fill(ds_move1, "tblGrDepot")
                For Each dr As DataRow In ds_move1.Tables("tblGrDepot").Rows
                    a = a + IIf(a <> "", " and ", "") + " fldKodDepot<>'" + SqlText(dr.Item("fldKodDepot")) + "' "
                Next
                If a <> "" Then a = " where " & a
            End If
            sdaSQLDepot = New SqlClient.SqlDataAdapter("select * from tblSprDepot " & a & " order by fldName", odc1)
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQLDepot)
            sdaSQLDepot.Fill(ds_move1, "tblSprDepot")
            sdaSQLMotion = New SqlClient.SqlDataAdapter("SELECT * FROM tblMotionOutlay ", odc1)
            cb2 = New SqlClient.SqlCommandBuilder(sdaSQLMotion)
            sdaSQLSelect = New SqlClient.SqlDataAdapter("SELECT * FROM tblMotionOutlay ", odc1)
            cb3 = New SqlClient.SqlCommandBuilder(sdaSQLSelect)
        End If
        ' With no depots the combo is disabled and left without a selection.
        If ds_move1.Tables("tblSprDepot").Rows.Count > 0 Then
            Dim a1 As Integer = 0
            For Each dr In ds_move1.Tables("tblSprDepot").Rows
                cmbDepot.Items.Add(Trim(dr.Item("fldName")))
                ' Codes are stored at the same index as the combo item, keeping both lists
                ' aligned.
                arrDepot(a1) = dr.Item("fldKodDepot")
                a1 = a1 + 1
            Next
            cmbDepot.SelectedIndex = 0
        Else
            cmbDepot.Enabled = False
        End If
        ' Date defaults to today and the quantity box to showQ, the stock the caller set.
        ' enable_Move starts False, so the caller sees no move unless a handler completes one.
        showDate = Today
        txtDate.Value = showDate.ToShortDateString
        txtQ.Text = showQ
        showNote = ""
        enable_Move = False
        ' type_Move 1 hides the depot combo, its label and the Depot button, so that target is not
        ' offered.
        Select Case type_Move
            Case 1
                cmbDepot.Visible = False
                Depot.Visible = False
                lblDepot.Visible = False
        End Select
        ' Prices default to 0 and are then read from the current movement row; if either query
        ' fails, the earlier values stay.
        ShowPrice2 = 0
        ShowPrice3 = 0
        Try
            ShowPrice2 = tblCommand1("select fldPrice2 FROM tblMotionOutlay WHERE fldKodMotion='" & SqlText(strKodMotion) & "' ")
            ShowPrice3 = tblCommand1("select fldPrice3 FROM tblMotionOutlay WHERE fldKodMotion='" & SqlText(strKodMotion) & "' ")
        Catch ex2 As Exception
        End Try
        txt_Price2.Text = ShowPrice2
        txt_Price3.Text = ShowPrice3
    End Sub

    ''' <summary>
    ''' On leaving the quantity box the text is checked by test_int first. The entry is then
    ''' rejected if it exceeds the stock in showQ or equals zero; undo_txt restores the box and
    ''' focus returns to it.
    ''' </summary>
    Private Sub txtQ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQ.Leave
        Call test_int(txtQ)
        ' Compares the trimmed text with showQ through Visual Basic's implicit conversion.
        If (txtQ.Text.Trim) > showQ Then
            MsgBox(s1 & Trim(Str(showQ)) & ".", MsgBoxStyle.Exclamation, s2)
            undo_txt(txtQ)
            txtQ.Focus()
        End If
        If (txtQ.Text.Trim) = 0 Then
            MsgBox(s3, MsgBoxStyle.Exclamation, s2)
            undo_txt(txtQ)
            txtQ.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same two checks as txtQ_Leave, but it returns False on failure so the click handlers can
    ''' stop before changing any data.
    ''' </summary>
    Private Function testQ() As Boolean
        If (txtQ.Text.Trim) > showQ Then
            MsgBox(s1 & Trim(Str(showQ)) & ".", MsgBoxStyle.Exclamation, s2)
            undo_txt(txtQ)
            txtQ.Focus()
            Return False
        End If
        If (txtQ.Text.Trim) = 0 Then
            MsgBox(s3, MsgBoxStyle.Exclamation, s2)
            undo_txt(txtQ)
            txtQ.Focus()
            Return False
        End If
        Return True
    End Function

#Region "For People"
    ''' <summary>
    ''' Copies the form's inputs into shared variables for the caller. It must run before modify or
    ''' add, which read showQ, showDate and showNote. The depot code is copied only when the combo
    ''' has a selection.
    ''' </summary>
    Private Sub sub1()
        If cmbDepot.SelectedIndex >= 0 Then strKodDepot = arrDepot(cmbDepot.SelectedIndex)
        ' From here on showQ holds the quantity being moved instead of the stock, which is why
        ' every handler compares showQ with txtQ before calling sub1.
        showQ = txtQ.Text.Trim
        showNote = txtNote.Text
        showDate = txtDate.Value.ToShortDateString
        enable_Move = True
    End Sub
    ''' <summary>
    ''' Saves the current person code in w and restores it at the end. The picked code is passed by
    ''' value to modify or add before the restore, so the new code is used for this move only.
    ''' </summary>
    Private Sub People_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles People.Click
        If Not (testQ()) Then Exit Sub
        Dim w As String = strKodPeople
        enable_SelectPeople = False
        EnSeekPeople = False
        Dim f As New frmShowPeople
        f.ShowDialog(Me)
        ' Acts only when the picker confirmed a choice and the person differs from the one before.
        If enable_SelectPeople And strKodPeople <> w Then
            Try
                ds_move1.Tables("tblMotionOutlay").Clear()
            Catch ex As Exception
            End Try
            If TypeOfVersion = "0" Then
                sdaMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodMotion='" & SqlText(strKodMotion) & "' "
                sdaMotion.Fill(ds_move1, "tblMotionOutlay")
            End If
            If TypeOfVersion = "1" Then
                sdaSQLMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodMotion='" & SqlText(strKodMotion) & "' "
                sdaSQLMotion.Fill(ds_move1, "tblMotionOutlay")
            End If
            If ds_move1.Tables("tblMotionOutlay").Rows.Count > 0 Then
                dr = ds_move1.Tables("tblMotionOutlay").Rows(0)
                ' Before sub1, showQ is still the stock. If it equals the entered quantity, the
                ' whole row moves and is rewritten in place (kod_Move 0); otherwise the row is
                ' split (kod_Move 1). With stock 5, entering 5 modifies the row, while entering 2
                ' leaves 3 on the old row and creates a new row with 2.
                If showQ = txtQ.Text Then
                    kod_Move = 0
                    Call sub1()
                    ' "xxx" fills the three other holder codes, so the row points only at the new
                    ' person.
                    Call modify(strKodPeople, "xxx", "xxx", "xxx", dr)
                Else
                    kod_Move = 1
                    Call sub1()
                    Call add(strKodPeople, "xxx", "xxx", "xxx", dr)
                End If
            End If
            enable_Move = True
            enable_SelectPeople = False
            Me.Close()
        End If
        strKodPeople = w
    End Sub

    ''' <summary>
    ''' Rewrites every holder field of the row: the one real code plus "xxx" in the rest. It also
    ''' sets the date, operator, prices and note, then saves through the adapter of the active
    ''' database type; the OleDb call passes an extra True argument.
    ''' </summary>
    Private Sub modify(ByVal kPeople As String, ByVal kPlace As String, ByVal kDepot As String, ByVal kDevice As String, ByRef dr As DataRow)
        showNote = txtNote.Text
        dr.Item("fldDateMotion") = showDate
        dr.Item("fldKodDevice") = kDevice
        dr.Item("fldKodDepot") = kDepot
        dr.Item("fldKodPlace") = kPlace
        dr.Item("fldKodPeople") = kPeople
        dr.Item("fldOperator") = user_fio
        dr.Item("fldPrice2") = txt_Price2.Text
        dr.Item("fldPrice3") = txt_Price3.Text
        dr.Item("fldNote") = showNote
        If TypeOfVersion = "0" Then update_table(ds_move1, sdaMotion, "tblMotionOutlay", "fldKodMotion", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds_move1, sdaSQLMotion, "tblMotionOutlay", "fldKodMotion", dr, 1)
    End Sub

    ''' <summary>
    ''' Splits a movement row. It subtracts showQ from the source row, never below 0, and saves it.
    ''' It then creates a new row with the same fldKodArrivalOutlay, the new holder codes, quantity
    ''' showQ and fldSMotion 0. With source 5 and showQ 2, the source keeps 3 and the new row gets
    ''' 2.
    ''' </summary>
    Private Sub add(ByVal kPeople As String, ByVal kPlace As String, ByVal kDepot As String, ByVal kDevice As String, ByRef dr1 As DataRow)
        showNote = txtNote.Text
        Dim dr As DataRow
        ' The arrival code is read now, because the later Clear removes dr1 from the table.
        Dim st As String = dr1.Item("fldKodArrivalOutlay")
        dr1.Item("fldQMotion") = dr1.Item("fldQMotion") - showQ
        If dr1.Item("fldQMotion") < 0 Then dr1.Item("fldQMotion") = 0
        If TypeOfVersion = "0" Then update_table(ds_move1, sdaMotion, "tblMotionOutlay", "fldKodMotion", dr1, True, 1)
        If TypeOfVersion = "1" Then update_table(ds_move1, sdaSQLMotion, "tblMotionOutlay", "fldKodMotion", dr1, 1)
        Try
            ' Emptying the table leaves only the new row in it when update_table runs.
            ds_move1.Tables("tblMotionOutlay").Clear()
        Catch ex As Exception
        End Try
        dr = ds_move1.Tables("tblMotionOutlay").NewRow
        ' add_tmp and add_Row are both given the key column fldKodMotion while the new row is
        ' prepared and added.
        add_tmp(dr, "fldKodMotion")
        dr.Item("fldKodArrivalOutlay") = st
        dr.Item("fldDateMotion") = showDate
        dr.Item("fldKodPlace") = kPlace
        dr.Item("fldKodDevice") = kDevice
        dr.Item("fldKodPeople") = kPeople
        dr.Item("fldKodDepot") = kDepot
        dr.Item("fldqMotion") = showQ
        dr.Item("fldNote") = showNote
        dr.Item("fldPrice2") = txt_Price2.Text
        dr.Item("fldPrice3") = txt_Price3.Text
        dr.Item("fldSMotion") = 0
        add_Row(ds_move1, dr, "tblmotionOutlay", "fldKodMotion")
        If TypeOfVersion = "0" Then update_table(ds_move1, sdaMotion, "tblMotionOutlay", "fldKodMotion", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds_move1, sdaSQLMotion, "tblMotionOutlay", "fldKodMotion", dr, 1)
    End Sub
#End Region
#Region "For Place"
    ''' <summary>
    ''' Same flow as People_Click, with the place picker and strKodPlace as the only real holder
    ''' code.
    ''' </summary>
    Private Sub Place_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Place.Click
        If Not (testQ()) Then Exit Sub
        Dim w As String = strKodPlace
        enable_SelectPlace = False
        EnSeekPlace = False
        Dim f As New frmShowPlace()
        f.ShowDialog(Me)
        If enable_SelectPlace And strKodPlace <> w Then
            Try
                ds_move1.Tables("tblMotionOutlay").Clear()
            Catch ex As Exception
            End Try
            If TypeOfVersion = "0" Then
                sdaMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodMotion ='" & SqlText(strKodMotion) & "' "
                sdaMotion.Fill(ds_move1, "tblMotionOutlay")
            End If
            If TypeOfVersion = "1" Then
                sdaSQLMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodMotion ='" & SqlText(strKodMotion) & "' "
                sdaSQLMotion.Fill(ds_move1, "tblMotionOutlay")
            End If
            If ds_move1.Tables("tblMotionOutlay").Rows.Count > 0 Then
                dr = ds_move1.Tables("tblMotionOutlay").Rows(0)
                If showQ = txtQ.Text Then
                    kod_Move = 0
                    Call sub1()
                    Call modify("xxx", strKodPlace, "xxx", "xxx", dr)
                Else
                    kod_Move = 1
                    Call sub1()
                    Call add("xxx", strKodPlace, "xxx", "xxx", dr)
                End If
            End If
            enable_Move = True
            enable_SelectPlace = False
            Me.Close()
        End If
        strKodPlace = w
    End Sub
#End Region

#Region "For Depot"
    ''' <summary>
    ''' Moves to the depot chosen in the combo, with no picker dialog. It first looks for another
    ''' row of the same arrival already in that depot and offers to add the quantity to it. Unlike
    ''' the other handlers, it sets enable_Move and closes whenever testQ passes.
    ''' </summary>
    Private Sub Depot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Depot.Click
        If Not (testQ()) Then Exit Sub
        Try
            ds_move1.Tables("tblMotionOutlay").Clear()
        Catch ex As Exception
        End Try
        If TypeOfVersion = "0" Then
            sdaMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodMotion ='" & SqlText(strKodMotion) & "' "
            sdaMotion.Fill(ds_move1, "tblMotionOutlay")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodMotion ='" & SqlText(strKodMotion) & "' "
            sdaSQLMotion.Fill(ds_move1, "tblMotionOutlay")
        End If
        If ds_move1.Tables("tblMotionOutlay").Rows.Count > 0 Then
            dr = ds_move1.Tables("tblMotionOutlay").Rows(0)
            ' As in the other handlers, showQ is still the stock here, so equality means the whole
            ' quantity moves.
            If showQ = txtQ.Text Then
                kod_Move = 0
                Call sub1()
                ' fldKodArrivalOutlay links movement rows that come from the same arrival, which
                ' is how matching stock at the target depot is found.
                Dim st As String = dr.Item("fldKodArrivalOutlay")
                Try
                    ds_moveSelect1.Clear()
                Catch ex As Exception
                End Try
                If TypeOfVersion = "0" Then
                    ' Excluding the current fldKodMotion keeps the query from matching the source
                    ' row itself.
                    sdaSelect.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodArrivalOutlay='" & SqlText(st) & "' AND fldKodDepot='" & SqlText(arrDepot(cmbDepot.SelectedIndex)) & "' AND fldKodMotion<>'" & SqlText(dr.Item("fldKodMotion")) & "' "
                    sdaSelect.Fill(ds_moveSelect1, "tblMotionOutlay")
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLSelect.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodArrivalOutlay='" & SqlText(st) & "' AND fldKodDepot='" & SqlText(arrDepot(cmbDepot.SelectedIndex)) & "' AND fldKodMotion<>'" & SqlText(dr.Item("fldKodMotion")) & "' "
                    sdaSQLSelect.Fill(ds_moveSelect1, "tblMotionOutlay")
                End If
                ' Only the first matching row is used when several exist.
                If ds_moveSelect1.Tables("tblMotionOutlay").Rows.Count > 0 Then
                    dr1 = ds_moveSelect1.Tables("tblMotionOutlay").Rows(0)
                    If MsgBox(s5, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s4) = MsgBoxResult.Ok Then
                        ' After sub1, showQ is the moved amount. With 4 already at the target and
                        ' all 3 moved, the target becomes 7 and the source row is deleted.
                        dr1.Item("fldQMotion") = dr1.Item("fldQMotion") + showQ
                        If TypeOfVersion = "0" Then update_table(ds_moveSelect1, sdaSelect, "tblMotionOutlay", "fldKodMotion", dr1, True, 1)
                        If TypeOfVersion = "1" Then update_table(ds_moveSelect1, sdaSQLSelect, "tblMotionOutlay", "fldKodMotion", dr1, 1)
                        ' Delete only marks the row, and the following update_table sends the
                        ' deletion to the database.
                        dr.Delete()
                        If TypeOfVersion = "0" Then update_table(ds_move1, sdaMotion, "tblMotionOutlay", "fldKodMotion", dr, True, 1)
                        If TypeOfVersion = "1" Then update_table(ds_move1, sdaSQLMotion, "tblMotionOutlay", "fldKodMotion", dr, 1)
                    Else
                        ' If the user declines the merge, the whole row is moved to the new depot
                        ' as in the other handlers.
                        Call modify("xxx", "xxx", arrDepot(cmbDepot.SelectedIndex), "xxx", dr)
                    End If
                Else
                    Call modify("xxx", "xxx", arrDepot(cmbDepot.SelectedIndex), "xxx", dr)
                End If
                ' Emptying the lookup set keeps a stale match from carrying into a later query.
                Try
                    ds_moveSelect1.Clear()
                Catch ex As Exception
                End Try
            Else
                ' Partial move: the same lookup, but the source row keeps the remainder instead of
                ' being deleted.
                kod_Move = 1
                Call sub1()
                Dim st As String = dr.Item("fldKodArrivalOutlay")
                Try
                    ds_moveSelect1.Clear()
                Catch ex As Exception
                End Try
                If TypeOfVersion = "0" Then
                    sdaSelect.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodArrivalOutlay='" & SqlText(st) & "' AND fldKodDepot='" & SqlText(arrDepot(cmbDepot.SelectedIndex)) & "' AND fldKodMotion<>'" & SqlText(dr.Item("fldKodMotion")) & "' "
                    sdaSelect.Fill(ds_moveSelect1, "tblMotionOutlay")
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLSelect.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodArrivalOutlay='" & SqlText(st) & "' AND fldKodDepot='" & SqlText(arrDepot(cmbDepot.SelectedIndex)) & "' AND fldKodMotion<>'" & SqlText(dr.Item("fldKodMotion")) & "' "
                    sdaSQLSelect.Fill(ds_moveSelect1, "tblMotionOutlay")
                End If
                If ds_moveSelect1.Tables("tblMotionOutlay").Rows.Count > 0 Then
                    dr2 = ds_moveSelect1.Tables("tblMotionOutlay").Rows(0)
                    If MsgBox(s5, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s4) = MsgBoxResult.Ok Then
                        ' With source 5, 2 moved and 4 at the target, the target becomes 6 and the
                        ' source keeps 3 and takes the entered note.
                        dr2.Item("fldQMotion") = dr2.Item("fldQMotion") + showQ
                        If TypeOfVersion = "0" Then update_table(ds_moveSelect1, sdaSelect, "tblMotionOutlay", "fldKodMotion", dr2, True, 1)
                        If TypeOfVersion = "1" Then update_table(ds_moveSelect1, sdaSQLSelect, "tblMotionOutlay", "fldKodMotion", dr2, 1)
                        dr.Item("fldNote") = showNote
                        dr.Item("fldQMotion") = dr.Item("fldQMotion") - showQ
                        If TypeOfVersion = "0" Then update_table(ds_move1, sdaMotion, "tblMotionOutlay", "fldKodMotion", dr, True, 1)
                        If TypeOfVersion = "1" Then update_table(ds_move1, sdaSQLMotion, "tblMotionOutlay", "fldKodMotion", dr, 1)
                    Else
                        ' If the merge is declined or no match exists, add splits off a new row at
                        ' the chosen depot.
                        Call add("xxx", "xxx", arrDepot(cmbDepot.SelectedIndex), "xxx", dr)
                    End If
                Else
                    Call add("xxx", "xxx", arrDepot(cmbDepot.SelectedIndex), "xxx", dr)
                End If
            End If
        End If
        enable_Move = True
        Me.Close()
    End Sub
#End Region
#Region "For Device"
    ''' <summary>
    ''' Moves to a device chosen in the depot-device picker, following the same save-and-restore
    ''' pattern as People_Click. It uses dr2 for the loaded row and also sets strKodDepot from the
    ''' combo before sub1 runs.
    ''' </summary>
    Private Sub deviceDepot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles deviceDepot.Click
        If Not (testQ()) Then Exit Sub
        Dim w As String = strKodDevice
        enable_DeviceDepot = False
        Dim f As New frmShowDeviceDepot()
        f.ShowDialog(Me)
        If enable_DeviceDepot And strKodDevice <> w Then
            Try
                ds_move1.Tables("tblMotionOutlay").Clear()
            Catch ex As Exception
            End Try
            If TypeOfVersion = "0" Then
                sdaMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodMotion='" & SqlText(strKodMotion) & "' "
                sdaMotion.Fill(ds_move1, "tblMotionOutlay")
            End If
            If TypeOfVersion = "1" Then
                sdaSQLMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodMotion='" & SqlText(strKodMotion) & "' "
                sdaSQLMotion.Fill(ds_move1, "tblMotionOutlay")
            End If
            strKodDepot = arrDepot(cmbDepot.SelectedIndex)
            If ds_move1.Tables("tblMotionOutlay").Rows.Count > 0 Then
                dr2 = ds_move1.Tables("tblMotionOutlay").Rows(0)
                If showQ = txtQ.Text Then
                    kod_Move = 0
                    Call sub1()
                    Call modify("xxx", "xxx", "xxx", strKodDevice, dr2)
                Else
                    kod_Move = 1
                    Call sub1()
                    Call add("xxx", "xxx", "xxx", strKodDevice, dr2)
                End If
            End If
            enable_Move = True
            enable_DeviceDepot = False
            Me.Close()
        End If
        strKodDevice = w
    End Sub

    ''' <summary>
    ''' Same flow as deviceDepot_Click, but the device comes from the person-device picker and the
    ''' row is held in dr.
    ''' </summary>
    Private Sub devicePeople_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles devicePeople.Click
        If Not (testQ()) Then Exit Sub
        Dim w As String = strKodDevice
        enable_DevicePeople = False
        Dim f As New frmShowDevicePeople()
        f.ShowDialog(Me)
        If enable_DevicePeople And strKodDevice <> w Then
            Try
                ds_move1.Tables("tblMotionOutlay").Clear()
            Catch ex As Exception
            End Try
            If TypeOfVersion = "0" Then
                sdaMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodMotion='" & SqlText(strKodMotion) & "' "
                sdaMotion.Fill(ds_move1, "tblMotionOutlay")
            End If
            If TypeOfVersion = "1" Then
                sdaSQLMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodMotion='" & SqlText(strKodMotion) & "' "
                sdaSQLMotion.Fill(ds_move1, "tblMotionOutlay")
            End If
            If ds_move1.Tables("tblMotionOutlay").Rows.Count > 0 Then
                dr = ds_move1.Tables("tblMotionOutlay").Rows(0)
                If showQ = txtQ.Text Then
                    kod_Move = 0
                    Call sub1()
                    Call modify("xxx", "xxx", "xxx", strKodDevice, dr)
                Else
                    kod_Move = 1
                    Call sub1()
                    Call add("xxx", "xxx", "xxx", strKodDevice, dr)
                End If
            End If
            enable_Move = True
            enable_DevicePeople = False
            Me.Close()
        End If
        strKodDevice = w
    End Sub

    ''' <summary>
    ''' Same flow with the place-device picker; here the quantity text is trimmed before the
    ''' whole-or-split comparison, unlike the other handlers.
    ''' </summary>
    Private Sub devicePlace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles devicePlace.Click
        If Not (testQ()) Then Exit Sub
        Dim w As String = strKodDevice
        enable_DevicePlace = False
        Dim f As New frmShowDivicePlace()
        f.ShowDialog(Me)
        If enable_DevicePlace And strKodDevice <> w Then
            Try
                ds_move1.Tables("tblMotionOutlay").Clear()
            Catch ex As Exception
            End Try
            If TypeOfVersion = "0" Then
                sdaMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodMotion='" & SqlText(strKodMotion) & "' "
                sdaMotion.Fill(ds_move1, "tblMotionOutlay")
            End If
            If TypeOfVersion = "1" Then
                sdaSQLMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodMotion='" & SqlText(strKodMotion) & "' "
                sdaSQLMotion.Fill(ds_move1, "tblMotionOutlay")
            End If
            If ds_move1.Tables("tblMotionOutlay").Rows.Count > 0 Then
                dr1 = ds_move1.Tables("tblMotionOutlay").Rows(0)
                If showQ = txtQ.Text.Trim Then
                    kod_Move = 0
                    Call sub1()
                    Call modify("xxx", "xxx", "xxx", strKodDevice, dr1)
                Else
                    kod_Move = 1
                    Call sub1()
                    Call add("xxx", "xxx", "xxx", strKodDevice, dr1)
                End If
            End If
            enable_Move = True
            enable_DevicePlace = False
            Me.Close()
        End If
        strKodDevice = w
    End Sub
#End Region
    ''' <summary>
    ''' Both price boxes are checked by test_int when focus leaves them, before modify or add copy
    ''' their text into the row.
    ''' </summary>
    Private Sub txt_Price2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Price2.Leave
        test_int(txt_Price2)
    End Sub
    Private Sub txt_Price3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Price3.Leave
        test_int(txt_Price3)
    End Sub

End Class
