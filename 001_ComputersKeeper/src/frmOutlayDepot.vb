' Lists outlay motion records held on depots within a date range, and lets the user delete, move,
' inspect, print or export them. The constructor runs init_comp, which picks OleDb adapters when
' TypeOfVersion is "0" or SqlClient adapters when it is "1". It loads the group's depot rows,
' builds the motion query from them and from s_where, and fills lsv1 with one item per visible
' row. Each item's Tag packs the motion key in characters 1–20 and the arrival key in characters
' 21–40, and the menu handlers read those keys back with Mid. The handlers pass their selection to
' other dialogs through shared variables such as strKodMotion, Arr_Motion, showQ and StrKodDemand.
Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Public Class frmOutlayDepot
    ''' <summary>
    ''' Gets one image per displayed row, so a row's image index is always the image count minus one
    ''' at the moment it is added.
    ''' </summary>
    Dim iml1 As ImageList

    ''' <summary>
    ''' Message and caption texts: s3–s8 become the first six list column headers, s1/s2 form the
    ''' not-found message, and s9/s10 the delete confirmation.
    ''' </summary>
    Dim s1 As String = "Запись не найдена."
    Dim s2 As String = "Ошибка ..."
    Dim s3 As String = "Склад"
    Dim s4 As String = "Дата поступления"
    Dim s5 As String = "Тип товара"
    Dim s6 As String = "Вид товара"
    Dim s7 As String = "Количество"
    Dim s8 As String = "Примечание"

    Dim s9 As String = "Запись будет удалена."
    Dim s10 As String = "Вы действительно хотите это сделать?"

    ''' <summary>
    ''' The SqlClient objects are created only when TypeOfVersion is "1". The command builders are
    ''' attached so the adapters can produce update commands from their select statements.
    ''' </summary>
    Dim odc1 As SqlConnection
    Dim sdaSQLMotion As SqlDataAdapter
    Dim sdaSQLSelectMotion As SqlDataAdapter
    Dim sdaSQLArr As SqlDataAdapter
    Dim sdaSQLGrDepot As SqlDataAdapter
    Dim cb1 As SqlCommandBuilder
    Dim cb2 As SqlCommandBuilder
    Dim cb3 As SqlCommandBuilder
    Dim cbGrDepot As SqlCommandBuilder

    ''' <summary>
    ''' The OleDb counterparts of the SqlClient objects above, created only when TypeOfVersion is
    ''' "0".
    ''' </summary>
    Dim odc As OleDbConnection
    Dim sdaMotion As OleDbDataAdapter
    Dim sdaSelectMotion As OleDbDataAdapter
    Dim sdaArr As OleDbDataAdapter
    Dim sdaGrDepot As OleDbDataAdapter
    Dim c1 As OleDbCommandBuilder
    Dim c2 As OleDbCommandBuilder
    Dim c3 As OleDbCommandBuilder
    Dim cGrDepot As OleDbCommandBuilder

    ''' <summary>
    ''' Scratch dataset for the delete handler. It is cleared before each use, so it holds at most
    ''' the one motion row and its arrival row.
    ''' </summary>
    Dim ds_depotMotion1 As New DataSet

    ''' <summary>
    ''' Holds tblGrDepot, the depots to exclude, and the joined tblMotionOutlay rows shown in lsv1.
    ''' </summary>
    Dim ds_OutlayDepot1 As New DataSet
    Dim strKodDepotF As String = strKodDepot
    ''' <summary>
    ''' Permission flags from GlobAccess for tblMotionOutlay. Index 0 gates viewing, export and the
    ''' arrival menu, index 1 gates deletion and index 3 gates moving; index 2 is not read here.
    ''' </summary>
    Dim ArrGlF1(3) As Boolean
    ''' <summary>
    ''' Shared row variables: init_comp iterates with dr, and the delete handler reuses dr for the
    ''' motion row and dr1 for its arrival row.
    ''' </summary>
    Dim dr, dr1 As DataRow

    ''' <summary>
    ''' init_comp must run after InitializeComponent because it sets up lsv1 and the menu items that
    ''' InitializeComponent creates.
    ''' </summary>
    Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        'Добавьте все инициализирующие действия после вызова InitializeComponent().
        init_comp()

    End Sub

    Private Sub init_comp()
        ArrGlF1 = GlobAccess("tblMotionOutlay")

        ' Visibility is fixed once here from the permission flags; ContextMenu1_Popup later
        ' adjusts only Enabled, per selected row.
        MenuItem1.Visible = ArrGlF1(1)
        ItemMove.Visible = ArrGlF1(3)

        MenuItem2.Visible = ArrGlF1(0)
        MenuItem3.Visible = ArrGlF1(0)
        MenuItem7.Visible = ArrGlF1(0)

        Try
            ' Any exception from clearing is ignored so construction continues.
            ds_OutlayDepot1.Clear()
        Catch ex As Exception
        End Try

        If TypeOfVersion = "0" Then
            odc = New OleDbConnection(S_Con)
            ' The 'xxx' conditions select motions whose place, person and device codes are all
            ' 'xxx', the same values itemMove_Click sets before a move. OleDb parameters are
            ' positional, so the two date values must be added in the order of the two ? marks.
            sdaMotion = New OleDbDataAdapter("SELECT tblMotionOutlay.fldChange,tblMotionOutlay.fldUser, tblMotionOutlay.fldKodMotion, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblArrivalOutlay.fldKodTypeOutlay, tblArrivalOutlay.fldKodModelOutlay, tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldIcoTypeOutlay, tblModelOutlay.fldNameModelOutlay, tblModelOutlay.fldIcoModelOutlay, tblSprDepot.fldName FROM (((tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblSprDepot ON tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) AND (tblMotionOutlay.fldKodPlace = 'xxx') AND (tblMotionOutlay.fldKodPeople = 'xxx') AND (tblMotionOutlay.fldKodDevice = 'xxx') ", odc)
            c1 = New OleDbCommandBuilder(sdaMotion)
            ' Today is only a placeholder; both values are overwritten with d_x1 and d_x2 before
            ' the fill.
            sdaMotion.SelectCommand.Parameters.AddWithValue("fldDateMotion", Today)
            sdaMotion.SelectCommand.Parameters.AddWithValue("fldDateMotion1", Today)

            sdaSelectMotion = New OleDbDataAdapter("SELECT * FROM tblMotionOutlay ", odc)
            c2 = New OleDbCommandBuilder(sdaSelectMotion)

            sdaArr = New OleDbDataAdapter("SELECT * FROM tblArrivalOutlay ", odc)
            c3 = New OleDbCommandBuilder(sdaArr)


            ' Loads the tblGrDepot rows for group KodGr; their fldKodDepot values become exclusion
            ' conditions on the motion query below.
            sdaGrDepot = New OleDbDataAdapter("select * from tblGrDepot where fldKodGr=? ", odc)
            sdaGrDepot.SelectCommand.Parameters.AddWithValue("fldKodGr", KodGr)
            cGrDepot = New OleDbCommandBuilder(sdaGrDepot)
            sdaGrDepot.Fill(ds_OutlayDepot1, "tblGrDepot")
        End If

        If TypeOfVersion = "1" Then
            odc1 = New SqlConnection(S_Con1)
            ' Same query in SQL Server syntax: named @ parameters and joins without the nested
            ' parentheses the OleDb text uses.
            sdaSQLMotion = New SqlDataAdapter("SELECT tblMotionOutlay.fldChange,tblMotionOutlay.fldUser, tblMotionOutlay.fldKodMotion, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblArrivalOutlay.fldKodTypeOutlay, tblArrivalOutlay.fldKodModelOutlay, tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldIcoTypeOutlay, tblModelOutlay.fldNameModelOutlay, tblModelOutlay.fldIcoModelOutlay, tblSprDepot.fldName FROM tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblSprDepot ON tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot WHERE (tblMotionOutlay.fldDateMotion >=@fldDateMotion)  AND (tblMotionOutlay.fldDateMotion <=@fldDateMotion1)  AND (tblMotionOutlay.fldKodPlace = 'xxx') AND (tblMotionOutlay.fldKodPeople = 'xxx') AND (tblMotionOutlay.fldKodDevice = 'xxx') ", odc1)
            cb1 = New SqlCommandBuilder(sdaSQLMotion)
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion", Today)
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion1", Today)

            sdaSQLSelectMotion = New SqlDataAdapter("SELECT * FROM tblMotionOutlay ", odc1)
            cb2 = New SqlCommandBuilder(sdaSQLSelectMotion)

            sdaSQLArr = New SqlDataAdapter("SELECT * FROM tblArrivalOutlay ", odc1)
            cb3 = New SqlCommandBuilder(sdaSQLArr)


            sdaSQLGrDepot = New SqlDataAdapter("select * from tblGrDepot where fldKodGr=@fldKodGr ", odc1)
            sdaSQLGrDepot.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
            cbGrDepot = New SqlCommandBuilder(sdaSQLGrDepot)
            sdaSQLGrDepot.Fill(ds_OutlayDepot1, "tblGrDepot")
        End If
        '______________________________________________________________________________

        iml1 = New ImageList
        ' Detail view with nine columns whose order matches s(0)–s(8). Other handlers read
        ' SubItems(4) as the quantity and SubItems(7) as the user.
        lsv1.SmallImageList = iml1

        lsv1.View = View.Details
        lsv1.Columns.Add(s3, 100, HorizontalAlignment.Center)
        lsv1.Columns.Add(s4, 120, HorizontalAlignment.Center)
        lsv1.Columns.Add(s5, 150, HorizontalAlignment.Center)
        lsv1.Columns.Add(s6, 150, HorizontalAlignment.Center)
        lsv1.Columns.Add(s7, 100, HorizontalAlignment.Center)
        lsv1.Columns.Add(s8, 150, HorizontalAlignment.Center)
        lsv1.Columns.Add("Дата модификации", 120, HorizontalAlignment.Center)
        lsv1.Columns.Add("Пользователь", 150, HorizontalAlignment.Left)
        lsv1.Columns.Add("Оператор", 150, HorizontalAlignment.Left)

        Dim s As String()
        Dim s0 As String
        Dim drGr As DataRow
        s0 = ""
        ' Only non-admin groups get depot exclusions. For example, tblGrDepot rows D1 and D2 give
        ' " tblMotionOutlay.fldKodDepot<>'D1'  and  tblMotionOutlay.fldKodDepot<>'D2' ", with any
        ' quote inside a code doubled.
        If NameGr <> Str_Name_Adm Then
            For Each drGr In ds_OutlayDepot1.Tables("tblGrDepot").Rows
                s0 = s0 & IIf(s0 <> "", " and ", "") & " tblMotionOutlay.fldKodDepot<>'" & Replace(Convert.ToString(drGr("fldKodDepot")), "'", "''") & "' "
            Next
            ' The leading " and " is needed because the base query already ends in WHERE
            ' conditions. s_where is appended right after, so it must be empty or begin with its
            ' own connector.
            If s0 <> "" Then s0 = " and " & s0
        End If

        If TypeOfVersion = "0" Then
            ' The clauses are appended in a fixed order: depot exclusions, then s_where, then
            ' ORDER BY, which must come last.
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & s0 & s_where
            sdaMotion.SelectCommand.Parameters("fldDateMotion").Value = d_x1
            sdaMotion.SelectCommand.Parameters("fldDateMotion1").Value = d_x2

            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " ORDER BY tblTypeOutlay.fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay, tblMotionOutlay.fldDateMotion"
            sdaMotion.Fill(ds_OutlayDepot1, "tblMotionOutlay")
        End If

        If TypeOfVersion = "1" Then
            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & s0 & s_where
            ' Unlike the OleDb branch, the dates are converted explicitly with CDate before being
            ' given to the SqlClient parameters.
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion").Value = CDate(d_x1)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion1").Value = CDate(d_x2)

            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " ORDER BY tblTypeOutlay.fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay, tblMotionOutlay.fldDateMotion"
            sdaSQLMotion.Fill(ds_OutlayDepot1, "tblMotionOutlay")
        End If
        ' One nine-slot buffer is reused for every row; it is refilled completely before each
        ' ListViewItem is built.
        ReDim s(8)
        ' Without view permission (flag 0), the list stays empty even when rows were fetched.
        If ds_OutlayDepot1.Tables("tblMotionOutlay").Rows.Count > 0 AndAlso ArrGlF1(0) Then
            Dim bEn As Boolean
            bEn = False
            For Each dr In ds_OutlayDepot1.Tables("tblMotionOutlay").Rows

                bEn = True
                ' A non-admin without PEnableShow sees only rows whose fldUser matches UsName,
                ' compared after trimming and upper-casing both sides.
                If NameGr <> Str_Name_Adm Then
                    If Not PEnableShow Then
                        If dr("fldUser").ToString.ToUpper.Trim <> UsName.ToUpper.Trim Then
                            bEn = False
                        End If
                    End If
                End If
                If bEn Then
                    s(0) = loadText(dr, "fldName")
                    s(1) = loadText(dr, "fldDateMotion")
                    s(2) = loadText(dr, "fldNameTypeOutlay")
                    s(3) = loadText(dr, "fldNameModelOutlay")
                    s(4) = loadText(dr, "fldQMotion")
                    s(5) = loadText(dr, "fldNote")
                    s(6) = loadText(dr, "fldChange")
                    s(7) = loadText(dr, "fldUser")
                    s(8) = loadText(dr, "fldOperator")

                    ' The row's icon comes from the model icon bytes, and the new image's index is
                    ' passed to the item on the next line.
                    iml1.Images.Add(Image.FromStream(New MemoryStream(CType(dr("fldIcoModelOutlay"), Byte()))))
                    Dim lvi As New ListViewItem(s, iml1.Images.Count - 1)
                    ' Each key is padded to 20 characters so Mid(Tag, 1, 20) and Mid(Tag, 21, 20)
                    ' can split them. This only holds while both keys fit in 20 characters.
                    lvi.Tag = dr("fldKodMotion").PadRight(20) + dr("fldKodArrivalOutlay").PadRight(20)
                    lsv1.Items.Add(lvi)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected motion after confirmation, returns its quantity to the arrival record's
    ''' rest, logs the deletion and removes the list item.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If lsv1.SelectedItems.Count > 0 Then
            ' The bound Count-1 is evaluated once. Each pass deselects whatever item is currently
            ' second, so with 3 selected it runs twice and leaves only the first selected.
            If lsv1.SelectedItems.Count > 1 Then
                Dim i As Integer
                For i = 1 To lsv1.SelectedItems.Count - 1
                    lsv1.SelectedItems(1).Selected = False
                Next
            End If
            If MsgBox(s10, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, s9) = MsgBoxResult.Ok Then
                Try
                    ds_depotMotion1.Clear()
                Catch ex As Exception

                End Try

                If TypeOfVersion = "0" Then
                    ' Reloads the motion from the database by its key rather than trusting the
                    ' list row, which may no longer exist.
                    sdaSelectMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay WHERE fldKodMotion ='" & Replace(Mid(lsv1.SelectedItems(0).Tag, 1, 20), "'", "''") & "' "
                    sdaSelectMotion.Fill(ds_depotMotion1, "tblMotionOutlay")
                End If

                If TypeOfVersion = "1" Then
                    sdaSQLSelectMotion.SelectCommand.CommandText = "select * FROM tblMotionOutlay WHERE fldKodMotion ='" & Replace(Mid(lsv1.SelectedItems(0).Tag, 1, 20), "'", "''") & "' "
                    sdaSQLSelectMotion.Fill(ds_depotMotion1, "tblMotionOutlay")
                End If


                ' A missing row is handled in the Else branch: the user sees the not-found message
                ' and the item is dropped from the list.
                If ds_depotMotion1.Tables("tblMotionOutlay").Rows.Count > 0 Then
                    dr = ds_depotMotion1.Tables("tblMotionOutlay").Rows(0)

                    If TypeOfVersion = "0" Then
                        sdaArr.SelectCommand.CommandText = "SELECT * FROM tblArrivalOutlay WHERE fldKodArrivalOutlay ='" + Replace(Convert.ToString(dr("fldKodArrivalOutlay")), "'", "''") + "' "
                        sdaArr.Fill(ds_depotMotion1, "tblArrivalOutlay")
                    End If

                    If TypeOfVersion = "1" Then
                        sdaSQLArr.SelectCommand.CommandText = "SELECT * FROM tblArrivalOutlay WHERE fldKodArrivalOutlay ='" + Replace(Convert.ToString(dr("fldKodArrivalOutlay")), "'", "''") + "' "
                        sdaSQLArr.Fill(ds_depotMotion1, "tblArrivalOutlay")
                    End If

                    If ds_depotMotion1.Tables("tblArrivalOutlay").Rows.Count > 0 Then
                        dr1 = ds_depotMotion1.Tables("tblArrivalOutlay").Rows(0)
                        ' Returns the moved quantity to the arrival rest, clamped to
                        ' 0..fldQuantity. For example, rest 3 plus motion 4 gives 7, but rest 3
                        ' plus motion 9 with quantity 10 gives 12, which is capped to 10.
                        dr1("fldRest") = dr1("fldRest") + dr("fldQMotion")
                        If dr1("fldRest") > dr1("fldQuantity") Then
                            dr1("fldRest") = dr1("fldQuantity")
                        End If
                        If dr1("fldRest") < 0 Then
                            dr1("fldRest") = 0
                        End If

                        If TypeOfVersion = "0" Then
                            ' The OleDb and SqlClient calls to update_table pass different
                            ' argument lists.
                            update_table(ds_depotMotion1, sdaArr, "tblArrivalOutlay", "fldKodArrivalOutlay", dr1, True, 1)
                        End If

                        If TypeOfVersion = "1" Then
                            update_table(ds_depotMotion1, sdaSQLArr, "tblArrivalOutlay", "fldKodArrivalOutlay", dr1, 1)
                        End If

                    End If

                    'Запись в таблицу перемещений
                    setMagazineDele("tblMotionOutlay", Nothing, dr("fldKodMotion"))

                    ' The motion row is deleted only after the arrival rest has been updated. The
                    ' selection then moves to the same index, or to the last item if the removed
                    ' one was last; for example, removing index 4 of 5 items selects index 3.
                    tblCommand("delete from tblMotionOutlay where fldKodMotion='" & Replace(Mid(lsv1.SelectedItems(0).Tag, 1, 20), "'", "''") & "' ")
                    Dim [iS] As Integer
                    [iS] = lsv1.SelectedItems(0).Index
                    lsv1.SelectedItems(0).Remove()
                    If [iS] <= lsv1.Items.Count - 1 Then
                        lsv1.Items([iS]).Selected = True
                    Else
                        If lsv1.Items.Count > 0 Then
                            lsv1.Items(lsv1.Items.Count - 1).Selected = True
                        End If
                    End If
                Else
                    'Запись будет удалена
                    MsgBox(s1, MsgBoxStyle.Exclamation, s2)
                    ' Drops the item whose database record no longer exists.
                    lsv1.SelectedItems(0).Remove()
                End If
            End If
        End If
        ' Returns focus to the list after every path, including a cancelled confirmation.
        lsv1.[Select]()
    End Sub

    ''' <summary>
    ''' Opens frmMove for the first selected motion and then updates or removes its list row
    ''' according to the values frmMove leaves in shared variables.
    ''' </summary>
    Private Sub itemMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemMove.Click
        If lsv1.SelectedItems.Count > 0 Then
            If lsv1.SelectedItems.Count > 1 Then
                Dim i As Integer
                For i = 1 To lsv1.SelectedItems.Count - 1
                    lsv1.SelectedItems(1).Selected = False
                Next
            End If
            Dim lvi As ListViewItem
            Dim kol As Double
            ' Only one item remains selected, so kol ends up as that item's quantity text,
            ' converted implicitly under Option Strict Off.
            For Each lvi In lsv1.SelectedItems
                kol = lvi.SubItems(4).Text

            Next lvi
            showQ = kol
            strKodMotion = Mid(lsv1.SelectedItems(0).Tag, 1, 20)
            ' A non-empty result from tblCommand1 is used as proof that the motion still exists;
            ' otherwise the Else branch removes the stale item.
            If tblCommand1("select * from tblMotionOutlay where fldKodMotion='" & Replace(strKodMotion, "'", "''") & "' ") <> "" Then
                ' These shared values must be set before frmMove is shown, because the dialog is
                ' given no other input.
                type_Move = 1
                strKodDevice = "xxx"
                strKodPlace = "xxx"
                strKodPeople = "xxx"

                Dim MoveTo As New frmMove()
                MoveTo.ShowDialog(Me)

                ' enable_Move and kod_Move are read after the dialog closes: kod_Move 0 removes
                ' the row, and any other value subtracts showQ from the displayed quantity. For
                ' example, 10 with showQ 4 shows 6.
                If enable_Move Then
                    If kod_Move = 0 Then
                        lsv1.SelectedItems(0).Remove()
                    Else
                        For Each lvi In lsv1.SelectedItems
                            lvi.SubItems(4).Text = lvi.SubItems(4).Text - showQ
                        Next lvi
                    End If
                    ' Reset here so a later move does not act on a stale flag.
                    enable_Move = False
                End If
            Else
                lsv1.SelectedItems(0).Remove()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens frmShowArrivalOutlay1 for the arrival behind the first selected motion, taken from
    ''' characters 21–40 of the Tag.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If lsv1.SelectedItems.Count > 0 Then
            If lsv1.SelectedItems.Count > 1 Then
                Dim i As Integer
                For i = 1 To lsv1.SelectedItems.Count - 1
                    lsv1.SelectedItems(1).Selected = False
                Next
            End If

            strKodArrivalOutlay = Mid(lsv1.SelectedItems(0).Tag, 21, 20)

            ' The dialog opens only if the arrival record exists; otherwise nothing happens.
            If tblCommand1("select * from tblArrivalOutlay where fldKodArrivalOutlay='" & Replace(strKodArrivalOutlay, "'", "''") & "' ") <> "" Then
                Dim F_Arr_Out As New frmShowArrivalOutlay1()
                F_Arr_Out.ShowDialog(Me)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Passes every selected motion key, not only the first, through Arr_Motion and K_Motion to
    ''' frmArrivalOrder. Arr_Motion must have room for as many keys as there are selected items.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        If lsv1.SelectedItems.Count > 0 Then
            Kod_Form = "1"
            Kod_S = "1"
            K_Motion = lsv1.SelectedItems.Count
            Dim i As Integer
            For i = 0 To lsv1.SelectedItems.Count - 1
                Arr_Motion(i) = Mid(lsv1.SelectedItems(i).Tag, 1, 20)
            Next
            Dim Acts As New frmArrivalOrder()
            Acts.ShowDialog(Me)
            Kod_Motion = ""
        End If
    End Sub

    ''' <summary>
    ''' Same hand-off as MenuItem4 but to frmArrivalDemand, with StrKodDemand set to "0" before the
    ''' dialog and again after it.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        If lsv1.SelectedItems.Count > 0 Then
            Kod_Form = "1"
            Kod_S = "1"
            K_Motion = lsv1.SelectedItems.Count
            Dim i As Integer
            For i = 0 To lsv1.SelectedItems.Count - 1
                Arr_Motion(i) = Mid(lsv1.SelectedItems(i).Tag, 1, 20)
            Next
            StrKodDemand = "0"
            Dim AD As New frmArrivalDemand()
            AD.ShowDialog(Me)
            Kod_Motion = ""
            StrKodDemand = "0"
        End If
    End Sub


    ''' <summary>
    ''' Identical to MenuItem5 except that StrKodDemand is "1".
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        If lsv1.SelectedItems.Count > 0 Then
            Kod_Form = "1"
            Kod_S = "1"
            K_Motion = lsv1.SelectedItems.Count
            Dim i As Integer
            For i = 0 To lsv1.SelectedItems.Count - 1
                Arr_Motion(i) = Mid(lsv1.SelectedItems(i).Tag, 1, 20)
            Next
            StrKodDemand = "1"
            Dim AD As New frmArrivalDemand()
            AD.ShowDialog(Me)
            Kod_Motion = ""
            StrKodDemand = "1"
        End If
    End Sub

    ''' <summary>
    ''' Column 0 of each mas_export row names a field and column 4 gives the list column index; lk 5
    ''' is the highest row index of the six exported columns. The cursor is set to wait only for the
    ''' duration of the export call.
    ''' </summary>
    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Dim mas_export(,) As String
        Dim lk As Integer
        lk = 5
        ReDim mas_export(lk, 4)

        mas_export(0, 0) = "fldName"
        mas_export(0, 4) = "0"
        mas_export(1, 0) = "fldDateMotion"
        mas_export(1, 4) = "1"
        mas_export(2, 0) = "fldNameTypeOutlay"
        mas_export(2, 4) = "2"
        mas_export(3, 0) = "fldNameModelOutlay"
        mas_export(3, 4) = "3"
        mas_export(4, 0) = "fldQMotion"
        mas_export(4, 4) = "4"
        mas_export(5, 0) = "fldNote"
        mas_export(5, 4) = "5"

        Me.Cursor = Cursors.WaitCursor
        Export_At_Excel(mas_export, lk, "OutlayDepot.xlt", "Depot", lsv1, 25, 10, True, False)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' Sorts by the clicked column with a new comparer on each click, then updates the column
        ' header through Mset_header.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub

    ''' <summary>
    ''' For non-admin users on another user's row, moving requires PEnableMod and deleting requires
    ''' PEnableDele in addition to the permission flags. Every other case uses the flags alone.
    ''' </summary>
    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        If lsv1.SelectedItems.Count > 0 Then
            If NameGr <> Str_Name_Adm Then
                If lsv1.SelectedItems(0).SubItems(7).Text.ToUpper.Trim <> UsName.ToUpper.Trim Then
                    If Not PEnableMod Then
                        ItemMove.Enabled = False
                    Else
                        ItemMove.Enabled = ArrGlF1(3)
                    End If
                    If Not PEnableDele Then
                        MenuItem1.Enabled = False
                    Else
                        MenuItem1.Enabled = ArrGlF1(1)
                    End If
                Else
                    MenuItem1.Enabled = ArrGlF1(1)
                    ItemMove.Enabled = ArrGlF1(3)
                End If
            Else
                MenuItem1.Enabled = ArrGlF1(1)
                ItemMove.Enabled = ArrGlF1(3)
            End If
        Else
            MenuItem1.Enabled = ArrGlF1(1)
            ItemMove.Enabled = ArrGlF1(3)

        End If
    End Sub

End Class
