' Lets the user pick equipment types and models for a cost report, then opens that report with the
' matching filter. init_tree reads the firm, shop, payer, site, Dop and depot combos and the date
' pickers. It loads into Ds_repo_SeleCosts1 the types and models that have devices in range, and
' lays them out as a two-level tree with icons; a change in cmb_Dop rebuilds it. Button1_Click
' turns the checked nodes and the same combos into two WHERE fragments, strWhere and s_where, puts
' the date bounds in d_x1_r and d_x2_r, and shows repo_Costs. repo_Costs must take these
' class-level values while it is being shown, because they are emptied right afterwards;
' TypeOfVersion chooses between the adapters with ? placeholders and those with @ named
' parameters.
Imports System.Drawing
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class repo_SeleCosts
    Inherits Computers_Keeper.parent

    'Определяем переменные

    'Объявляем инструменты

    'Дополнительное условие отбора

    Private Sub init_tree()
        ' Rebuilds trv1 from scratch so that only types and models of devices passing the current
        ' combo, date and price filters appear, each model under its type.
        Dim row As DataRow
        Dim row1 As DataRow
        Dim sCriteria As String

        Dim s_Firm As String = ""
        Dim s_Shop As String = ""
        Dim s_Site As String = ""
        Dim s_Depot As String = ""
        Dim S_Dop As String = ""
        Dim s_Payer As String = ""

        ' Images are cleared together with the nodes so that image indexes restart at zero and
        ' follow the order in which icons are added below.
        trv1.Nodes.Clear()
        iml1.Images.Clear()

        ' Each combo maps its selected index into a parallel code array. A code equal to s adds no
        ' condition; any other code becomes an and-clause on the device column, with single quotes
        ' doubled. An index of -1 leaves the fragment empty.
        If cmb_firm.SelectedIndex >= 0 Then
            s_Firm = arrFirm(cmb_firm.SelectedIndex)
            If s_Firm <> s Then s_Firm = " and tblDevice.fldKodFirm= '" & Replace(s_Firm, "'", "''") & "' " Else s_Firm = ""
        End If
        If cmb_shop.SelectedIndex >= 0 Then
            s_Shop = arrShop(cmb_shop.SelectedIndex)
            If s_Shop <> s Then s_Shop = " and tblDevice.fldKodShop= '" & Replace(s_Shop, "'", "''") & "' " Else s_Shop = ""
        End If
        If cmb_Payer.SelectedIndex >= 0 Then
            s_Payer = arr_Payer(cmb_Payer.SelectedIndex)
            If s_Payer <> s Then s_Payer = " and tblDevice.fldKodPayer= '" & Replace(s_Payer, "'", "''") & "' " Else s_Payer = ""
        End If
        If cmb_site.SelectedIndex >= 0 Then
            s_Site = arrSite(cmb_site.SelectedIndex)
            If s_Site <> s Then s_Site = " and tblDevice.fldKodSite= '" & Replace(s_Site, "'", "''") & "' " Else s_Site = ""
        End If
        If cmb_Dop.SelectedIndex >= 0 Then
            S_Dop = arrDop(cmb_Dop.SelectedIndex)
            If S_Dop <> s Then S_Dop = " and tblDevice.fldKodAdd= '" & Replace(S_Dop, "'", "''") & "' " Else S_Dop = ""
        End If
        If cmb_depot.SelectedIndex >= 0 Then
            s_Depot = arrDepot(cmb_depot.SelectedIndex)
            If s_Depot <> s Then s_Depot = " and tblDevice.fldKodDepot= '" & Replace(s_Depot, "'", "''") & "' " Else s_Depot = ""
        End If

        ' The table is cleared before filling so that a rebuild does not add to the rows from the
        ' previous call.
        Ds_repo_SeleCosts1.tblSprType.Clear()
        'Создаём команду выбора из таблицы Тип оборудования
        If TypeOfVersion = "0" Then
            ' A device qualifies through either of two branches over the same date range. One
            ' branch is filtered by firm, shop, payer, site, Dop and ssDD, the other by payer,
            ' depot and Dop only. The zero-price exclusion and sAdd then apply to both;
            ' distinctrow returns a type once even when many devices match.
            sdaType.SelectCommand.CommandText = "SELECT distinctrow tblSprType.fldNameType AS fldNameType, tblSprType.fldKodType, tblSprType.fldIcoType " & _
                                               "FROM tblSprType, tblDevice " & _
                                               "WHERE tblSprType.fldKodType=tblDevice.fldKodType and ( ( (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & s_Firm & s_Shop & s_Payer & s_Site & S_Dop & ssDD & " )" & _
                                               " or ( (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & s_Payer & s_Depot & S_Dop & _
                                               " ) ) " & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & _
                                               sAdd & " Order BY tblSprType.fldNameType "

        ElseIf TypeOfVersion = "1" Then
            ' Same filter as the branch above, written as an IN subquery with named parameters, so
            ' each type comes back once without a join.
            sdaSQLType.SelectCommand.CommandText = "SELECT fldNameType, fldKodType, fldIcoType " & _
                                              "FROM tblSprType " & _
                                              "WHERE (fldKodType IN (SELECT fldKodType FROM tblDevice WHERE (((tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " & s_Firm & s_Shop & s_Payer & s_Site & S_Dop & ssDD & ") " & _
                                              "OR ((tblDevice.fldDatePost>=@fldDatePost2) and (tblDevice.fldDatePost<=@fldDatePost3) " & s_Payer & s_Depot & S_Dop & _
                                              " )) " & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & _
                                              sAdd & " )) " & _
                                              "ORDER BY tblSprType.fldNameType "

        End If

        ' The start bound goes to fldDatePost, fldDatePost2 and fldDatePost4, or d_Def when the
        ' start picker is unchecked. Passing through ToShortDateString drops the time of day, so
        ' 15:30 on a given day becomes midnight of that day.
        If d_x1.Checked = True Then
            If TypeOfVersion = "0" Then
                sdaType.SelectCommand.Parameters("fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                sdaType.SelectCommand.Parameters("fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString)
                sdaType.SelectCommand.Parameters("fldDatePost4").Value = CDate(d_x1.Value.ToShortDateString)
            End If

            If TypeOfVersion = "1" Then
                sdaSQLType.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLType.SelectCommand.Parameters("@fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLType.SelectCommand.Parameters("@fldDatePost4").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If

        Else
            If TypeOfVersion = "0" Then
                sdaType.SelectCommand.Parameters("fldDatePost").Value = d_Def
                sdaType.SelectCommand.Parameters("fldDatePost2").Value = d_Def
                sdaType.SelectCommand.Parameters("fldDatePost4").Value = d_Def
            End If

            If TypeOfVersion = "1" Then
                sdaSQLType.SelectCommand.Parameters("@fldDatePost").Value = d_Def
                sdaSQLType.SelectCommand.Parameters("@fldDatePost2").Value = d_Def
                sdaSQLType.SelectCommand.Parameters("@fldDatePost4").Value = d_Def
            End If
        End If

        ' The end bound goes to fldDatePost1, 3 and 5. It is truncated to midnight in the same
        ' way, so the <= test compares against the start of the end day.
        If TypeOfVersion = "0" Then
            sdaType.SelectCommand.Parameters("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaType.SelectCommand.Parameters("fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString)
            sdaType.SelectCommand.Parameters("fldDatePost5").Value = CDate(d_x2.Value.ToShortDateString)
            sdaType.Fill(Ds_repo_SeleCosts1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLType.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLType.SelectCommand.Parameters("@fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLType.SelectCommand.Parameters("@fldDatePost5").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLType.Fill(Ds_repo_SeleCosts1, "tblSprType")
        End If

        ' Models are loaded with the same filters and date bounds as the types. fldKodType is
        ' selected so that each model can be attached to its type node below.
        Ds_repo_SeleCosts1.tblSprModel.Clear()
        If TypeOfVersion = "0" Then
            sdaModel.SelectCommand.CommandText = "SELECT distinctrow tblSprModel.fldKodType , tblSprModel.fldNameModel, tblSprModel.fldIcoModel " & _
                                              "FROM tblSprModel, tblDevice " & _
                                              "WHERE tblSprModel.fldKodModel=tblDevice.fldKodModel and (((tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & s_Firm & s_Shop & s_Payer & s_Site & S_Dop & ssDD & ") " & _
                                              "OR ((tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & s_Payer & s_Depot & S_Dop & " )) " & _
                                              IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd & _
                                              " ORDER BY tblSprModel.fldNameModel "

        ElseIf TypeOfVersion = "1" Then
            sdaSQLModel.SelectCommand.CommandText = "SELECT fldKodType, fldNameModel, fldIcoModel " & _
                                                  "FROM tblSprModel " & _
                                                  "WHERE (fldKodModel IN (SELECT fldKodModel FROM tblDevice WHERE (((tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " & s_Firm & s_Shop & s_Payer & s_Site & S_Dop & ssDD & ") " & _
                                                  "OR ((tblDevice.fldDatePost>=@fldDatePost2) and (tblDevice.fldDatePost<=@fldDatePost3) " & s_Payer & s_Depot & S_Dop & ")) " & _
                                                  IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd & _
                                                  " )) ORDER BY tblSprModel.fldNameModel "
        End If

        If d_x1.Checked = True Then
            If TypeOfVersion = "0" Then
                sdaModel.SelectCommand.Parameters("fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                sdaModel.SelectCommand.Parameters("fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString)
                sdaModel.SelectCommand.Parameters("fldDatePost4").Value = CDate(d_x1.Value.ToShortDateString)
            End If

            If TypeOfVersion = "1" Then
                sdaSQLModel.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLModel.SelectCommand.Parameters("@fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLModel.SelectCommand.Parameters("@fldDatePost4").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If

        Else
            If TypeOfVersion = "0" Then
                sdaModel.SelectCommand.Parameters("fldDatePost").Value = d_Def
                sdaModel.SelectCommand.Parameters("fldDatePost2").Value = d_Def
                sdaModel.SelectCommand.Parameters("fldDatePost4").Value = d_Def
            End If

            If TypeOfVersion = "1" Then
                sdaSQLModel.SelectCommand.Parameters("@fldDatePost").Value = d_Def
                sdaSQLModel.SelectCommand.Parameters("@fldDatePost2").Value = d_Def
                sdaSQLModel.SelectCommand.Parameters("@fldDatePost4").Value = d_Def
            End If
        End If

        If TypeOfVersion = "0" Then
            sdaModel.SelectCommand.Parameters("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaModel.SelectCommand.Parameters("fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString)
            sdaModel.SelectCommand.Parameters("fldDatePost5").Value = CDate(d_x2.Value.ToShortDateString)
            sdaModel.Fill(Ds_repo_SeleCosts1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLModel.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLModel.SelectCommand.Parameters("@fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLModel.SelectCommand.Parameters("@fldDatePost5").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLModel.Fill(Ds_repo_SeleCosts1, "tblSprModel")
        End If

        ' For each type, its icon is added first and the node takes the last image index, which
        ' keeps node and icon paired. The type's models are then picked from tblSprModel by
        ' fldKodType, sorted by name, and added as children with their own icons.
        If Ds_repo_SeleCosts1.tblSprType.Count > 0 Then
            For Each row In Ds_repo_SeleCosts1.tblSprType.Rows
                ' fldIcoType must hold image bytes; a null value fails the cast to Byte().
                iml1.Images.Add(Image.FromStream(New MemoryStream(CType(row("fldIcoType"), Byte()))))
                Dim tn As New TreeNode(CType(row("fldNameType"), String), iml1.Images.Count - 1, iml1.Images.Count - 1)
                sCriteria = "fldKodType = '" & row("fldKodType") & "'"
                Dim sSort As String = "fldNameModel"
                ' A model whose fldKodType matches no loaded type is never placed in the tree.
                drarray = Ds_repo_SeleCosts1.tblSprModel.Select(sCriteria, sSort, DataViewRowState.CurrentRows)
                If drarray.Length > 0 Then
                    For Each row1 In drarray
                        iml1.Images.Add(Image.FromStream(New MemoryStream(CType(row1("fldIcoModel"), Byte()))))
                        Dim tn1 As New TreeNode(CType(row1("fldNameModel"), String), iml1.Images.Count - 1, iml1.Images.Count - 1)
                        tn.Nodes.Add(tn1)
                    Next
                End If
                trv1.Nodes.Add(tn)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Changing cmb_Dop rebuilds the tree so that its types and models follow the new selection.
    ''' </summary>
    Private Sub cmb_Dop_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Dop.SelectedValueChanged
        init_tree()
    End Sub

    ''' <summary>
    ''' Builds the report filter from the tree and the combos, then opens repo_Costs; with an empty
    ''' tree it only shows a warning.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If trv1.GetNodeCount(False) > 0 Then
            strWhere = ""
            Dim p As Boolean = False
            Dim m As Boolean = False

            Dim i As Integer
            Dim j As Integer
            Dim k As Integer
            Dim sKtN As String
            Dim sFirm As String
            Dim sShop As String
            Dim sSite As String
            Dim sDepot As String
            Dim sDop As String
            Dim sPayer As String
            Dim sExec As String = ""
            Dim sSort As String = ""
            Dim sSort_s As String = ""
            Dim CountChTp As Integer
            Dim CountChM As Integer
            Dim sExecM As String

            If trv1.GetNodeCount(False) > 0 Then
                CountChTp = 0
                CountChM = 0
                ' Each root node contributes one group. A checked type alone gives its name test,
                ' checked models alone give their names joined by or in parentheses, and both
                ' together give ((type) and (models)). Groups are joined with or, and sKtN holds
                ' the joiner, which stays empty before the first group. Example: type A checked
                ' with model m1, plus type B checked alone, gives ((A) and (m1)) or B.
                For i = 0 To trv1.GetNodeCount(False) - 1
                    sExecM = ""
                    sSort_s = ""
                    j = 0
                    If trv1.Nodes.Item(i).Checked = True Then
                        CountChTp = CountChTp + 1
                        ' CountChM counts checked types and models together and serves only to
                        ' choose the joiner.
                        CountChM = CountChM + 1
                        sExecM = sExecM & " tblSprType.fldNameType='" & Replace(trv1.Nodes.Item(i).Text, "'", "''") & "'"
                    End If
                    If trv1.Nodes.Item(i).GetNodeCount(False) > 0 Then
                        sSort_s = ""
                        j = 0
                        For k = 0 To trv1.Nodes.Item(i).GetNodeCount(False) - 1
                            If trv1.Nodes.Item(i).Nodes.Item(k).Checked = True Then
                                j = j + 1
                                CountChM = CountChM + 1
                                ' j counts the checked models under the current type; only the
                                ' first model name is written without a leading or.
                                If j <= 1 Then
                                    sSort_s = sSort_s & " tblSprModel.fldNameModel='" & Replace(trv1.Nodes.Item(i).Nodes.Item(k).Text, "'", "''") & "'"
                                Else
                                    sSort_s = sSort_s & " or tblSprModel.fldNameModel='" & Replace(trv1.Nodes.Item(i).Nodes.Item(k).Text, "'", "''") & "'"
                                End If
                            End If
                        Next
                    End If
                    ' The first checked type gets no joiner and later ones get or. The tests below
                    ' also switch to or once sExec already holds a group, so a model-only group
                    ' after the first one is still joined.
                    If CountChTp <= 1 Then
                        sKtN = ""
                    Else
                        sKtN = " or "
                    End If
                    ' When a type and some of its models are checked, the models narrow that type
                    ' instead of being added beside it.
                    If Len(sExecM) > 0 And Len(sSort_s) > 0 Then
                        If Trim(sExec).Length > 0 And Trim(sKtN).Length = 0 Then
                            sKtN = " or "
                        End If
                        sExec = sExec & sKtN & "((" & sExecM & ") and (" & sSort_s & "))"
                    End If

                    If CountChTp <= 1 And CountChM > 1 Then
                        sKtN = " or "
                    End If
                    ' With no checked type yet and several models under this one, the joiner
                    ' becomes a space. Models m1 and m2 under an unchecked type give (m1 or m2); a
                    ' later unchecked type with model m3 then adds or (m3).
                    If CountChTp < 1 And j > 1 Then
                        sKtN = " "
                    End If
                    If Len(sExecM) > 0 And Len(sSort_s) = 0 Then
                        sExec = sExec & sKtN & sExecM
                    End If
                    If Len(sExecM) = 0 And Len(sSort_s) > 0 Then
                        If Trim(sExec).Length > 0 And Trim(sKtN).Length = 0 Then
                            sKtN = " or "
                        End If
                        sExec = sExec & sKtN & "(" & sSort_s & ")"
                    End If
                Next
            End If

            ' The whole tree condition is wrapped in parentheses so that the and-clauses added
            ' next apply to all its or-groups.
            If Trim(sExec) <> "" Then sExec = " ( " & sExec & " )"

            ' Unlike init_tree, these fragments compare combo display text with name columns of
            ' tblSprFirm, tblSprShop, tblSite, tblSprDop and tblSprDepot. They therefore fit only
            ' a query that includes those tables; payer still uses its code from arr_Payer.
            sFirm = ""
            If cmb_firm.SelectedIndex >= 0 Then
                sFirm = cmb_firm.Items(cmb_firm.SelectedIndex)
                If sFirm <> s Then sFirm = " and tblSprFirm.fldName= '" & Replace(sFirm, "'", "''") & "' " Else sFirm = ""
            End If
            sShop = ""
            If cmb_shop.SelectedIndex >= 0 Then
                sShop = cmb_shop.Items(cmb_shop.SelectedIndex)
                If sShop <> s Then sShop = " and tblSprShop.fldName= '" & Replace(sShop, "'", "''") & "' " Else sShop = ""
            End If
            sPayer = ""
            If cmb_Payer.SelectedIndex >= 0 Then
                sPayer = cmb_Payer.Items(cmb_Payer.SelectedIndex)
                If sPayer <> s Then sPayer = " and tblDevice.fldKodPayer= '" & Replace(arr_Payer(cmb_Payer.SelectedIndex), "'", "''") & "' " Else sPayer = ""
            End If
            sSite = ""
            If cmb_site.SelectedIndex >= 0 Then
                sSite = cmb_site.Items(cmb_site.SelectedIndex)
                If sSite <> s Then sSite = " and tblSite.fldNameSite= '" & Replace(sSite, "'", "''") & "' " Else sSite = ""
            End If
            sDop = ""
            If cmb_Dop.SelectedIndex >= 0 Then
                sDop = cmb_Dop.Items(cmb_Dop.SelectedIndex)
                If sDop <> s Then sDop = " and tblSprDop.fldNameDop= '" & Replace(sDop, "'", "''") & "' " Else sDop = ""
            End If
            sDepot = ""
            If cmb_depot.SelectedIndex >= 0 Then
                sDepot = cmb_depot.Items(cmb_depot.SelectedIndex)
                If sDepot <> s Then sDepot = " and tblSprDepot.fldName= '" & Replace(sDepot, "'", "''") & "' " Else sDepot = ""
            End If

            ' sSort starts as a copy of the tree condition, taken before the and prefix, so that
            ' two parallel clauses can be built. strWhere gets firm, shop, payer, site and Dop;
            ' s_where gets payer, depot and Dop. This matches the two branches used in init_tree.
            sSort = sExec

            If sExec.Trim() <> "" Then sExec = " and " & sExec
            If sSort.Trim() <> "" Then sSort = " and " & sSort
            sExec = sExec & sFirm & sShop & sPayer & sSite & sDop
            sSort = sSort & sPayer & sDepot & sDop

            ' Both clauses get sAdd and, unless CheckNull is checked, the zero-price exclusion, as
            ' in the tree queries.
            strWhere = sExec & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd
            s_where = sSort & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd

            ' An empty d_x1_r marks an unchecked start date; d_x2_r always carries the end date as
            ' a short date string.
            If d_x1.Checked = True Then
                d_x1_r = d_x1.Value.ToShortDateString
            Else
                d_x1_r = ""
            End If

            d_x2_r = d_x2.Value.ToShortDateString

            ' The report opens as a child of the same MDI parent as this form.
            Dim rep As New repo_Costs
            rep.MdiParent = Me.ParentForm
            rep.Show()

            ' The clauses are emptied right after Show, so repo_Costs has to read them while it is
            ' created and first shown. The next click rebuilds them from the current tree.
            strWhere = ""
            s_where = ""
        Else
            ' Shown when the tree has no type nodes; no report is opened.
            MsgBox(s2, MsgBoxStyle.Exclamation, s1)
        End If
    End Sub

End Class
