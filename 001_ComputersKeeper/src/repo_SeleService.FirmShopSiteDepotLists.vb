' Fills cascading filter lists: firms, then shops, then sites, plus a separate depot list. Each
' list is built from service history records that overlap the chosen date range. init_prog loads
' the firms and then calls init_depot. Setting a list's SelectedIndex to 0 raises its
' SelectedValueChanged handler, so loading firms reloads shops and loading shops reloads sites.
' Every query exists twice, chosen by TypeOfVersion: "0" uses the sda* adapters with ?
' placeholders and parenthesised joins, and "1" uses the sdaSQL* adapters with named @ parameters.
' When a level comes back empty, its list and the lists below it are cleared and disabled.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.DirectoryServices
Imports System.Security.Cryptography
Partial Public Class repo_SeleService
    Inherits parent
    ''' <summary>
    ''' Loads the firm list for the current date range and then always runs init_depot. init_depot
    ''' reads cmb_firm.Enabled, so this method must settle that flag first.
    ''' </summary>
    Private Sub init_prog()
        ' Fill adds rows to the existing table, so without this clear a second run would list the
        ' previous firms again next to the new ones.
        Ds_repo_seleService1.tblSprFirm.Clear()

        ' The lower bound of the range comes from t_dx1 only while it is checked, and from d_Def
        ' otherwise. Each bound is written into two parameters of the firm adapter.
        If t_dx1.Checked Then 'Firm!!
            If TypeOfVersion = "0" Then
                ' Going through ToShortDateString and back with CDate drops the time of day, so a
                ' picker value in the afternoon becomes midnight of the same day. Both conversions
                ' use the current culture.
                sdaFirm.SelectCommand.Parameters("fldD2").Value = CDate(t_dx1.Value.ToShortDateString)
                sdaFirm.SelectCommand.Parameters("fldD21").Value = CDate(t_dx1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLFirm.SelectCommand.Parameters("@fldD1").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLFirm.SelectCommand.Parameters("@fldD11").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaFirm.SelectCommand.Parameters("fldD2").Value = d_Def
                sdaFirm.SelectCommand.Parameters("fldD21").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLFirm.SelectCommand.Parameters("@fldD1").Value = d_Def
                sdaSQLFirm.SelectCommand.Parameters("@fldD11").Value = d_Def
            End If
        End If
        If TypeOfVersion = "0" Then
            ' The upper bound always comes from t_dx2, whether or not t_dx1 is checked.
            sdaFirm.SelectCommand.Parameters("fldD1").Value = CDate(t_dx2.Value.ToShortDateString)
            sdaFirm.SelectCommand.Parameters("fldD11").Value = CDate(t_dx2.Value.ToShortDateString)
            ' No table name is passed here, so the rows reach tblSprFirm only through the
            ' adapter's table mapping. The loop below reads that table.
            sdaFirm.Fill(Ds_repo_seleService1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLFirm.SelectCommand.Parameters("@fldD2").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLFirm.SelectCommand.Parameters("@fldD21").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLFirm.Fill(Ds_repo_seleService1, "tblSprFirm")
        End If

        Dim k As Integer
        cmb_firm.Items.Clear()
        ' The list always starts with s, followed by the trimmed firm names in the order the query
        ' returned them. A firm's index in the list is therefore its row index plus one.
        If Ds_repo_seleService1.tblSprFirm.Count > 0 Then
            cmb_firm.Items.Add(s)
            For k = 0 To Ds_repo_seleService1.tblSprFirm.Count - 1
                cmb_firm.Items.Add(Trim(Ds_repo_seleService1.tblSprFirm(k).fldName))
            Next
            cmb_firm.Enabled = True
            ' Items.Clear above drops the old selection, so setting index 0 raises
            ' cmb_firm_SelectedValueChanged. The shop list, and through it the site list, is
            ' therefore rebuilt before init_depot runs.
            cmb_firm.SelectedIndex = 0
        Else
            ' With no firms, the whole firm, shop, site, place and people chain is emptied here,
            ' because no handler will fire to do it. The disabled state of cmb_firm is also the
            ' signal that init_depot checks.
            cmb_firm.Enabled = False
            'Shop!!!!
            cmb_shop.Items.Clear()
            cmb_shop.Enabled = False
            'Site!!!!
            cmb_site.Items.Clear()
            cmb_site.Enabled = False
            'Place!!!!
            cmb_place.Items.Clear()
            cmb_place.Enabled = False
            'People!!!!
            cmb_people.Items.Clear()
            cmb_people.Enabled = False
        End If
        ' Must stay after the firm block, since init_depot reads cmb_firm.Enabled.
        init_depot()
    End Sub
    ''' <summary>
    ''' Builds the depot list by counting, per depot name, the service records in range whose device
    ''' belongs to that depot. The query uses sAdd1 instead of sAdd and takes no firm or shop
    ''' filter, so the depot list does not follow the firm selection.
    ''' </summary>
    Private Sub init_depot()
        Ds_repo_seleService1.tblSprDepot.Clear()
        If TypeOfVersion = "0" Then
            ' The test keeps any service period that overlaps the range. A record from day 5 to
            ' day 12 against a range of day 10 to day 20 passes, since 5 <= 20 and 12 >= 10. A
            ' record ending on day 8 fails, since 8 >= 10 is false.
            sdaDepot.SelectCommand.CommandText = "SELECT tblSprDepot.fldName, COUNT(tblSprDepot.fldKodDepot) AS k FROM (tblHistoryService INNER JOIN tblDevice ON tblHistoryService.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd1 & " GROUP BY tblSprDepot.fldName"
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDepot.SelectCommand.CommandText = "SELECT tblSprDepot.fldName, COUNT(tblSprDepot.fldKodDepot) AS k FROM tblHistoryService INNER JOIN tblDevice ON tblHistoryService.fldKodDevice = tblDevice.fldKodDevice INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot WHERE (tblHistoryService.fldD1<=@fldD2) AND (tblHistoryService.fldD2>=@fldD1) " & sAdd1 & " GROUP BY tblSprDepot.fldName"

        End If

        If t_dx1.Checked Then 'Firm!!
            ' Each placeholder is compared with a column, and in version 0 the parameter carries
            ' that column's name: fldD2 takes the lower bound used in fldD2 >= ?. In version 1 the
            ' names are the other way round: @fldD1 holds the lower bound and @fldD2 the upper.
            If TypeOfVersion = "0" Then
                sdaDepot.SelectCommand.Parameters("fldD2").Value = CDate(t_dx1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDepot.SelectCommand.Parameters("@fldD1").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaDepot.SelectCommand.Parameters("fldD2").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDepot.SelectCommand.Parameters("@fldD1").Value = d_Def
            End If
        End If
        ' The depot query has a single SELECT, so one parameter per bound is enough here, unlike
        ' the two per bound used for firms, shops and sites.
        If TypeOfVersion = "0" Then
            sdaDepot.SelectCommand.Parameters("fldD1").Value = CDate(t_dx2.Value.ToShortDateString)
            sdaDepot.Fill(Ds_repo_seleService1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDepot.SelectCommand.Parameters("@fldD2").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLDepot.Fill(Ds_repo_seleService1, "tblSprDepot")
        End If

        Dim k As Integer
        cmb_depot.Items.Clear()
        If Ds_repo_seleService1.tblSprDepot.Count > 0 Then
            ' Two fixed entries, s and ss, come before the depot names, so the first depot name
            ' sits at index 2.
            cmb_depot.Items.Add(s)
            cmb_depot.Items.Add(ss)
            For k = 0 To Ds_repo_seleService1.tblSprDepot.Count - 1
                cmb_depot.Items.Add(Trim(Ds_repo_seleService1.tblSprDepot(k).fldName))
            Next
            cmb_depot.Enabled = True
            cmb_depot.SelectedIndex = 0
        Else
            ' The branch below depends on cmb_firm.Enabled as init_prog left it.
            cmb_depot.Enabled = False
            ' The service, supplier, type, device and operator lists are cleared when both the
            ' firm list and the depot list came back empty; with no depot to select, init_supp
            ' fills them for the workplaces and employees.
            If cmb_firm.Enabled = False Then
                'Service
                cmb_service.Items.Clear()
                cmb_service.Enabled = False
                'Supplier
                cmb_supplier.Items.Clear()
                cmb_supplier.Enabled = False
                'Type!!
                cmb_type.Items.Clear()
                cmb_type.Enabled = False
                'Device!!!
                cmb_device.Items.Clear()
                cmb_device.Enabled = False
                'Operator!!!
                cmb_Operator.Items.Clear()
                cmb_Operator.Enabled = False
            Else
                ' init_supp is reached only when firms were found but no depot was.
                init_supp()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the shop list for the firm now selected. It runs whenever init_prog sets the firm
    ''' selection, as well as on user changes.
    ''' </summary>
    Private Sub cmb_firm_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_firm.SelectedValueChanged
        ' Cleared before Fill for the same reason as tblSprFirm: Fill adds rows to the table
        ' instead of replacing them.
        Ds_repo_seleService1.tblSprShop.Clear()

        cmb_shop.Items.Clear()

        If t_dx1.Checked Then 'Shop!!
            If TypeOfVersion = "0" Then
                sdaShop.SelectCommand.Parameters("fldD2").Value = CDate(t_dx1.Value.ToShortDateString)
                sdaShop.SelectCommand.Parameters("fldD21").Value = CDate(t_dx1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLShop.SelectCommand.Parameters("@fldD1").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLShop.SelectCommand.Parameters("@fldD11").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaShop.SelectCommand.Parameters("fldD2").Value = d_Def
                sdaShop.SelectCommand.Parameters("fldD21").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLShop.SelectCommand.Parameters("@fldD1").Value = d_Def
                sdaSQLShop.SelectCommand.Parameters("@fldD11").Value = d_Def
            End If
        End If

        ' The four date values are set before the command text is replaced below. Changing
        ' CommandText keeps the Parameters collection, so these values still apply to the new
        ' query.
        If TypeOfVersion = "0" Then
            sdaShop.SelectCommand.Parameters("fldD1").Value = CDate(t_dx2.Value.ToShortDateString)
            sdaShop.SelectCommand.Parameters("fldD11").Value = CDate(t_dx2.Value.ToShortDateString)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.Parameters("@fldD2").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLShop.SelectCommand.Parameters("@fldD21").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
        End If

        Dim k As Integer
        Dim m As String
        ' m is compared with s below. Only a selection other than s adds a firm condition.
        m = cmb_firm.Items.Item(cmb_firm.SelectedIndex)
        If TypeOfVersion = "0" Then
            ' First branch of the query: shops reached through the place (tblSprPlace) that a
            ' serviced device is assigned to.
            sdaShop.SelectCommand.CommandText = "SELECT max(tblSprShop.fldName) as fldName, '1' as k FROM (((tblSprShop INNER JOIN tblSprPlace ON tblSprShop.fldKodShop = tblSprPlace.fldKodShop) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm) INNER JOIN tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace) INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd
        End If
        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.CommandText = "SELECT max(tblSprShop.fldName) as fldName, '1' as k FROM tblSprShop INNER JOIN tblSprPlace ON tblSprShop.fldKodShop = tblSprPlace.fldKodShop INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm INNER JOIN tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice WHERE (tblHistoryService.fldD1 <= @fldD2) AND (tblHistoryService.fldD2 >= @fldD1) " & sAdd
        End If
        ' The firm condition has to be appended before the GROUP BY added below, because it
        ' extends the WHERE clause of this branch.
        If m <> s Then
            If TypeOfVersion = "0" Then
                ' Replace doubles each apostrophe so the name stays inside the SQL literal. A firm
                ' named A'B becomes 'A''B'.
                sdaShop.SelectCommand.CommandText = sdaShop.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & Replace(m, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLShop.SelectCommand.CommandText = sdaSQLShop.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & Replace(m, "'", "''") & "') "
            End If
        End If
        If TypeOfVersion = "0" Then
            sdaShop.SelectCommand.CommandText = sdaShop.SelectCommand.CommandText & " group by tblSprShop.fldName "
            ' Second branch: shops reached through the person (tblSprPeople) a device is assigned
            ' to. The same date test and sAdd are applied to it.
            sdaShop.SelectCommand.CommandText = sdaShop.SelectCommand.CommandText & "UNION SELECT max(tblSprShop.fldName) as fldName, '1' as k FROM (((tblSprShop INNER JOIN tblSprPeople ON tblSprShop.fldKodShop = tblSprPeople.fldKodShop) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm) INNER JOIN tblDevice ON tblSprPeople.fldKodPeople = tblDevice.fldKodPeople) INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd
        End If
        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.CommandText = sdaSQLShop.SelectCommand.CommandText & " group by tblSprShop.fldName "
            ' This branch uses the second parameter pair, @fldD21 and @fldD11. They were given the
            ' same values as the first pair, so both branches test the same range.
            sdaSQLShop.SelectCommand.CommandText = sdaSQLShop.SelectCommand.CommandText & "UNION SELECT max(tblSprShop.fldName) as fldName, '1' as k FROM tblSprShop INNER JOIN tblSprPeople ON tblSprShop.fldKodShop = tblSprPeople.fldKodShop INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm INNER JOIN tblDevice ON tblSprPeople.fldKodPeople = tblDevice.fldKodPeople INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice WHERE (tblHistoryService.fldD1 <= @fldD21) AND (tblHistoryService.fldD2 >= @fldD11) " & sAdd
        End If
        ' The firm condition is repeated for the UNION's second branch. Without it, that branch
        ' would add shops of every firm.
        If m <> s Then
            If TypeOfVersion = "0" Then
                sdaShop.SelectCommand.CommandText = sdaShop.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & Replace(m, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLShop.SelectCommand.CommandText = sdaSQLShop.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & Replace(m, "'", "''") & "') "
            End If
        End If
        If TypeOfVersion = "0" Then
            sdaShop.SelectCommand.CommandText = sdaShop.SelectCommand.CommandText & " group by tblSprShop.fldName "
            ' UNION drops duplicate rows, and k is the same constant in both branches. A shop
            ' reached both through a place and through a person therefore appears only once.
            sdaShop.Fill(Ds_repo_seleService1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.CommandText = sdaSQLShop.SelectCommand.CommandText & " group by tblSprShop.fldName "
            sdaSQLShop.Fill(Ds_repo_seleService1, "tblSprShop")
        End If
        If Ds_repo_seleService1.tblSprShop.Count > 0 Then
            cmb_shop.Items.Add(s)
            For k = 0 To Ds_repo_seleService1.tblSprShop.Count - 1
                cmb_shop.Items.Add(Trim(Ds_repo_seleService1.tblSprShop(k).fldName))
            Next
            ' Setting index 0 after filling raises cmb_shop_SelectedValueChanged, which rebuilds
            ' the site list for this shop.
            cmb_shop.SelectedIndex = 0
            cmb_shop.Enabled = True
        Else
            ' With no shops, nothing will fire the shop handler, so the site, place and people
            ' lists are emptied here directly.
            cmb_shop.Enabled = False
            'Site!!!!
            cmb_site.Items.Clear()
            cmb_site.Enabled = False
            'Place!!!!
            cmb_place.Items.Clear()
            cmb_place.Enabled = False
            'People!!!!
            cmb_people.Items.Clear()
            cmb_people.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the site list from the current firm and shop selections. It follows the same
    ''' two-branch, place-or-person pattern as the shop query.
    ''' </summary>
    Private Sub cmb_shop_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_shop.SelectedValueChanged
        Ds_repo_seleService1.tblSite.Clear()

        cmb_site.Items.Clear()

        If t_dx1.Checked Then 'Site!!
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.Parameters("fldD2").Value = CDate(t_dx1.Value.ToShortDateString)
                sdaSite.SelectCommand.Parameters("fldD21").Value = CDate(t_dx1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.Parameters("@fldD1").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLSite.SelectCommand.Parameters("@fldD11").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.Parameters("fldD2").Value = d_Def
                sdaSite.SelectCommand.Parameters("fldD21").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.Parameters("@fldD1").Value = d_Def
                sdaSQLSite.SelectCommand.Parameters("@fldD11").Value = d_Def
            End If
        End If
        If TypeOfVersion = "0" Then
            sdaSite.SelectCommand.Parameters("fldD1").Value = CDate(t_dx2.Value.ToShortDateString)
            sdaSite.SelectCommand.Parameters("fldD11").Value = CDate(t_dx2.Value.ToShortDateString)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.Parameters("@fldD2").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLSite.SelectCommand.Parameters("@fldD21").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
        End If

        Dim k As Integer
        Dim m As String
        Dim mm As String
        ' Both selections are read when the handler runs. The site list therefore follows
        ' whichever firm and shop are chosen at that moment.
        m = cmb_firm.Items.Item(cmb_firm.SelectedIndex)
        mm = cmb_shop.Items.Item(cmb_shop.SelectedIndex)
        If TypeOfVersion = "0" Then
            sdaSite.SelectCommand.CommandText = "SELECT max(tblSite.fldNameSite) as fldNameSite, '1' as k FROM ((((tblSite INNER JOIN tblSprPlace ON tblSite.fldKodSite=tblSprPlace.fldKodSite) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop=tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm) INNER JOIN tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace) INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd

        End If
        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.CommandText = "SELECT max(tblSite.fldNameSite) as fldNameSite, '1' as k FROM tblSite INNER JOIN tblSprPlace ON tblSite.fldKodSite=tblSprPlace.fldKodSite INNER JOIN tblSprShop ON tblSprPlace.fldKodShop=tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm INNER JOIN tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice WHERE (tblHistoryService.fldD1 <= @fldD2) AND (tblHistoryService.fldD2 >= @fldD1) " & sAdd
        End If
        If m <> s Then
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & Replace(m, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & Replace(m, "'", "''") & "') "
            End If
        End If
        ' Each filter is added independently. With firm s and a named shop, only the shop
        ' condition is appended, so sites of that shop name are listed across all firms.
        If mm <> s Then
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & Replace(mm, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & Replace(mm, "'", "''") & "') "
            End If
        End If

        If TypeOfVersion = "0" Then
            sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText & " GROUP BY tblSite.fldNameSite"
            ' Second branch for sites reached through a person (tblSprPeople). The firm and shop
            ' conditions are repeated for it below, as for shops.
            sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText & " UNION SELECT max(tblSite.fldNameSite) as fldNameSite, '1' as k FROM ((((tblSite INNER JOIN tblSprPeople ON tblSite.fldKodSite=tblSprPeople.fldKodSite) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop=tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm) INNER JOIN tblDevice ON tblSprPeople.fldKodPeople = tblDevice.fldKodPeople) INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd

        End If
        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText & " GROUP BY tblSite.fldNameSite"
            ' As in the shop query, the second branch reads the second parameter pair, which holds
            ' the same bounds as the first.
            sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText & " UNION SELECT max(tblSite.fldNameSite) as fldNameSite, '1' as k FROM tblSite INNER JOIN tblSprPeople ON tblSite.fldKodSite=tblSprPeople.fldKodSite INNER JOIN tblSprShop ON tblSprPeople.fldKodShop=tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm INNER JOIN tblDevice ON tblSprPeople.fldKodPeople = tblDevice.fldKodPeople INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice WHERE (tblHistoryService.fldD1 <= @fldD21) AND (tblHistoryService.fldD2 >= @fldD11) " & sAdd

        End If
        If m <> s Then
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & Replace(m, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & Replace(m, "'", "''") & "') "
            End If
        End If
        If mm <> s Then
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & Replace(mm, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & Replace(mm, "'", "''") & "') "
            End If
        End If
        If TypeOfVersion = "0" Then
            sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText & " GROUP BY tblSite.fldNameSite"
            ' Sites are grouped by name only, so two sites with the same name in different shops
            ' appear as one entry.
            sdaSite.Fill(Ds_repo_seleService1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText & " GROUP BY tblSite.fldNameSite"
            sdaSQLSite.Fill(Ds_repo_seleService1, "tblSite")
        End If
        ' The list again starts with s, then the trimmed site names, and index 0 is selected.
        If Ds_repo_seleService1.tblSite.Count > 0 Then
            cmb_site.Items.Add(s)
            For k = 0 To Ds_repo_seleService1.tblSite.Count - 1
                cmb_site.Items.Add(Trim(Ds_repo_seleService1.tblSite(k).fldNameSite))
            Next
            cmb_site.SelectedIndex = 0
            cmb_site.Enabled = True
        Else
            ' With no sites, the place and people lists are cleared and disabled as well.
            cmb_site.Enabled = False
            'Place!!
            cmb_place.Items.Clear()
            cmb_place.Enabled = False
            'People!!!!
            cmb_people.Items.Clear()
            cmb_people.Enabled = False
        End If
    End Sub
End Class
