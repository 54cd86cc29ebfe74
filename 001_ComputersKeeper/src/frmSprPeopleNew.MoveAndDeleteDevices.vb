' Moves the checked devices in a tree to a new employee, workplace or depot, and deletes marked
' devices. moveX asks for the target once, through a selection dialog that reports back in shared
' module variables. It may then write a movement-history row and ask once for new placing details.
' Next it calls moveOn, which rewrites the device row and, recursively, the rows of every nested
' child node. Both the move and delete paths reuse the shared data set dsDev and choose OleDb or
' SqlClient adapters by TypeOfVersion ("0" or "1"). Processed nodes are flagged with SetDele
' during the loop and removed from the tree only after it finishes.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmSprPeopleNew
    Inherits parent

#Region " Предварительные действия и модульные переменные "

    'строка подключения к БД 
    'строка подключения к БД 


    'объявление адаптеров и наборов данных

    'адаптер, дата-сет и командный объект для считывания справочника из БД 


#End Region

#Region " сделать перемещение "

    ''' <summary>
    ''' kMove picks the target kind: 1 is an employee, 2 a workplace and 3 a depot. Any other value
    ''' shows no dialog, so EMoveThis stays False and no node is moved. Only the first permitted
    ''' checked node triggers the dialog. Every later checked node reuses the codes chosen there.
    ''' </summary>
    Private Sub moveX(ByVal kMove As Integer)

        ' Clears the message list so that it shows only the messages from this run.
        lsv1dev.Items.Clear()

        ' Stays False until a target is chosen, then stays True for every remaining node in the
        ' loop.
        Dim EMoveThis As Boolean = False

        ' Ensures the question about movement history, and the note prompt, appear at most once
        ' per run.
        Dim entryIndex As Boolean = False

        Dim strNote As String = "" 'V1.0.0765 31.07.10 15:43


        ' "xxx" serves as the "no value" code; the history block compares against it. Any of the
        ' six codes the chosen case does not set keeps "xxx" and is written to the device as such.
        Dim XKodPlace As String = "xxx" 'V1.0.0097
        Dim XKodPeople As String = "xxx"
        Dim XKodFirm As String = "xxx"
        Dim XKodShop As String = "xxx"
        Dim XKodSite As String = "xxx"
        Dim XKodDepot As String = "xxx"

        ' Hold the device's location before the move, used only to build the history row.
        Dim KDepot, KPlace, KPeople, KFirm, KShop, KSite As String
        Dim KPlacingPeople As String

        ' fldTypeMove for the history row. As an Integer it starts at 0, so a first device with
        ' depot, place and employee all "xxx" is recorded as type 0.
        Dim XRe As Integer

        Dim XHistoryMove As Boolean 'V1.0.0765 31.07.10 15:43
        XHistoryMove = False 'V1.0.0765 31.07.10 15:43

        Dim SetShowDatePlacing As Boolean 'V1.0.0877
        SetShowDatePlacing = False


        ' Once True, the target dialog is not shown again for the remaining nodes.
        Dim EMark As Boolean = False 'V1.0.0229 18.02.09

        ' Counts every checked top-level node, including nodes refused for ownership. Zero
        ' produces the "nothing marked" message.
        Dim XNumbMove As Integer
        XNumbMove = 0

        Dim n, n1 As Module_main.MDev

        ' Only top-level nodes are visited. Nested devices are not checked here; they move with
        ' their parent through the recursion in moveOn.
        For Each n In trv1dev.Nodes

            If n.Checked = True Then 'V1.0.0243 18.02.09

                XNumbMove = XNumbMove + 1

                ' A user may move only their own devices, unless the group name equals
                ' Str_Name_Adm or PEnableMod is set. The user names are compared trimmed and
                ' case-insensitively.
                If NameGr <> Str_Name_Adm And Not PEnableMod And n.User.ToUpper.Trim <> UsName.ToUpper.Trim Then 'V1.0.0216 13.02.09 'пользователь может менять что-то только у себя 'V1.0.0273; ' V1.0.0276 20.02.2009
                    addMessage(n.Text & " - не может быть перемещено, т.к. данные принадлежат другому пользователю.")
                Else

                    ' Shows the dialog only for the first node that passes the ownership check.
                    If Not EMark Then

                        Select Case kMove

                            Case 1 'меняем сотрудника

                                'V1.0.0805
                                strKodPeople = StrKodPeopleDev 'передаем старый код для того, чтобы найти в справочнике и установить строку
                                enable_SelectPeople = False 'флаг, что не выбираем сразу сотрудника
                                EnSeekPeople = False

                                ' The dialog reports back through enable_SelectPeople and the
                                ' strKod* module variables, not through a return value.
                                Dim ff As New frmShowPeople
                                ff.ShowDialog(Me)

                                If enable_SelectPeople Then 'если выбрали сотрудника

                                    If strKodPeople <> StrKodPeopleDev Then 'опытным путем узнаем, изменился ли код сотрудника
                                        EMark = True 'флаг, что все эти действия нам больше не нужно совершать - все 
                                        EMoveThis = True 'чтобы зашла в случае чего в процедуру
                                        ' For an employee move, XKodPlace and XKodDepot stay
                                        ' "xxx", so the device loses its workplace and depot.
                                        ' Firm, shop and site come from the dialog.
                                        XKodPeople = strKodPeople
                                        XKodFirm = strKodFirm
                                        XKodShop = strKodShop
                                        XKodSite = strKodSite

                                    Else

                                        addMessage("Сотрудник не изменился, перемещение не выполнено.")
                                        ' Leaves before any device is changed, so the tree keeps
                                        ' all its nodes. Ownership messages already added stay in
                                        ' the list.
                                        Exit Sub

                                    End If

                                Else

                                    ' Resets the flag so that the next call starts from False.
                                    enable_SelectPeople = False

                                    addMessage("Вы не выбрали сотрудника, перемещение не выполнено.")

                                    Exit Sub
                                End If

                                enable_SelectPeople = False 'сбрасываем флаг


                            Case 2 'меняем рабочее место

                                'V1.0.0805
                                strKodPlace = StrKodPlaceDev 'передаем старый код для того, чтобы найти в справочнике и установить строку
                                enable_SelectPlace = False 'флаг, что не выбираем сразу рабочее место
                                EnSeekPlace = False

                                Dim place As New frmShowPlace
                                place.ShowDialog(Me)

                                If enable_SelectPlace Then 'если выбрали рабочее место

                                    If strKodPlace <> StrKodPlaceDev Then 'опытным путем узнаем, изменился ли код рабочего места

                                        EMark = True 'флаг, что все эти действия нам больше не нужно совершать - все 
                                        EMoveThis = True 'чтобы зашла в случае чего в процедуру
                                        ' For a workplace move, XKodPeople and XKodDepot stay
                                        ' "xxx".
                                        XKodPlace = strKodPlace
                                        XKodFirm = strKodFirm
                                        XKodShop = strKodShop
                                        XKodSite = strKodSite

                                    Else

                                        addMessage("Рабочее место не изменилось, перемещение не выполнено.")
                                        Exit Sub

                                    End If

                                Else

                                    addMessage("Вы не выбрали рабочее место, перемещение не выполнено.")
                                    enable_SelectPlace = False

                                    Exit Sub
                                End If

                                enable_SelectPlace = False 'сбрасываем флаг

                            Case 3 'меняем склад

                                'V1.0.0805
                                strKodDepot = StrKodDepotDev 'передаем старый код для того, чтобы найти в справочнике и установить строку
                                enable_Depot = False 'флаг, что не выбираем сразу склад

                                ' frmSeleDepot reports through enable_Depot and strKodDepot.
                                Dim place As New frmSeleDepot
                                place.ShowDialog(Me)

                                If enable_Depot Then 'если выбрали склад

                                    If strKodDepot <> StrKodDepotDev Then 'опытным путем узнаем, изменился ли код склада

                                        EMark = True 'флаг, что все эти действия нам больше не нужно совершать - все 
                                        EMoveThis = True 'чтобы зашла в случае чего в процедуру
                                        ' Only the depot is set. For example, choosing depot D2
                                        ' writes D2 to fldKodDepot and "xxx" to place, employee,
                                        ' firm, shop and site in moveOn.
                                        XKodDepot = strKodDepot 'V1.0.0030 17.02.09

                                    Else

                                        addMessage("Склад не изменился, перемещение не выполнено.")
                                        Exit Sub

                                    End If

                                Else

                                    addMessage("Вы не выбрали склад, перемещение не выполнено.")
                                    enable_Depot = False

                                    Exit Sub
                                End If

                                enable_Depot = False 'сбрасываем флаг 'V1.0.0027; ' V1.0.0276 20.02.2009
                        End Select

                    End If

                    'переносим само устройство 
                    If EMoveThis Then 'только если есть хоть что-то для перемещения

                        ' Clearing drops rows left by the previous device, so Rows(0) below is
                        ' this device's row. Errors from Clear are ignored.
                        Try
                            dsDev.Clear()
                        Catch ex As Exception

                        End Try

                        'проверяем, какого типа версия и в зависимости от этого получаем строку
                        If TypeOfVersion = "0" Then
                            ' Exactly one of the two TypeOfVersion branches loads the row. If
                            ' neither matches, the table stays empty and the device is only
                            ' flagged for removal.
                            SetSelectByCode(daDev, "select * from tblDevice where fldKodDevice=? ", n.KodDevice)
                            daDev.Fill(dsDev)
                        End If

                        If TypeOfVersion = "1" Then
                            SetSelectByCode(daSQLDev, "select * from tblDevice where fldKodDevice=@code ", n.KodDevice)
                            daSQLDev.Fill(dsDev, "tblDevice")
                        End If

                        ' If the device row is not found, the node is still flagged and later
                        ' removed from the tree, though nothing is written.
                        If dsDev.Tables(0).Rows.Count > 0 Then

                            dr = dsDev.Tables(0).Rows(0)

                            'проверяем нужно ли сделать запись в истории перемещения, если нет запоминаем старые значения
                            If dr.Item("fldHistoryMove") = True Or AutoHistoryForDevice Then

                                ' On the first device that needs history, the choice and the note
                                ' are taken once. They then apply to every later device in the
                                ' run.
                                If Not entryIndex Then 'при первом проходе запоминаем примечание 'V1.0.0241
                                    entryIndex = True

                                    If AutoHistoryForDevice Then 'если автоматом ставим отметку в истории перемещения
                                        StrShowNoteHM = EmptyString
                                        Dim fShowNoteHM As New frmShowNoteHM
                                        fShowNoteHM.ShowDialog(Me)
                                        strNote = StrShowNoteHM 'запоминаем примечание 
                                        XHistoryMove = True 'чтобы зашла в процедуру 'V1.0.0765 31.07.10 15:43
                                    Else

                                        ' Answering Cancel turns history off for the whole run,
                                        ' even for later devices whose fldHistoryMove is True.
                                        If MsgBox("Вы хотите сохранить историю перемещения?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                                            StrShowNoteHM = EmptyString
                                            Dim fShowNoteHM As New frmShowNoteHM
                                            fShowNoteHM.ShowDialog(Me)
                                            strNote = StrShowNoteHM 'запоминаем примечание 
                                            XHistoryMove = True 'чтобы зашла в процедуру 'V1.0.0765 31.07.10 15:43
                                        Else
                                            XHistoryMove = False 'чтобы зашла в процедуру
                                        End If

                                    End If

                                End If

                                'запоминаем предыдущие значения
                                If XHistoryMove Then 'V1.0.0765 31.07.10 15:43
                                    ' Captures the pre-move codes before moveOn overwrites them.
                                    KDepot = dr.Item("fldKodDepot")
                                    KPlace = dr.Item("fldKodPlace")
                                    KPeople = dr.Item("fldKodPeople")

                                    ' Firm, shop and site stay "xxx" unless a workplace or
                                    ' employee lookup finds a row.
                                    KFirm = "xxx"
                                    KShop = "xxx"
                                    KSite = "xxx"

                                    ' The history row's fldKodDevice receives the moved device's
                                    ' own code.
                                    KPlacingPeople = n.KodDevice 'V1.0.0802

                                    If KDepot <> "xxx" Then
                                        ' XRe is not reset per device. Each of the depot,
                                        ' workplace and employee blocks sets it.
                                        XRe = 1 'TMove_Dep

                                    End If

                                    'берем код фирмы по коду рабочего места V1.0.0097
                                    If KPlace <> "xxx" Then

                                        ' Looks up the old workplace to take its firm, shop and
                                        ' site. The result goes into its own tblSprPlace table
                                        ' within dsDev.
                                        If TypeOfVersion = "0" Then

                                            SetSelectByCode(da2Dev, "select * from tblSprPlace " & _
                                                "where fldKodPlace=? ", KPlace)
                                            da2Dev.Fill(dsDev, "tblSprPlace")

                                        End If

                                        If TypeOfVersion = "1" Then

                                            SetSelectByCode(daSQL2Dev, "select * from tblSprPlace " & _
                                                "where fldKodPlace=@code ", KPlace)
                                            daSQL2Dev.Fill(dsDev, "tblSprPlace")

                                        End If

                                        ' If the workplace is missing, KFirm, KShop and KSite
                                        ' remain "xxx", but XRe still becomes 2.
                                        If dsDev.Tables("tblSprPlace").Rows.Count > 0 Then 'если рабочее место нашли

                                            dr1 = dsDev.Tables("tblSprPlace").Rows(0)

                                            KFirm = dr1.Item("fldKodFirm")
                                            KShop = dr1.Item("fldKodShop")
                                            KSite = dr1.Item("fldKodSite")
                                        End If

                                        XRe = 2 'TMove_Pla
                                    End If

                                    ' The employee lookup runs after the workplace lookup, so when
                                    ' both are set, the employee's firm, shop and site win.
                                    If KPeople <> "xxx" Then

                                        If TypeOfVersion = "0" Then

                                            SetSelectByCode(da3Dev, "select * from tblSprPeople " & _
                                                "where fldKodPeople=? ", KPeople)
                                            da3Dev.Fill(dsDev, "tblSprPeople")

                                        End If

                                        If TypeOfVersion = "1" Then

                                            SetSelectByCode(daSQL3Dev, "select * from tblSprPeople " & _
                                                "where fldKodPeople=@code ", KPeople)
                                            daSQL3Dev.Fill(dsDev, "tblSprPeople")

                                        End If

                                        If dsDev.Tables("tblSprPeople").Rows.Count > 0 Then 'если сотрудника нашли

                                            dr2 = dsDev.Tables("tblSprPeople").Rows(0)

                                            ' Overwrites any values taken from the workplace
                                            ' above.
                                            KFirm = dr2.Item("fldKodFirm")
                                            KShop = dr2.Item("fldKodShop")
                                            KSite = dr2.Item("fldKodSite")
                                        End If

                                        ' A move from an employee has type 2, as from a workplace.
                                        XRe = 2

                                    End If 'V1.0.0315 (это не совсем правильно, но уже некуда)

                                    'делаем запись о перемещении

                                    dr3 = dsDev.Tables("tblHistoryMove").NewRow
                                    add_tmp(dr3, "fldKodMove")
                                    dr3.Item("fldKodPlace") = KPlace
                                    dr3.Item("fldKodDepot") = KDepot
                                    dr3.Item("fldKodPeople") = KPeople
                                    dr3.Item("fldKodFirm") = KFirm
                                    dr3.Item("fldKodShop") = KShop
                                    dr3.Item("fldKodSite") = KSite

                                    ' fldKodDevice1 is always written as "xxx" here.
                                    dr3.Item("fldKodDevice1") = "xxx"

                                    ' These placing fields are copied from the row as it stood
                                    ' before the move, because moveOn may overwrite them.
                                    dr3.Item("fldDatePlacing") = dr.Item("fldDatePlacing")
                                    dr3.Item("fldKodState") = dr.Item("fldKodState")
                                    dr3.Item("fldFioPlacing") = dr.Item("fldFioPlacing")
                                    dr3.Item("fldKodPlacing") = dr.Item("fldKodPlacing")
                                    dr3.Item("fldKodDevice") = KPlacingPeople
                                    dr3.Item("fldNote") = strNote
                                    ' For example, old depot D1 with place and employee "xxx"
                                    ' gives 1. An old workplace or employee gives 2. An unset old
                                    ' location keeps whatever the previous device left.
                                    dr3.Item("fldTypeMove") = XRe

                                    ' The row is added to dsDev's tblHistoryMove and then saved
                                    ' through the adapter for the current TypeOfVersion. The OleDb
                                    ' call takes an extra Boolean argument.
                                    add_Row(dsDev, dr3, "tblHistoryMove", "fldKodMove") 'V1.0.0814

                                    If TypeOfVersion = "0" Then
                                        update_table(dsDev, da1Dev, "tblHistoryMove", "fldKodMove", dr3, True, 1)
                                    End If

                                    If TypeOfVersion = "1" Then
                                        update_table(dsDev, daSQL1Dev, "tblHistoryMove", "fldKodMove", dr3, 1)
                                    End If

                                End If

                            End If

                            ' The placing dialog is shown only for the first device that is
                            ' actually moved. Its result is applied to all devices in the run.
                            If Not SetShowDatePlacing Then ' V1.0.0877 старые данные
                                StrShowDatePlacing = dr.Item("fldDatePlacing")
                                StrShowFioPlacing = dr.Item("fldFioPlacing")
                                StrShowKodPlacing = dr.Item("fldKodPlacing")
                                StrShowKodState = dr.Item("fldKodState")
                                StrShowLiquidate = dr.Item("fldLiquidate")
                                StrShowKodLiquidate = dr.Item("fldKodLiquidate")
                                StrShowNote = dr.Item("fldNote")

                                SetShowDatePlacing = True

                                ' frmShowPlacing edits the StrShow* values in place and sets the
                                ' EShow* flags for the fields to apply.
                                Dim fff As New frmShowPlacing
                                fff.ShowDialog(Me)

                                ' Copies the result into the *F variables read by moveOn. Those
                                ' values then stay the same for every device and nested child
                                ' moved in this run.
                                StrShowDatePlacingF = StrShowDatePlacing
                                StrShowFioPlacingF = StrShowFioPlacing
                                StrShowKodPlacingF = StrShowKodPlacing
                                StrShowKodStateF = StrShowKodState
                                StrShowLiquidateF = StrShowLiquidate
                                StrShowKodLiquidateF = StrShowKodLiquidate
                                StrShowNoteF = StrShowNote

                                EShowDatePlacingF = EShowDatePlacing
                                EShowFioPlacingF = EShowFioPlacing
                                EShowKodPlacingF = EShowKodPlacing
                                EShowKodStateF = EShowKodState
                                EShowLiquidateF = EShowLiquidate
                                EShowKodLiquidateF = EShowKodLiquidate
                                EShowNoteF = EShowNote

                            End If

                            'делаем перемещение
                            moveOn(n, XKodPlace, XKodPeople, XKodDepot, XKodFirm, XKodShop, XKodSite)

                            ' Removal waits until after the loop, because removing nodes inside
                            ' the For Each would change the collection being enumerated.
                            n.SetDele = True 'оставляем, чтобы после выполнения всех операций удалить с дерева

                        Else

                            n.SetDele = True

                        End If

                    End If

                End If

            End If

        Next
        'добавляем в историю перемещения место и сотрудника

        If XNumbMove = 0 Then 'V1.0.0243 18.02.09
            ' The message also covers a checked nested device, which the top-level loop never
            ' sees.
            addMessage("Вы не отметили устройства для перемещения. Устройство внутри контейнера не может быть перемещено.")
        Else

            Dim c2 As Module_main.MDev

            ' XNumbMove > 0 means at least one top-level node exists, so Item(0) is present.
            c2 = trv1dev.Nodes.Item(0)

            Do While Not c2 Is Nothing
                n1 = c2
                ' The next sibling is read before Remove, because a removed node no longer links
                ' to its siblings.
                c2 = CType(c2.NextNode, Module_main.MDev)

                If n1.SetDele Then
                    n1.Remove()
                End If
            Loop
        End If

        trv1dev.Select()

        EMark = False

    End Sub

#End Region

#Region " сделать само перемещение "

    ''' <summary>
    ''' Writes the new location into the device row for t and saves it, then repeats this for each
    ''' child node. A whole container subtree thus ends up with the same six codes and placing
    ''' fields. Moving device A with child B to workplace P sets both rows' fldKodPlace to P and
    ''' their depot and employee to "xxx". No history is written for the children.
    ''' </summary>
    Private Sub moveOn(ByVal t As Module_main.MDev, _
        ByVal XKodPlace As String, ByVal XKodPeople As String, _
        ByVal XKodDepot As String, ByVal XKodFirm As String, _
        ByVal XKodShop As String, ByVal XKodSite As String)

        Dim dr As DataRow

        ' проверяем, какого типа версия и в зависимости от этого получаем строку
        Try
            ' Clears dsDev, including the history and lookup tables filled by moveX, so Rows(0) is
            ' t's row.
            dsDev.Clear()
        Catch ex As Exception

        End Try

        If TypeOfVersion = "0" Then
            SetSelectByCode(daDev, "select * from tblDevice where fldKodDevice=? ", t.KodDevice)
            daDev.Fill(dsDev)
        End If

        If TypeOfVersion = "1" Then
            SetSelectByCode(daSQLDev, "select * from tblDevice where fldKodDevice=@code ", t.KodDevice)
            daSQLDev.Fill(dsDev, "tblDevice")
        End If

        ' If t's row is missing, nothing is saved for it, but its children are still processed
        ' below.
        If dsDev.Tables(0).Rows.Count > 0 Then

            dr = dsDev.Tables(0).Rows(0)

            'делаем условия для сотрудника, склада и места

            dr.Item("fldKodPlace") = XKodPlace 'устанавливаем новые значения 
            ' All six codes are overwritten, including those the chosen case left as "xxx".
            dr.Item("fldKodPeople") = XKodPeople
            dr.Item("fldKodDepot") = XKodDepot
            dr.Item("fldKodFirm") = XKodFirm
            dr.Item("fldKodShop") = XKodShop
            dr.Item("fldKodSite") = XKodSite

            ' V1.0.0877
            If EShowDatePlacingF Then
                ' Each placing field changes only when its EShow*F flag was set in frmShowPlacing.
                ' Otherwise the device keeps its stored value.
                dr.Item("fldDatePlacing") = StrShowDatePlacingF
            End If

            If EShowFioPlacingF Then
                dr.Item("fldFioPlacing") = StrShowFioPlacingF
            End If

            If EShowKodPlacingF Then
                dr.Item("fldKodPlacing") = StrShowKodPlacingF
            End If

            If EShowKodStateF Then
                dr.Item("fldKodState") = StrShowKodStateF
            End If

            If EShowLiquidateF Then
                dr.Item("fldLiquidate") = StrShowLiquidateF
            End If

            If EShowKodLiquidateF Then
                dr.Item("fldKodLiquidate") = StrShowKodLiquidateF
            End If

            If EShowNoteF Then
                dr.Item("fldNote") = StrShowNoteF
            End If

            'проверяем, какого типа версия и в зависимости от этого получаем строку
            If TypeOfVersion = "0" Then
                'изменяем таблицу через адаптер
                update_table(dsDev, daDev, "tblDevice", "fldKodDevice", dr, False, 1) 'обновляем строку
            End If

            If TypeOfVersion = "1" Then
                'изменяем таблицу через адаптер
                update_table(dsDev, daSQLDev, "tblDevice", "fldKodDevice", dr, 1) 'обновляем строку
            End If

        End If


        Dim n As Module_main.MDev

        ' Recursion follows the node tree, not the database, so only children present in the tree
        ' are moved.
        For Each n In t.Nodes

            moveOn(n, XKodPlace, XKodPeople, XKodDepot, XKodFirm, XKodShop, XKodSite) 'V1.0.0031 17.02.09

        Next

    End Sub

    ''' <summary>
    ''' Points the shared adapter at a one-parameter query for the OleDb path.
    ''' </summary>
    Private Sub SetSelectByCode(ByVal da As OleDbDataAdapter, ByVal sql As String, ByVal code As Object)
        da.SelectCommand.CommandText = sql
        ' The adapters are reused for every lookup, so without Clear the parameters from earlier
        ' calls would pile up on the command.
        da.SelectCommand.Parameters.Clear()
        ' OleDb parameters bind by position to the "?" placeholder, so the name passed here does
        ' not matter.
        da.SelectCommand.Parameters.AddWithValue("?", code)
    End Sub

    Private Sub SetSelectByCode(ByVal da As SqlDataAdapter, ByVal sql As String, ByVal code As Object)
        da.SelectCommand.CommandText = sql
        da.SelectCommand.Parameters.Clear()
        ' SqlClient binds by name, so every query passed to this overload must use exactly @code.
        da.SelectCommand.Parameters.AddWithValue("@code", code)
    End Sub

#End Region

#Region " переместить на другое рабочее место "

    ''' <summary>
    ''' Moves the checked devices to another workplace.
    ''' </summary>
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click

        moveX(2)

    End Sub

#End Region ' переместить на другое рабочее место

#Region " переместить на другой склад "

    ''' <summary>
    ''' Moves the checked devices to another depot.
    ''' </summary>
    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click

        moveX(3)

    End Sub

#End Region ' переместить на другой склад

#Region " удаляем устройство "


    ''' <summary>
    ''' Hands every top-level node to deleMDev, then removes flagged nodes from the tree and passes
    ''' the others to removeNode.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click

        Dim DeviceNotDele As Boolean = False
        Dim TrueDele As Boolean = False
        Dim XNumbDele As Integer = 0

        lsv1dev.Items.Clear()

        ' Declared as Object so that it can hold either command type. It stays Nothing when
        ' TypeOfVersion is neither "0" nor "1".
        Dim commandDel As Object = Nothing

        If TypeOfVersion = "0" Then
            commandDel = New OleDbCommand("select * from tblSprFirm where fldKodFirm='xxx' ", c)
        End If

        If TypeOfVersion = "1" Then
            commandDel = New SqlCommand("select * from tblSprFirm where fldKodFirm='xxx' ", cSQL)
        End If


        Dim f As Module_main.MDev

        For Each f In trv1dev.Nodes

            ' The three counters are shared across all nodes in the loop. Only XNumbDele is
            ' examined afterwards.
            deleMDev(commandDel, f, XNumbDele, DeviceNotDele, TrueDele)

        Next

        ' Zero means nothing was marked, and the tree is left unchanged.
        If XNumbDele = 0 Then 'V1.0.0243 18.02.09
            lsv1dev.Items.Clear()
            addMessage("Нет устройств, помеченных на удаление.")
        Else

            Dim c2 As Module_main.MDev

            ' This sibling walk runs only when XNumbDele is not zero.
            c2 = trv1dev.Nodes.Item(0)

            Do While Not c2 Is Nothing
                Dim n1 As Module_main.MDev

                n1 = c2

                ' Reads the next sibling before n1 may be removed below.
                c2 = CType(c2.NextNode, Module_main.MDev)

                ' Nodes flagged SetDele are removed directly. Every other top-level node goes to
                ' removeNode.
                If n1.SetDele Then
                    n1.Remove()
                Else
                    removeNode(n1)

                End If

            Loop
        End If

    End Sub


#End Region

End Class
