' Builds and runs a service-name query when Button1 is clicked, then opens the repo_service form
' if any rows come back. The query is a UNION of three SELECTs over tblHistoryService, each
' reaching devices through a different join chain: tblSprPlace, tblSprPeople and tblSprDepot. The
' same query exists in two dialects chosen by TypeOfVersion: "0" uses sdaAll with positional ?
' markers and parenthesized joins, and "1" uses sdaSQLAll with @-named parameters. Alongside the
' SQL, one WHERE fragment per join chain is collected into s_where1, s_where2 and s_where3, and
' the chosen dates go into d_x1 and d_x2.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class repo_SeleService
    Inherits Computers_Keeper.parent

 
    ''' <summary>
    ''' The handler has two ways out: it opens the report form, or it shows a warning and stops.
    ''' Which one runs depends only on whether tblSprService holds rows after the optional query
    ''' below.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sWhere1 As String = ""
        Dim sWhere2 As String = ""
        Dim sWhere3 As String = ""
        ' The table is emptied first so the row count checked at the end reflects only this click.
        ' Without the Clear, rows from an earlier run would let the report open even when the new
        ' filters match nothing.
        Ds_repo_seleServiceSupp1.tblSprService.Clear()
        ' All querying sits inside this check. When cmb_service is disabled nothing is filled, so
        ' the table stays empty from the Clear above and the handler ends at the warning.
        If cmb_service.Enabled = True Then
            ' The start of the range comes from t_dx1 only when its checkbox is ticked. The same
            ' value goes into three parameters because each of the three UNION branches has its
            ' own pair of date markers.
            If t_dx1.Checked = True Then
                If TypeOfVersion = "0" Then
                    ' CDate of ToShortDateString drops the time of day. A picker value of 14:35 on
                    ' some day becomes midnight of that day, so the comparisons work on whole
                    ' days.
                    sdaAll.SelectCommand.Parameters("fldD2").Value = CDate(t_dx1.Value.ToShortDateString)
                    sdaAll.SelectCommand.Parameters("fldD21").Value = CDate(t_dx1.Value.ToShortDateString)
                    sdaAll.SelectCommand.Parameters("fldD22").Value = CDate(t_dx1.Value.ToShortDateString)

                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.Parameters("@fldD1").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                    sdaSQLAll.SelectCommand.Parameters("@fldD11").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                    sdaSQLAll.SelectCommand.Parameters("@fldD12").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                End If
            Else
                ' Without a ticked start date, d_Def fills all three start parameters, so the date
                ' test stays in every branch instead of being removed.
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.Parameters("fldD2").Value = d_Def

                    sdaAll.SelectCommand.Parameters("fldD21").Value = d_Def
                    sdaAll.SelectCommand.Parameters("fldD22").Value = d_Def
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.Parameters("@fldD1").Value = d_Def
                    sdaSQLAll.SelectCommand.Parameters("@fldD11").Value = d_Def
                    sdaSQLAll.SelectCommand.Parameters("@fldD12").Value = d_Def
                End If
            End If
            ' d_x1 and d_x2 keep the chosen range in fields outside this handler. d_x1 becomes an
            ' empty string when no start date is ticked, not d_Def as in the query. d_x2 is always
            ' set, because t_dx2 has no checkbox test.
            If t_dx1.Checked = True Then
                d_x1 = CDate(t_dx1.Value.ToShortDateString)
            Else
                d_x1 = ""
            End If
            ' For "0", the end date goes into fldD1, fldD11 and fldD12, and the start date into
            ' fldD2, fldD21 and fldD22. The SQL uses bare ? markers, so values are matched to
            ' markers by their position in the parameter collection, not by these names.
            ' Reordering the parameters there changes which date each test compares against.
            If TypeOfVersion = "0" Then
                sdaAll.SelectCommand.Parameters("fldD1").Value = CDate(t_dx2.Value.ToShortDateString)

                sdaAll.SelectCommand.Parameters("fldD11").Value = CDate(t_dx2.Value.ToShortDateString)
                sdaAll.SelectCommand.Parameters("fldD12").Value = CDate(t_dx2.Value.ToShortDateString)
            End If
            ' For "1" the names do bind: @fldD1, @fldD11 and @fldD12 hold the start date, and
            ' @fldD2, @fldD21 and @fldD22 hold the end date. Each branch's WHERE clause uses one
            ' start and one end marker from these sets.
            If TypeOfVersion = "1" Then
                sdaSQLAll.SelectCommand.Parameters("@fldD2").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
                sdaSQLAll.SelectCommand.Parameters("@fldD21").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
                sdaSQLAll.SelectCommand.Parameters("@fldD22").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            End If

            d_x2 = CDate(t_dx2.Value.ToShortDateString)

          
            ' Each location or person combo gives the text of its selected item, or ss when
            ' SelectedIndex is -1. These texts are later compared with s, and only a value
            ' different from s adds a filter.
            Dim sFirmm As String
            If Me.cmb_firm.SelectedIndex >= 0 Then
                sFirmm = Me.cmb_firm.Items(Me.cmb_firm.SelectedIndex)
            Else
                sFirmm = ss
            End If
            Dim sShopp As String
            If Me.cmb_shop.SelectedIndex >= 0 Then
                sShopp = Me.cmb_shop.Items(Me.cmb_shop.SelectedIndex)
            Else
                sShopp = ss
            End If
            Dim sSitee As String
            If Me.cmb_site.SelectedIndex >= 0 Then
                sSitee = Me.cmb_site.Items(Me.cmb_site.SelectedIndex)
            Else
                sSitee = ss
            End If
            Dim sPlacee As String
            If Me.cmb_place.SelectedIndex >= 0 Then
                sPlacee = Me.cmb_place.Items(Me.cmb_place.SelectedIndex)
            Else
                sPlacee = ss
            End If
            Dim sPeoplee As String
            If Me.cmb_people.SelectedIndex >= 0 Then
                sPeoplee = Me.cmb_people.Items(Me.cmb_people.SelectedIndex)
            Else
                sPeoplee = ss
            End If
            Dim sDepott As String
            If Me.cmb_depot.SelectedIndex >= 0 Then
                sDepott = Me.cmb_depot.Items(Me.cmb_depot.SelectedIndex)
            Else
                sDepott = ss
            End If

            ' Same rule, written as default-then-override: ss is kept unless an item is selected.
            Dim ssSupplier As String = ss
            If Me.cmb_supplier.SelectedIndex >= 0 Then
                ssSupplier = Me.cmb_supplier.Items(Me.cmb_supplier.SelectedIndex)
            End If
            Dim ssType As String = ss
            If Me.cmb_type.SelectedIndex >= 0 Then
                ssType = Me.cmb_type.Items(Me.cmb_type.SelectedIndex)
            End If
            ' Device works differently. The default is the literal "xxx" rather than ss, and the
            ' value is compared with tblDevice.fldKodDevice.
            Dim ssDevice As String = "xxx"
            If Me.cmb_device.SelectedIndex >= 0 Then
                ' The device value is looked up in arr at the combo's index, not read from the
                ' combo's items. For example, when item 2 is selected, arr(2) is used, so arr has
                ' to stay in the same order as cmb_device's items.
                ssDevice = arr(Me.cmb_device.SelectedIndex)
            End If
            Dim ssOperator As String = ss
            If Me.cmb_Operator.SelectedIndex >= 0 Then
                ssOperator = Me.cmb_Operator.Items(Me.cmb_Operator.SelectedIndex)
            End If
            Dim ssService As String = ss
            If Me.cmb_service.SelectedIndex >= 0 Then
                ssService = Me.cmb_service.Items(Me.cmb_service.SelectedIndex)
            End If

            ' Every value is placed inside single-quoted SQL literals below, so each embedded
            ' quote is doubled: Jo's Shop becomes Jo''s Shop, and the literal closes where
            ' intended. This runs before any concatenation, so the WHERE fragments carry the
            ' doubled form too.
            sFirmm = Replace(sFirmm, "'", "''")
            sShopp = Replace(sShopp, "'", "''")
            sSitee = Replace(sSitee, "'", "''")
            sPlacee = Replace(sPlacee, "'", "''")
            sPeoplee = Replace(sPeoplee, "'", "''")
            sDepott = Replace(sDepott, "'", "''")
            ssSupplier = Replace(ssSupplier, "'", "''")
            ssType = Replace(ssType, "'", "''")
            ssDevice = Replace(ssDevice, "'", "''")
            ssOperator = Replace(ssOperator, "'", "''")
            ssService = Replace(ssService, "'", "''")
            
            ' First branch: firm, shop and site are reached through tblSprPlace. CommandText is
            ' assigned here, not appended, so each click starts from fresh text and filters from
            ' an earlier click cannot pile up. sAdd follows the date test directly and is built
            ' outside this handler.
            If TypeOfVersion = "0" Then
                sdaAll.SelectCommand.CommandText = "SELECT MAX(tblSprService.fldNameService) as fldNameService, '1' as k " &
             "FROM (((((((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) " &
             "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) " &
             "INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService) " &
             "INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) " &
             "INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) " &
             "INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) " &
             "INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " &
             "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd
            End If

            ' This form keeps records whose fldD1..fldD2 span overlaps the chosen range. With a
            ' range of day 5 to day 20, a record running from day 18 to day 22 is kept.
            If TypeOfVersion = "1" Then
                ' Same branch in the named-parameter dialect, with flat joins. The "0" text above
                ' nests each INNER JOIN in its own parentheses, and any join added there has to
                ' follow that nesting.
                sdaSQLAll.SelectCommand.CommandText = "SELECT MAX(tblSprService.fldNameService) as fldNameService, '1' as k " &
            "FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier " &
            "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType " &
            "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " &
            "INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService " &
            "INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace " &
            "INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm " &
            "INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop " &
            "INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " &
            "WHERE (tblHistoryService.fldD1 <= @fldD2) AND (tblHistoryService.fldD2 >= @fldD1) " & sAdd
            End If

            ' Each filter is appended to the active dialect's SQL and also recorded in the WHERE
            ' fragments. The place filter belongs only to this branch, so only sWhere1 gets it.
            If sPlacee <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprPlace.fldName = '" & sPlacee & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprPlace.fldName = '" & sPlacee & "') "
                End If

           
                ' sWhere1 collects exactly the conditions added to the place branch's SQL, in the
                ' same order.
                sWhere1 = sWhere1 & " AND (tblSprPlace.fldName = '" & sPlacee & "') "
            End If
            If sFirmm <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & sFirmm & "') "
                End If

                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & sFirmm & "') "
                End If

                sWhere1 = sWhere1 & " AND (tblSprFirm.fldName = '" & sFirmm & "') "
                ' sWhere2 is assigned rather than appended here. It is still empty at this point,
                ' because firm is the first filter it receives, so nothing is lost.
                sWhere2 = " AND (tblSprFirm.fldName = '" & sFirmm & "') "
            End If
            If sShopp <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & sShopp & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & sShopp & "') "
                End If

                sWhere1 = sWhere1 & " AND (tblSprShop.fldName = '" & sShopp & "') "
                sWhere2 = sWhere2 & " AND (tblSprShop.fldName = '" & sShopp & "') "
            End If
            If sSitee <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSite.fldNameSite = '" & sSitee & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSite.fldNameSite = '" & sSitee & "') "
                End If
               
                sWhere1 = sWhere1 & " AND (tblSite.fldNameSite = '" & sSitee & "') "
                sWhere2 = sWhere2 & " AND (tblSite.fldNameSite = '" & sSitee & "') "
            End If
            ' From supplier onward the filtered tables appear in all three branches, so each
            ' condition is recorded in sWhere1, sWhere2 and sWhere3.
            If ssSupplier <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & ssSupplier & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & ssSupplier & "') "
                End If
              
                sWhere1 = sWhere1 & " AND (tblSprSupplier.fldName = '" & ssSupplier & "') "
                sWhere2 = sWhere2 & " AND (tblSprSupplier.fldName = '" & ssSupplier & "') "
                sWhere3 = sWhere3 & " AND (tblSprSupplier.fldName = '" & ssSupplier & "') "
            End If
            If ssType <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & ssType & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & ssType & "') "
                End If
            
                sWhere1 = sWhere1 & " AND (tblSprType.fldNameType = '" & ssType & "') "
                sWhere2 = sWhere2 & " AND (tblSprType.fldNameType = '" & ssType & "') "
                sWhere3 = sWhere3 & " AND (tblSprType.fldNameType = '" & ssType & "') "
            End If
            ' The device code from arr is filtered in every branch, the same way as the other
            ' shared filters.
            If ssDevice <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & ssDevice & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & ssDevice & "') "
                End If
       
                sWhere1 = sWhere1 & " AND (tblDevice.fldKodDevice = '" & ssDevice & "') "
                sWhere2 = sWhere2 & " AND (tblDevice.fldKodDevice = '" & ssDevice & "') "
                sWhere3 = sWhere3 & " AND (tblDevice.fldKodDevice = '" & ssDevice & "') "
            End If

            ' Operator is a column of tblHistoryService, which every branch joins, so this filter
            ' also goes into all three fragments.
            If ssOperator <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblHistoryService.fldOperator = '" & ssOperator & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblHistoryService.fldOperator = '" & ssOperator & "') "
                End If
            
                sWhere1 = sWhere1 & " AND (tblHistoryService.fldOperator = '" & ssOperator & "') "
                sWhere2 = sWhere2 & " AND (tblHistoryService.fldOperator = '" & ssOperator & "') "
                sWhere3 = sWhere3 & " AND (tblHistoryService.fldOperator = '" & ssOperator & "') "
            End If


            ' Service is the last filter of the place branch. The same condition is repeated in
            ' the other two branches below.
            If ssService <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprService.fldNameService = '" & ssService & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprService.fldNameService = '" & ssService & "') "
                End If
           
                sWhere1 = sWhere1 & " AND (tblSprService.fldNameService = '" & ssService & "') "
                sWhere2 = sWhere2 & " AND (tblSprService.fldNameService = '" & ssService & "') "
                sWhere3 = sWhere3 & " AND (tblSprService.fldNameService = '" & ssService & "') "
            End If
            ' GROUP BY service name, with MAX over that same column, yields one row per distinct
            ' name, and '1' as k gives every row the same constant. UNION, unlike UNION ALL, then
            ' drops duplicates across branches. So a service matched through both a place and a
            ' person gives only one row.
            If TypeOfVersion = "0" Then
                sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " GROUP BY tblSprService.fldNameService"

                ' Second branch: firm, shop and site are reached through tblSprPeople instead of
                ' tblSprPlace, so the same filter text applies to a person's organisation rather
                ' than a place's.
                sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " UNION SELECT MAX(tblSprService.fldNameService) as fldNameService, '1' as k " &
                                "FROM (((((((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) " &
                "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) " &
                "INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService) " &
                "INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) " &
                "INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) " &
                "INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) " &
                "INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite " &
                "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd
            End If
            If TypeOfVersion = "1" Then
                sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " GROUP BY tblSprService.fldNameService"

                ' This branch uses the second date pair: @fldD21 holds the end date and @fldD11
                ' the start date, as set at the top of the handler.
                sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " UNION SELECT MAX(tblSprService.fldNameService) as fldNameService, '1' as k " &
                                "FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier " &
                "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType " &
                "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " &
                "INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService " &
                "INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople " &
                "INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm " &
                "INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop " &
                "INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite " &
                "WHERE (tblHistoryService.fldD1 <= @fldD21) AND (tblHistoryService.fldD2 >= @fldD11) " & sAdd
            End If
          
            ' The people filter exists only in this branch, so only sWhere2 records it.
            If sPeoplee <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprPeople.fldFio = '" & sPeoplee & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprPeople.fldFio = '" & sPeoplee & "') "
                End If

                sWhere2 = sWhere2 & " AND (tblSprPeople.fldFio = '" & sPeoplee & "') "
            End If
            ' The firm, shop, site and remaining filters repeat the first branch's text, now
            ' acting on this branch's joins. Their conditions were already recorded in the
            ' fragments above, so here they are only added to the SQL.
            If sFirmm <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & sFirmm & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & sFirmm & "') "
                End If
            End If
            If sShopp <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & sShopp & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & sShopp & "') "
                End If
            End If
            If sSitee <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSite.fldNameSite = '" & sSitee & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSite.fldNameSite = '" & sSitee & "') "
                End If
            End If
            If ssSupplier <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & ssSupplier & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & ssSupplier & "') "
                End If
            End If
            If ssType <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & ssType & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & ssType & "') "
                End If
            End If
            If ssDevice <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & ssDevice & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & ssDevice & "') "
                End If
            End If

            If ssOperator <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblHistoryService.fldOperator = '" & ssOperator & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblHistoryService.fldOperator = '" & ssOperator & "') "
                End If
            End If
            If ssService <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprService.fldNameService = '" & ssService & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprService.fldNameService = '" & ssService & "') "
                End If
            End If
            ' Third branch: devices are reached through tblSprDepot, with no place, people, firm,
            ' shop or site joins, so those filters are left out here. It ends with sAdd1 instead
            ' of sAdd.
            If TypeOfVersion = "0" Then
                sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " GROUP BY tblSprService.fldNameService"

                ' The "0" text nests four joins here, one level per join, matching the shorter
                ' chain.
                sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " UNION SELECT MAX(tblSprService.fldNameService) as fldNameService, '1' as k " &
                                "FROM ((((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) " &
                "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) " &
                "INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService) " &
                "INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot " &
                "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd1
            End If
            If TypeOfVersion = "1" Then
                sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " GROUP BY tblSprService.fldNameService"

                ' This branch uses the third date pair: @fldD22 holds the end date and @fldD12 the
                ' start date.
                sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " UNION SELECT MAX(tblSprService.fldNameService) as fldNameService, '1' as k " &
                                "FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier " &
                "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType " &
                "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " &
                "INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService " &
                "INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot " &
                "WHERE (tblHistoryService.fldD1 <= @fldD22) AND (tblHistoryService.fldD2 >= @fldD12) " & sAdd1
            End If
          
            ' The depot filter belongs only to this branch. At this stage it is the only condition
            ' added to sWhere3, since the supplier, type, device, operator and service conditions
            ' were recorded there earlier.
            If sDepott <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprDepot.fldName = '" & sDepott & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprDepot.fldName = '" & sDepott & "') "
                End If
               
                sWhere3 = sWhere3 & " AND (tblSprDepot.fldName = '" & sDepott & "') "
            End If
            If ssSupplier <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & ssSupplier & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & ssSupplier & "') "
                End If
            End If
            If ssType <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & ssType & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & ssType & "') "
                End If
            End If
            If ssDevice <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & ssDevice & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & ssDevice & "') "
                End If
            End If

            If ssOperator <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblHistoryService.fldOperator = '" & ssOperator & "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblHistoryService.fldOperator = '" & ssOperator & "') "
                End If
            End If
            If ssService <> s Then
                If TypeOfVersion = "0" Then
                    sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " AND (tblSprService.fldNameService = '" & ssService & "') "
                End If

                If TypeOfVersion = "1" Then
                    sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " AND (tblSprService.fldNameService = '" & ssService & "') "
                End If
            End If
            ' The final GROUP BY closes the third branch, and only then is the statement run.
            ' Filling any earlier would execute text that stops in the middle of a WHERE clause.
            If TypeOfVersion = "0" Then
                sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " GROUP BY tblSprService.fldNameService"
                ' "0" passes only the dataset, so the rows go to whichever table the adapter's
                ' table mappings select.
                sdaAll.Fill(Ds_repo_seleServiceSupp1)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " GROUP BY tblSprService.fldNameService"
                ' "1" names tblSprService as the target, which is the table cleared at the start
                ' and counted below.
                sdaSQLAll.Fill(Ds_repo_seleServiceSupp1, "tblSprService")
            End If

        End If
        ' This check is reached both after a fill and when cmb_service is disabled. An empty table
        ' shows s3 as the message with s2 as the caption, and the handler returns without opening
        ' the report.
        If Ds_repo_seleServiceSupp1.tblSprService.Count = 0 Then
            MsgBox(s3, MsgBoxStyle.Exclamation, s2)
            Exit Sub
        End If
        ' Each fragment gets its tail here: sAdd for the place and people fragments, sAdd1 for the
        ' depot fragment, matching what each branch's SQL received after its date test. Every
        ' condition starts with " AND", so a fragment can be appended after an existing condition.
        s_where1 = sWhere1 & sAdd
        s_where2 = sWhere2 & sAdd
        s_where3 = sWhere3 & sAdd1

        ' A new repo_service instance is created on each click.
        Dim P As repo_service
        P = New repo_service
        ' The report becomes a child of the same MDI parent as this form. Show does not wait for
        ' the form to close, so the handler returns right away.
        P.MdiParent = Me.ParentForm
        P.Show()
        Exit Sub
     
    End Sub
End Class
