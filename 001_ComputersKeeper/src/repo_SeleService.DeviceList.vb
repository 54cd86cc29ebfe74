' Fills the device picker of the service report form from a three-part UNION query that is rebuilt
' each time the type selection changes. The handler reads the two date pickers and the firm, shop,
' site, place, people, depot, supplier and type combos, binds the dates as query parameters, and
' appends one equality test per selected value to the SELECT text. TypeOfVersion picks one of two
' parallel adapters: sdaDevice, which uses ? markers, or sdaSQLDevice, which uses named @
' parameters. The resulting tblDevice rows become the combo entries, and arr keeps each entry's
' device key at the same index so a combo position maps back to a device.
Partial Public Class repo_SeleService
    Inherits Computers_Keeper.parent

#Region " Code Use Controls "

    ''' <summary>
    ''' Runs whenever the type combo's selected value changes, and each run discards the previous
    ''' result. It then builds and runs the query from the current state of every filter control.
    ''' </summary>
    Private Sub cmb_type_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_type.SelectedValueChanged

        ' Fill adds rows to whatever the table already holds, so the table and the combo are
        ' emptied first; otherwise devices from the previous filter would stay listed.
        Ds_repo_seleService1.tblDevice.Clear()
        cmb_device.Items.Clear()

        ' The start of the window is optional. When t_dx1 is checked, its date is used; otherwise
        ' each of the three start parameters is set to d_Def.
        If t_dx1.Checked Then
            If TypeOfVersion = "0" Then
                ' CDate of the short date string drops the time of day, so 15 March 14:30 becomes
                ' 15 March 00:00. Each of the three SELECTs in the UNION gets its own copy of the
                ' date, which is why three parameters are set.
                sdaDevice.SelectCommand.Parameters("fldD2").Value = CDate(t_dx1.Value.ToShortDateString)
                sdaDevice.SelectCommand.Parameters("fldD21").Value = CDate(t_dx1.Value.ToShortDateString)
                sdaDevice.SelectCommand.Parameters("fldD22").Value = CDate(t_dx1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.Parameters("@fldD1").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLDevice.SelectCommand.Parameters("@fldD11").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLDevice.SelectCommand.Parameters("@fldD12").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
            End If
        Else
            ' The same three parameters as above, now filled with d_Def instead of a picked date,
            ' so the query text is identical whether or not t_dx1 is checked.
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.Parameters("fldD2").Value = d_Def
                sdaDevice.SelectCommand.Parameters("fldD21").Value = d_Def
                sdaDevice.SelectCommand.Parameters("fldD22").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.Parameters("@fldD1").Value = d_Def
                sdaSQLDevice.SelectCommand.Parameters("@fldD11").Value = d_Def
                sdaSQLDevice.SelectCommand.Parameters("@fldD12").Value = d_Def
            End If
        End If

        ' The end date from t_dx2 is always applied. In this branch it goes into fldD1, fldD11 and
        ' fldD12, the reverse of the SQL branch's naming. Because ? markers are bound by position,
        ' what decides which marker receives it is the parameter collection's order, not these
        ' names.
        If TypeOfVersion = "0" Then
            sdaDevice.SelectCommand.Parameters("fldD1").Value = CDate(t_dx2.Value.ToShortDateString)
            sdaDevice.SelectCommand.Parameters("fldD11").Value = CDate(t_dx2.Value.ToShortDateString)
            sdaDevice.SelectCommand.Parameters("fldD12").Value = CDate(t_dx2.Value.ToShortDateString)
        End If
        ' Here @fldD2, @fldD21 and @fldD22 hold the end date and @fldD1, @fldD11 and @fldD12 hold
        ' the start date, matching the named markers in the WHERE clauses below.
        If TypeOfVersion = "1" Then
            sdaSQLDevice.SelectCommand.Parameters("@fldD2").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLDevice.SelectCommand.Parameters("@fldD21").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLDevice.SelectCommand.Parameters("@fldD22").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
        End If

        ' A combo with no selection (SelectedIndex -1) falls back to ss for that filter instead of
        ' reading an item.
        Dim firm, shop, site, place, people, depot As String
        If cmb_firm.SelectedIndex >= 0 Then
            firm = cmb_firm.Items.Item(cmb_firm.SelectedIndex)
        Else
            firm = ss
        End If
        If cmb_shop.SelectedIndex >= 0 Then
            shop = cmb_shop.Items.Item(cmb_shop.SelectedIndex)
        Else
            shop = ss
        End If
        If cmb_site.SelectedIndex >= 0 Then
            site = cmb_site.Items.Item(cmb_site.SelectedIndex)
        Else
            site = ss
        End If
        If cmb_place.SelectedIndex >= 0 Then
            place = cmb_place.Items.Item(cmb_place.SelectedIndex)
        Else
            place = ss
        End If
        If cmb_people.SelectedIndex >= 0 Then
            people = cmb_people.Items.Item(cmb_people.SelectedIndex)
        Else
            people = ss
        End If
        If cmb_depot.SelectedIndex >= 0 Then
            depot = cmb_depot.Items.Item(cmb_depot.SelectedIndex)
        Else
            depot = ss
        End If

        ' Unlike the six combos above, these two are indexed directly. Both supplier and type must
        ' therefore have an item selected when this runs, or the item lookup fails.
        Dim supplier As String = cmb_supplier.Items.Item(cmb_supplier.SelectedIndex)
        Dim type As String = cmb_type.Items.Item(cmb_type.SelectedIndex)

        ' Each value is later placed inside a single-quoted SQL literal, so every quote is
        ' doubled: A'B becomes A''B. This happens before the comparisons with s below, so those
        ' comparisons see the doubled text.
        firm = Replace(firm, "'", "''")
        shop = Replace(shop, "'", "''")
        site = Replace(site, "'", "''")
        place = Replace(place, "'", "''")
        people = Replace(people, "'", "''")
        depot = Replace(depot, "'", "''")
        supplier = Replace(supplier, "'", "''")
        type = Replace(type, "'", "''")

        'The First Part
        If TypeOfVersion = "0" Then
            ' First part: devices reached through their place, with firm, shop and site taken from
            ' that place. The joins are nested in one pair of parentheses per join. sAdd lands
            ' between the date test and the optional filters.
            sdaDevice.SelectCommand.CommandText = "SELECT MAX(tblSprType.fldNameType) AS NameType, tblDevice.fldKodDevice, MAX(tblSprModel.fldNameModel) AS NameModel, MAX(tblDevice.fldInvNom) AS InvNom, MAX(tblDevice.fldSerNom) AS SerNom FROM (((((((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel on tblDevice.fldKodModel=tblSprModel.fldKodModel) INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " & _
                                      "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd
        End If
        If TypeOfVersion = "1" Then
            ' Here a service record counts if its span overlaps the window. For example, with a
            ' window of 1–31 March, a record from 5 to 10 March matches, and so does one from 25
            ' March to 2 April.
            sdaSQLDevice.SelectCommand.CommandText = "SELECT MAX(tblSprType.fldNameType) AS NameType, tblDevice.fldKodDevice, MAX(tblSprModel.fldNameModel) AS NameModel, MAX(tblDevice.fldInvNom) AS InvNom, MAX(tblDevice.fldSerNom) AS SerNom FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel on tblDevice.fldKodModel=tblSprModel.fldKodModel INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " & _
                                                         "WHERE (tblHistoryService.fldD1 <= @fldD2) AND (tblHistoryService.fldD2 >= @fldD1) " & sAdd
        End If
        ' Each filter is appended only when its value differs from s. The place filter appears
        ' only in this first part, because only this part joins tblSprPlace.
        If place <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSprPlace.fldName = '" & place & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSprPlace.fldName = '" & place & "') "
            End If
        End If
        If firm <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSprFirm.fldName = '" & firm & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSprFirm.fldName = '" & firm & "') "
            End If
        End If
        If shop <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSprShop.fldName = '" & shop & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSprShop.fldName = '" & shop & "') "
            End If
        End If
        If site <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSite.fldNameSite = '" & site & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSite.fldNameSite = '" & site & "') "
            End If
        End If
        ' The supplier and type tests are repeated in all three parts, because each SELECT of the
        ' UNION is filtered on its own.
        If supplier <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSprSupplier.fldName = '" & supplier & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSprSupplier.fldName = '" & supplier & "') "
            End If
        End If
        If type <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSprType.fldNameType = '" & type & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSprType.fldNameType = '" & type & "') "
            End If
        End If

        'Второе и последующее:
        If TypeOfVersion = "0" Then
            ' Each part gets its own GROUP BY, because its filters are appended between its WHERE
            ' and this clause. Grouping by device key with MAX on the other columns gives one row
            ' per device, even when it has several service records in the window.
            sdaDevice.SelectCommand.CommandText &= " GROUP BY tblDevice.fldKodDevice"

            ' Second part: devices reached through their assigned person, with firm, shop and site
            ' taken from that person rather than from a place. UNION drops identical rows, so a
            ' device matched through both its place and its person is listed once.
            sdaDevice.SelectCommand.CommandText &= " UNION SELECT MAX(tblSprType.fldNameType) AS NameType, tblDevice.fldKodDevice, MAX(tblSprModel.fldNameModel) AS NameModel, MAX(tblDevice.fldInvNom) AS InvNom, MAX(tblDevice.fldSerNom) AS SerNom FROM (((((((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel on tblDevice.fldKodModel=tblSprModel.fldKodModel) INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite " & _
                                      "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDevice.SelectCommand.CommandText &= " GROUP BY tblDevice.fldKodDevice"

            ' @fldD21 (end) and @fldD11 (start) are this part's own copy of the same window.
            sdaSQLDevice.SelectCommand.CommandText &= " UNION SELECT MAX(tblSprType.fldNameType) AS NameType, tblDevice.fldKodDevice, MAX(tblSprModel.fldNameModel) AS NameModel, MAX(tblDevice.fldInvNom) AS InvNom, MAX(tblDevice.fldSerNom) AS SerNom FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel on tblDevice.fldKodModel=tblSprModel.fldKodModel INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite " & _
                                                         "WHERE (tblHistoryService.fldD1 <= @fldD21) AND (tblHistoryService.fldD2 >= @fldD11) " & sAdd
        End If

        ' The people filter exists only in this second part; firm, shop and site are repeated
        ' because this part joins those tables through the person.
        If people <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSprPeople.fldFio = '" & people & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSprPeople.fldFio = '" & people & "') "
            End If
        End If
        If firm <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSprFirm.fldName = '" & firm & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSprFirm.fldName = '" & firm & "') "
            End If
        End If
        If shop <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSprShop.fldName = '" & shop & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSprShop.fldName = '" & shop & "') "
            End If
        End If
        If site <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSite.fldNameSite = '" & site & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSite.fldNameSite = '" & site & "') "
            End If
        End If
        If supplier <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSprSupplier.fldName = '" & supplier & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSprSupplier.fldName = '" & supplier & "') "
            End If
        End If
        If type <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSprType.fldNameType = '" & type & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSprType.fldNameType = '" & type & "') "
            End If
        End If


        'Третья часть ЗАПРОСА
        If TypeOfVersion = "0" Then
            sdaDevice.SelectCommand.CommandText &= " GROUP BY tblDevice.fldKodDevice"

            ' Third part: devices reached through a depot. It joins no place, person, firm, shop
            ' or site table, so only the depot, supplier and type filters apply, and sAdd1 is
            ' appended instead of sAdd.
            sdaDevice.SelectCommand.CommandText &= " UNION SELECT MAX(tblSprType.fldNameType) AS NameType, tblDevice.fldKodDevice, MAX(tblSprModel.fldNameModel) AS NameModel, MAX(tblDevice.fldInvNom) AS InvNom, MAX(tblDevice.fldSerNom) AS SerNom  FROM ((((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel on tblDevice.fldKodModel=tblSprModel.fldKodModel) INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot " & _
                                      "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd1
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDevice.SelectCommand.CommandText &= " GROUP BY tblDevice.fldKodDevice"

            ' @fldD22 (end) and @fldD12 (start) are the third copy of the window.
            sdaSQLDevice.SelectCommand.CommandText &= " UNION SELECT MAX(tblSprType.fldNameType) AS NameType, tblDevice.fldKodDevice, MAX(tblSprModel.fldNameModel) AS NameModel, MAX(tblDevice.fldInvNom) AS InvNom, MAX(tblDevice.fldSerNom) AS SerNom  FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel on tblDevice.fldKodModel=tblSprModel.fldKodModel INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot " & _
                                                         "WHERE (tblHistoryService.fldD1 <= @fldD22) AND (tblHistoryService.fldD2 >= @fldD12) " & sAdd1
        End If

        ' The depot filter exists only in this third part, the only one that joins tblSprDepot.
        If depot <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSprDepot.fldName = '" & depot & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSprDepot.fldName = '" & depot & "') "
            End If
        End If
        If supplier <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSprSupplier.fldName = '" & supplier & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSprSupplier.fldName = '" & supplier & "') "
            End If
        End If
        If type <> s Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.CommandText &= " AND (tblSprType.fldNameType = '" & type & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.CommandText &= " AND (tblSprType.fldNameType = '" & type & "') "
            End If
        End If

        'Fill
        If TypeOfVersion = "0" Then
            ' Closes the third SELECT and runs the whole UNION into the dataset.
            sdaDevice.SelectCommand.CommandText &= " GROUP BY tblDevice.fldKodDevice"
            sdaDevice.Fill(Ds_repo_seleService1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDevice.SelectCommand.CommandText &= " GROUP BY tblDevice.fldKodDevice"
            ' The SQL adapter names the target table explicitly as tblDevice.
            sdaSQLDevice.Fill(Ds_repo_seleService1, "tblDevice")
        End If

        ' If TypeOfVersion is neither "0" nor "1", nothing was filled and the table is still empty
        ' from the Clear at the top, so the Else branch runs.
        If Ds_repo_seleService1.tblDevice.Count > 0 Then

            ' Index 0 of both the combo and arr holds s, which keeps combo position and array
            ' position equal. With two rows, the combo gets three items and arr(1) and arr(2) hold
            ' the two device keys.
            cmb_device.Items.Add(s)
            arr.SetValue(s, 0)

            ' arr must have room for Count + 1 entries, since SetValue fails on an index past its
            ' end.
            For i As Integer = 0 To Ds_repo_seleService1.tblDevice.Count - 1
                ' Entry text is the type, the model in parentheses, then s_inn and the inventory
                ' number, then s_snn and the serial number, each field trimmed. For example, type
                ' Printer and model X1 start the entry as Printer(X1).
                cmb_device.Items.Add(Trim(Ds_repo_seleService1.tblDevice.Item(i).NameType) & "(" & Trim(Ds_repo_seleService1.tblDevice.Item(i).NameModel) & ")" & s_inn & Trim(Ds_repo_seleService1.tblDevice.Item(i).InvNom) & s_snn & Trim(Ds_repo_seleService1.tblDevice.Item(i).SerNom))
                ' Row i is stored at i + 1 to stay aligned with the combo item just added after
                ' the leading s entry.
                arr.SetValue(Ds_repo_seleService1.tblDevice.Item(i).fldKodDevice, i + 1)
            Next

            ' Selecting index 0 places the combo on the leading s entry rather than on any device.
            cmb_device.SelectedIndex = 0
            cmb_device.Enabled = True
        Else
            ' With no matching devices, the operator and service combos are also emptied and
            ' disabled, so no choice from an earlier device stays available.
            cmb_device.Enabled = False

            cmb_Operator.Items.Clear()
            cmb_Operator.Enabled = False

            cmb_service.Items.Clear()
            cmb_service.Enabled = False
        End If

    End Sub

#End Region
End Class
