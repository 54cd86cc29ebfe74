' Lets the user pick expense types and a date range, then loads the matching movement rows for
' display. The constructor calls init_comp, which fixes the place/person/device/depot filter from
' kod_show and the shared key values. It then builds one adapter pair for either OleDb or
' SqlClient, chosen by TypeOfVersion, and fills the tree with the matching types and their icons.
' Button1_Click reuses the second adapter of the pair, adding the checked types and the picker
' dates to its query before filling ds. Button4_Click fills the pickers from a period dialog.
Imports System.Data.SqlClient
Imports System.Drawing.Image
Public Class frmShow
    Inherits Computers_Keeper.parent

#Region " Код, автоматически добавленный конструктором форм Windows"

    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows.
        InitializeComponent()

        'Добавьте код инициализации после вызова InitializeComponent
        init_comp()
    End Sub

#End Region
#Region " Объявления переменных"
    ''' <summary>
    ''' Filter keys matched against the tblMotionOutlay key columns; init_comp sets any key not used
    ''' by the current kod_show to the literal "xxx".
    ''' </summary>
    Private kPlace As String
    Private kPeople As String
    Private kDevice As String
    Private kDepot As String
    ''' <summary>
    ''' Message text and caption shown when Button1_Click finds no rows.
    ''' </summary>
    Private s1 As String = "Выбранные вами товары не найдены."
    Private s2 As String = "Внимание ..."
    ' переменные соединения с базой данных
    Dim c As OleDb.OleDbConnection
    ''' <summary>
    ''' Each adapter/command-builder pair exists only for the branch TypeOfVersion selects; the
    ''' other pair stays Nothing, so each use below checks TypeOfVersion again.
    ''' </summary>
    Dim da As OleDb.OleDbDataAdapter
    Dim da1 As OleDb.OleDbDataAdapter
    Dim cm As OleDb.OleDbCommandBuilder
    Dim cm1 As OleDb.OleDbCommandBuilder
    Dim ds As New DataSet
    Dim dr As DataRow
    Dim dr1 As DataRow
    Dim cSQL As SqlConnection
    Dim daSQL As SqlDataAdapter
    Dim daSQL1 As SqlDataAdapter
    Dim cmSQL As SqlCommandBuilder
    Dim cmSQL1 As SqlCommandBuilder

    ''' <summary>
    ''' Holds one icon per tree node, added in the same order as the nodes, so a node's image index
    ''' equals its position.
    ''' </summary>
    Dim iml1 As New ImageList

#End Region
#Region " Инициализация формы"
    Private Sub init_comp()

        trv1.ImageList = iml1

        ' определяем начальные условия выбора
        Select Case kod_show
            ' Cases 1 and 2 set the same keys, place and person. Case 3 uses only the device key
            ' and case 4 only the depot key.
            Case 1
                kPlace = strKodPlace
                kPeople = strKodPeople
                kDevice = "xxx"
                kDepot = "xxx"
            Case 2
                kPlace = strKodPlace
                kPeople = strKodPeople
                kDevice = "xxx"
                kDepot = "xxx"
            Case 3
                kPlace = "xxx"
                kPeople = "xxx"
                kDevice = strKodDevice
                kDepot = "xxx"
            Case 4
                kPlace = "xxx"
                kPeople = "xxx"
                kDevice = "xxx"
                kDepot = strKodDepot
        End Select


        Dim sAnd As String = ""
        ' Unless the user's group is the admin group or PEnableShow is set, every query is limited
        ' to rows whose fldUser is this user. Quotes are doubled so the name stays one SQL
        ' literal.
        If NameGr <> Str_Name_Adm And Not PEnableShow Then
            sAnd = " and tblMotionOutlay.fldUser='" & Replace(UsName, "'", "''") & "' "
        End If

        '================================
        'устанавливаем соединение с базой
        '================================
        If TypeOfVersion = "0" Then
            ' The OleDb branch uses S_Con and the SqlClient branch below uses S_Con1.
            c = New OleDb.OleDbConnection(S_Con)

            '=======================================
            'заполняем DataSet таблицами из базы
            '=======================================
            da = New OleDb.OleDbDataAdapter("SELECT distinctrow tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldIcoTypeOutlay" _
                                  & " FROM tblMotionOutlay, tblArrivalOutlay, tblTypeOutlay where" _
                                  & " tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay and" _
                                  & " tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay" _
                                  & " and tblMotionOutlay.fldKodPlace='" & Replace(kPlace, "'", "''") & "' AND tblMotionOutlay.fldKodPeople='" & Replace(kPeople, "'", "''") & "'" _
                                  & " AND tblMotionOutlay.fldKodDevice='" & Replace(kDevice, "'", "''") & "' AND tblMotionOutlay.fldKodDepot='" & Replace(kDepot, "'", "''") & "' " & sAnd & " order by tblTypeOutlay.fldNameTypeOutlay ", c)

            ' The command builder derives update commands from the select. Fill(ds) puts the type
            ' rows into the first table of ds, which the loop below reads as Tables(0).
            cm = New OleDb.OleDbCommandBuilder(da)
            da.Fill(ds)
            ' Not filled here; Button1_Click sets its dates and extends its text. OleDb "?"
            ' parameters bind by position, so the start-date parameter must be added before the
            ' end-date one.
            da1 = New OleDb.OleDbDataAdapter("SELECT tblTypeOutlay.fldNameTypeOutlay, " _
                                            & " tblTypeOutlay.fldIcoTypeOutlay" _
                                            & " FROM tblMotionOutlay, tblArrivalOutlay, tblTypeOutlay" _
                                            & " where tblMotionOutlay.fldKodArrivalOutlay = " _
                                            & " tblArrivalOutlay.fldKodArrivalOutlay and" _
                                            & " tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay" _
                                            & " and tblMotionOutlay.fldDateMotion >= ?  and tblMotionOutlay.fldDateMotion <= ? " & sAnd, c)
            ' Both bounds start at Today until Button1_Click overwrites them.
            da1.SelectCommand.Parameters.AddWithValue("fldDateMotion", Today)
            da1.SelectCommand.Parameters.AddWithValue("fldDateMotion1", Today)

            cm1 = New OleDb.OleDbCommandBuilder(da1)
        End If

        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("SELECT fldNameTypeOutlay, fldIcoTypeOutlay" _
                                   & " FROM tblTypeOutlay WHERE (fldKodTypeOutlay IN" _
                                   & " (SELECT tblArrivalOutlay.fldKodTypeOutlay" _
                                   & " FROM tblMotionOutlay, tblArrivalOutlay " _
                                   & " where tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay" _
                                   & " and tblMotionOutlay.fldKodPlace='" & Replace(kPlace, "'", "''") & "' AND tblMotionOutlay.fldKodPeople='" & Replace(kPeople, "'", "''") & "'" _
                                   & " AND tblMotionOutlay.fldKodDevice='" & Replace(kDevice, "'", "''") & "' AND tblMotionOutlay.fldKodDepot='" & Replace(kDepot, "'", "''") & "' " & sAnd & " )) order by tblTypeOutlay.fldNameTypeOutlay ", cSQL)
            cmSQL = New SqlCommandBuilder(daSQL)
            ' The SQL version filters types through an IN subquery rather than a join, and fills
            ' the named table "tblTypeOutlay"; as the first fill, it is still Tables(0).
            daSQL.Fill(ds, "tblTypeOutlay")

            '____________________________________________________________


            daSQL1 = New SqlDataAdapter("SELECT tblTypeOutlay.fldNameTypeOutlay, " _
                                           & " tblTypeOutlay.fldIcoTypeOutlay" _
                                           & " FROM tblMotionOutlay, tblArrivalOutlay, tblTypeOutlay" _
                                           & " where tblMotionOutlay.fldKodArrivalOutlay = " _
                                           & " tblArrivalOutlay.fldKodArrivalOutlay and" _
                                           & " tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay" _
                                           & " and tblMotionOutlay.fldDateMotion >= @fldDateMotion and tblMotionOutlay.fldDateMotion <= @fldDateMotion1 " & sAnd, cSQL)
            daSQL1.SelectCommand.Parameters.AddWithValue("@fldDateMotion", Today)
            daSQL1.SelectCommand.Parameters.AddWithValue("@fldDateMotion1", Today)
            cmSQL1 = New SqlCommandBuilder(daSQL1)
        End If


        For Each dr In ds.Tables(0).Rows()
            ' The icon column is read as raw image bytes and decoded. The image is added before
            ' its node so that Count - 1 is that image's index.
            iml1.Images.Add(Bitmap.FromStream(New IO.MemoryStream(CType(dr("fldIcoTypeOutlay"), Byte()))))

            Dim tn As New TreeNode(dr("fldNameTypeOutlay"), iml1.Images.Count - 1, iml1.Images.Count - 1)
            trv1.Nodes.Add(tn)
        Next

        trv1.Select()
        set_perN(txt_d_x1, txt_d_x2)
    End Sub

#End Region
#Region " Работа с формой"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Clears rows from every table in ds, including results of the previous search, so a
            ' repeated search starts empty; any error here is ignored.
            ds.Clear()
        Catch ex As Exception

        End Try

        Dim s_tn As String = ""
        Dim str_1 As String = ""

        ' Starts the extra WHERE text with the same key filters init_comp used, so the search
        ' stays within the types listed in the tree.
        s_tn = s_tn & " and tblMotionOutlay.fldKodPlace='" & Replace(kPlace, "'", "''") & "' AND tblMotionOutlay.fldKodPeople='" & Replace(kPeople, "'", "''") & "'" _
                                  & " AND tblMotionOutlay.fldKodDevice='" & Replace(kDevice, "'", "''") & "' AND tblMotionOutlay.fldKodDepot='" & Replace(kDepot, "'", "''") & "' "


        '/////////////////////////////

        ' определение числа выбранных товаров
        Dim tn As TreeNode
        ' The checked count lets the next loop put "or" between names but not after the last one.
        Dim ch_cd As Integer = 0
        For Each tn In trv1.Nodes
            If tn.Checked = True Then
                ch_cd = ch_cd + 1
            End If
        Next
        'определение условия выбора

        If ch_cd > 0 Then
            ' For checked types A and B this yields " and (  name='A'  or  name='B'  )". With
            ' nothing checked, no type condition is added and all types match.
            s_tn = s_tn & " and ( "
            Dim cch_cd As Integer = 0
            'определение условия выбора

            For Each tn In trv1.Nodes
                If tn.Checked = True Then
                    cch_cd = cch_cd + 1
                    s_tn = s_tn & " tblTypeOutlay.fldNameTypeOutlay='" & Replace(tn.Text, "'", "''") & "' "
                    If cch_cd < ch_cd Then
                        s_tn = s_tn & " or "
                    End If
                End If
            Next
            s_tn = s_tn & " )"


        End If

        '/////////////////////////////
        'переопределяем строку условий: сделал для того, чтобы при повторном выборе все фильтры обновились.
        '/////////////////////////////

        s_where = ""
        ' The filter is assigned in full, not appended, so nothing from an earlier search remains.
        s_where = s_tn
        ' определение условий для таблицы tblTypeOutlay

        'Соединяем по дате tblArrivalOutlay и tblMotionOutlay
        If txt_d_x1.Checked = True Then
            ' ToShortDateString followed by CDate drops the time of day, so the bound is midnight
            ' of the chosen date. An unchecked start picker falls back to d_Def.
            If TypeOfVersion = "0" Then da1.SelectCommand.Parameters("fldDateMotion").Value = CDate(txt_d_x1.Value.ToShortDateString)
            If TypeOfVersion = "1" Then daSQL1.SelectCommand.Parameters("@fldDateMotion").Value = CDate(txt_d_x1.Value.ToShortDateString)
        Else
            If TypeOfVersion = "0" Then da1.SelectCommand.Parameters("fldDateMotion").Value = d_Def
            If TypeOfVersion = "1" Then daSQL1.SelectCommand.Parameters("@fldDateMotion").Value = d_Def
        End If


        If TypeOfVersion = "0" Then
            ' The end bound always comes from txt_d_x2, whether or not the start picker is
            ' checked.
            da1.SelectCommand.Parameters("fldDateMotion1").Value = CDate(txt_d_x2.Value.ToShortDateString)

            ' Keeps the bounds actually used in d_x1 and d_x2.
            d_x1 = da1.SelectCommand.Parameters("fldDateMotion").Value
            d_x2 = da1.SelectCommand.Parameters("fldDateMotion1").Value
            str_1 = da1.SelectCommand.CommandText
            ' The filter is appended only for this fill. The saved text is restored after the
            ' fill, so repeated clicks do not stack conditions.
            da1.SelectCommand.CommandText = da1.SelectCommand.CommandText + s_where


            ' Rows go into a table named "tblArrivalOutlay", although the query returns type name
            ' and icon columns.
            da1.Fill(ds, "tblArrivalOutlay")

            da1.SelectCommand.CommandText = str_1
        End If

        If TypeOfVersion = "1" Then
            daSQL1.SelectCommand.Parameters("@fldDateMotion1").Value = CDate(txt_d_x2.Value.ToShortDateString)

            d_x1 = daSQL1.SelectCommand.Parameters("@fldDateMotion").Value
            d_x2 = daSQL1.SelectCommand.Parameters("@fldDateMotion1").Value
            str_1 = daSQL1.SelectCommand.CommandText
            ' Same temporary extension as the OleDb branch, using named @ parameters.
            daSQL1.SelectCommand.CommandText = daSQL1.SelectCommand.CommandText + s_where


            daSQL1.Fill(ds, "tblArrivalOutlay")

            daSQL1.SelectCommand.CommandText = str_1
        End If

        ' The result form opens modally only when at least one row was found; otherwise the
        ' warning is shown.
        If ds.Tables("tblArrivalOutlay").Rows.Count > 0 Then
            Dim s As New frmShowOutlay
            s.ShowDialog(Me)
            s.Dispose()
        Else
            MsgBox(s1, MsgBoxStyle.Exclamation, s2)
        End If
        s_tn = ""
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The flag is cleared before showing the dialog, so only a true value set during this
        ' dialog fills the pickers. It is cleared again afterwards so it does not carry over.
        EnablePeriod = False
        Dim f As New frmPeriod
        f.ShowDialog(Me)
        f.Dispose()
        If EnablePeriod Then
            txt_d_x1.Value = d_x1Per
            ' Checking the start picker makes Button1_Click use this start date instead of d_Def.
            txt_d_x1.Checked = True
            txt_d_x2.Value = d_x2Per
        End If
        EnablePeriod = False

    End Sub
#End Region

End Class
