' Turns the checked nodes of two tree views and the selections of six combo boxes into SQL WHERE
' fragments, then runs an Excel export with them. A click on Button1 walks trvDevice (types, with
' their models as child nodes) and trvOutlay (outlay types, with outlay models as child nodes),
' building OR-joined groups of conditions. Each combo selection that differs from s adds an " and
' ..." condition, taking its code from a parallel array at the same index. The device fragment
' goes to strWhere and the outlay fragment to Module_main.s_where. ToExcel is then called, and
' both strings are cleared afterwards.
Partial Public Class repo_SeleCostsAll
    Inherits parent

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Both trees are read only to two levels (root nodes and their direct children); deeper nodes
    ''' never reach the filter.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i_t1 As Integer
        Dim b_errTr1 As Boolean
        Dim b_errTr2 As Boolean
        Dim i_n1 As Integer
        Dim i_n2 As Integer
        Dim i_t2 As Integer

        ' GetNodeCount(False) counts root nodes only. When both trees have no nodes at all, no
        ' filter is built and the warning box at the end is shown instead.
        If trvDevice.GetNodeCount(False) > 0 Or trvOutlay.GetNodeCount(False) > 0 Then

            Dim s_and1 As String
            Dim s_get_err1 As String
            Dim s_str1 As String
            Dim s_where1 As String
            Dim ss1 As String
            Dim s_ As String
            Dim str_where As String
            Dim s_str_where As String
            Dim s_where As String
            Dim s_where_ As String

            s_ = Nothing

            strWhere = ""

            b_errTr2 = False
            b_errTr1 = False

            Dim s_where__ As String
            Dim s_where2 As String = ""
            Dim s_str1_ As String
            Dim i As Integer

            'вытаскиваем из дерева типа прихода в качестве параметра
            If trvDevice.GetNodeCount(False) > 0 Then

                '***************
                ' маршрутизатор
                '***************
                i_n2 = 0
                i_n1 = 0
                ' i_n2 counts checked root nodes, i_n1 counts all checked nodes so far (roots plus
                ' children), and i_t2 counts checked children of the current root. Together they
                ' decide whether a new group needs an " or " before it.
                For i_t1 = 0 To trvDevice.GetNodeCount(False) - 1
                    s_where__ = ""
                    If trvDevice.Nodes(i_t1).Checked = True Then
                        i_n2 = i_n2 + 1
                        i_n1 = i_n1 + 1
                        ' Doubling single quotes keeps a node text containing an apostrophe inside
                        ' the SQL string literal.
                        s_where__ = s_where__ & " tblSprType.fldNameType='" & Replace(trvDevice.Nodes(i_t1).Text, "'", "''") & "'"
                    End If
                    '*********************
                    ' получаем  тип товара 
                    '*********************
                    s_ = ""
                    i_t2 = 0
                    If trvDevice.Nodes(i_t1).GetNodeCount(False) > 0 Then
                        For i = 0 To trvDevice.Nodes(i_t1).GetNodeCount(False) - 1
                            If trvDevice.Nodes(i_t1).Nodes(i).Checked = True Then
                                i_t2 = i_t2 + 1
                                i_n1 = i_n1 + 1
                                ' The first checked child starts the model list bare, and later
                                ' ones are prefixed with " or ", so s_ reads "m1 or m2 or ...".
                                If i_t2 <= 1 Then
                                    s_ = s_ & " tblSprModel.fldNameModel='" & Replace(trvDevice.Nodes(i_t1).Nodes(i).Text, "'", "''") & "'"
                                Else
                                    s_ = s_ & " or tblSprModel.fldNameModel='" & Replace(trvDevice.Nodes(i_t1).Nodes(i).Text, "'", "''") & "'"
                                End If
                            End If
                        Next
                    End If
                    '*************************************
                    ' маршрутизатор для предыдущего цикла 
                    '*************************************
                    If i_n2 <= 1 Then
                        s_str_where = ""
                    Else
                        ' при единственном выборе убираем or
                        s_str_where = " or "
                    End If
                    '*************************************
                    ' формируем строки where, причем 
                    ' условия выборки типа и модели складываем
                    ' по or в скобках
                    '******************************************
                    If Len(s_where__) > 0 And Len(s_) > 0 Then
                        '*****************************************
                        ' тип уже посчитан, а второй видд операции
                        ' и s_str_where - начинается с пробела
                        If Trim(s_where2).Length > 0 And Trim(s_str_where).Length = 0 Then
                            s_str_where = " or "
                        End If
                        ' Example: root A checked with children m1 and m2 checked gives s_where2 =
                        ' "(( tblSprType.fldNameType='A') and ( tblSprModel.fldNameModel='m1' or
                        ' tblSprModel.fldNameModel='m2'))".
                        s_where2 = s_where2 & s_str_where & "((" & s_where__ & ") and (" & s_ & "))"
                    End If
                    ' These adjustments only affect the single-part branches below in this same
                    ' iteration. Example: first root unchecked with two checked children gives
                    ' i_n2=0, i_n1=2, i_t2=2, so " or " and then " " are set, and the group starts
                    ' without a connector.
                    If i_n2 <= 1 And i_n1 > 1 Then

                        s_str_where = " or "
                    End If
                    If i_n2 < 1 And i_t2 > 1 Then
                        s_str_where = " "
                    End If
                    '**********************
                    ' формируем строку where
                    '*****************************************************************************
                    If Len(s_where__) > 0 And Len(s_) = 0 Then s_where2 = s_where2 & s_str_where & s_where__
                    ' Checked children under an unchecked root add only their model tests, in
                    ' parentheses, with no type restriction.
                    If Len(s_where__) = 0 And Len(s_) > 0 Then
                        If Trim(s_where2).Length > 0 And Trim(s_str_where).Length = 0 Then
                            s_str_where = " or "
                        End If
                        s_where2 = s_where2 & s_str_where & "(" & s_ & ")"
                    End If

                Next
            End If
            ' The whole OR chain is wrapped in one pair of parentheses so it can be ANDed with the
            ' combo conditions.
            If Trim(s_where2) <> "" Then s_where2 = " ( " & s_where2 & " )"
            ' выборка фирмы извлекаем из combo
            s_where = ""
            If Me.cmb_firm.SelectedIndex >= 0 Then
                s_where = cmb_firm.Items(cmb_firm.SelectedIndex)
                ' When the selected text differs from s, the firm code is taken from arrFirm at
                ' the same index as the combo item, so arrFirm must stay aligned with the combo's
                ' item list. When the text equals s, no firm condition is added.
                If s_where <> s Then s_where = " and tblDevice.fldKodFirm= '" & Replace(arrFirm(cmb_firm.SelectedIndex), "'", "''") & "' " Else s_where = ""
            End If
            ' выборка магазин извлекаем из combo
            s_str1 = ""
            If Me.cmb_shop.SelectedIndex >= 0 Then
                s_str1 = cmb_shop.Items(cmb_shop.SelectedIndex)
                If s_str1 <> s Then s_str1 = " and tblDevice.fldKodShop= '" & Replace(arrShop(cmb_shop.SelectedIndex), "'", "''") & "' " Else s_str1 = ""
            End If

            '***********************************************************
            ' выборка плательщик, участок,доп.сведения, склад, площадка 
            '***********************************************************
            ' выборка плательщик извлекаем из combo
            s_where1 = "" : s_where_ = ""
            If Me.cmb_Payer.SelectedIndex >= 0 Then
                s_where1 = cmb_Payer.Items(cmb_Payer.SelectedIndex)
                If s_where1 <> s Then
                    s_where1 = " and tblDevice.fldKodPayer= '" & Replace(arr_Payer(cmb_Payer.SelectedIndex), "'", "''") & "' "
                    ' The payer code also gets a tblArrivalOutlay condition, which is used only in
                    ' the outlay filter at the end.
                    s_where_ = " and tblArrivalOutlay.fldKodPayer= '" & Replace(arr_Payer(cmb_Payer.SelectedIndex), "'", "''") & "' "
                Else : s_where1 = ""
                End If
            End If
            ' выборка площадка извлекаем из combo
            s_str_where = ""
            If Me.cmb_site.SelectedIndex >= 0 Then
                s_str_where = cmb_site.Items(cmb_site.SelectedIndex)
                If s_str_where <> s Then s_str_where = " and tblDevice.fldKodSite= '" & Replace(arrSite(cmb_site.SelectedIndex), "'", "''") & "' " Else s_str_where = ""
                ' An item equal to ss overrides the previous line and filters on the literal code
                ' 'xxx'.
                If cmb_site.Items(cmb_site.SelectedIndex) = ss Then s_str_where = " and tblDevice.fldKodSite= 'xxx'"
            End If
            s_and1 = ""
            ' выборка доп. сведения извлекаем из combo
            s_str1_ = ""
            If Me.cmb_Dop.SelectedIndex >= 0 Then
                s_and1 = cmb_Dop.Items(cmb_Dop.SelectedIndex)
                If s_and1 <> s Then
                    s_and1 = " and tblDevice.fldKodAdd= '" & Replace(arrDop(cmb_Dop.SelectedIndex), "'", "''") & "' "
                    s_str1_ = " and tblArrivalOutlay.fldKodAdd= '" & Replace(arrDop(cmb_Dop.SelectedIndex), "'", "''") & "' "
                Else : s_and1 = ""
                End If
            End If
            '*********************
            ' выборка  склад 
            '*********************
            ss1 = "" : s_get_err1 = ""
            If Me.cmb_depot.SelectedIndex >= 0 Then
                ss1 = cmb_depot.Items(cmb_depot.SelectedIndex)
                If ss1 <> s Then
                    ss1 = " and tblDevice.fldKodDepot= '" & Replace(arrDepot(cmb_depot.SelectedIndex), "'", "''") & "' "
                    s_get_err1 = " and tblMotionOutlay.fldKodDepot= '" & Replace(arrDepot(cmb_depot.SelectedIndex), "'", "''") & "' "
                Else : ss1 = ""
                End If
                ' Same ss override as for the site, applied to both the device and the
                ' tblMotionOutlay depot conditions.
                If cmb_depot.Items(cmb_depot.SelectedIndex) = ss Then
                    ss1 = " and tblDevice.fldKodDepot= 'xxx'"
                    s_get_err1 = " and tblMotionOutlay.fldKodDepot= 'xxx'"
                End If
            End If

            ' str_where keeps a copy of the device-tree fragment before s_where2 is extended. It
            ' gets a smaller set of combo conditions (payer, depot, additional info) than
            ' strWhere.
            str_where = s_where2
            If s_where2.Trim <> "" Then s_where2 = " and " & s_where2
            If str_where.Trim <> "" Then str_where = " and " & str_where

            '*************************************************
            ' уточнение строки sql дополнитеьным c плательщиком
            '*************************************************
            s_where2 = s_where2 & s_where & s_str1 & s_where1 & ss1 & s_str_where & s_and1
            str_where = str_where & s_where1 & ss1 & s_and1

            ' Unless CheckNull is checked, rows with a zero fldPrice are excluded. sAdd is
            ' appended last in every case.
            strWhere = s_where2 + IIf(Me.CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") + sAdd
            Module_main.s_where = str_where + IIf(Me.CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") + sAdd
            ' The start date is used only when the d_x1 picker is checked, otherwise it is an
            ' empty string. The end date is always taken. ToShortDateString formats both in the
            ' current culture.
            If Me.d_x1.Checked Then d_x1_r = Me.d_x1.Value.ToShortDateString Else d_x1_r = ""
            d_x2_r = Me.d_x2.Value.ToShortDateString

            '********************
            ' Выборка закупоки
            '********************
            b_errTr2 = False
            b_errTr1 = False
            s_where2 = ""
            If trvOutlay.GetNodeCount(False) > 0 Then
                '***************
                ' маршрутизатор
                '***************
                i_n2 = 0
                i_n1 = 0
                For i_t1 = 0 To trvOutlay.GetNodeCount(False) - 1
                    s_where__ = ""
                    If trvOutlay.Nodes(i_t1).Checked = True Then
                        i_n2 = i_n2 + 1
                        i_n1 = i_n1 + 1
                        s_where__ = s_where__ & " tblTypeOutlay.fldNameTypeOutlay='" & Replace(trvOutlay.Nodes(i_t1).Text, "'", "''") & "'"
                    End If

                    '*********************
                    ' получаем  тип товара 
                    '*********************
                    s_ = ""
                    i_t2 = 0
                    If trvOutlay.Nodes(i_t1).GetNodeCount(False) > 0 Then
                        For i = 0 To trvOutlay.Nodes(i_t1).GetNodeCount(False) - 1
                            If trvOutlay.Nodes(i_t1).Nodes(i).Checked = True Then
                                i_t2 = i_t2 + 1
                                i_n1 = i_n1 + 1
                                If i_t2 <= 1 Then
                                    s_ = s_ & " tblModelOutlay.fldNameModelOutlay='" & Replace(trvOutlay.Nodes(i_t1).Nodes(i).Text, "'", "''") & "'"
                                Else
                                    s_ = s_ & " or tblModelOutlay.fldNameModelOutlay='" & Replace(trvOutlay.Nodes(i_t1).Nodes(i).Text, "'", "''") & "'"
                                End If
                            End If
                        Next
                    End If


                    '*************************************
                    ' маршрутизатор для предыдущего цикла 
                    '*************************************
                    If i_n2 <= 1 Then
                        s_str_where = ""
                    Else
                        ' при единственном выборе убираем or
                        s_str_where = " or "
                    End If
                    '*************************************
                    ' формируем строки where, причем 
                    ' условия выборки типа и модели складываем
                    ' по or в скобках
                    '******************************************
                    If Len(s_where__) > 0 And Len(s_) > 0 Then
                        '*****************************************
                        ' тип уже посчитан, а второй видд операции
                        ' и s_str_where - начинается с пробела
                        If Trim(s_where2).Length > 0 And Trim(s_str_where).Length = 0 Then
                            s_str_where = " or "
                        End If
                        s_where2 = s_where2 & s_str_where & "((" & s_where__ & ") and (" & s_ & "))"
                    End If
                    If i_n2 <= 1 And i_n1 > 1 Then

                        s_str_where = " or "
                    End If
                    If i_n2 < 1 And i_t2 > 1 Then
                        s_str_where = " "
                    End If
                    '**********************
                    ' формируем строку where
                    '*****************************************************************************
                    If Len(s_where__) > 0 And Len(s_) = 0 Then s_where2 = s_where2 & s_str_where & s_where__
                    If Len(s_where__) = 0 And Len(s_) > 0 Then
                        If Trim(s_where2).Length > 0 And Trim(s_str_where).Length = 0 Then
                            s_str_where = " or "
                        End If
                        ' This outlay group gets a trailing space, unlike the device version. It
                        ' is harmless inside the SQL text.
                        s_where2 = s_where2 & s_str_where & "(" & s_ & ") "
                    End If

                Next
            End If
            ' Module_main.s_where is rebuilt here from the outlay tree, followed by the payer,
            ' additional-info and depot conditions on the outlay tables. It is wrapped in " and (
            ' ... ) " only when the tree produced something.
            Module_main.s_where = s_where2
            If Trim(Module_main.s_where) <> "" Then Module_main.s_where = " and ( " & Module_main.s_where & " ) "
            Module_main.s_where = Module_main.s_where + s_where_ + s_str1_ + s_get_err1
            ' ToExcel runs while strWhere, Module_main.s_where, d_x1_r and d_x2_r hold this
            ' click's values. Clearing both filter strings afterwards keeps them from carrying
            ' over to the next export.
            ToExcel()
            strWhere = ""
            Module_main.s_where = ""
        Else
            ' Style 48 is the exclamation icon. s2 is the message text and s1 the title.
            MsgBox(s2, 48, s1)
        End If
    End Sub
End Class
