' Fills the depot, shop and site drop-downs of the cost report form from device records,
' rebuilding one lookup query each time with the form's current filters. Each query goes through
' either the OleDb adapters with positional ? parameters or the SqlClient adapters with named @
' parameters, chosen by TypeOfVersion being "0" or "1". Results land in a table of
' Ds_repo_SeleCosts1 and are copied into a combo box plus a parallel key array (arrDepot, arrShop,
' arrSite), so a combo's SelectedIndex indexes its array. Choosing a firm refills shops, choosing
' a shop refills sites, and choosing a site or depot calls init_dop; setting SelectedIndex in code
' fires the next handler, so one change can cascade down the chain.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class repo_SeleCosts
    Inherits parent
    ''' <summary>
    ''' Reloads the depots that have devices posted in the chosen date range for the selected payer;
    ''' unlike shops and sites, the firm is not part of this filter.
    ''' </summary>
    Private Sub init_Depot()

        Dim i As Integer

        ' The payer combo's display text is compared with s; for any other value, the payer key at
        ' the same index of arr_Payer becomes a filter, with single quotes doubled so the key
        ' stays one SQL string literal.
        Dim s_payer As String = cmb_Payer.Items(cmb_Payer.SelectedIndex)
        If s_payer <> s Then
            s_payer = " and tblDevice.fldKodPayer= '" & Replace(arr_Payer(cmb_Payer.SelectedIndex), "'", "''") & "' "
        Else : s_payer = ""
        End If

        ' Fill adds rows to what the table already holds, so the previous depots are cleared
        ' first.
        Ds_repo_SeleCosts1.tblSprDepot.Clear()
        ' Jet/Access SQL with distinctrow and two positional ? markers, bound in order to the
        ' start and end dates. With CheckNull unchecked, zero-price devices are excluded, and sAdd
        ' is appended as is before ORDER BY.
        If TypeOfVersion = "0" Then
            sdaDepot.SelectCommand.CommandText = "SELECT distinctrow tblSprDepot.fldName AS fldNameDepot, tblSprDepot.fldKodDepot FROM tblSprDepot " & _
            "INNER JOIN tblDevice on tblSprDepot.fldKodDepot=tblDevice.fldKodDepot " & _
            "WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & s_payer & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd & " ORDER BY tblSprDepot.fldName"
        End If
        ' Same query for SQL Server, using DISTINCT and the named parameters @fldDatePost and
        ' @fldDatePost1.
        If TypeOfVersion = "1" Then
            sdaSQLDepot.SelectCommand.CommandText = "SELECT distinct tblSprDepot.fldName AS fldNameDepot, tblSprDepot.fldKodDepot FROM tblSprDepot " & _
             "INNER JOIN tblDevice on tblSprDepot.fldKodDepot=tblDevice.fldKodDepot " & _
             "WHERE (tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " & s_payer & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd & " ORDER BY tblSprDepot.fldName"
        End If


        ' An unchecked start picker means the user set no start date, so d_Def is bound instead.
        ' Going through ToShortDateString and CDate drops the time of day, so 2:30 pm on the
        ' picked day becomes midnight of that day.
        If d_x1.Checked = True Then
            If TypeOfVersion = "0" Then
                sdaDepot.SelectCommand.Parameters("fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDepot.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaDepot.SelectCommand.Parameters("fldDatePost").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDepot.SelectCommand.Parameters("@fldDatePost").Value = d_Def
            End If
        End If
        ' The end date is truncated the same way, so the upper bound is midnight at the start of
        ' the d_x2 day.
        If TypeOfVersion = "0" Then
            sdaDepot.SelectCommand.Parameters("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaDepot.Fill(Ds_repo_SeleCosts1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDepot.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLDepot.Fill(Ds_repo_SeleCosts1, "tblSprDepot")
        End If
        cmb_depot.Items.Clear()
        ' Item 0 is s and item 1 is ss in both the combo and arrDepot, so row i goes to position i
        ' + 2. With three depots, the combo holds five items and the last depot's key sits in
        ' arrDepot(4).
        If Ds_repo_SeleCosts1.tblSprDepot.Count > 0 Then
            cmb_depot.Items.Add(s)
            arrDepot(0) = s
            cmb_depot.Items.Add(ss)
            arrDepot(1) = ss
            For i = 0 To Ds_repo_SeleCosts1.tblSprDepot.Count - 1
                cmb_depot.Items.Add(Trim(Ds_repo_SeleCosts1.tblSprDepot(i).fldNameDepot))
                arrDepot(i + 2) = Ds_repo_SeleCosts1.tblSprDepot.Rows(i).Item("fldKodDepot")
            Next i
            ' Index 1 selects the ss entry, and the index change raises
            ' cmb_depot_SelectedValueChanged, which calls init_dop.
            cmb_depot.Enabled = True : cmb_depot.SelectedIndex = 1
        Else
            cmb_depot.Enabled = False : cmb_depot.Items.Clear()
        End If

        ' cmb_Dop is emptied and disabled only when both the depot and site lists are disabled;
        ' otherwise it is left untouched.
        If cmb_depot.Enabled = False And cmb_site.Enabled = False Then
            cmb_Dop.Enabled = False : cmb_Dop.Items.Clear()
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the shop list for the chosen firm, payer and date range. The list is emptied before
    ''' querying, so it stays empty if nothing matches.
    ''' </summary>
    Private Sub cmb_firm_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_firm.SelectedValueChanged
        Ds_repo_SeleCosts1.tblSprShop.Clear()
        cmb_shop.Items.Clear()
        Dim i As Integer

        Dim s_payer As String = cmb_Payer.Items(cmb_Payer.SelectedIndex)
        If s_payer <> s Then
            s_payer = " and tblDevice.fldKodPayer= '" & Replace(arr_Payer(cmb_Payer.SelectedIndex), "'", "''") & "' "
        Else : s_payer = ""
        End If

        ' arrFirm holds the firm key for each combo position; a value equal to s adds no firm
        ' filter.
        Dim s_firm As String = arrFirm(cmb_firm.SelectedIndex)
        If s_firm <> s Then
            s_firm = " AND tblDevice.fldKodFirm= '" & Replace(s_firm, "'", "''") & "' "
        Else : s_firm = ""
        End If

        ' The join is written in the WHERE clause instead of INNER JOIN; distinct pairs of shop
        ' name and key come back sorted by name.
        If TypeOfVersion = "0" Then
            sdaShop.SelectCommand.CommandText = "SELECT distinctrow tblSprShop.fldName as fldNameShop, tblSprShop.fldKodShop FROM tblSprShop, tblDevice " & _
           " WHERE (tblSprShop.fldKodShop = tblDevice.fldKodShop) and (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & s_payer & s_firm & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd & " ORDER BY tblsprshop.fldName "
        End If
        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.CommandText = "SELECT distinct tblSprShop.fldName as fldNameShop, tblSprShop.fldKodShop FROM tblSprShop, tblDevice " & _
           " WHERE (tblSprShop.fldKodShop = tblDevice.fldKodShop) and (tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " & s_payer & s_firm & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd & " ORDER BY tblsprshop.fldName "
        End If

        ' The start value follows the same rule as in init_Depot: the truncated picker date when
        ' checked, otherwise d_Def.
        If d_x1.Checked = True Then
            If TypeOfVersion = "0" Then
                sdaShop.SelectCommand.Parameters("fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                sdaShop.SelectCommand.Parameters("fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLShop.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLShop.SelectCommand.Parameters("@fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaShop.SelectCommand.Parameters("fldDatePost").Value = d_Def
                sdaShop.SelectCommand.Parameters("fldDatePost2").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLShop.SelectCommand.Parameters("@fldDatePost").Value = d_Def
                sdaSQLShop.SelectCommand.Parameters("@fldDatePost2").Value = d_Def
            End If
        End If
        If TypeOfVersion = "0" Then
            sdaShop.SelectCommand.Parameters("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaShop.SelectCommand.Parameters("fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString)
            sdaShop.Fill(Ds_repo_SeleCosts1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLShop.SelectCommand.Parameters("@fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLShop.Fill(Ds_repo_SeleCosts1, "tblSprShop")
        End If
        ' Here only s precedes the shops, so row i maps to position i + 1 in both cmb_shop and
        ' arrShop.
        If Ds_repo_SeleCosts1.tblSprShop.Count > 0 Then
            cmb_shop.Items.Add(s)
            arrShop(0) = s
            For i = 0 To Ds_repo_SeleCosts1.tblSprShop.Count - 1
                cmb_shop.Items.Add(Trim(Ds_repo_SeleCosts1.tblSprShop(i).fldNameShop))
                arrShop(i + 1) = Ds_repo_SeleCosts1.tblSprShop.Rows(i).Item("fldKodShop")
            Next i
            ' Moving the index from -1 to 0 raises cmb_shop_SelectedValueChanged, which refills
            ' the sites for the new shop list.
            cmb_shop.Enabled = True : cmb_shop.SelectedIndex = 0
        Else
            ' With no shops, the site list is emptied and disabled as well, because sites are
            ' filtered by shop.
            cmb_shop.Enabled = False : cmb_site.Items.Clear() : cmb_site.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reloads the sites whose devices match the selected firm, shop, payer and date range.
    ''' </summary>
    Private Sub cmb_shop_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_shop.SelectedValueChanged
        ' Clearing or refilling the shop list can raise this event with no selection; arrShop(-1)
        ' would then throw, so the handler stops here.
        If cmb_shop.SelectedIndex < 0 Then Exit Sub
        Ds_repo_SeleCosts1.tblSite.Clear()
        cmb_site.Items.Clear()
        Dim i As Integer
        Dim s_firm As String = arrFirm(cmb_firm.SelectedIndex)
        If s_firm <> s Then
            s_firm = " and tblDevice.fldKodFirm= '" & Replace(s_firm, "'", "''") & "' "
        Else : s_firm = ""
        End If

        Dim s_shop As String = arrShop(cmb_shop.SelectedIndex)
        If s_shop <> s Then
            s_shop = " and tblDevice.fldKodShop= '" & Replace(s_shop, "'", "''") & "' "
        Else : s_shop = ""
        End If

        ' The payer key is read straight from arr_Payer and compared with s before it becomes a
        ' filter.
        Dim s_payer As String = arr_Payer(cmb_Payer.SelectedIndex)
        If s_payer <> s Then
            s_payer = " and tblDevice.fldKodPayer= '" & Replace(s_payer, "'", "''") & "' "
        Else : s_payer = ""
        End If

        ' Filter fragments are appended in the order firm, shop, payer, then the zero-price
        ' condition and sAdd.
        If TypeOfVersion = "0" Then
            sdaSite.SelectCommand.CommandText = "SELECT distinctrow tblSite.fldNameSite AS fldNameSite, tblSite.fldKodSite FROM tblSite, tblDevice where tblSite.fldKodSite=tblDevice.fldKodSite and " & _
           "(tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & s_firm & s_shop & s_payer & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd & " ORDER BY tblSite.fldNameSite "
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.CommandText = "SELECT distinct tblSite.fldNameSite AS fldNameSite, tblSite.fldKodSite FROM tblSite, tblDevice where tblSite.fldKodSite=tblDevice.fldKodSite and " & _
           "(tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " & s_firm & s_shop & s_payer & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd & " ORDER BY tblSite.fldNameSite "
        End If

        If d_x1.Checked = True Then
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.Parameters("fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                sdaSite.SelectCommand.Parameters("fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLSite.SelectCommand.Parameters("@fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.Parameters("fldDatePost").Value = d_Def
                sdaSite.SelectCommand.Parameters("fldDatePost2").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.Parameters("@fldDatePost").Value = d_Def
                sdaSQLSite.SelectCommand.Parameters("@fldDatePost2").Value = d_Def
            End If
        End If
        If TypeOfVersion = "0" Then
            sdaSite.SelectCommand.Parameters("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaSite.SelectCommand.Parameters("fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString)
            sdaSite.Fill(Ds_repo_SeleCosts1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLSite.SelectCommand.Parameters("@fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLSite.Fill(Ds_repo_SeleCosts1, "tblSite")
        End If
        ' The layout matches the depot list: s, then ss, then row i at position i + 2 of both
        ' cmb_site and arrSite.
        If Ds_repo_SeleCosts1.tblSite.Count > 0 Then
            cmb_site.Items.Add(s)
            arrSite(0) = s
            cmb_site.Items.Add(ss)
            arrSite(1) = ss
            For i = 0 To Ds_repo_SeleCosts1.tblSite.Count - 1
                cmb_site.Items.Add(Trim(Ds_repo_SeleCosts1.tblSite(i).fldNameSite))
                arrSite(i + 2) = Ds_repo_SeleCosts1.tblSite.Rows(i).Item("fldKodSite")
            Next i
            ' Selecting index 0 raises cmb_site_SelectedValueChanged, which calls init_dop.
            cmb_site.Enabled = True : cmb_site.SelectedIndex = 0
        Else
            cmb_site.Enabled = False
        End If

        ' The same check as in init_Depot, repeated here because either list can be the last one
        ' to become disabled.
        If cmb_site.Enabled = False And cmb_depot.Enabled = False Then
            cmb_Dop.Items.Clear()
            cmb_Dop.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Every site change, including those made in code by cmb_shop_SelectedValueChanged, reruns
    ''' init_dop.
    ''' </summary>
    Private Sub cmb_site_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_site.SelectedValueChanged
        init_dop()

    End Sub
    Private Sub cmb_depot_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_depot.SelectedValueChanged
        init_dop()
    End Sub
End Class
