' Reloads the values offered by the cmb_Dop combo box from tblSprDop, limited to devices whose
' tblDevice.fldDatePost lies in the chosen date range and that match the firm, shop, payer, site
' and depot combos. init_dop turns each combo's current key into an optional AND clause and builds
' one of two three-branch UNION queries depending on TypeOfVersion. It then binds the date
' parameters, fills Ds_repo_SeleCosts1.tblSprDop and rebuilds cmb_Dop together with arrDop, so
' that a combo index maps to an fldKodAdd key. The arrays read here must be index-aligned with
' their combos, as arrDop is for cmb_Dop.
Partial Public Class repo_SeleCosts
    Inherits parent

    'Переменная для формирования списка дополнительное устройство



    'Процедура инициализации ComboBox дополнительные поля в таблице tblDevice
    Private Sub init_dop()

        ' The table is emptied before the fill so rows from an earlier call are not kept alongside
        ' the new ones; the loop below reads its row count and row positions from this table.
        Ds_repo_SeleCosts1.tblSprDop.Clear()

        'Очищаем cmb
        cmb_Dop.Items.Clear()

        Dim kol_dop As Integer

        ' Each filter follows the same rule: with no selection (index -1), or when the array entry
        ' at the selected index equals s, the clause stays empty. Otherwise it becomes " and
        ' <column>= '<key>' ", with single quotes in the key doubled so the value stays inside the
        ' literal, e.g. O'Neil becomes 'O''Neil'.
        Dim sPer_firm As String = ""
        If cmb_firm.SelectedIndex >= 0 Then
            sPer_firm = arrFirm(cmb_firm.SelectedIndex)
            If sPer_firm <> s Then
                sPer_firm = " and tblDevice.fldKodFirm= '" & Replace(sPer_firm, "'", "''") & "' "
            Else
                sPer_firm = ""
            End If
        End If

        Dim sPer_shop As String = ""
        If cmb_shop.SelectedIndex >= 0 Then
            sPer_shop = arrShop(cmb_shop.SelectedIndex)
            If sPer_shop <> s Then
                sPer_shop = " and tblDevice.fldKodShop= '" & Replace(sPer_shop, "'", "''") & "' "
            Else
                sPer_shop = ""
            End If
        End If

        Dim sPer_Payer As String = ""
        If cmb_Payer.SelectedIndex >= 0 Then
            sPer_Payer = arr_Payer(cmb_Payer.SelectedIndex)
            If sPer_Payer <> s Then
                sPer_Payer = " and tblDevice.fldKodPayer= '" & Replace(sPer_Payer, "'", "''") & "' "
            Else
                sPer_Payer = ""
            End If
        End If

        Dim sPer_Site As String = ""
        If cmb_site.SelectedIndex >= 0 Then
            sPer_Site = arrSite(cmb_site.SelectedIndex)
            If sPer_Site <> s Then
                sPer_Site = " and tblDevice.fldKodSite= '" & Replace(sPer_Site, "'", "''") & "' "
            Else
                sPer_Site = ""
            End If
        End If

        ' The depot clause is used only in the third branch of each query, which joins devices
        ' through tblSprDepot.
        Dim sPer_Depot As String = ""
        If cmb_depot.SelectedIndex >= 0 Then
            sPer_Depot = arrDepot(cmb_depot.SelectedIndex)
            If sPer_Depot <> s Then
                sPer_Depot = " and tblDevice.fldKodDepot= '" & Replace(sPer_Depot, "'", "''") & "' "
            Else
                sPer_Depot = ""
            End If
        End If

        'Заполняем поля дата в таблице tblDevice

        If TypeOfVersion = "0" Then
            ' For TypeOfVersion "0" the text uses DISTINCTROW, nested parenthesised joins and
            ' positional ? placeholders, two per branch. This first branch reaches devices through
            ' their place record (fldKodPlace); the CheckNull box, when unchecked, adds
            ' fldPrice<>0 so zero-price devices are left out, and sAdd is appended unchanged to
            ' every branch.
            sdaDop.SelectCommand.CommandText = "SELECT distinctrow tblSprDop.fldNameDop AS fldNameDop, tblSprDop.fldKodAdd" & _
                                                    " FROM ((((tblSprPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm)" & _
                                                    " INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop)" & _
                                                    " INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite)" & _
                                                    " INNER JOIN tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace)" & _
                                                    " INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd" & _
                                                    " WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & sPer_firm & sPer_shop & sPer_Payer & sPer_Site & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd


            ' The second branch reaches devices through their person record (fldKodPeople). UNION
            ' removes duplicate rows, so a key found through both a place and a person appears
            ' once.
            sdaDop.SelectCommand.CommandText = sdaDop.SelectCommand.CommandText & " UNION " & _
                                                    "SELECT distinctrow tblSprDop.fldNameDop AS fldNameDop, tblSprDop.fldKodAdd" & _
                                                    " FROM ((((tblSprPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm)" & _
                                                    " INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite" & _
                                                    " = tblSite.fldKodSite) INNER JOIN tblDevice ON tblSprPeople.fldKodPeople = tblDevice.fldKodPeople)" & _
                                                    " INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd " & _
                                                    " WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & sPer_firm & sPer_shop & sPer_Payer & sPer_Site & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd


            ' The third branch joins devices to a depot and to the payer's firm, so only the
            ' payer, depot, price and sAdd filters apply to it. The closing ORDER BY sorts the
            ' whole union by fldNameDop.
            sdaDop.SelectCommand.CommandText = sdaDop.SelectCommand.CommandText & " UNION " & _
                                                    "SELECT distinctrow tblSprDop.fldNameDop AS fldNameDop, tblSprDop.fldKodAdd" & _
                                                    " FROM ((tblSprDepot INNER JOIN tblDevice on tblSprDepot.fldKodDepot=tblDevice.fldKodDepot)" & _
                                                    " INNER JOIN tblSprFirm ON tblDevice.fldKodPayer=tblSprFirm.fldKodFirm)" & _
                                                    " INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd " & _
                                                    " WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & sPer_Payer & sPer_Depot & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd & " ORDER BY fldNameDop"

        End If
        If TypeOfVersion = "1" Then
            ' TypeOfVersion "1" builds the same three branches with DISTINCT, unparenthesised
            ' joins and six distinct named @ parameters, so each branch's two bounds are bound
            ' separately.
            sdaSQLDop.SelectCommand.CommandText = "SELECT distinct tblSprDop.fldNameDop AS fldNameDop, tblSprDop.fldKodAdd" & _
                                                    " FROM tblSprPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm" & _
                                                    " INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop" & _
                                                    " INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite" & _
                                                    " INNER JOIN tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace" & _
                                                    " INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd" & _
                                                    " WHERE (tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " & sPer_firm & sPer_shop & sPer_Payer & sPer_Site & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd


            sdaSQLDop.SelectCommand.CommandText = sdaSQLDop.SelectCommand.CommandText & " UNION " & _
                                                    "SELECT distinct tblSprDop.fldNameDop AS fldNameDop, tblSprDop.fldKodAdd" & _
                                                    " FROM tblSprPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm" & _
                                                    " INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop" & _
                                                    " INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite" & _
                                                    " INNER JOIN tblDevice ON tblSprPeople.fldKodPeople = tblDevice.fldKodPeople" & _
                                                    " INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd " & _
                                                    " WHERE (tblDevice.fldDatePost>=@fldDatePost2) and (tblDevice.fldDatePost<=@fldDatePost3) " & sPer_firm & sPer_shop & sPer_Payer & sPer_Site & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd


            sdaSQLDop.SelectCommand.CommandText = sdaSQLDop.SelectCommand.CommandText & " UNION " & _
                                                    "SELECT distinct tblSprDop.fldNameDop AS fldNameDop, tblSprDop.fldKodAdd" & _
                                                    " FROM tblSprDepot INNER JOIN tblDevice on tblSprDepot.fldKodDepot=tblDevice.fldKodDepot" & _
                                                    " INNER JOIN tblSprFirm ON tblDevice.fldKodPayer=tblSprFirm.fldKodFirm" & _
                                                    " INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd " & _
                                                    " WHERE (tblDevice.fldDatePost>=@fldDatePost4) and (tblDevice.fldDatePost<=@fldDatePost5) " & sPer_Payer & sPer_Depot & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd & " ORDER BY fldNameDop"

        End If

        ' Only the lower bound depends on the checkbox; the upper bound below is always taken from
        ' d_x2.
        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                ' Round-tripping through ToShortDateString and CDate drops the time of day. For
                ' example, 14:45 on a given day becomes midnight of that same day, so the bound
                ' covers the whole day.
                sdaDop.SelectCommand.Parameters("fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                sdaDop.SelectCommand.Parameters("fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString)
                sdaDop.SelectCommand.Parameters("fldDatePost4").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDop.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLDop.SelectCommand.Parameters("@fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLDop.SelectCommand.Parameters("@fldDatePost4").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                ' With d_x1 unchecked, all three lower bounds fall back to d_Def.
                sdaDop.SelectCommand.Parameters("fldDatePost").Value = d_Def
                sdaDop.SelectCommand.Parameters("fldDatePost2").Value = d_Def
                sdaDop.SelectCommand.Parameters("fldDatePost4").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDop.SelectCommand.Parameters("@fldDatePost").Value = d_Def
                sdaSQLDop.SelectCommand.Parameters("@fldDatePost2").Value = d_Def
                sdaSQLDop.SelectCommand.Parameters("@fldDatePost4").Value = d_Def
            End If
        End If


        If TypeOfVersion = "0" Then
            ' The upper bound is also truncated to midnight, so a fldDatePost stamped later on the
            ' d_x2 day does not satisfy <=. With ? placeholders the values are matched by
            ' position, so the adapter's parameter collection must list the six parameters in the
            ' order the placeholders appear.
            sdaDop.SelectCommand.Parameters("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaDop.SelectCommand.Parameters("fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString)
            sdaDop.SelectCommand.Parameters("fldDatePost5").Value = CDate(d_x2.Value.ToShortDateString)
            sdaDop.Fill(Ds_repo_SeleCosts1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDop.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLDop.SelectCommand.Parameters("@fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLDop.SelectCommand.Parameters("@fldDatePost5").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            ' The fill targets tblSprDop by name, which the count check below relies on.
            sdaSQLDop.Fill(Ds_repo_SeleCosts1, "tblSprDop")
        End If


        ' Index 0 of both cmb_Dop and arrDop holds s, and row i goes to index i+1. With two rows
        ' the combo holds s, name0, name1 and arrDop(1) and arrDop(2) hold their fldKodAdd keys.
        ' arrDop must therefore have room for Count+1 entries.
        If Ds_repo_SeleCosts1.tblSprDop.Count > 0 Then
            'Заполняем ComboBox дополнительные поля
            cmb_Dop.Items.Add(s)
            arrDop(0) = s
            For kol_dop = 0 To Ds_repo_SeleCosts1.tblSprDop.Count - 1
                ' Names are trimmed for display only; the key stored in arrDop comes from the same
                ' row, so index alignment is kept.
                cmb_Dop.Items.Add(Trim(Ds_repo_SeleCosts1.tblSprDop(kol_dop).fldNameDop))
                arrDop(kol_dop + 1) = CStr(Ds_repo_SeleCosts1.tblSprDop.Rows(kol_dop).Item("fldKodAdd"))
            Next
            cmb_Dop.Enabled = True
            ' Selecting index 0 leaves the combo on the s entry, the same value the filters above
            ' treat as no restriction.
            cmb_Dop.SelectedIndex = 0
        Else
            ' With no rows the combo is disabled and init_tree is called here; the filled path
            ' above does not call it.
            cmb_Dop.Enabled = False
            init_tree()
        End If


    End Sub

End Class
