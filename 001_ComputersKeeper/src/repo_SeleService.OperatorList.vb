' Fills the operator combo with operator values from tblHistoryService service records whose date
' span overlaps the chosen period and whose device matches the other combo selections. The handler
' first loads the period bounds into the select command's parameters. It then builds one UNION
' query from three branches, reaching devices through tblSprPlace, tblSprPeople and tblSprDepot,
' each followed by its own filters and GROUP BY. It fills Ds_repo_seleService1 and rebuilds
' cmb_Operator from the rows. TypeOfVersion picks which adapter and SQL dialect is used:
' sdaOperator with ? placeholders for "0", sdaSQLOperator with named @ parameters for "1".
Partial Public Class repo_SeleService
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' Runs on every device change. Each step writes into the selected adapter's SelectCommand, so
    ''' the order matters: parameters first, then the branch texts with their filters, then Fill,
    ''' and only then the combo rebuild. If TypeOfVersion is neither "0" nor "1", no command text is
    ''' set and nothing is filled. The table then stays empty, so the handler ends in the branch
    ''' that disables the operator and service combos.
    ''' </summary>
    Private Sub cmb_device_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_device.SelectedValueChanged
        ' Fill adds rows to whatever the table already holds, so clearing first keeps operators
        ' from an earlier device choice out of the new list.
        Ds_repo_seleService1.tblHistoryService.Clear()
        ' The operator list is rebuilt from scratch below, and it ends up empty and disabled when
        ' the query returns no rows.
        cmb_Operator.Items.Clear()

        ' The start of the period comes from t_dx1 only when its box is checked. Otherwise all
        ' three start values take d_Def, while the end date below is always read from t_dx2.
        If t_dx1.Checked = True Then
            If TypeOfVersion = "0" Then
                ' The ? placeholders in this dialect carry no names, so values reach them by the
                ' order of the parameter collection, not by these names. Here the parameters named
                ' fldD2, fldD21 and fldD22 receive the start date. ToShortDateString followed by
                ' CDate drops the time of day: a picker set to 14:30 gives midnight of that same
                ' day, read back through the current culture's short date format.
                sdaOperator.SelectCommand.Parameters(CType("fldD2", String)).Value = CDate(t_dx1.Value.ToShortDateString)
                sdaOperator.SelectCommand.Parameters(CType("fldD21", String)).Value = CDate(t_dx1.Value.ToShortDateString)
                sdaOperator.SelectCommand.Parameters(CType("fldD22", String)).Value = CDate(t_dx1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                ' In the "1" text, @fldD1, @fldD11 and @fldD12 are the start bounds of the three
                ' branches, so each one gets the same start date.
                sdaSQLOperator.SelectCommand.Parameters(CType("@fldD1", String)).Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLOperator.SelectCommand.Parameters(CType("@fldD11", String)).Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLOperator.SelectCommand.Parameters(CType("@fldD12", String)).Value = CDate(t_dx1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                ' With t_dx1 unchecked, d_Def alone bounds the start of the period for every
                ' branch.
                sdaOperator.SelectCommand.Parameters(CType("fldD2", String)).Value = d_Def
                sdaOperator.SelectCommand.Parameters(CType("fldD21", String)).Value = d_Def
                sdaOperator.SelectCommand.Parameters(CType("fldD22", String)).Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.Parameters(CType("@fldD1", String)).Value = d_Def
                sdaSQLOperator.SelectCommand.Parameters(CType("@fldD11", String)).Value = d_Def
                sdaSQLOperator.SelectCommand.Parameters(CType("@fldD12", String)).Value = d_Def
            End If
        End If

        ' The end bound is set on every run, whatever t_dx1's state. A record from 10 to 20 March
        ' passes the test fldD1 <= end AND fldD2 >= start for a period from 15 to 31 March, since
        ' 10 <= 31 and 20 >= 15. A record ending on 12 March fails, because 12 < 15.
        If TypeOfVersion = "0" Then
            sdaOperator.SelectCommand.Parameters(CType("fldD1", String)).Value = CDate(t_dx2.Value.ToShortDateString)
            sdaOperator.SelectCommand.Parameters(CType("fldD11", String)).Value = CDate(t_dx2.Value.ToShortDateString)
            sdaOperator.SelectCommand.Parameters(CType("fldD12", String)).Value = CDate(t_dx2.Value.ToShortDateString)
        End If
        If TypeOfVersion = "1" Then
            ' @fldD2, @fldD21 and @fldD22 are the end bounds matched against fldD1 in the three
            ' branches.
            sdaSQLOperator.SelectCommand.Parameters(CType("@fldD2", String)).Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLOperator.SelectCommand.Parameters(CType("@fldD21", String)).Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLOperator.SelectCommand.Parameters(CType("@fldD22", String)).Value = CDate(t_dx2.Value.ToShortDateString.Trim)
        End If

        Dim i As Integer
        Dim fldFirm As String
        ' A combo with no selection (SelectedIndex -1) yields ss instead of an item. Each filter
        ' further down is appended only when its value differs from s.
        If cmb_firm.SelectedIndex >= 0 Then
            fldFirm = (CType(cmb_firm.Items(cmb_firm.SelectedIndex), String))
        Else
            fldFirm = ss
        End If
        Dim fldShop As String
        If cmb_shop.SelectedIndex >= 0 Then
            fldShop = (CType(cmb_shop.Items(cmb_shop.SelectedIndex), String))
        Else
            fldShop = ss
        End If
        Dim fldSite As String
        If cmb_site.SelectedIndex >= 0 Then
            fldSite = (CType(cmb_site.Items(cmb_site.SelectedIndex), String))
        Else
            fldSite = ss
        End If
        Dim fldPlace As String
        If cmb_place.SelectedIndex >= 0 Then
            fldPlace = (CType(cmb_place.Items(cmb_place.SelectedIndex), String))
        Else
            fldPlace = ss
        End If
        Dim fldPeople As String
        If cmb_people.SelectedIndex >= 0 Then
            fldPeople = (CType(cmb_people.Items(cmb_people.SelectedIndex), String))
        Else
            fldPeople = ss
        End If
        Dim fldDepot As String
        If cmb_depot.SelectedIndex >= 0 Then
            fldDepot = (CType(cmb_depot.Items(cmb_depot.SelectedIndex), String))
        Else
            fldDepot = ss
        End If
        ' Unlike the six combos above, supplier and type have no fallback, so both must have a
        ' selection when this handler runs.
        Dim fldSupplier As String = (CType(cmb_supplier.Items(cmb_supplier.SelectedIndex), String))
        Dim fldType As String = (CType(cmb_type.Items(cmb_type.SelectedIndex), String))
        ' The device value is read from arr at cmb_device's selected index, not from the combo's
        ' own item text, so arr must stay aligned item for item with cmb_device. The value is
        ' later compared with tblDevice.fldKodDevice.
        Dim fldDevice As String = (CType(arr(cmb_device.SelectedIndex), String))

        ' quotes inside values are doubled so that they stay literal text in the SQL
        fldFirm = Replace(fldFirm, "'", "''")
        fldShop = Replace(fldShop, "'", "''")
        fldSite = Replace(fldSite, "'", "''")
        fldPlace = Replace(fldPlace, "'", "''")
        fldPeople = Replace(fldPeople, "'", "''")
        fldDepot = Replace(fldDepot, "'", "''")
        fldSupplier = Replace(fldSupplier, "'", "''")
        fldType = Replace(fldType, "'", "''")
        fldDevice = Replace(fldDevice, "'", "''")

        'from tbl Place
        If TypeOfVersion = "0" Then
            ' First branch: devices reached through tblSprPlace, which links them to firm, shop
            ' and site. The "0" text nests each join in parentheses and uses two ? placeholders.
            ' sAdd is appended directly after the date test, so the AND filters that follow extend
            ' the same WHERE clause.
            sdaOperator.SelectCommand.CommandText = ("SELECT " & "'" & "1" & "'" & " AS k, " + _
                "MAX(tblHistoryService.fldOperator1) AS fldOperator " + _
            "FROM ((((((tblSprSupplier INNER JOIN " + _
            "tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) INNER JOIN " + _
            "tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN " + _
            "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN " + _
            "tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN " + _
            "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN " + _
            "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN " + _
            "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " + _
            "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) ") _
            & sAdd
        End If
        If TypeOfVersion = "1" Then
            ' The SQL Server text keeps records whose span fldD1..fldD2 overlaps the chosen
            ' period. Each unioned part has its own named date pair: @fldD1/@fldD2 here,
            ' then @fldD11/@fldD21 and @fldD12/@fldD22.
            sdaSQLOperator.SelectCommand.CommandText = ("SELECT " & "'" & "1" & "'" & " AS k, " + _
                "MAX(tblHistoryService.fldOperator1) AS fldOperator " + _
            "FROM tblSprSupplier INNER JOIN " + _
            "tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN " + _
            "tblSprType on tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN " + _
            "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN " + _
            "tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN " + _
            "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " + _
            "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN " + _
            "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " + _
            "WHERE (tblHistoryService.fldD1 <= @fldD2) AND (tblHistoryService.fldD2 >= @fldD1) ") _
            & sAdd
        End If

        ' The place-branch filters must be appended now, between this branch's WHERE and the GROUP
        ' BY that closes it. Each one is an exact equality on a name column, built from the
        ' quote-doubled values above.
        If fldPlace <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSprPlace.fldName = '" & fldPlace & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSprPlace.fldName = '" & fldPlace & "') "
            End If
        End If
        If fldFirm <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & fldFirm & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & fldFirm & "') "
            End If
        End If
        If fldShop <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & fldShop & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & fldShop & "') "
            End If
        End If
        If fldSite <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSite.fldNameSite = '" & fldSite & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSite.fldNameSite = '" & fldSite & "') "
            End If
        End If
        If fldSupplier <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & fldSupplier & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & fldSupplier & "') "
            End If
        End If
        If fldType <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & fldType & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & fldType & "') "
            End If
        End If
        ' The device filter compares the key column fldKodDevice with the value taken from arr.
        If fldDevice <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & fldDevice & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & fldDevice & "') "
            End If
        End If
        'until
        'from tbl People
        If TypeOfVersion = "0" Then
            ' The GROUP BY closes the place branch, which must happen before UNION starts the next
            ' SELECT. The people branch joins firm, shop and site through tblSprPeople instead of
            ' tblSprPlace. UNION drops rows that are identical across branches, and every row
            ' carries the constant k of '1'.
            sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " GROUP BY tblHistoryService.fldOperator"
            sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " UNION " & "SELECT " & "'" & "1" & "'" & " AS k, " + _
                "MAX(tblHistoryService.fldOperator1) AS fldOperator " + _
            "FROM ((((((tblSprSupplier INNER JOIN " + _
            "tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) INNER JOIN " + _
            "tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN " + _
            "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN " + _
            "tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN " + _
            "tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN " + _
            "tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN " + _
            "tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite " + _
            "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " _
            & sAdd
        End If

        If TypeOfVersion = "1" Then
            ' As in the "0" text, each branch ends with its own GROUP BY on
            ' tblHistoryService.fldOperator before the next SELECT is joined by UNION.
            sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " GROUP BY tblHistoryService.fldOperator"
            sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " UNION " & "SELECT " & "'" & "1" & "'" & " AS k, " + _
                "MAX(tblHistoryService.fldOperator1) AS fldOperator " + _
            "FROM tblSprSupplier INNER JOIN " + _
            "tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN " + _
            "tblSprType on tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN " + _
            "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN " + _
            "tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN " + _
            "tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " + _
            "tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN " + _
            "tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite " + _
            "WHERE (tblHistoryService.fldD1 <= @fldD21) AND (tblHistoryService.fldD2 >= @fldD11) " _
            & sAdd
        End If
        ' The people-branch filters have no place filter, because tblSprPlace is not joined in
        ' this branch. The person is matched on tblSprPeople.fldFio.
        If fldPeople <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSprPeople.fldFio = '" & fldPeople & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSprPeople.fldFio = '" & fldPeople & "') "
            End If
        End If
        ' Firm, shop and site are repeated here because each UNION branch needs its own WHERE
        ' conditions. A filter in one branch does not narrow the others.
        If fldFirm <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & fldFirm & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & fldFirm & "') "
            End If
        End If
        If fldShop <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & fldShop & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & fldShop & "') "
            End If
        End If
        If fldSite <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSite.fldNameSite = '" & fldSite & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSite.fldNameSite = '" & fldSite & "') "
            End If
        End If
        If fldSupplier <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & fldSupplier & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & fldSupplier & "') "
            End If
        End If
        If fldType <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & fldType & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & fldType & "') "
            End If
        End If
        If fldDevice <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & fldDevice & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & fldDevice & "') "
            End If
        End If
        'until
        'from tbl Depot
        If TypeOfVersion = "0" Then
            ' Depot branch: joins only supplier, type, service history and tblSprDepot, and
            ' appends sAdd1 instead of sAdd after its date test.
            sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " GROUP BY tblHistoryService.fldOperator"
            sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " UNION " & "SELECT " & "'" & "1" & "'" & " AS k, " + _
                "MAX(tblHistoryService.fldOperator1) AS fldOperator " + _
            "FROM (((tblSprSupplier INNER JOIN " + _
            "tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) INNER JOIN " + _
            "tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN " + _
            "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN " + _
            "tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot " + _
            "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " _
            & sAdd1
        End If
        If TypeOfVersion = "1" Then
            ' The SQL Server depot branch uses the same join set as the "0" text, but without
            ' nested parentheses.
            sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " GROUP BY tblHistoryService.fldOperator"
            sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " UNION " & "SELECT " & "'" & "1" & "'" & " AS k, " + _
                "MAX(tblHistoryService.fldOperator1) AS fldOperator " + _
            "FROM tblSprSupplier INNER JOIN " + _
            "tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN " + _
            "tblSprType on tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN " + _
            "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN " + _
            "tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot " + _
            "WHERE (tblHistoryService.fldD1 <= @fldD22) AND (tblHistoryService.fldD2 >= @fldD12) " _
            & sAdd1
        End If

        ' The depot branch filters only on depot, supplier, type and device. Firm, shop, site,
        ' place and people selections therefore never narrow the rows this branch contributes.
        If fldDepot <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSprDepot.fldName = '" & fldDepot & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSprDepot.fldName = '" & fldDepot & "') "
            End If
        End If
        If fldSupplier <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & fldSupplier & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & fldSupplier & "') "
            End If
        End If
        If fldType <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & fldType & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & fldType & "') "
            End If
        End If
        If fldDevice <> s Then
            If TypeOfVersion = "0" Then
                sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & fldDevice & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & fldDevice & "') "
            End If
        End If
        ' The final GROUP BY closes the depot branch. Fill without a table name writes to the
        ' table that the adapter's TableMappings give for the default name "Table". The rows read
        ' below therefore reach tblHistoryService only through that mapping.
        If TypeOfVersion = "0" Then
            sdaOperator.SelectCommand.CommandText = sdaOperator.SelectCommand.CommandText & " GROUP BY tblHistoryService.fldOperator"
            sdaOperator.Fill(Ds_repo_seleService1)
        End If
        'until
        If TypeOfVersion = "1" Then
            sdaSQLOperator.SelectCommand.CommandText = sdaSQLOperator.SelectCommand.CommandText & " GROUP BY tblHistoryService.fldOperator"
            ' The SQL Server adapter names the target table directly, so no mapping is needed for
            ' its rows to land in tblHistoryService.
            sdaSQLOperator.Fill(Ds_repo_seleService1, "tblHistoryService")
        End If
        ' The result rows are read from the same typed table that was cleared at the start, so
        ' only this run's rows are listed.
        If Ds_repo_seleService1.tblHistoryService.Count > 0 Then
            ' s is always the first entry, ahead of the operators, and index 0 selects it. Each
            ' operator is trimmed before it is added, so values with padding spaces show without
            ' them.
            cmb_Operator.Items.Add(s)
            For i = 0 To Ds_repo_seleService1.tblHistoryService.Count - 1
                cmb_Operator.Items.Add(Trim(Ds_repo_seleService1.tblHistoryService(i).fldOperator))
            Next
            cmb_Operator.SelectedIndex = 0
            cmb_Operator.Enabled = True
        Else
            ' With no matching rows, the operator combo stays empty and disabled. The service
            ' combo is also cleared and disabled, so no choice from a previous device remains
            ' selectable.
            cmb_Operator.Enabled = False
            cmb_service.Items.Clear()
            cmb_service.Enabled = False
        End If
    End Sub

End Class
