' Rebuilds the report's cascading filter lists. A firm change reloads the shop combo and a shop
' change reloads the site combo, each from distinct tblDevice rows within the chosen posting-date
' range. A site or depot change hands off to init_dop. TypeOfVersion picks the path: "0" runs the
' OleDb adapters with positional ? placeholders and distinctrow, and "1" runs the SqlClient
' adapters with named @ parameters and distinct. The arrays arrFirm, arr_Payer, arrShop and
' arrSite hold codes at the same indexes as their combo items, so the shop handler depends on
' arrShop having been filled by the firm handler.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class repo_SeleCostsAll
    Inherits Computers_Keeper.parent

    Private Sub cmb_firm_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_firm.SelectedValueChanged
        ' Fill adds rows to an existing table, so the old rows are cleared first; otherwise shops
        ' from the previous firm would remain in the list.
        If ds.Tables.Contains("tblSprShop") = True Then ds.Tables("tblSprShop").Rows.Clear()
        cmb_shop.Items.Clear()
        Dim i As Integer
        Dim tmp_Pay, tmp_Firm As String
        ' The payer test compares the combo's display text with s, while the code inserted into
        ' the SQL is taken from arr_Payer at the same index.
        tmp_Pay = cmb_Payer.Items(cmb_Payer.SelectedIndex)
        If tmp_Pay <> s Then
            tmp_Pay = " and tblDevice.fldKodPayer= '" & arr_Payer(cmb_Payer.SelectedIndex) & "' "
        Else : tmp_Pay = ""
        End If
        ' If the stored firm code equals s, no firm condition is added, and shops for every firm
        ' in the range are listed.
        tmp_Firm = arrFirm(cmb_firm.SelectedIndex)
        If tmp_Firm <> s Then
            tmp_Firm = " AND tblDevice.fldKodFirm= '" & tmp_Firm & "' "
        Else
            tmp_Firm = ""
        End If

        ' For the OleDb path the ? placeholders are bound by position, so the first placeholder
        ' gets the lower date and the second the upper date. When CheckNull is unchecked, devices
        ' with a zero price are left out.
        If TypeOfVersion = "0" Then
            sdaShop.SelectCommand.CommandText = "SELECT distinctrow tblSprShop.fldName as fldNameShop, " + _
                    "tblSprShop.fldKodShop " + _
                    "FROM tblSprShop, tblDevice " + _
                    " WHERE (tblSprShop.fldKodShop = tblDevice.fldKodShop) and (tblDevice.fldDatePost>=?)" + _
                    " and (tblDevice.fldDatePost<=?) " + tmp_Pay + tmp_Firm + IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") + sAdd + " ORDER BY tblsprshop.fldName "
        End If
        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.CommandText = "SELECT distinct tblSprShop.fldName as fldNameShop, " + _
                    "tblSprShop.fldKodShop " + _
                    "FROM tblSprShop, tblDevice " + _
                    " WHERE (tblSprShop.fldKodShop = tblDevice.fldKodShop) and (tblDevice.fldDatePost>=@fldDatePost)" + _
                    " and (tblDevice.fldDatePost<=@fldDatePost1) " + tmp_Pay + tmp_Firm + IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") + sAdd + " ORDER BY tblsprshop.fldName "
        End If
        ' With d_x1 checked, the lower bound is the picker's date with its time part dropped by
        ' the ToShortDateString/CDate round trip; unchecked, d_Def is used instead.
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
        ' The upper bound always comes from d_x2, again cut to the date only.
        If TypeOfVersion = "0" Then
            sdaShop.SelectCommand.Parameters("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaShop.SelectCommand.Parameters("fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString)
            sdaShop.Fill(ds, "tblSprShop")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLShop.SelectCommand.Parameters("@fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLShop.Fill(ds, "tblSprShop")
        End If

        ' Item 0 is s and each result row goes to index i+1, so arrShop(k) is the code for
        ' cmb_shop.Items(k). For example, three rows give four items and fill arrShop(0) to
        ' arrShop(3).
        If ds.Tables("tblSprShop").Rows.Count > 0 Then
            cmb_shop.Items.Add(s)
            arrShop(0) = s
            For i = 0 To ds.Tables("tblSprShop").Rows.Count - 1
                cmb_shop.Items.Add(Trim(ds.Tables("tblSprShop").Rows(i).Item("fldNameShop")))
                arrShop(i + 1) = ds.Tables("tblSprShop").Rows(i).Item("fldKodShop")
            Next
            cmb_shop.Enabled = True
            ' Setting SelectedIndex to 0 raises SelectedValueChanged, which runs the shop handler
            ' below and reloads the sites for the new shop list.
            cmb_shop.SelectedIndex = 0

        Else : cmb_shop.Enabled = False : cmb_site.Items.Clear() : cmb_site.Enabled = False
        End If
    End Sub
    Private Sub cmb_shop_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_shop.SelectedValueChanged
        ' Clearing the items can raise the event with no selection (index -1), which would fail
        ' the arrShop lookup, so the handler returns early.
        If cmb_shop.SelectedIndex < 0 Then Exit Sub
        If ds.Tables.Contains("tblSite") = True Then ds.Tables("tblSite").Rows.Clear()
        cmb_site.Items.Clear()
        Dim i As Integer
        Dim tmp_Firm, tmp_Shop, tmp_Dop As String
        tmp_Firm = arrFirm(cmb_firm.SelectedIndex)
        If tmp_Firm <> s Then
            tmp_Firm = " and tblDevice.fldKodFirm= '" & tmp_Firm & "' "
        Else
            tmp_Firm = ""
        End If
        ' This reads arrShop as the firm handler left it, so the shop combo and the array must
        ' have been rebuilt together.
        tmp_Shop = arrShop(cmb_shop.SelectedIndex)
        If tmp_Shop <> s Then
            tmp_Shop = " and tblDevice.fldKodShop= '" & tmp_Shop & "' "
        Else
            tmp_Shop = ""
        End If
        ' The payer, firm and shop conditions are all joined with "and", so each selected code
        ' narrows the site list further.
        tmp_Dop = arr_Payer(cmb_Payer.SelectedIndex)
        If tmp_Dop <> s Then
            tmp_Dop = " and tblDevice.fldKodPayer= '" & tmp_Dop & "' "
        Else
            tmp_Dop = ""
        End If
        If TypeOfVersion = "0" Then
            sdaSite.SelectCommand.CommandText = "SELECT distinctrow tblSite.fldNameSite AS fldNameSite," + _
                    " tblSite.fldKodSite FROM tblSite, tblDevice" + _
                    " where tblSite.fldKodSite=tblDevice.fldKodSite and (tblDevice.fldDatePost>=?) and" + _
                    " (tblDevice.fldDatePost<=?) " + tmp_Firm + tmp_Shop + tmp_Dop + IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") + sAdd + " ORDER BY tblSite.fldNameSite "
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.CommandText = "SELECT distinct tblSite.fldNameSite AS fldNameSite," + _
                    " tblSite.fldKodSite FROM tblSite, tblDevice" + _
                    " where tblSite.fldKodSite=tblDevice.fldKodSite and (tblDevice.fldDatePost>=@fldDatePost) and" + _
                    " (tblDevice.fldDatePost<=@fldDatePost1) " + tmp_Firm + tmp_Shop + tmp_Dop + IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") + sAdd + " ORDER BY tblSite.fldNameSite "
        End If
        ' The date parameters are set the same way as for shops: the d_x1 date or d_Def as the
        ' lower bound, and d_x2 as the upper bound.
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
            sdaSite.Fill(ds, "tblSite")

        End If
        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLSite.SelectCommand.Parameters("@fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLSite.Fill(ds, "tblSite")
        End If
        ' The site list starts with two fixed entries, s and ss, so each row i goes to index i+2.
        ' For example, two rows give items 0 to 3, with arrSite(2) and arrSite(3) holding the
        ' codes.
        If ds.Tables("tblSite").Rows.Count > 0 Then
            cmb_site.Items.Add(s)
            arrSite(0) = s
            cmb_site.Items.Add(ss)
            arrSite(1) = ss
            For i = 0 To ds.Tables("tblSite").Rows.Count - 1
                cmb_site.Items.Add(Trim(ds.Tables("tblSite").Rows(i).Item("fldNameSite")))
                arrSite(i + 2) = ds.Tables("tblSite").Rows(i).Item("fldKodSite")
            Next
            cmb_site.Enabled = True
            ' Selecting index 0 raises the site combo's change event, which leads to init_dop.
            cmb_site.SelectedIndex = 0
        Else : cmb_site.Enabled = False
        End If
        ' cmb_Dop is cleared and disabled only when neither the site nor the depot combo is
        ' enabled.
        If cmb_site.Enabled = False And cmb_depot.Enabled = False Then
            cmb_Dop.Items.Clear()
            cmb_Dop.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' The site and depot changes share init_dop, so the dependent list is rebuilt the same way
    ''' whichever of the two changed.
    ''' </summary>
    Private Sub cmb_site_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_site.SelectedValueChanged
        init_dop()
    End Sub
    Private Sub cmb_depot_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_depot.SelectedValueChanged
        init_dop()
    End Sub
End Class
