' When the site selection changes, the place and people combos are rebuilt from service history.
' The history is filtered by a date window and by the firm, shop and site picked, with one branch
' per TypeOfVersion ("0" or "1"), each using its own data adapters. Each list shows names grouped
' from the query, preceded by the entries s and ss. Selection changes on the place, people and
' depot combos call init_supp. The This_Site and This_Depot flags let the place and people
' handlers skip one call raised by a programmatic selection.
Partial Public Class repo_SeleService
    Inherits parent

    ''' <summary>
    ''' Rebuilds places first, then people, with the same dates and filters. Each table and combo is
    ''' cleared first, so a new query never adds to rows from the previous site.
    ''' </summary>
    Private Sub cmb_site_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_site.SelectedValueChanged
        ' Stays True while cmb_place is refilled, so the place handler can tell that its next
        ' change comes from this code and not from the user.
        This_Site = True
        Ds_repo_seleService1.tblSprPlace.Clear()
        cmb_place.Items.Clear()
        ' An unchecked t_dx1 drops the user's start date, and d_Def becomes the lower bound of the
        ' window instead.
        If t_dx1.Checked = True Then
            ' Version "0" puts the start date into the parameter named fldD2 and the end date into
            ' fldD1, the reverse of the named version "1" parameters. Its ? markers carry no
            ' names.
            If TypeOfVersion = "0" Then sdaPlace.SelectCommand.Parameters("fldD2").Value = CDate(t_dx1.Value.ToShortDateString)
            If TypeOfVersion = "1" Then sdaSQLPlace.SelectCommand.Parameters("@fldD1").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
        Else
            If TypeOfVersion = "0" Then sdaPlace.SelectCommand.Parameters("fldD2").Value = d_Def
            If TypeOfVersion = "1" Then sdaSQLPlace.SelectCommand.Parameters("@fldD1").Value = d_Def
        End If
        ' CDate of ToShortDateString keeps only the calendar date, so any time of day on the
        ' pickers is dropped before comparing.
        If TypeOfVersion = "0" Then sdaPlace.SelectCommand.Parameters("fldD1").Value = CDate(t_dx2.Value.ToShortDateString)
        ' With a window of 1 Mar to 31 Mar, a record from 20 Feb to 5 Mar counts, because 20 Feb
        ' <= 31 Mar and 5 Mar >= 1 Mar. A record from 1 Apr to 3 Apr does not count.
        If TypeOfVersion = "1" Then sdaSQLPlace.SelectCommand.Parameters("@fldD2").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
        Dim i As Integer
        ' Indexing Items by SelectedIndex needs a selection in the firm, shop and site combos. An
        ' index of -1 would fail here.
        Dim sFirm As String = cmb_firm.Items(cmb_firm.SelectedIndex)
        Dim sShop As String = cmb_shop.Items(cmb_shop.SelectedIndex)
        Dim sSite As String = cmb_site.Items(cmb_site.SelectedIndex)
        ' sAdd comes straight after the date test, so the AND filters below are appended after it.
        ' Version "0" nests each join in parentheses, while version "1" chains them flat.
        If TypeOfVersion = "0" Then sdaPlace.SelectCommand.CommandText = "SELECT tblSprPlace.fldName, COUNT(tblSprPlace.fldKodPlace) AS k FROM ((((tblDevice INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd
        ' On the server, a service record counts if it starts on or before @fldD2 and ends on
        ' or after @fldD1.
        If TypeOfVersion = "1" Then sdaSQLPlace.SelectCommand.CommandText = "SELECT tblSprPlace.fldName, COUNT(tblSprPlace.fldKodPlace) AS k FROM tblDevice INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite WHERE (tblHistoryService.fldD1 <= @fldD2) AND (tblHistoryService.fldD2 >= @fldD1) " & sAdd
        ' Choosing the s entry adds no firm filter. Otherwise the name becomes a quoted literal
        ' with each ' doubled, so A'B is sent as 'A''B'.
        If sFirm <> s Then
            If TypeOfVersion = "0" Then sdaPlace.SelectCommand.CommandText &= " AND (tblSprFirm.fldName = '" & Replace(sFirm, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLPlace.SelectCommand.CommandText &= " AND (tblSprFirm.fldName = '" & Replace(sFirm, "'", "''") & "') "
        End If
        If sShop <> s Then
            If TypeOfVersion = "0" Then sdaPlace.SelectCommand.CommandText &= " AND (tblSprShop.fldName = '" & Replace(sShop, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLPlace.SelectCommand.CommandText &= " AND (tblSprShop.fldName = '" & Replace(sShop, "'", "''") & "') "
        End If
        If sSite <> s Then
            If TypeOfVersion = "0" Then sdaPlace.SelectCommand.CommandText &= " AND (tblSite.fldNameSite = '" & Replace(sSite, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLPlace.SelectCommand.CommandText &= " AND (tblSite.fldNameSite = '" & Replace(sSite, "'", "''") & "') "
        End If
        ' GROUP BY name collapses every matching record into one row per place name, with k as the
        ' record count. Two places with the same name therefore appear once.
        If TypeOfVersion = "0" Then
            sdaPlace.SelectCommand.CommandText &= " GROUP BY tblSprPlace.fldName"
            sdaPlace.Fill(Ds_repo_seleService1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLPlace.SelectCommand.CommandText &= " GROUP BY tblSprPlace.fldName"
            sdaSQLPlace.Fill(Ds_repo_seleService1, "tblSprPlace")
        End If
        ' With two place rows, the combo holds four items: s, ss, then the two trimmed names.
        If Ds_repo_seleService1.tblSprPlace.Count > 0 Then
            cmb_place.Items.Add(s)
            cmb_place.Items.Add(ss)
            For i = 0 To Ds_repo_seleService1.tblSprPlace.Count - 1
                cmb_place.Items.Add(Trim(Ds_repo_seleService1.tblSprPlace(i).fldName))
            Next
            ' This selection raises cmb_place's SelectedValueChanged while This_Site is True. The
            ' handler clears the flag and returns without calling init_supp.
            cmb_place.SelectedIndex = 0
            cmb_place.Enabled = True
        Else
            ' With no matching places, the combo stays empty and disabled. This_Site is then never
            ' consumed by the place handler.
            cmb_place.Enabled = False
        End If
        ' The people list repeats the place steps. It joins through the device's people code,
        ' filters on the people record's firm, shop and site, and groups by fldFio.
        Ds_repo_seleService1.tblSprPeople.Clear()
        cmb_people.Items.Clear()
        If t_dx1.Checked = True Then
            If TypeOfVersion = "0" Then sdaPeople.SelectCommand.Parameters("fldD2").Value = CDate(t_dx1.Value.ToShortDateString)
            If TypeOfVersion = "1" Then sdaSQLPeople.SelectCommand.Parameters("@fldD1").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
        Else
            If TypeOfVersion = "0" Then sdaPeople.SelectCommand.Parameters("fldD2").Value = d_Def
            If TypeOfVersion = "1" Then sdaSQLPeople.SelectCommand.Parameters("@fldD1").Value = d_Def
        End If
        If TypeOfVersion = "0" Then sdaPeople.SelectCommand.Parameters("fldD1").Value = CDate(t_dx2.Value.ToShortDateString)
        If TypeOfVersion = "1" Then sdaSQLPeople.SelectCommand.Parameters("@fldD2").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
        sFirm = cmb_firm.Items(cmb_firm.SelectedIndex)
        sShop = cmb_shop.Items(cmb_shop.SelectedIndex)
        sSite = cmb_site.Items(cmb_site.SelectedIndex)
        If TypeOfVersion = "0" Then sdaPeople.SelectCommand.CommandText = "SELECT tblSprPeople.fldFio, COUNT(tblSprPeople.fldKodPeople) AS k FROM ((((tblDevice INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd
        If TypeOfVersion = "1" Then sdaSQLPeople.SelectCommand.CommandText = "SELECT tblSprPeople.fldFio, COUNT(tblSprPeople.fldKodPeople) AS k FROM tblDevice INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite WHERE (tblHistoryService.fldD1 <= @fldD2) AND (tblHistoryService.fldD2 >= @fldD1) " & sAdd
        If sFirm <> s Then
            If TypeOfVersion = "0" Then sdaPeople.SelectCommand.CommandText &= " AND (tblSprFirm.fldName = '" & Replace(sFirm, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLPeople.SelectCommand.CommandText &= " AND (tblSprFirm.fldName = '" & Replace(sFirm, "'", "''") & "') "
        End If
        If sShop <> s Then
            If TypeOfVersion = "0" Then sdaPeople.SelectCommand.CommandText &= " AND (tblSprShop.fldName = '" & Replace(sShop, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLPeople.SelectCommand.CommandText &= " AND (tblSprShop.fldName = '" & Replace(sShop, "'", "''") & "') "
        End If
        If sSite <> s Then
            If TypeOfVersion = "0" Then sdaPeople.SelectCommand.CommandText &= " AND (tblSite.fldNameSite = '" & Replace(sSite, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLPeople.SelectCommand.CommandText &= " AND (tblSite.fldNameSite = '" & Replace(sSite, "'", "''") & "') "
        End If
        If TypeOfVersion = "0" Then
            sdaPeople.SelectCommand.CommandText &= " GROUP BY tblSprPeople.fldFio"
            sdaPeople.Fill(Ds_repo_seleService1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLPeople.SelectCommand.CommandText &= " GROUP BY tblSprPeople.fldFio"
            sdaSQLPeople.Fill(Ds_repo_seleService1, "tblSprPeople")
        End If
        If Ds_repo_seleService1.tblSprPeople.Count > 0 Then
            cmb_people.Items.Add(s)
            cmb_people.Items.Add(ss)
            For i = 0 To Ds_repo_seleService1.tblSprPeople.Count - 1
                cmb_people.Items.Add(Trim(Ds_repo_seleService1.tblSprPeople(i).fldFio))
            Next
            ' This raises cmb_people's handler, which checks This_Depot, not This_Site. So
            ' init_supp runs here unless This_Depot is set.
            cmb_people.SelectedIndex = 0
            cmb_people.Enabled = True
        Else
            cmb_people.Enabled = False
        End If
        ' Resets the flag in case the place handler never consumed it, for example when the place
        ' list came back empty.
        This_Site = False
    End Sub

    Private Sub cmb_place_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_place.SelectedValueChanged
        ' Uses the flag once: it is cleared here, so only the first change after a site rebuild is
        ' skipped.
        If This_Site = True Then
            This_Site = False
            Exit Sub
        End If
        init_supp()
    End Sub

    Private Sub cmb_people_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_people.SelectedValueChanged
        ' This_Depot is never set in this method, so here the skip depends on state kept elsewhere
        ' in the class.
        If This_Depot = True Then
            This_Depot = False
            Exit Sub
        End If
        init_supp()
    End Sub


    ''' <summary>
    ''' Has no guard flag, so every depot change, including programmatic ones, reaches init_supp.
    ''' </summary>
    Private Sub cmb_depot_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_depot.SelectedValueChanged
        init_supp()
    End Sub

End Class
