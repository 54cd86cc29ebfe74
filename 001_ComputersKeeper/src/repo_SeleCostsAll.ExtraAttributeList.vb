' Fills the additional-attribute drop-down cmb_Dop with the distinct tblSprDop entries found in
' the records that match the form's current filters and date range. init_dop first turns each
' filter combo box selection into an SQL fragment. It then builds one four-part UNION query, for
' the OleDb adapter sdaDop or the SqlClient adapter sdaSQLDop depending on TypeOfVersion. It binds
' the start and end dates and fills ds.Tables("tblSprDop"). The rows are copied into cmb_Dop, with
' their codes kept in arrDop at matching indices, and when nothing is found the combo is disabled
' and init_tree is called instead.
Imports System.Data.OleDB
Imports System.Data.SqlClient
Partial Public Class repo_SeleCostsAll
    Inherits parent

    ''' <summary>
    ''' Relies on shared form state: the filter combos and their parallel code arrays (arrFirm,
    ''' arrShop, arr_Payer, arrSite, arrDepot), the values s and ss, the extra fragment sAdd,
    ''' CheckNull, the date pickers d_x1 and d_x2 and the start date d_Def.
    ''' </summary>
    Private Sub init_dop()

        ' Fill adds rows to an existing table rather than replacing it, so the old rows are
        ' cleared first; otherwise entries from the previous filter set would stay in the list. On
        ' the first call the table does not exist yet and Fill creates it.
        If ds.Tables.Contains("tblSprDop") Then
            ds.Tables("tblSprDop").Rows.Clear()
        End If
        cmb_Dop.Items.Clear()
        Dim x As Integer
        Dim sFirm, sShop, sPayer, sPayer1, sSite, sDepot, sDepot1 As String
        'Rem выбираем кода выделенных фирм
        sFirm = "" 'Rem нет
        ' A SelectedIndex of -1 means nothing is chosen, so the fragment stays empty and the query
        ' is not restricted by firm. The same pattern repeats for shop, payer, site and depot.
        If cmb_firm.SelectedIndex >= 0 Then
            sFirm = arrFirm(cmb_firm.SelectedIndex) 'Rem код фирм
            ' The selected code becomes a filter unless it equals s, in which case the restriction
            ' is dropped. Single quotes are doubled, so a code such as O'B becomes 'O''B' inside
            ' the SQL literal.
            If sFirm <> s Then
                sFirm = " and tblDevice.fldKodFirm= '" & Replace(sFirm, "'", "''") & "' "
            Else
                sFirm = ""
            End If
        End If
        'Rem выбираем код выделенного магазина 
        sShop = ""
        If cmb_shop.SelectedIndex >= 0 Then
            sShop = arrShop(cmb_shop.SelectedIndex)
            If sShop <> s Then
                sShop = " and tblDevice.fldKodShop= '" & Replace(sShop, "'", "''") & "' "
            Else
                sShop = ""
            End If
        End If
        'Rem выбираем код выделенного плательщика
        sPayer = "" 'Rem нет
        sPayer1 = ""
        ' Two payer fragments are needed because the device branches filter on
        ' tblDevice.fldKodPayer while the write-off branch filters on
        ' tblArrivalOutlay.fldKodPayer.
        If cmb_Payer.SelectedIndex >= 0 Then
            sPayer = arr_Payer(cmb_Payer.SelectedIndex) 'Rem код выделенного плательщика
            sPayer1 = sPayer
            If sPayer <> s Then
                'Rem фильтр для таблицы прихода
                sPayer = " and tblDevice.fldKodPayer= '" & Replace(sPayer, "'", "''") & "' "
                'Rem фильтр для таблицы списания
                sPayer1 = " and tblArrivalOutlay.fldKodPayer= '" & Replace(sPayer1, "'", "''") & "' "
            Else
                sPayer = ""
                sPayer1 = ""
            End If
        End If
        'Rem выбираем код выделенного узла учета
        sSite = ""
        If cmb_site.SelectedIndex >= 0 Then
            sSite = arrSite(cmb_site.SelectedIndex)
            If sSite <> s Then
                sSite = " and tblDevice.fldKodSite= '" & Replace(sSite, "'", "''") & "' "
            Else
                sSite = ""
            End If
        End If
        'Rem выбираем код выделенного склада
        sDepot = ""
        sDepot1 = ""
        ' sDepot restricts only the depot-device branch through tblDevice, and sDepot1 restricts
        ' only the write-off branch through tblMotionOutlay.
        If cmb_depot.SelectedIndex >= 0 Then
            sDepot = arrDepot(cmb_depot.SelectedIndex)
            sDepot1 = sDepot
            If sDepot <> s Then
                'Rem фильтр для таблицы прихода
                sDepot = " and tblDevice.fldKodDepot= '" & Replace(sDepot, "'", "''") & "' "
            Else
                sDepot = ""
            End If
            'Rem создаем переменную фильтра списания
            If sDepot1 = s Then
                sDepot1 = ""
            ElseIf sDepot1 = ss Then
                ' For the ss value the write-off filter compares against the literal code 'xxx'
                ' rather than the selected code, while the device fragment above still uses the
                ' selected code whenever it differs from s.
                sDepot1 = " AND tblMotionOutlay.fldKodDepot='xxx' "
            Else
                sDepot1 = " AND tblMotionOutlay.fldKodDepot= '" & Replace(sDepot1, "'", "''") & "' "
            End If
            'Rem конец  выбираем код выделенного склада
        End If

        ' The OleDb text uses DISTINCTROW, nested parentheses around the joins and positional ?
        ' markers. OleDb binds these markers by position, so the parameters collection must follow
        ' their order: start and end for each of the four branches in turn.
        If TypeOfVersion = "0" Then
            ' First branch: devices linked to a place, restricted by firm, shop, payer and site.
            ' When CheckNull is unchecked, zero-price devices are excluded; sAdd is appended to
            ' every branch.
            sdaDop.SelectCommand.CommandText = "SELECT distinctrow tblSprDop.fldNameDop AS fldNameDop, tblSprDop.fldKodAdd FROM ((((tblSprPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace) INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & sFirm & sShop & sPayer & sSite & IIf(Not CheckNull.Checked, " and tblDevice.fldPrice<>0 ", "") & sAdd
            ' Second branch: devices linked to a person through tblSprPeople, with the same
            ' filters as the first.
            sdaDop.SelectCommand.CommandText = sdaDop.SelectCommand.CommandText & " UNION SELECT distinctrow tblSprDop.fldNameDop AS fldNameDop, tblSprDop.fldKodAdd FROM ((((tblSprPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblDevice ON tblSprPeople.fldKodPeople = tblDevice.fldKodPeople) INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd  WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & sFirm & sShop & sPayer & sSite & IIf(Not CheckNull.Checked, " and tblDevice.fldPrice<>0 ", "") & sAdd
            ' Third branch: devices by depot, filtered only by payer and depot; the firm join here
            ' goes through the device's payer code.
            sdaDop.SelectCommand.CommandText = sdaDop.SelectCommand.CommandText & " UNION SELECT distinctrow tblSprDop.fldNameDop AS fldNameDop, tblSprDop.fldKodAdd FROM ((tblSprDepot INNER JOIN tblDevice on tblSprDepot.fldKodDepot=tblDevice.fldKodDepot) INNER JOIN tblSprFirm ON tblDevice.fldKodPayer=tblSprFirm.fldKodFirm) INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd  WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & sPayer & sDepot & IIf(Not CheckNull.Checked, " and tblDevice.fldPrice<>0 ", "") & sAdd
            ' Fourth branch: write-off records, joined from arrival to motion by
            ' fldKodArrivalOutlay and dated by tblArrivalOutlay.fldDate; the price filter is not
            ' applied here.
            sdaDop.SelectCommand.CommandText = sdaDop.SelectCommand.CommandText & " UNION SELECT distinctrow tblSprDop.fldNameDop AS fldNameDop, tblSprDop.fldKodAdd FROM tblSprDop, tblArrivalOutlay, tblMotionOutlay WHERE tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd AND tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay AND (tblArrivalOutlay.fldDate>=?) and (tblArrivalOutlay.fldDate<=?)" & sPayer1 & sDepot1 & sAdd
            ' The ORDER BY after the last UNION sorts the combined result by name, and UNION drops
            ' rows that appear in more than one branch.
            sdaDop.SelectCommand.CommandText = sdaDop.SelectCommand.CommandText & " ORDER BY fldNameDop"
        End If

        If TypeOfVersion = "1" Then
            ' Same four branches for SqlClient, which uses named parameters, so each branch needs
            ' its own pair of start and end names.
            sdaSQLDop.SelectCommand.CommandText = "SELECT distinct tblSprDop.fldNameDop AS fldNameDop, tblSprDop.fldKodAdd FROM tblSprPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " & sFirm & sShop & sPayer & sSite & IIf(Not CheckNull.Checked, " and tblDevice.fldPrice<>0 ", "") & sAdd
            sdaSQLDop.SelectCommand.CommandText = sdaSQLDop.SelectCommand.CommandText & " UNION SELECT distinct tblSprDop.fldNameDop AS fldNameDop, tblSprDop.fldKodAdd FROM tblSprPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblDevice ON tblSprPeople.fldKodPeople = tblDevice.fldKodPeople INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd  WHERE (tblDevice.fldDatePost>=@fldDatePost2) and (tblDevice.fldDatePost<=@fldDatePost3) " & sFirm & sShop & sPayer & sSite & IIf(Not CheckNull.Checked, " and tblDevice.fldPrice<>0 ", "") & sAdd
            sdaSQLDop.SelectCommand.CommandText = sdaSQLDop.SelectCommand.CommandText & " UNION SELECT distinct tblSprDop.fldNameDop AS fldNameDop, tblSprDop.fldKodAdd FROM tblSprDepot INNER JOIN tblDevice on tblSprDepot.fldKodDepot=tblDevice.fldKodDepot INNER JOIN tblSprFirm ON tblDevice.fldKodPayer=tblSprFirm.fldKodFirm INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd  WHERE (tblDevice.fldDatePost>=@fldDatePost4) and (tblDevice.fldDatePost<=@fldDatePost5) " & sPayer & sDepot & IIf(Not CheckNull.Checked, " and tblDevice.fldPrice<>0 ", "") & sAdd
            sdaSQLDop.SelectCommand.CommandText = sdaSQLDop.SelectCommand.CommandText & " UNION SELECT distinct tblSprDop.fldNameDop AS fldNameDop, tblSprDop.fldKodAdd FROM tblSprDop, tblArrivalOutlay, tblMotionOutlay WHERE tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd AND tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay AND (tblArrivalOutlay.fldDate>=@fldDate) and (tblArrivalOutlay.fldDate<=@fldDate1)" & sPayer1 & sDepot1 & sAdd
            sdaSQLDop.SelectCommand.CommandText = sdaSQLDop.SelectCommand.CommandText & " ORDER BY fldNameDop"
        End If

        ' The start date comes from d_x1 only when its check box is ticked; otherwise d_Def is
        ' bound to all four start parameters.
        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                ' Converting through ToShortDateString and CDate drops the time of day, so for
                ' example 5 March 14:30 is bound as 5 March 00:00.
                sdaDop.SelectCommand.Parameters("fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                sdaDop.SelectCommand.Parameters("fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString)
                sdaDop.SelectCommand.Parameters("fldDatePost4").Value = CDate(d_x1.Value.ToShortDateString)
                sdaDop.SelectCommand.Parameters("fldDate").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDop.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLDop.SelectCommand.Parameters("@fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLDop.SelectCommand.Parameters("@fldDatePost4").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLDop.SelectCommand.Parameters("@fldDate").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaDop.SelectCommand.Parameters("fldDatePost").Value = d_Def
                sdaDop.SelectCommand.Parameters("fldDatePost2").Value = d_Def
                sdaDop.SelectCommand.Parameters("fldDatePost4").Value = d_Def
                sdaDop.SelectCommand.Parameters("fldDate").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDop.SelectCommand.Parameters("@fldDatePost").Value = d_Def
                sdaSQLDop.SelectCommand.Parameters("@fldDatePost2").Value = d_Def
                sdaSQLDop.SelectCommand.Parameters("@fldDatePost4").Value = d_Def
                sdaSQLDop.SelectCommand.Parameters("@fldDate").Value = d_Def
            End If

        End If

        ' The end date always comes from d_x2, also cut to midnight, and the query runs only after
        ' all eight dates are set.
        If TypeOfVersion = "0" Then
            sdaDop.SelectCommand.Parameters("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaDop.SelectCommand.Parameters("fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString)
            sdaDop.SelectCommand.Parameters("fldDatePost5").Value = CDate(d_x2.Value.ToShortDateString)
            sdaDop.SelectCommand.Parameters("fldDate1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaDop.Fill(ds, "tblSprDop")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDop.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLDop.SelectCommand.Parameters("@fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLDop.SelectCommand.Parameters("@fldDatePost5").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLDop.SelectCommand.Parameters("@fldDate1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLDop.Fill(ds, "tblSprDop")
        End If

        ' Index 0 of both cmb_Dop and arrDop holds s, so found row i lands at position i+1. With
        ' three rows, the combo gets four items and arrDop holds codes at 1 to 3, so arrDop must
        ' have room for the row count plus one.
        If ds.Tables("tblSprDop").Rows.Count > 0 Then
            cmb_Dop.Items.Add(s)
            arrDop(0) = s
            For x = 0 To ds.Tables("tblSprDop").Rows.Count - 1
                cmb_Dop.Items.Add(Trim(ds.Tables("tblSprDop").Rows(x)("fldNameDop")))
                arrDop(x + 1) = ds.Tables("tblSprDop").Rows(x)("fldKodAdd")
            Next
            cmb_Dop.Enabled = True
            ' Selecting the first item picks s, the same value the other filters treat as no
            ' restriction.
            cmb_Dop.SelectedIndex = 0
        Else
            ' With no matching entries there is nothing to choose, so the combo is disabled and
            ' init_tree is called directly.
            cmb_Dop.Enabled = False
            init_tree()
        End If
    End Sub

End Class
