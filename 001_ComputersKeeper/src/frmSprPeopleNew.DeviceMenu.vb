' Handles the device context menu of the form, whose tree trv1dev holds MDev nodes carrying a
' device code and display strings. add_rec copies one device record into a new row, saves it
' through the Access or SQL Server adapter chosen by TypeOfVersion, reloads the copy and pushes
' its values into the node. The per-device handlers first check with tblCommand1 that the selected
' device still exists and remove its node if not. Otherwise they set shared fields such as
' strKodDevice before opening a dialog form. Bulk actions walk the top-level nodes to fill lsvD
' for the Excel export or Arr_Motion for a move. ContextMenu2_Popup enables items from the rights
' array ArrGlF1Dev and from whether a node is selected.
Imports System.Data.OleDb
Imports System.Data.DataRow
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class frmSprPeopleNew
    Inherits Computers_Keeper.parent

#Region "Код Dev"

#Region "Декларирование переменных Dev"
#Region "Соединение с Access - Dev"
#End Region

#Region "Соединение с SQL - Dev"
#End Region
#Region "Заполнение Dev"
#End Region
#End Region

    ''' <summary>
    ''' Duplicates the device whose code is in t.Tag into a new tblDevice1 row, storing kod1 in
    ''' fldKodDevice1 and the source code in fldKodDeviceOld. It returns the new fldKodDevice code,
    ''' or "xxx" when the source row is not found or the saved copy cannot be read back. dr and dr1
    ''' are form-level fields reused as the new row and the source row.
    ''' </summary>
    Private Function add_rec(ByRef t As MDev, ByVal kod1 As String) As String
        ' The dataset is cleared before every fill so that Tables(0) holds only this query's
        ' result. Any exception from Clear is swallowed.
        Try
            dsDev.Clear()
        Catch ex As Exception
        End Try
        ' "0" selects the OleDb adapter daDev and "1" the SQL adapter daSQLDev. The inner join
        ' means a device whose type or model code has no reference row is not found, and "xxx" is
        ' returned.
        If TypeOfVersion = "0" Then
            daDev.SelectCommand.CommandText = "select tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel  and tblDevice.fldKodDevice='" & Replace(CStr(t.Tag), "'", "''") & "' "
            daDev.Fill(dsDev)
        End If
        If TypeOfVersion = "1" Then
            daSQLDev.SelectCommand.CommandText = "select tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel  and tblDevice.fldKodDevice='" & Replace(CStr(t.Tag), "'", "''") & "' "
            daSQLDev.Fill(dsDev, "tblDevice")
        End If
        If dsDev.Tables(0).Rows.Count > 0 Then
            dr1 = dsDev.Tables(0).Rows(0)
            ' The new row takes its columns from the tblDevice1 table already in dsDev. Its key
            ' column goes through add_tmp instead of being copied, so the copy gets its own
            ' fldKodDevice.
            dr = dsDev.Tables("tblDevice1").NewRow
            add_tmp(dr, "fldKodDevice")
            ' With the Access adapter, columns that occur in more than one joined table come back
            ' prefixed with the table name, so tblDevice's own values are read as
            ' "tblDevice.fldKodModel". With SQL Server the first unprefixed column is tblDevice's,
            ' because tblDevice.* is first in the select list.
            If TypeOfVersion = "0" Then
                dr("fldKodModel") = dr1("tblDevice.fldKodModel")
                dr("fldKodType") = dr1("tblDevice.fldKodType")
            End If
            If TypeOfVersion = "1" Then
                dr("fldKodModel") = dr1("fldKodModel")
                dr("fldKodType") = dr1("fldKodType")
            End If
            dr("fldKodPlace") = dr1("fldKodPlace")
            dr("fldKodPeople") = dr1("fldKodPeople")
            dr("fldKodDepot") = dr1("fldKodDepot")
            dr("fldKodSupplier") = dr1("fldKodSupplier")
            dr("fldSerNom") = dr1("fldSerNom")
            ' When P_InvNom is set, the inventory number is not copied but taken from
            ' getInvNomNew("1"). Otherwise the copy keeps the source's number.
            If Not P_InvNom Then
                dr("fldInvNom") = dr1("fldInvNom")
            Else
                dr("fldInvNom") = getInvNomNew("1")
            End If

            dr("fldWayBillNom") = dr1("fldWayBillNom")
            dr("fldWayBillDate") = dr1("fldWayBillDate")
            dr("fldBillNom") = dr1("fldBillNom")
            dr("fldBillDate") = dr1("fldBillDate")
            dr("fldDatePost") = dr1("fldDatePost")
            dr("fldPayNom") = dr1("fldPayNom")
            dr("fldPayDate") = dr1("fldPayDate")
            dr("fldGarNom") = dr1("fldGarNom")
            dr("fldGarDate") = dr1("fldGarDate")
            dr("fldGarPeriod") = dr1("fldGarPeriod")
            dr("fldGarTo") = dr1("fldGarTo")
            dr("fldPrice") = dr1("fldPrice")
            dr("fldKodState") = dr1("fldKodState")
            dr("fldKodDriver") = dr1("fldKodDriver")
            dr("fldMakeDate") = dr1("fldMakeDate")
            dr("fldLiquidate") = dr1("fldLiquidate")
            dr("fldKodLiquidate") = dr1("fldKodLiquidate")
            ' fldKompl and fldNote also exist in a joined reference table, so they follow the same
            ' prefix rule as the model and type codes above.
            If TypeOfVersion = "0" Then
                dr("fldKompl") = dr1("tblDevice.fldKompl")
            End If
            If TypeOfVersion = "1" Then
                dr("fldKompl") = dr1("fldKompl")
            End If
            dr("fldDatePlacing") = dr1("fldDatePlacing")
            dr("fldFioPlacing") = dr1("fldFioPlacing")
            dr("fldKodPlacing") = dr1("fldKodPlacing")
            dr("fldProf") = dr1("fldProf")
            dr("fldHistoryProf") = dr1("fldHistoryProf")
            dr("fldHistoryMove") = dr1("fldHistoryMove")
            ' kod1 is written as given, while the source device code goes to fldKodDeviceOld a few
            ' lines below.
            dr("fldKodDevice1") = kod1
            If TypeOfVersion = "0" Then
                dr("fldNote") = dr1("tblDevice.fldNote")
            End If
            If TypeOfVersion = "1" Then
                dr("fldNote") = dr1("fldNote")
            End If

            dr("fldRas") = dr1("fldRas")
            dr("fldKodDeviceOld") = dr1("fldKodDevice")
            dr("fldCourseU") = dr1("fldCourseU")
            dr("fldPriceU") = dr1("fldPriceU")
            dr("fldKodPayer") = dr1("fldKodPayer")
            dr("fldKodAdd") = dr1("fldKodAdd")
            dr("fldKodMol") = dr1("fldKodMol")
            dr("fldKodServicePeople") = dr1("fldKodServicePeople")
            dr("fldDateInput") = dr1("fldDateInput")
            dr("fldServiceLife") = dr1("fldServiceLife")
            dr("fldOKFO") = dr1("fldOKFO")
            dr("fldPasport") = dr1("fldPasport")
            dr("fldAmortization") = dr1("fldAmortization")
            dr("fldPrice2") = dr1("fldPrice2")
            dr("fldPrice3") = dr1("fldPrice3")
            dr("fldIzn") = dr1("fldIzn")
            dr("fldKodFirm") = dr1("fldKodFirm")
            dr("fldKodShop") = dr1("fldKodShop")
            dr("fldKodSite") = dr1("fldKodSite")
            dr("fldOName") = dr1("fldOName")
            dr("fldONDog") = dr1("fldONDog")
            dr("fldODateDog") = dr1("fldODateDog")
            dr("fldONP") = dr1("fldONP")
            dr("fldOA") = dr1("fldOA")
            dr("fldONDS") = dr1("fldONDS")
            dr("fldOCountry") = dr1("fldOCountry")
            dr("fldONGtd") = dr1("fldONGtd")
            dr("fldOBillNom") = dr1("fldOBillNom")
            dr("fldOBillDate") = dr1("fldOBillDate")
            dr("fldONote") = dr1("fldONote")

            ' The row is added to tblDevice1 in dsDev before update_table writes it through the
            ' adapter for the current backend. Only the Access call passes the extra True
            ' argument.
            add_Row(dsDev, dr, "tblDevice1", "fldKodDevice")
            If TypeOfVersion = "0" Then
                update_table(dsDev, da4Dev, "tblDevice1", "fldKodDevice", dr, True, 1)
            End If
            If TypeOfVersion = "1" Then
                update_table(dsDev, daSQL4Dev, "tblDevice1", "fldKodDevice", dr, 1)
            End If


            ' The key assigned to the new row is read back after saving. The dataset is cleared
            ' again so the reload below lands in Tables(0).
            Dim strc As String = dr("fldKodDevice")
            Try
                dsDev.Clear()
            Catch ex As Exception
            End Try
            If TypeOfVersion = "0" Then
                ' The reload also joins tblSprState for the colour fields fldR, fldG, fldB and
                ' fldColor. If the copy's fldKodState has no tblSprState row, nothing is found and
                ' "xxx" is returned even though the record was already saved.
                daDev.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel AND tblDevice.fldKodState = tblSprState.fldKodState and tblDevice.fldKodDevice='" & Replace(strc, "'", "''") & "' "
                daDev.Fill(dsDev)
            End If
            If TypeOfVersion = "1" Then
                daSQLDev.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel AND tblDevice.fldKodState = tblSprState.fldKodState and tblDevice.fldKodDevice='" & Replace(strc, "'", "''") & "' "
                daSQLDev.Fill(dsDev, "tblDevice")
            End If

            If dsDev.Tables(0).Rows.Count > 0 Then
                dr1 = dsDev.Tables(0).Rows(0)
                ' SetString refreshes the node t from the reloaded row of the copy.
                t.SetString(dr1)
            Else
                Return "xxx"
            End If
            Return strc


        End If

        Return "xxx"
    End Function


    ' Плановое обслуживание
    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        ' Scheduled service for the selected device. An empty string from tblCommand1 is treated
        ' throughout this file as "no matching row".
        If trv1dev.SelectedNode Is Nothing Then Exit Sub
        Dim node As MDev
        node = trv1dev.SelectedNode

        Dim ff As String = ""
        ' Unless the user is in the admin group or PEnableShow is set, only plan rows with fldUser
        ' equal to the current UsName count.
        If NameGr <> Str_Name_Adm And (PEnableShow = False) Then ff = " and fldUser='" & Replace(UsName, "'", "''") & "' "

        Dim str_search As String = "select * from tblDevice where fldKodDevice='" & Replace(node.KodDevice, "'", "''") & "' "
        Dim s As String = tblCommand1(str_search)
        If s <> "" Then
            strKodDevice = node.KodDevice
            str_search = "select * from tblPlanService where fldKodDevice='" & Replace(strKodDevice, "'", "''") & "' " & ff
            s = tblCommand1(str_search)
            ' Both branches open frmSprPlan. The only difference is the confirmation asked when no
            ' plan rows exist yet.
            If s = "" Then
                If MsgBox("Планового обслуживания нет." & Chr(13) & "Будете заводить новое?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                    Dim f As New frmSprPlan
                    f.ShowDialog(Me)

                End If
            Else
                Dim f As New frmSprPlan
                f.ShowDialog(Me)

            End If
        Else
            ' The device row has vanished from tblDevice, so the list is cleared, a message is
            ' logged and the stale node is dropped from the tree.
            lsv1dev.Items.Clear()
            addMessage(node.Text & " - нет в картотеке, возможно, устройство было удалено другим сотрудником по сети.")
            node.Remove()

        End If

    End Sub

    ' История обслуживания - v1.20
    Private Sub item_history_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_history.Click
        Dim str_search As String
        Dim s As String

        ' Service history: unlike the plan and move handlers, the tblHistoryService check has no
        ' per-user filter.
        If trv1dev.SelectedNode Is Nothing Then Exit Sub
        Dim node As MDev
        node = trv1dev.SelectedNode

        str_search = "select * from tblDevice where fldKodDevice='" & Replace(node.KodDevice, "'", "''") & "' "
        s = tblCommand1(str_search)
        If s <> "" Then
            strKodDevice = node.KodDevice
            ' "xxx" is this form's marker for "nothing selected"; here it is set for StrKodPlan,
            ' and ShowServiceAll is switched on before frmSprHistory opens.
            StrKodPlan = "xxx"
            ShowServiceAll = True

            str_search = "select * FROM tblHistoryService WHERE fldKodDevice='" & Replace(strKodDevice, "'", "''") & "' "
            s = tblCommand1(str_search)
            If s = "" Then
                If MsgBox("История сервисного обслуживания не заведена." & Chr(13) & "Будете заводить новую?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                    Dim f As New frmSprHistory
                    f.ShowDialog(Me)
                End If
            Else
                Dim f As New frmSprHistory
                f.ShowDialog(Me)
            End If
        Else
            lsv1dev.Items.Clear()
            addMessage(node.Text & " - нет в картотеке, возможно, устройство было удалено другим сотрудником по сети.")
            node.Remove()
        End If


    End Sub

    ' История перемещений - v1.0.4.44
    Private Sub itemHistoryMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemHistoryMove.Click

        Dim str_search As String
        Dim s As String
        Dim ff As String = ""

        ' Movement history opens frmShowHistoryMove only when rows exist and otherwise just
        ' informs the user. The per-user filter is built only after the device is confirmed to
        ' exist.
        If trv1dev.SelectedNode Is Nothing Then Exit Sub
        Dim node As MDev
        node = trv1dev.SelectedNode

        str_search = "select * from tblDevice where fldKodDevice='" & Replace(node.KodDevice, "'", "''") & "' "
        s = tblCommand1(str_search)
        If s <> "" Then
            strKodDevice = node.KodDevice

            If NameGr <> Str_Name_Adm And (PEnableShow = False) Then ff = " and fldUser='" & Replace(UsName, "'", "''") & "' "

            str_search = "select * FROM tblHistoryMove WHERE fldKodDevice='" & Replace(strKodDevice, "'", "''") & "' " & ff
            s = tblCommand1(str_search)
            If s <> "" Then
                Dim f As New frmShowHistoryMove
                f.ShowDialog(Me)
            Else
                MsgBox("История перемещений не заведена.", MsgBoxStyle.Information, "Внимание ...")
            End If
        Else
            lsv1dev.Items.Clear()
            addMessage(node.Text & " - нет в картотеке, возможно, устройство было удалено другим сотрудником по сети.")
            node.Remove()
        End If

    End Sub

    ' Показ накладных на расход - v1.0.4.44
    Private Sub Item_showOutlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Item_showOutlay.Click
        Dim s As String

        ' Outlay documents are selected by device. The people, place and depot codes are reset to
        ' "xxx" while strKodDevice holds the device.
        If trv1dev.SelectedNode Is Nothing Then Exit Sub
        Dim node As MDev
        node = trv1dev.SelectedNode

        ' kod_show = 3 and type_Move = 5 are set before frmShow opens. kod_show is returned to 0
        ' only after the dialog in the found branch; when nothing is found it stays 3.
        kod_show = 3
        type_Move = 5 'по устройству
        strKodDevice = node.KodDevice
        strKodPeople = "xxx"
        strKodPlace = "xxx"
        strKodDepot = "xxx"

        s = tblCommand1("select * from tblMotionOutlay where fldKodDevice='" & Replace(node.KodDevice, "'", "''") & "' ")
        If s <> "" Then
            Dim f As New frmShow
            f.ShowDialog(Me)
            kod_show = 0
        Else
            MsgBox("Товары не найдены.", MsgBoxStyle.Information, "Внимание ...")
        End If

    End Sub

    '-------- Показывает в "Моем компьютере" подробности оборудования ------
    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        ' Device details: if the row is gone the node is removed silently, without the message the
        ' other handlers log.
        If trv1dev.SelectedNode Is Nothing Then Exit Sub
        Dim node As MDev
        Dim s As String
        node = trv1dev.SelectedNode
        strKodDevice = node.KodDevice

        s = tblCommand1("select * from tblDevice where fldKodDevice='" & Replace(strKodDevice, "'", "''") & "' ")
        If s <> "" Then
            Dim f As New repo_SeleDevice
            f.ShowDialog(Me)
        Else
            node.Remove()
        End If
    End Sub
    '---------------------------------------------------------------------------
    ' '-------- Выгружает в Excel отмеченное оборудование ------
    Private Sub MenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click

        Dim node As MDev

        Dim n As Integer
        Dim arr(,) As String

        ' Exports every top-level node of trv1dev, not only the selected one. GetNodeCount(False)
        ' and trv1dev.Nodes both ignore child nodes.
        lsvD.Items.Clear()
        If trv1dev.GetNodeCount(False) > 0 Then
            n = 16
            ' ReDim arr(16, 4) gives 17 rows and 5 columns. Column 0 holds the field name and
            ' column 4 the position of that field in each lsvD row, 0 to 16.
            ReDim arr(n, 4)
            arr(0, 0) = "fldNameType"
            arr(0, 4) = "0"
            arr(1, 0) = "fldNameModel"
            arr(1, 4) = "1"
            arr(2, 0) = "fldSerNom"
            arr(2, 4) = "2"
            arr(3, 0) = "fldInvNom"
            arr(3, 4) = "3"
            arr(4, 0) = "fldBillDate"
            arr(4, 4) = "4"
            arr(5, 0) = "fldBillNom"
            arr(5, 4) = "5"
            arr(6, 0) = "fldPrice"
            arr(6, 4) = "6"
            arr(7, 0) = "fldDatePost"
            arr(7, 4) = "7"
            arr(8, 0) = "fldDatePlacing"
            arr(8, 4) = "8"
            arr(9, 0) = "fldNote"
            arr(9, 4) = "9"
            arr(10, 0) = "fldWayBillNom"
            arr(10, 4) = "10"
            arr(11, 0) = "fldWayBillDate"
            arr(11, 4) = "11"
            arr(12, 0) = "fldPayNom"
            arr(12, 4) = "12"
            arr(13, 0) = "fldPayDate"
            arr(13, 4) = "13"
            arr(14, 0) = "fldHistoryMove"
            arr(14, 4) = "14"
            arr(15, 0) = "fldKompl"
            arr(15, 4) = "15"
            arr(16, 0) = "fldRas"
            arr(16, 4) = "16"
            Me.Cursor = Cursors.WaitCursor

            ' title(16) has 17 slots, filled in the same order as arr, so e.g. title(6) = SPrice
            ' lines up with arr(6, 0) = "fldPrice".
            Dim title(16) As String
            ' Обходим все объекты "Мой Компьютер"
            For Each node In trv1dev.Nodes
                title(0) = node.SType
                title(1) = node.SModel
                title(2) = node.SSerNom
                title(3) = node.SInvNom
                title(4) = node.SBillDate
                title(5) = node.SBillNom
                title(6) = node.SPrice
                title(7) = node.SDatePost
                title(8) = node.SDatePlacing
                title(9) = node.SNote
                title(10) = node.SWayBillNom
                title(11) = node.SWayBillDate
                title(12) = node.SPayNom
                title(13) = node.SPayDate
                title(14) = node.SHistoryMove
                title(15) = node.SKompl
                title(16) = node.SRas
                Dim itm As New ListViewItem(title)
                lsvD.Items.Add(itm)
            Next

            ' 15 - кол-во строк в лабл.
            ' 23 - кол-во столбцов
            Export_At_Excel(arr, n, "Device.xlt", "Device", lsvD, 15, 23, True, False)
            Me.Cursor = Cursors.Default
        End If

    End Sub

    '------ Формирует акт на прием-передачу при расходе оборудования -------
    '------ Сразу выгоняет в Excel ---
    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        ' Builds the transfer certificate for the selected device through
        ' repo_SeleCertificateInput, with strKodDevice set first.
        If trv1dev.SelectedNode Is Nothing Then Exit Sub
        Dim node As MDev

        node = trv1dev.SelectedNode
        strKodDevice = node.KodDevice
        Dim f As New repo_SeleCertificateInput
        f.ShowDialog(Me)
    End Sub
    '------ Формирует акт на прием-передачу при расходе оборудования -------
    '------ Сначала показывает форму  --
    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        ' Same as the previous handler but opens repo_SeleCertificateInput1.
        If trv1dev.SelectedNode Is Nothing Then Exit Sub
        Dim node As MDev

        node = trv1dev.SelectedNode
        strKodDevice = node.KodDevice
        Dim f As New repo_SeleCertificateInput1
        f.ShowDialog(Me)
    End Sub

    ' '-------- Перемещает объекты -----------------
    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        ' K_Motion is the number of top-level nodes, and Arr_Motion is filled from index 0 up to
        ' K_Motion - 1 in tree order. Arr_Motion must have at least that many slots.
        K_Motion = trv1dev.GetNodeCount(False)
        Dim n As Integer
        If K_Motion > 0 Then
            n = 0
            Dim node As MDev
            Dim DescKey As String
            ' Обходим все объекты "Мой Компьютер"
            For Each node In trv1dev.Nodes
                DescKey = node.KodDevice
                Arr_Motion(n) = DescKey
                n = n + 1
            Next
            Kod_S = "1"

            ' Kod_S becomes "2" when the device list is restricted to a place or a person, i.e.
            ' either code differs from "xxx", and "1" otherwise. The assignment just before it is
            ' always overwritten.
            If (StrKodPlaceDev <> "xxx") Or (StrKodPeopleDev <> "xxx") Then
                Kod_S = "2"
            Else
                Kod_S = "1"
            End If

            Kod_Form = "2" 'не показывать

            Dim f As New frmYourSelect
            f.ShowDialog(Me)

        End If
    End Sub
    '-------- Выводит в накладную "Внутреннего перемещения ---
    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        ' The body is identical to MenuItem21_Click: it collects every top-level device code into
        ' Arr_Motion, sets Kod_S and Kod_Form = "2", and opens frmYourSelect.
        K_Motion = trv1dev.GetNodeCount(False)
        If K_Motion > 0 Then
            Dim n As Integer = 0
            Dim node As MDev
            Dim DescKey As String
            ' Обходим все объекты "Мой Компьютер"
            For Each node In trv1dev.Nodes
                DescKey = node.KodDevice
                Arr_Motion(n) = DescKey
                n = n + 1
            Next
            Kod_S = "1"

            If (StrKodPlaceDev <> "xxx") Or (StrKodPeopleDev <> "xxx") Then
                Kod_S = "2"
            Else
                Kod_S = "1"
            End If

            Kod_Form = "2" 'не показывать

            Dim f As New frmYourSelect
            f.ShowDialog(Me)

        End If

    End Sub

    ''' <summary>
    ''' Runs each time the menu opens. ArrGlF1Dev(2) gates MenuItem11 and MenuItem12, ArrGlF1Dev(3)
    ''' gates item_move, and ArrGlF1Dev(0) gates item_Details. Every item except MenuItem11 also
    ''' needs a selected node.
    ''' </summary>
    Private Sub ContextMenu2_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu2.Popup

        If ArrGlF1Dev(2) = False Then
            MenuItem11.Enabled = False
            MenuItem12.Enabled = False
        Else
            MenuItem11.Enabled = True
            If trv1dev.SelectedNode Is Nothing Then
                MenuItem12.Enabled = False
            Else
                MenuItem12.Enabled = True
            End If
        End If

        If ArrGlF1Dev(3) = False Then
            item_move.Enabled = False
        Else
            If trv1dev.SelectedNode Is Nothing Then
                item_move.Enabled = False
            Else
                item_move.Enabled = True
            End If
        End If

        If ArrGlF1Dev(0) = False Then
            item_Details.Enabled = False
        Else
            If trv1dev.SelectedNode Is Nothing Then
                item_Details.Enabled = False
            Else
                item_Details.Enabled = True
            End If
        End If

        ' These per-device items depend only on having a selected node, with no rights check.
        If trv1dev.SelectedNode Is Nothing Then
            MenuItem15.Enabled = False
            item_history.Enabled = False
            itemHistoryMove.Enabled = False
            Item_showOutlay.Enabled = False
            MenuItem18.Enabled = False
            MenuItem17.Enabled = False
        Else
            MenuItem15.Enabled = True
            item_history.Enabled = True
            itemHistoryMove.Enabled = True
            Item_showOutlay.Enabled = True
            MenuItem18.Enabled = True
            MenuItem17.Enabled = True
        End If

        ' This overrides the rights and selection result computed for item_move above. Its final
        ' state always equals Button43.Enabled.
        item_move.Enabled = Button43.Enabled

        ' Показ пунтка выделения при поиске документов только по одному отделу 

        If (StrKodPlaceDev <> "xxx") Or (StrKodPeopleDev <> "xxx") Then
            MenuItem21.Visible = False
        Else
            MenuItem21.Visible = True
        End If

    End Sub


#End Region

End Class
