' Rebuilds the list of device types offered after a supplier is picked, by querying service
' history for the chosen period and the other filters set on the form. The handler sets the date
' parameters, builds one SQL text of three UNION branches (devices reached through a place,
' through a person and through a depot), fills the tblSprType table of Ds_repo_seleService1, and
' copies the names into cmb_type. TypeOfVersion picks the backend: "0" drives sdaType with ?
' placeholders and parenthesised joins, while "1" drives sdaSQLType with named @ parameters. When
' nothing is found, the type, device, operator and service lists are emptied and disabled.
Partial Public Class repo_SeleService
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' Besides the supplier, this reads the current firm, shop, site, place, person, depot and date
    ''' controls, so the type list reflects all of them as they stand when the supplier changes.
    ''' </summary>
    Private Sub cmb_supplier_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_supplier.SelectedValueChanged
        Dim i As Integer
        Dim sFirm, sShop, sSite, sPlace, sPeople, sDepot, sSupplier As String

        ' Both the table and the combo are emptied first. A fill that returns nothing therefore
        ' leaves a count of zero and falls to the disabling branch at the end. A TypeOfVersion
        ' other than "0" or "1" builds and fills nothing, so it ends the same way.
        Ds_repo_seleService1.tblSprType.Clear()
        cmb_type.Items.Clear()
        ' The dates form an overlap test: a service record matches when it starts on or before the
        ' end date from t_dx2 and ends on or after the start date from t_dx1. Example: with t_dx1
        ' on day 10 and t_dx2 on day 20, a record from day 5 to day 12 matches (5 <= 20 and 12 >=
        ' 10), while one ending on day 8 does not. With t_dx1 unchecked, d_Def is used as the
        ' lower bound instead.
        If t_dx1.Checked = True Then
            ' The ? placeholders of the "0" backend are filled by position, so which value lands
            ' in each ? depends on the order of sdaType's parameter collection, not on these
            ' names.
            If TypeOfVersion = "0" Then
                ' ToShortDateString followed by CDate drops the time of day, so a picker value at
                ' 14:30 becomes midnight of the same day; the round trip parses the string with
                ' the same current culture that formatted it.
                sdaType.SelectCommand.Parameters("fldD2").Value = CDate(t_dx1.Value.ToShortDateString)
                sdaType.SelectCommand.Parameters("fldD21").Value = CDate(t_dx1.Value.ToShortDateString)
                sdaType.SelectCommand.Parameters("fldD22").Value = CDate(t_dx1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                ' Each UNION branch has its own pair of named parameters: @fldD1/@fldD2 for the
                ' place branch, @fldD11/@fldD21 for the people branch and @fldD12/@fldD22 for the
                ' depot branch. All three pairs must receive the same dates.
                sdaSQLType.SelectCommand.Parameters("@fldD1").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLType.SelectCommand.Parameters("@fldD11").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLType.SelectCommand.Parameters("@fldD12").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaType.SelectCommand.Parameters("fldD2").Value = d_Def
                sdaType.SelectCommand.Parameters("fldD21").Value = d_Def
                sdaType.SelectCommand.Parameters("fldD22").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLType.SelectCommand.Parameters("@fldD1").Value = d_Def
                sdaSQLType.SelectCommand.Parameters("@fldD11").Value = d_Def
                sdaSQLType.SelectCommand.Parameters("@fldD12").Value = d_Def
            End If
        End If
        ' The upper bound always comes from t_dx2, whether or not t_dx1 is checked.
        If TypeOfVersion = "0" Then
            sdaType.SelectCommand.Parameters("fldD1").Value = CDate(t_dx2.Value.ToShortDateString)
            sdaType.SelectCommand.Parameters("fldD11").Value = CDate(t_dx2.Value.ToShortDateString)
            sdaType.SelectCommand.Parameters("fldD12").Value = CDate(t_dx2.Value.ToShortDateString)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLType.SelectCommand.Parameters("@fldD2").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLType.SelectCommand.Parameters("@fldD21").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLType.SelectCommand.Parameters("@fldD22").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
        End If
        ' An unselected firm, shop, site, place, person or depot falls back to ss; each filter
        ' below is appended only when its value differs from s.
        sFirm = ss
        If cmb_firm.SelectedIndex >= 0 Then
            sFirm = cmb_firm.Items(cmb_firm.SelectedIndex)
        End If
        sShop = ss
        If cmb_shop.SelectedIndex >= 0 Then
            sShop = cmb_shop.Items(cmb_shop.SelectedIndex)
        End If
        sSite = ss
        If cmb_site.SelectedIndex >= 0 Then
            sSite = cmb_site.Items(cmb_site.SelectedIndex)
        End If
        If cmb_place.SelectedIndex >= 0 Then
            sPlace = cmb_place.Items(cmb_place.SelectedIndex)
        Else
            sPlace = ss
        End If
        If cmb_people.SelectedIndex >= 0 Then
            sPeople = cmb_people.Items(cmb_people.SelectedIndex)
        Else
            sPeople = ss
        End If
        If cmb_depot.SelectedIndex >= 0 Then
            sDepot = cmb_depot.Items(cmb_depot.SelectedIndex)
        Else
            sDepot = ss
        End If
        ' The supplier is the one filter applied in all three branches.
        sSupplier = cmb_supplier.Items(cmb_supplier.SelectedIndex)
        If TypeOfVersion = "0" Then
            ' First branch: devices tied to a place, with firm, shop and site taken from that
            ' place. Grouping by type name makes max(fldNameType) return each name once, beside
            ' the constant k.
            sdaType.SelectCommand.CommandText = "SELECT '1' AS k, max(tblSprType.fldNameType) as fldNameType " &
                    "FROM ((((((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) " &
                    "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) " &
                    "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) " &
                    "INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) " &
                    "INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) " &
                    "INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) " &
                    "INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " &
                    "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd
        End If
        If TypeOfVersion = "1" Then
            sdaSQLType.SelectCommand.CommandText = "SELECT '1' AS k, max(tblSprType.fldNameType) as fldNameType " &
                    "FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier " &
                    "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType " &
                    "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " &
                    "INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace " &
                    "INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm " &
                    "INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop " &
                    "INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " &
                    "WHERE (tblHistoryService.fldD1 <= @fldD2) AND (tblHistoryService.fldD2 >= @fldD1) " & sAdd
        End If
        ' Each branch's filter clauses are appended after its WHERE text and sAdd but before its
        ' GROUP BY, so this order of appends must be kept; an AND placed after a GROUP BY would
        ' not be valid SQL.
        If sPlace <> s Then
            ' Doubling each apostrophe keeps the name inside the quoted literal, e.g. Lab 'A'
            ' becomes 'Lab ''A'''. The place filter narrows only this first branch.
            If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " AND (tblSprPlace.fldName = '" & Replace(sPlace, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " AND (tblSprPlace.fldName = '" & Replace(sPlace, "'", "''") & "') "
        End If
        If sFirm <> s Then
            If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " AND (tblSprFirm.fldName = '" & Replace(sFirm, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " AND (tblSprFirm.fldName = '" & Replace(sFirm, "'", "''") & "') "
        End If
        If sShop <> s Then
            If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " AND (tblSprShop.fldName = '" & Replace(sShop, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " AND (tblSprShop.fldName = '" & Replace(sShop, "'", "''") & "') "
        End If
        If sSite <> s Then
            If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " AND (tblSite.fldNameSite = '" & Replace(sSite, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " AND (tblSite.fldNameSite = '" & Replace(sSite, "'", "''") & "') "
        End If
        If sSupplier <> s Then
            If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " AND (tblSprSupplier.fldName = '" & Replace(sSupplier, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " AND (tblSprSupplier.fldName = '" & Replace(sSupplier, "'", "''") & "') "
        End If
        ' GROUP BY closes the first branch before UNION starts the next. Because UNION has no ALL,
        ' a type name returned by more than one branch appears only once.
        If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " GROUP BY tblSprType.fldNameType"
        If TypeOfVersion = "0" Then
            ' Second branch: devices assigned to a person, with firm, shop and site taken from
            ' that person rather than from a place.
            sdaType.SelectCommand.CommandText += " UNION SELECT '1' AS k, max(tblSprType.fldNameType) as fldNameType " &
                    "FROM ((((((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) " &
                    "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) " &
                    "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) " &
                    "INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) " &
                    "INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) " &
                    "INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) " &
                    "INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite " &
                    "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd
        End If
        If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " GROUP BY tblSprType.fldNameType"
        If TypeOfVersion = "1" Then
            sdaSQLType.SelectCommand.CommandText += " UNION SELECT '1' AS k, max(tblSprType.fldNameType) as fldNameType " &
                    "FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier " &
                    "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType " &
                    "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " &
                    "INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople " &
                    "INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm " &
                    "INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop " &
                    "INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite " &
                    "WHERE (tblHistoryService.fldD1 <= @fldD21) AND (tblHistoryService.fldD2 >= @fldD11) " & sAdd
        End If
        ' The person filter narrows only this second branch; the place and depot branches ignore
        ' it.
        If sPeople <> s Then
            If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " AND (tblSprPeople.fldFio = '" & Replace(sPeople, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " AND (tblSprPeople.fldFio = '" & Replace(sPeople, "'", "''") & "') "
        End If
        If sFirm <> s Then
            If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " AND (tblSprFirm.fldName = '" & Replace(sFirm, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " AND (tblSprFirm.fldName = '" & Replace(sFirm, "'", "''") & "') "
        End If
        If sShop <> s Then
            If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " AND (tblSprShop.fldName = '" & Replace(sShop, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " AND (tblSprShop.fldName = '" & Replace(sShop, "'", "''") & "') "
        End If
        If sSite <> s Then
            If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " AND (tblSite.fldNameSite = '" & Replace(sSite, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " AND (tblSite.fldNameSite = '" & Replace(sSite, "'", "''") & "') "
        End If
        If sSupplier <> s Then
            If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " AND (tblSprSupplier.fldName = '" & Replace(sSupplier, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " AND (tblSprSupplier.fldName = '" & Replace(sSupplier, "'", "''") & "') "
        End If
        If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " GROUP BY tblSprType.fldNameType"
        If TypeOfVersion = "0" Then
            ' Third branch: devices held in a depot. It has no firm, shop or site joins, so those
            ' selections do not narrow it, and it appends sAdd1 instead of sAdd.
            sdaType.SelectCommand.CommandText += " UNION SELECT '1' AS k, max(tblSprType.fldNameType) as fldNameType " &
                    "FROM (((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) " &
                    "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) " &
                    "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) " &
                    "INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot " &
                    "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd1
        End If
        If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " GROUP BY tblSprType.fldNameType"
        If TypeOfVersion = "1" Then
            sdaSQLType.SelectCommand.CommandText += " UNION SELECT '1' AS k, max(tblSprType.fldNameType) as fldNameType " &
                    "FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier " &
                    "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType " &
                    "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " &
                    "INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot " &
                    "WHERE (tblHistoryService.fldD1 <= @fldD22) AND (tblHistoryService.fldD2 >= @fldD12) " & sAdd1
        End If
        ' The depot filter narrows only this third branch.
        If sDepot <> s Then
            If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " AND (tblSprDepot.fldName = '" & Replace(sDepot, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " AND (tblSprDepot.fldName = '" & Replace(sDepot, "'", "''") & "') "
        End If
        If sSupplier <> s Then
            If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " AND (tblSprSupplier.fldName = '" & Replace(sSupplier, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " AND (tblSprSupplier.fldName = '" & Replace(sSupplier, "'", "''") & "') "
        End If
        If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText += " GROUP BY tblSprType.fldNameType"
        ' This fill names no table, so the DataSet table that receives the rows rests on sdaType's
        ' table mappings; the "1" fill below names tblSprType directly.
        If TypeOfVersion = "0" Then sdaType.Fill(Ds_repo_seleService1)
        If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText += " GROUP BY tblSprType.fldNameType"
        If TypeOfVersion = "1" Then sdaSQLType.Fill(Ds_repo_seleService1, "tblSprType")

        ' The list starts with s, followed by the trimmed type names in the order the query
        ' returned them.
        If Ds_repo_seleService1.tblSprType.Count > 0 Then
            cmb_type.Items.Add(s)
            For i = 0 To Ds_repo_seleService1.tblSprType.Count - 1
                cmb_type.Items.Add(Trim(Ds_repo_seleService1.tblSprType(i).fldNameType))
            Next i
            ' Index 0 selects the leading s entry rather than any type.
            cmb_type.SelectedIndex = 0
            cmb_type.Enabled = True
        Else
            ' With no types, the device, operator and service lists are also cleared and disabled,
            ' so entries left from an earlier supplier cannot stay selectable.
            cmb_type.Enabled = False

            cmb_device.Items.Clear()
            cmb_device.Enabled = False

            cmb_Operator.Items.Clear()
            cmb_Operator.Enabled = False

            cmb_service.Items.Clear()
            cmb_service.Enabled = False
        End If

    End Sub

End Class
