' Fills two icon trees on this form. One tree holds device types with their models and the other
' holds outlay types with their models, each limited to what falls in the chosen date range and
' combo-box filters. init_tree turns the combo selections into SQL fragments and runs a type query
' and a model query. It uses either the OleDb adapters or the SqlClient adapters, depending on
' TypeOfVersion, and loads the results into the shared DataSet ds. It then builds trvDevice, with
' ImageDevice holding one icon per node, and always ends by calling init_tree2, which repeats the
' same steps for trvOutlay and ImageOutlay.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class repo_SeleCostsAll
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' Builds the device tree. Because it finishes with init_tree2, every call rebuilds both trees
    ''' from the current filter and date controls.
    ''' </summary>
    Private Sub init_tree()

        Dim razdel, razdel2 As DataRow
        Dim razdels() As DataRow

        ' item holds the firm filter. item_type comes from cmb_shop, item_place from cmb_site and
        ' item_lico from cmb_Dop. Each string ends up as one SQL fragment, or empty when that
        ' filter is off.
        Dim item As String
        Dim item_type, item_payer, item_place, item_model As String
        Dim item_depot, stemp, item_lico As String
        Dim nodeDevice, nodeDevice2 As TreeNode
        trvDevice.Nodes.Clear()
        ImageDevice.Images.Clear()
        ' Fixed depot clause used only in the first OR branch of the queries below. The user's
        ' depot choice goes into item_depot, which only the second branch uses.
        Dim sdepot As String = " and tblDevice.fldKodDepot='xxx' "

        ' Every filter block follows one rule: no selection (index -1) or a code equal to s leaves
        ' the fragment empty. Otherwise the code from the array parallel to the combo is quoted
        ' with each ' doubled, so O'Neil becomes 'O''Neil'. Fragments start with " and " so they
        ' chain after the date tests.
        item = ""
        If cmb_firm.SelectedIndex >= 0 Then
            item = arrFirm(cmb_firm.SelectedIndex)
            If item <> s Then
                item = " and tblDevice.fldKodFirm= '" & Replace(item, "'", "''") & "' "
            Else
                item = ""
            End If
        End If

        item_type = ""
        If cmb_shop.SelectedIndex >= 0 Then
            item_type = arrShop(cmb_shop.SelectedIndex)
            If item_type <> s Then
                item_type = " and tblDevice.fldKodShop= '" & Replace(item_type, "'", "''") & "' "
            Else
                item_type = ""
            End If
        End If

        item_payer = ""
        If cmb_Payer.SelectedIndex >= 0 Then
            item_payer = arr_Payer(cmb_Payer.SelectedIndex)
            If item_payer <> s Then
                item_payer = " and tblDevice.fldKodPayer= '" & Replace(item_payer, "'", "''") & "' "
            Else
                item_payer = ""
            End If
        End If

        item_place = ""
        If cmb_site.SelectedIndex >= 0 Then
            item_place = arrSite(cmb_site.SelectedIndex)
            If item_place <> s Then
                item_place = " and tblDevice.fldKodSite= '" & Replace(item_place, "'", "''") & "' "
            Else
                item_place = ""
            End If
        End If

        item_lico = ""
        If cmb_Dop.SelectedIndex >= 0 Then
            item_lico = arrDop(cmb_Dop.SelectedIndex)
            If item_lico <> s Then
                item_lico = " and tblDevice.fldKodAdd= '" & Replace(item_lico, "'", "''") & "' "
            Else
                item_lico = ""
            End If
        End If

        item_depot = ""
        If cmb_depot.SelectedIndex >= 0 Then
            item_depot = arrDepot(cmb_depot.SelectedIndex)
            If item_depot <> s Then
                item_depot = " and tblDevice.fldKodDepot= '" & Replace(item_depot, "'", "''") & "' "
            Else
                item_depot = ""
            End If
        End If

        ' Fill adds to rows already in the table, so the previous type rows are dropped first;
        ' otherwise a refresh would repeat nodes.
        If ds.Tables.Contains("tblSprType") Then
            ds.Tables("tblSprType").Rows.Clear()
        End If
        ' TypeOfVersion selects the back end: "0" uses the OleDb adapter with positional ? markers
        ' and "1" the SqlClient adapter with named @ parameters. The WHERE keeps a device in range
        ' that either matches the firm, shop, payer, site and cmb_Dop filters plus the fixed
        ' depot, or matches only payer, selected depot and cmb_Dop. When CheckNull is unchecked,
        ' zero-price devices are dropped; sAdd is appended last.
        If CStr(TypeOfVersion) = "0" Then
            sdaType.SelectCommand.CommandText = "SELECT distinctrow tblSprType.fldNameType AS fldNameType, tblSprType.fldKodType, tblSprType.fldIcoType " &
            "FROM tblSprType, tblDevice WHERE tblSprType.fldKodType=tblDevice.fldKodType " &
            "and ( ( (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & item & item_type & item_payer & item_place & item_lico + sdepot + " ) " +
            "or ( (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & item_payer & item_depot & item_lico + " ) ) " &
            IIf(Not CheckNull.Checked, " and tblDevice.fldPrice<>0 ", "") & sAdd + " Order BY tblSprType.fldNameType "

        End If

        If CStr(TypeOfVersion) = "1" Then
            ' The SqlClient form gets the distinct type list through an IN subquery on tblDevice,
            ' so the join cannot repeat a type. The price test and sAdd sit inside that subquery.
            sdaSQLType.SelectCommand.CommandText = "SELECT fldNameType, fldKodType, fldIcoType FROM tblSprType " &
        "WHERE (fldKodType IN (SELECT fldKodType FROM tblDevice WHERE (((tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " &
            item + item_type + item_payer + item_place + item_lico + sdepot +
            ") OR ((tblDevice.fldDatePost>=@fldDatePost2) and (tblDevice.fldDatePost<=@fldDatePost3) " & item_payer + item_depot + item_lico + " )) " &
            IIf(Not CheckNull.Checked, " and tblDevice.fldPrice<>0 ", "") & sAdd + " )) ORDER BY tblSprType.fldNameType "

        End If

        ' The start bound is the d_x1 date when its checkbox is ticked, else d_Def.
        ' ToShortDateString followed by CDate drops the time, so 14:30 on a day becomes 00:00 of
        ' that day. OleDb binds ? markers by their position in the Parameters collection, not by
        ' name.
        If d_x1.Checked Then
            If CStr(TypeOfVersion) = "0" Then
                sdaType.SelectCommand.Parameters("fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                sdaType.SelectCommand.Parameters("fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString)
                sdaType.SelectCommand.Parameters("fldDatePost4").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If CStr(TypeOfVersion) = "1" Then
                sdaSQLType.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLType.SelectCommand.Parameters("@fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLType.SelectCommand.Parameters("@fldDatePost4").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If CStr(TypeOfVersion) = "0" Then
                sdaType.SelectCommand.Parameters("fldDatePost").Value = d_Def
                sdaType.SelectCommand.Parameters("fldDatePost2").Value = d_Def
                sdaType.SelectCommand.Parameters("fldDatePost4").Value = d_Def
            End If
            If CStr(TypeOfVersion) = "1" Then
                sdaSQLType.SelectCommand.Parameters("@fldDatePost").Value = d_Def
                sdaSQLType.SelectCommand.Parameters("@fldDatePost2").Value = d_Def
                sdaSQLType.SelectCommand.Parameters("@fldDatePost4").Value = d_Def
            End If
        End If
        ' The end bound always comes from d_x2, cut to midnight the same way; Fill runs only after
        ' the start and end values are assigned.
        If CStr(TypeOfVersion) = "0" Then
            sdaType.SelectCommand.Parameters("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaType.SelectCommand.Parameters("fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString)
            sdaType.SelectCommand.Parameters("fldDatePost5").Value = CDate(d_x2.Value.ToShortDateString)

            sdaType.Fill(ds, "tblSprType")
        End If

        If CStr(TypeOfVersion) = "1" Then
            sdaSQLType.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLType.SelectCommand.Parameters("@fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLType.SelectCommand.Parameters("@fldDatePost5").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLType.Fill(ds, "tblSprType")

        End If

        ' Model rows are cleared for the same reason as the type rows, so stale models cannot
        ' attach to the new type nodes.
        If ds.Tables.Contains("tblSprModel") Then
            ds.Tables("tblSprModel").Rows.Clear()
        End If
        ' Reuses the same filter fragments and OR structure as the type query. It returns the
        ' model's fldKodType so the tree can hang each model under its type node. A model whose
        ' type is not among the loaded type rows gets no node.
        If CStr(TypeOfVersion) = "0" Then
            sdaModel.SelectCommand.CommandText = "SELECT distinctrow tblSprModel.fldKodType , tblSprModel.fldNameModel, tblSprModel.fldIcoModel " &
            "FROM tblSprModel, tblDevice " &
            "WHERE tblSprModel.fldKodModel=tblDevice.fldKodModel and (((tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & item & item_type & item_payer & item_place & item_lico + sdepot +
            ") OR ((tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & item_payer & item_depot & item_lico + " )) " +
            IIf(Not CheckNull.Checked, " and tblDevice.fldPrice<>0 ", "") & sAdd + " ORDER BY tblSprModel.fldNameModel "
        End If

        ' SqlClient form of the model query, again using an IN subquery on tblDevice with the
        ' price test and sAdd inside it.
        If CStr(TypeOfVersion) = "1" Then
            sdaSQLModel.SelectCommand.CommandText = "SELECT fldKodType, fldNameModel, fldIcoModel FROM tblSprModel " &
            "WHERE (fldKodModel IN (SELECT fldKodModel FROM tblDevice WHERE (((tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " &
            item + item_type + item_payer + item_place + item_lico + sdepot +
            ") OR ((tblDevice.fldDatePost>=@fldDatePost2) and (tblDevice.fldDatePost<=@fldDatePost3) " & item_payer + item_depot + item_lico + ")) " +
            IIf(Not CheckNull.Checked, " and tblDevice.fldPrice<>0 ", "") & sAdd + " )) ORDER BY tblSprModel.fldNameModel "

        End If
        ' Same bound rules as the type query: d_x1 or d_Def for the start, d_x2 for the end.
        If d_x1.Checked Then
            If CStr(TypeOfVersion) = "0" Then
                sdaModel.SelectCommand.Parameters("fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                sdaModel.SelectCommand.Parameters("fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString)
                sdaModel.SelectCommand.Parameters("fldDatePost4").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If CStr(TypeOfVersion) = "1" Then
                sdaSQLModel.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLModel.SelectCommand.Parameters("@fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLModel.SelectCommand.Parameters("@fldDatePost4").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If CStr(TypeOfVersion) = "0" Then
                sdaModel.SelectCommand.Parameters("fldDatePost").Value = d_Def
                sdaModel.SelectCommand.Parameters("fldDatePost2").Value = d_Def
                sdaModel.SelectCommand.Parameters("fldDatePost4").Value = d_Def
            End If

            If CStr(TypeOfVersion) = "1" Then
                sdaSQLModel.SelectCommand.Parameters("@fldDatePost").Value = d_Def
                sdaSQLModel.SelectCommand.Parameters("@fldDatePost2").Value = d_Def
                sdaSQLModel.SelectCommand.Parameters("@fldDatePost4").Value = d_Def
            End If
        End If
        If CStr(TypeOfVersion) = "0" Then
            sdaModel.SelectCommand.Parameters("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaModel.SelectCommand.Parameters("fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString)
            sdaModel.SelectCommand.Parameters("fldDatePost5").Value = CDate(d_x2.Value.ToShortDateString)

            sdaModel.Fill(ds, "tblSprModel")
        End If
        If CStr(TypeOfVersion) = "1" Then
            sdaSQLModel.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLModel.SelectCommand.Parameters("@fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLModel.SelectCommand.Parameters("@fldDatePost5").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLModel.Fill(ds, "tblSprModel")

        End If

        ' Each type's icon is added to ImageDevice just before its node is made, so Images.Count -
        ' 1 is that icon's index. It serves as both the normal and the selected image. fldIcoType
        ' must hold bytes Image.FromStream can read.
        If ds.Tables("tblSprType").Rows.Count > 0 Then
            For Each razdel In ds.Tables("tblSprType").Rows
                ImageDevice.Images.Add(Image.FromStream(New System.IO.MemoryStream(CType(razdel.Item("fldIcoType"), Byte()))))
                nodeDevice = New TreeNode(razdel.Item("fldNameType"), ImageDevice.Images.Count - 1, ImageDevice.Images.Count - 1)
                ' Builds the DataTable.Select filter that picks this type's models from
                ' tblSprModel. Select sorts them by fldNameModel and counts only current, not
                ' deleted, rows.
                stemp = "fldKodType = '" +
                    razdel.Item("fldKodType") + "'"

                razdels = ds.Tables("tblSprModel").Select(stemp, "fldNameModel", DataViewRowState.CurrentRows)
                If razdels.Length > 0 Then
                    For Each razdel2 In razdels
                        ' Each model gets its own icon appended after its parent's, keeping Count
                        ' - 1 in step with the node just created.
                        ImageDevice.Images.Add(Image.FromStream(New System.IO.MemoryStream(CType(razdel2.Item("fldIcoModel"), Byte()))))

                        nodeDevice2 = New TreeNode(razdel2.Item("fldNameModel"), ImageDevice.Images.Count - 1, ImageDevice.Images.Count - 1)
                        nodeDevice.Nodes.Add(nodeDevice2)
                    Next
                End If
                ' A type node is added even when no model matched, so a type can appear with no
                ' children.
                trvDevice.Nodes.Add(nodeDevice)
            Next
        End If

        ' The outlay tree is refreshed with the same dates and shared combos every time the device
        ' tree is.
        init_tree2()

    End Sub
    ''' <summary>
    ''' Builds trvOutlay from outlay arrivals dated within the range, filtered by payer, the cmb_Dop
    ''' item and the depot of their movements. Unlike init_tree it reads only cmb_Payer, cmb_Dop and
    ''' cmb_depot.
    ''' </summary>
    Private Sub init_tree2()

        Dim razdel, razdel2 As DataRow
        Dim razdels() As DataRow

        Dim stemp, item_payer, item_lico, item_depot As String
        Dim nodeOutlay, nodeOutlay2 As TreeNode

        ' Compares the displayed item text with s, but the SQL literal uses the code from
        ' arr_Payer at the same index. cmb_Payer must have a selection when this runs.
        item_payer = CType(cmb_Payer.Items(cmb_Payer.SelectedIndex), String)
        If item_payer <> s Then
            item_payer = " and tblArrivalOutlay.fldKodPayer= '" & Replace(arr_Payer(cmb_Payer.SelectedIndex), "'", "''") & "' "
        Else
            item_payer = ""
        End If

        ' Here the cmb_Dop index must be above 0, so the first entry never filters. The match is
        ' on the displayed name in tblSprDop.fldNameDop, not on a code.
        item_lico = ""
        If cmb_Dop.SelectedIndex > 0 Then
            item_lico = CType(cmb_Dop.Items(cmb_Dop.SelectedIndex), String)
            If item_lico <> s Then
                item_lico = " AND tblSprDop.fldNameDop= '" & Replace(item_lico, "'", "''") & "' "
            Else
                item_lico = ""
            End If
        End If

        ' Depot has three cases: a code equal to s gives no filter, one equal to ss gives the
        ' fixed 'xxx' clause, and any other code filters movements to that depot. The test is on
        ' tblMotionOutlay, so an arrival counts if any of its movements matches.
        item_depot = ""
        If cmb_depot.SelectedIndex >= 0 Then
            item_depot = arrDepot(cmb_depot.SelectedIndex)
            If item_depot = s Then
                item_depot = ""
            ElseIf item_depot = ss Then
                item_depot = " AND tblMotionOutlay.fldKodDepot='xxx' "
            Else
                item_depot = " AND tblMotionOutlay.fldKodDepot= '" & Replace(item_depot, "'", "''") & "' "
            End If
        End If

        trvOutlay.Nodes.Clear()
        ImageOutlay.Images.Clear()
        ' Cleared before Fill for the same reason as the device tables.
        If ds.Tables.Contains("tblTypeOutlay") Then
            ds.Tables("tblTypeOutlay").Rows.Clear()
        End If

        ' In the OleDb branch the bounds are passed as short-date strings, while the SqlClient
        ' branch converts them with CDate. The start is d_x1 when ticked, else d_Def; the end is
        ' always d_x2.
        If d_x1.Checked Then
            If CStr(TypeOfVersion) = "0" Then
                sdaTypeOutlay.SelectCommand.Parameters("fldDate").Value = d_x1.Value.ToShortDateString
            End If
            If CStr(TypeOfVersion) = "1" Then
                sdaSQLTypeOutlay.SelectCommand.Parameters("@fldDate").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If CStr(TypeOfVersion) = "0" Then
                sdaTypeOutlay.SelectCommand.Parameters("fldDate").Value = d_Def
            End If
            If CStr(TypeOfVersion) = "1" Then
                sdaSQLTypeOutlay.SelectCommand.Parameters("@fldDate").Value = d_Def
            End If
        End If

        If CStr(TypeOfVersion) = "0" Then
            sdaTypeOutlay.SelectCommand.Parameters("fldDate1").Value = d_x2.Value.ToShortDateString
            ' The inner joins show an outlay type only if it has an arrival with at least one
            ' movement and an fldKodAdd found in tblSprDop. The tblSprDop join is needed because
            ' item_lico filters on its name column.
            sdaTypeOutlay.SelectCommand.CommandText = "SELECT distinctrow tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldKodTypeOutlay, tblTypeOutlay.fldIcoTypeOutlay " +
            "FROM ((tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay " +
            "ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd " +
            "WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) " + item_payer + item_lico + item_depot + " ORDER BY tblTypeOutlay.fldNameTypeOutlay"

            sdaTypeOutlay.Fill(ds, "tblTypeOutlay")
        End If
        If CStr(TypeOfVersion) = "1" Then
            sdaSQLTypeOutlay.SelectCommand.Parameters("@fldDate1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            ' SqlClient form: type codes are collected in an IN subquery, giving one row per type
            ' without DISTINCTROW.
            sdaSQLTypeOutlay.SelectCommand.CommandText = "SELECT fldNameTypeOutlay, fldKodTypeOutlay, fldIcoTypeOutlay FROM tblTypeOutlay " +
            "WHERE (fldKodTypeOutlay IN (SELECT tblArrivalOutlay.fldKodTypeOutlay FROM tblMotionOutlay INNER JOIN tblArrivalOutlay " +
            "ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd " +
            "WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) " + item_payer + item_lico + item_depot + " )) ORDER BY tblTypeOutlay.fldNameTypeOutlay"
            sdaSQLTypeOutlay.Fill(ds, "tblTypeOutlay")
        End If

        ' Model rows are cleared so the rebuilt tree holds only models from this query.
        If ds.Tables.Contains("tblModelOutlay") Then
            ds.Tables("tblModelOutlay").Rows.Clear()
        End If

        If d_x1.Checked Then
            If CStr(TypeOfVersion) = "0" Then
                sdaModelOutlay.SelectCommand.Parameters("fldDate").Value = d_x1.Value.ToShortDateString
            End If
            If CStr(TypeOfVersion) = "1" Then
                sdaSQLModelOutlay.SelectCommand.Parameters("@fldDate").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If

        Else
            If CStr(TypeOfVersion) = "0" Then
                sdaModelOutlay.SelectCommand.Parameters("fldDate").Value = d_Def
            End If
            If CStr(TypeOfVersion) = "1" Then
                sdaSQLModelOutlay.SelectCommand.Parameters("@fldDate").Value = d_Def
            End If
        End If
        If CStr(TypeOfVersion) = "0" Then
            sdaModelOutlay.SelectCommand.Parameters("fldDate1").Value = d_x2.Value.ToShortDateString
            ' Adds the tblModelOutlay join and returns each model's fldKodTypeOutlay, which is
            ' used below to group models under their type node.
            sdaModelOutlay.SelectCommand.CommandText = "SELECT distinctrow tblModelOutlay.fldKodTypeOutlay, tblModelOutlay.fldNameModelOutlay, tblModelOutlay.fldIcoModelOutlay " +
            "FROM (((tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay) " +
            "INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay " +
            "ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd " +
            "WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) " + item_payer + item_lico + item_depot +
            " ORDER BY tblModelOutlay.fldNameModelOutlay"
            sdaModelOutlay.Fill(ds, "tblModelOutlay")
        End If
        If CStr(TypeOfVersion) = "1" Then
            sdaSQLModelOutlay.SelectCommand.Parameters("@fldDate1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            ' SqlClient form of the outlay model query, with the same joins and filters inside the
            ' IN subquery.
            sdaSQLModelOutlay.SelectCommand.CommandText = "SELECT fldKodTypeOutlay, fldNameModelOutlay, fldIcoModelOutlay FROM tblModelOutlay " +
            "WHERE (fldKodModelOutlay IN (SELECT tblArrivalOutlay.fldKodModelOutlay FROM tblMotionOutlay INNER JOIN tblArrivalOutlay " +
            "ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd " +
            "WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) " + item_payer + item_lico + item_depot +
            " )) ORDER BY tblModelOutlay.fldNameModelOutlay"
            sdaSQLModelOutlay.Fill(ds, "tblModelOutlay")
        End If
        ' Same build as the device tree: each icon is added just before its node so Images.Count -
        ' 1 indexes it. Child models are picked from tblModelOutlay by type code and sorted by
        ' name.
        If ds.Tables("tblTypeOutlay").Rows.Count > 0 Then
            For Each razdel In ds.Tables("tblTypeOutlay").Rows
                ImageOutlay.Images.Add(Image.FromStream(New System.IO.MemoryStream(CType(razdel.Item("fldIcoTypeOutlay"), Byte()))))
                nodeOutlay = New TreeNode(razdel.Item("fldNameTypeOutlay"), ImageOutlay.Images.Count - 1, ImageOutlay.Images.Count - 1)

                stemp = "fldKodTypeOutlay = '" +
                            razdel.Item("fldKodTypeOutlay") + "'"

                razdels = ds.Tables("tblModelOutlay").Select(stemp, "fldNameModelOutlay", DataViewRowState.CurrentRows)
                If razdels.Length > 0 Then
                    For Each razdel2 In razdels
                        ImageOutlay.Images.Add(Image.FromStream(New System.IO.MemoryStream(CType(razdel2.Item("fldIcoModelOutlay"), Byte()))))
                        nodeOutlay2 = New TreeNode(razdel2.Item("fldNameModelOutlay"), ImageOutlay.Images.Count - 1, ImageOutlay.Images.Count - 1)
                        nodeOutlay.Nodes.Add(nodeOutlay2)
                    Next
                End If
                trvOutlay.Nodes.Add(nodeOutlay)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Any change of the cmb_Dop selection rebuilds both trees, since init_tree ends in init_tree2.
    ''' </summary>
    Private Sub cmb_Dop_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Dop.SelectedValueChanged
        init_tree()
    End Sub

    ''' <summary>
    ''' CheckNull controls the zero-price test in init_tree's queries. This handler calls init_Payer
    ''' rather than init_tree directly.
    ''' </summary>
    Private Sub CheckNull_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckNull.CheckedChanged
        init_Payer()
    End Sub


End Class
