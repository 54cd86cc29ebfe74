' Refills the supplier drop-down with the names of suppliers whose devices have service history in
' the chosen date range and match the current firm, shop, site, place, person and depot
' selections. TypeOfVersion picks one of two adapters: sdaSupp, with positional ? placeholders,
' for "0" and sdaSQLSupp, with named @ parameters, for "1". The method binds the date parameters,
' rebuilds the adapter's SELECT text as three grouped queries joined by UNION, fills
' Ds_repo_seleService1 and copies the names into cmb_supplier. When nothing is found, the supplier
' list and the lists after it are emptied and disabled.
Imports System.Data.OleDb
Partial Public Class repo_SeleService
    Inherits Computers_Keeper.parent
#Region "Inicialization of the supplier"
    ''' <summary>
    ''' Reads the selections of the firm, shop, site, place, people and depot combos, plus sAdd,
    ''' sAdd1, s, ss and d_Def, none of which are set here. If TypeOfVersion is neither "0" nor "1",
    ''' no query runs, the just-cleared table stays empty, and the final branch disables the
    ''' supplier list.
    ''' </summary>
    Private Sub init_supp()
        Dim Ind1 As Integer
        ' Fill appends to an existing table, so clearing first keeps rows from a previous call out
        ' of the count and the list built at the end.
        Ds_repo_seleService1.tblSprSupplier.Clear()
        cmb_supplier.Items.Clear()
        ' With the start picker unchecked, d_Def supplies the lower bound for all three branches
        ' instead of the picker.
        If t_dx1.Checked = True Then
            If TypeOfVersion = "0" Then
                ' Formatting to a short date and parsing back with CDate drops the time of day, so
                ' a picker showing 15:30 on some day becomes midnight of that day. OleDb fills ?
                ' placeholders by the parameters' position in the collection, not by these names,
                ' so the start date lands in fldD2, fldD21 and fldD22 while the end date below
                ' goes into fldD1, fldD11 and fldD12.
                sdaSupp.SelectCommand.Parameters("fldD2").Value = CDate(t_dx1.Value.ToShortDateString)
                sdaSupp.SelectCommand.Parameters("fldD21").Value = CDate(t_dx1.Value.ToShortDateString)
                sdaSupp.SelectCommand.Parameters("fldD22").Value = CDate(t_dx1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                ' For SQL Server the names are matched: @fldD1, @fldD11 and @fldD12 are the lower
                ' bounds each branch compares with tblHistoryService.fldD2.
                sdaSQLSupp.SelectCommand.Parameters("@fldD1").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLSupp.SelectCommand.Parameters("@fldD11").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLSupp.SelectCommand.Parameters("@fldD12").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaSupp.SelectCommand.Parameters("fldD2").Value = d_Def
                sdaSupp.SelectCommand.Parameters("fldD21").Value = d_Def
                sdaSupp.SelectCommand.Parameters("fldD22").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSupp.SelectCommand.Parameters("@fldD1").Value = d_Def
                sdaSQLSupp.SelectCommand.Parameters("@fldD11").Value = d_Def
                sdaSQLSupp.SelectCommand.Parameters("@fldD12").Value = d_Def
            End If
        End If
        ' The end date always comes from t_dx2, whether or not the start picker is checked.
        If TypeOfVersion = "0" Then
            sdaSupp.SelectCommand.Parameters("fldD1").Value = CDate(t_dx2.Value.ToShortDateString)
            sdaSupp.SelectCommand.Parameters("fldD11").Value = CDate(t_dx2.Value.ToShortDateString)
            sdaSupp.SelectCommand.Parameters("fldD12").Value = CDate(t_dx2.Value.ToShortDateString)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSupp.SelectCommand.Parameters("@fldD2").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLSupp.SelectCommand.Parameters("@fldD21").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLSupp.SelectCommand.Parameters("@fldD22").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
        End If
        Dim s1, s2, s3, s4, s5, s6 As String
        ' Each filter value is the combo's selected text, or ss when nothing is selected. A value
        ' equal to s, the entry this method later puts first in cmb_supplier, adds no condition
        ' for that field.
        If Me.cmb_firm.SelectedIndex >= 0 Then s1 = Me.cmb_firm.Items(Me.cmb_firm.SelectedIndex) Else s1 = ss
        If Me.cmb_shop.SelectedIndex >= 0 Then s2 = Me.cmb_shop.Items(Me.cmb_shop.SelectedIndex) Else s2 = ss
        If Me.cmb_site.SelectedIndex >= 0 Then s3 = Me.cmb_site.Items(Me.cmb_site.SelectedIndex) Else s3 = ss
        If Me.cmb_place.SelectedIndex >= 0 Then s4 = Me.cmb_place.Items(Me.cmb_place.SelectedIndex) Else s4 = ss
        If Me.cmb_people.SelectedIndex >= 0 Then s5 = Me.cmb_people.Items(Me.cmb_people.SelectedIndex) Else s5 = ss
        If Me.cmb_depot.SelectedIndex >= 0 Then s6 = Me.cmb_depot.Items(Me.cmb_depot.SelectedIndex) Else s6 = ss

        ' The first branch reaches suppliers through devices tied to a place, and reaches firm,
        ' shop and site through that place. Grouping by fldName makes max(fldName) the name
        ' itself, and the constant k gives every branch the same two columns, which the UNION
        ' needs.
        If TypeOfVersion = "0" Then
            sdaSupp.SelectCommand.CommandText = "SELECT '1' AS k, max(tblSprSupplier.fldName) as fldName FROM (((((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " + sAdd
        End If
        If TypeOfVersion = "1" Then
            ' On SQL Server, a service record counts if its span, from fldD1 to fldD2, overlaps
            ' the chosen range.
            sdaSQLSupp.SelectCommand.CommandText = "SELECT '1' AS k, max(tblSprSupplier.fldName) as fldName FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite WHERE (tblHistoryService.fldD1 <= @fldD2) AND (tblHistoryService.fldD2 >= @fldD1) " + sAdd
        End If
        ' Conditions must be appended after sAdd and before this branch's GROUP BY, or they would
        ' attach to the wrong SELECT. Single quotes are doubled, so a name with an apostrophe
        ' stays one string literal.
        If s4 <> s Then
            If TypeOfVersion = "0" Then
                sdaSupp.SelectCommand.CommandText = sdaSupp.SelectCommand.CommandText + " AND (tblSprPlace.fldName = '" & Replace(s4, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSupp.SelectCommand.CommandText = sdaSQLSupp.SelectCommand.CommandText + " AND (tblSprPlace.fldName = '" & Replace(s4, "'", "''") & "') "
            End If
        End If
        ' Firm, shop and site are applied again in the second branch, because each SELECT of the
        ' UNION has its own WHERE clause.
        If s1 <> s Then
            If TypeOfVersion = "0" Then
                sdaSupp.SelectCommand.CommandText = sdaSupp.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" & Replace(s1, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSupp.SelectCommand.CommandText = sdaSQLSupp.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" & Replace(s1, "'", "''") & "') "
            End If
        End If
        If s2 <> s Then
            If TypeOfVersion = "0" Then
                sdaSupp.SelectCommand.CommandText = sdaSupp.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" & Replace(s2, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSupp.SelectCommand.CommandText = sdaSQLSupp.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" & Replace(s2, "'", "''") & "') "
            End If
        End If
        If s3 <> s Then
            If TypeOfVersion = "0" Then
                sdaSupp.SelectCommand.CommandText = sdaSupp.SelectCommand.CommandText + " AND (tblSite.fldNameSite = '" & Replace(s3, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSupp.SelectCommand.CommandText = sdaSQLSupp.SelectCommand.CommandText + " AND (tblSite.fldNameSite = '" & Replace(s3, "'", "''") & "') "
            End If
        End If
        ' Closes the place branch and opens the second, which reaches firm, shop and site through
        ' the person assigned to the device instead of its place. It uses its own pair of date
        ' parameters, since each placeholder in the text needs a value.
        If TypeOfVersion = "0" Then
            sdaSupp.SelectCommand.CommandText = sdaSupp.SelectCommand.CommandText + " GROUP BY tblSprSupplier.fldName "
            sdaSupp.SelectCommand.CommandText = sdaSupp.SelectCommand.CommandText + "UNION SELECT '1' AS k, max(tblSprSupplier.fldName) as fldName FROM (((((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " + sAdd
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSupp.SelectCommand.CommandText = sdaSQLSupp.SelectCommand.CommandText + " GROUP BY tblSprSupplier.fldName "
            sdaSQLSupp.SelectCommand.CommandText = sdaSQLSupp.SelectCommand.CommandText + "UNION SELECT '1' AS k, max(tblSprSupplier.fldName) as fldName FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite WHERE (tblHistoryService.fldD1 <= @fldD21) AND (tblHistoryService.fldD2 >= @fldD11) " + sAdd
        End If
        ' Only this branch filters on the person, so a supplier of a device tied to a matching
        ' place still comes back through the first branch whatever cmb_people holds.
        If s5 <> s Then
            If TypeOfVersion = "0" Then
                sdaSupp.SelectCommand.CommandText = sdaSupp.SelectCommand.CommandText + " AND (tblSprPeople.fldFio = '" & Replace(s5, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSupp.SelectCommand.CommandText = sdaSQLSupp.SelectCommand.CommandText + " AND (tblSprPeople.fldFio = '" & Replace(s5, "'", "''") & "') "
            End If
        End If
        If s1 <> s Then
            If TypeOfVersion = "0" Then
                sdaSupp.SelectCommand.CommandText = sdaSupp.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" & Replace(s1, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSupp.SelectCommand.CommandText = sdaSQLSupp.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" & Replace(s1, "'", "''") & "') "
            End If
        End If
        If s2 <> s Then
            If TypeOfVersion = "0" Then
                sdaSupp.SelectCommand.CommandText = sdaSupp.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" & Replace(s2, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSupp.SelectCommand.CommandText = sdaSQLSupp.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" & Replace(s2, "'", "''") & "') "
            End If
        End If
        If s3 <> s Then
            If TypeOfVersion = "0" Then
                sdaSupp.SelectCommand.CommandText = sdaSupp.SelectCommand.CommandText + " AND (tblSite.fldNameSite = '" & Replace(s3, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSupp.SelectCommand.CommandText = sdaSQLSupp.SelectCommand.CommandText + " AND (tblSite.fldNameSite = '" & Replace(s3, "'", "''") & "') "
            End If
        End If
        ' The third branch reaches suppliers through devices held in a depot. It has no firm, shop
        ' or site joins and appends sAdd1 rather than sAdd.
        If TypeOfVersion = "0" Then
            sdaSupp.SelectCommand.CommandText = sdaSupp.SelectCommand.CommandText + " GROUP BY tblSprSupplier.fldName "
            sdaSupp.SelectCommand.CommandText = sdaSupp.SelectCommand.CommandText + "UNION SELECT '1' AS k, max(tblSprSupplier.fldName) as fldName FROM ((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " + sAdd1
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSupp.SelectCommand.CommandText = sdaSQLSupp.SelectCommand.CommandText + " GROUP BY tblSprSupplier.fldName "
            sdaSQLSupp.SelectCommand.CommandText = sdaSQLSupp.SelectCommand.CommandText + "UNION SELECT '1' AS k, max(tblSprSupplier.fldName) as fldName FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot WHERE (tblHistoryService.fldD1 <= @fldD22) AND (tblHistoryService.fldD2 >= @fldD12) " + sAdd1
        End If
        ' The depot selection narrows only this branch; the firm, shop, site, place and person
        ' selections do not apply to it.
        If s6 <> s Then
            If TypeOfVersion = "0" Then
                sdaSupp.SelectCommand.CommandText = sdaSupp.SelectCommand.CommandText + " AND (tblSprDepot.fldName = '" & Replace(s6, "'", "''") & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSupp.SelectCommand.CommandText = sdaSQLSupp.SelectCommand.CommandText + " AND (tblSprDepot.fldName = '" & Replace(s6, "'", "''") & "') "
            End If
        End If
        ' The final GROUP BY closes the third branch. UNION, unlike UNION ALL, drops duplicate
        ' rows, so a supplier found by more than one branch is listed once.
        If TypeOfVersion = "0" Then
            sdaSupp.SelectCommand.CommandText = sdaSupp.SelectCommand.CommandText + " GROUP BY tblSprSupplier.fldName "
            sdaSupp.Fill(Ds_repo_seleService1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSupp.SelectCommand.CommandText = sdaSQLSupp.SelectCommand.CommandText + " GROUP BY tblSprSupplier.fldName "
            ' Naming the table makes the SQL Server rows land in tblSprSupplier, which the loop
            ' below reads.
            sdaSQLSupp.Fill(Ds_repo_seleService1, "tblSprSupplier")
        End If
        If Ds_repo_seleService1.tblSprSupplier.Count > 0 Then
            ' s goes first and is selected at index 0. In the filters above, the same value means
            ' no condition for a field.
            cmb_supplier.Items.Add(s)
            For Ind1 = 0 To Ds_repo_seleService1.tblSprSupplier.Count - 1
                ' Trim drops leading and trailing spaces from the stored name before it is listed.
                cmb_supplier.Items.Add(Trim(Ds_repo_seleService1.tblSprSupplier.Item(Ind1).fldName))
            Next
            cmb_supplier.SelectedIndex = 0
            cmb_supplier.Enabled = True
        Else
            ' With no supplier found, the type, device, operator and service lists are cleared and
            ' disabled too, so none keeps entries from an earlier filter.
            cmb_supplier.Enabled = False
            cmb_type.Items.Clear()
            cmb_type.Enabled = False
            cmb_device.Items.Clear()
            cmb_device.Enabled = False
            cmb_Operator.Items.Clear()
            cmb_Operator.Enabled = False
            cmb_service.Items.Clear()
            cmb_service.Enabled = False
        End If

    End Sub
#End Region
End Class
