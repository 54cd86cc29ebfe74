' Rebuilds the list of service names in cmb_service whenever the operator selection changes. It
' reads the period pickers and the firm, shop, site, place, person, depot, supplier, type, device
' and operator combos. From them it builds one three-part UNION query over service history:
' devices reached through a place, devices reached through a person, and devices in a depot. The
' query runs through sdaService when TypeOfVersion is "0" (positional ? placeholders,
' parenthesized joins) or through sdaSQLService when it is "1" (SqlClient named parameters). The
' names returned fill Ds_repo_seleService1.tblSprService and then cmb_service, which is enabled
' only when at least one name came back.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient

Partial Public Class repo_SeleService
    Inherits Computers_Keeper.parent

#Region " Windows Form Designer generated code "

#End Region

#Region " Загрузка сервиса "

    ''' <summary>
    ''' TypeOfVersion is expected to be "0" or "1". With any other value neither adapter is touched
    ''' or filled, the cleared table stays empty, and the combo ends up cleared and disabled.
    ''' </summary>
    Private Sub cmb_Operator_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Operator.SelectedValueChanged
        Dim k As Integer
        ' Each string holds one filter value taken from a combo. It is compared against s further
        ' down to decide whether that filter is added; k is the loop counter used when copying
        ' rows into cmb_service.
        Dim stm, prn, tpe, slr, dvc, dpt, ppl, FmLc, SpLc, StLc, PlcLc, OprLc As String
        ' The table and the combo are both cleared before the query is built, so Fill does not
        ' append to rows from the last call. An empty result therefore leaves cmb_service empty as
        ' well as disabled.
        Ds_repo_seleService1.tblSprService.Clear()
        cmb_service.Items.Clear()

        ' The start of the period comes from t_dx1 only when its checkbox is ticked; otherwise the
        ' value d_Def is bound in the same slots.
        If t_dx1.Checked Then
            ' Each of the three UNION parts carries its own pair of ? placeholders, so three
            ' start-date parameters are set. Positional placeholders bind by their order in the
            ' Parameters collection, so the names here act only as keys for finding the
            ' parameters.
            If TypeOfVersion = "0" Then
                ' Converting to a short date string and back to Date drops the time of day: a
                ' picker showing 15:30 becomes 00:00 of the same day. The round trip relies on the
                ' current culture parsing its own short date format.
                sdaService.SelectCommand.Parameters("fldD2").Value = CType(t_dx1.Value.ToShortDateString, Date)
                sdaService.SelectCommand.Parameters("fldD21").Value = CType(t_dx1.Value.ToShortDateString, Date)
                sdaService.SelectCommand.Parameters("fldD22").Value = CType(t_dx1.Value.ToShortDateString, Date)
            End If
            If TypeOfVersion = "1" Then
                ' @fldD1, @fldD11 and @fldD12 are the start bounds for the first, second and third
                ' UNION parts, in that order.
                sdaSQLService.SelectCommand.Parameters("@fldD1").Value = CType(t_dx1.Value.ToShortDateString.Trim, Date)
                sdaSQLService.SelectCommand.Parameters("@fldD11").Value = CType(t_dx1.Value.ToShortDateString.Trim, Date)
                sdaSQLService.SelectCommand.Parameters("@fldD12").Value = CType(t_dx1.Value.ToShortDateString.Trim, Date)
            End If
        Else
            If TypeOfVersion = "0" Then
                ' d_Def fills all three start slots so that every part of the UNION still receives
                ' a bound when no start date is chosen.
                sdaService.SelectCommand.Parameters("fldD2").Value = d_Def
                sdaService.SelectCommand.Parameters("fldD21").Value = d_Def
                sdaService.SelectCommand.Parameters("fldD22").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.Parameters("@fldD1").Value = d_Def
                sdaSQLService.SelectCommand.Parameters("@fldD11").Value = d_Def
                sdaSQLService.SelectCommand.Parameters("@fldD12").Value = d_Def
            End If
        End If
        ' The end of the period always comes from t_dx2, because it has no checkbox.
        If TypeOfVersion = "0" Then
            sdaService.SelectCommand.Parameters("fldD1").Value = CType(t_dx2.Value.ToShortDateString, Date)
            sdaService.SelectCommand.Parameters("fldD11").Value = CType(t_dx2.Value.ToShortDateString, Date)
            sdaService.SelectCommand.Parameters("fldD12").Value = CType(t_dx2.Value.ToShortDateString, Date)
        End If
        If TypeOfVersion = "1" Then
            ' @fldD2, @fldD21 and @fldD22 are the end bounds. Example with day numbers: for a
            ' period of days 10 to 20, a history row spanning days 5 to 12 passes, since 5 <= 20
            ' and 12 >= 10. A row spanning days 21 to 25 fails the first test.
            sdaSQLService.SelectCommand.Parameters("@fldD2").Value = CType(t_dx2.Value.ToShortDateString.Trim, Date)
            sdaSQLService.SelectCommand.Parameters("@fldD21").Value = CType(t_dx2.Value.ToShortDateString.Trim, Date)
            sdaSQLService.SelectCommand.Parameters("@fldD22").Value = CType(t_dx2.Value.ToShortDateString.Trim, Date)
        End If

        ' Items returns Object, and Option Strict Off lets it go into a String without a cast. A
        ' combo with nothing selected falls back to ss, so its filter is skipped only if ss equals
        ' s.
        If cmb_firm.SelectedIndex >= 0 Then
            FmLc = cmb_firm.Items(cmb_firm.SelectedIndex)
        Else
            FmLc = ss
        End If

        'Торгова точка
        If cmb_shop.SelectedIndex >= 0 Then
            SpLc = cmb_shop.Items(cmb_shop.SelectedIndex) 'Торгова точка
        Else
            SpLc = ss
        End If
        'Місто
        If cmb_site.SelectedIndex >= 0 Then
            StLc = cmb_site.Items(cmb_site.SelectedIndex)
        Else
            StLc = ss
        End If
        'Місце 
        If cmb_place.SelectedIndex >= 0 Then
            PlcLc = cmb_place.Items(cmb_place.SelectedIndex) 'Місце
        Else
            PlcLc = ss
        End If

        'Користувач
        If cmb_people.SelectedIndex >= 0 Then
            ppl = cmb_people.Items(cmb_people.SelectedIndex)
        Else
            ppl = ss
        End If

        If cmb_depot.SelectedIndex >= 0 Then
            dpt = cmb_depot.Items(cmb_depot.SelectedIndex)
        Else
            dpt = ss
        End If

        ' These four reads have no fallback. The supplier, type, device and operator combos must
        ' each have a selection when this handler runs.
        slr = cmb_supplier.Items(cmb_supplier.SelectedIndex)
        tpe = cmb_type.Items(cmb_type.SelectedIndex)
        ' arr runs parallel to cmb_device, so the selected position gives a device code rather
        ' than display text. That code is compared with tblDevice.fldKodDevice below.
        dvc = arr(cmb_device.SelectedIndex)
        OprLc = cmb_Operator.Items(cmb_Operator.SelectedIndex)

        ' Every value is pasted into SQL as a quoted literal, so each single quote is doubled to
        ' keep the literal intact. For example, O'Neil becomes O''Neil.
        FmLc = Replace(FmLc, "'", "''")
        SpLc = Replace(SpLc, "'", "''")
        StLc = Replace(StLc, "'", "''")
        PlcLc = Replace(PlcLc, "'", "''")
        ppl = Replace(ppl, "'", "''")
        dpt = Replace(dpt, "'", "''")
        slr = Replace(slr, "'", "''")
        tpe = Replace(tpe, "'", "''")
        dvc = Replace(dvc, "'", "''")
        OprLc = Replace(OprLc, "'", "''")

        'Якщо вибрано місце розташування
        If TypeOfVersion = "0" Then
            ' The first UNION part covers devices tied to a place; firm, shop and site are reached
            ' through tblSprPlace. sAdd follows the date test directly, and every filter appended
            ' below starts with AND and extends this part's WHERE clause.
            sdaService.SelectCommand.CommandText = "SELECT MAX(tblSprService.fldNameService) as fldNameService, '1' as k " & _
               "FROM (((((((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) " & _
               "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) " & _
               "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) " & _
               "INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService) " & _
               "INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) " & _
               "INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) " & _
               "INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) " & _
               "INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " & _
               "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd
        End If

        If TypeOfVersion = "1" Then
            ' Same first branch for SqlClient, which needs no parentheses around the joins. Its
            ' date test keeps a service whose stored range overlaps the period.
            sdaSQLService.SelectCommand.CommandText = "SELECT MAX(tblSprService.fldNameService) as fldNameService, '1' as k " & _
               "FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier " & _
               "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType " & _
               "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " & _
               "INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService " & _
               "INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace " & _
               "INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm " & _
               "INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop " & _
               "INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " & _
               "WHERE (tblHistoryService.fldD1 <= @fldD2) AND (tblHistoryService.fldD2 >= @fldD1) " & sAdd
        End If

        ' Filters from here up to the first GROUP BY belong to the first part only, so they must
        ' be appended before that GROUP BY. The place filter is applied in no other part.
        If PlcLc <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSprPlace.fldName = '" & PlcLc & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSprPlace.fldName = '" & PlcLc & "') "
            End If
        End If

        'Якщо вибрано Фірма
        If FmLc <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & FmLc & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & FmLc & "') "
            End If
        End If
        If SpLc <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & SpLc & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & SpLc & "') "
            End If
        End If

        If StLc <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSite.fldNameSite = '" & StLc & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSite.fldNameSite = '" & StLc & "') "
            End If
        End If
        'Якщо вибрано Постачальник
        If slr <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & slr & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & slr & "') "
            End If
        End If
        'Якщо вибрано Тип
        If tpe <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & tpe & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & tpe & "') "
            End If
        End If
        'Якщо вибрано Обладнання
        If dvc <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & dvc & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & dvc & "') "
            End If
        End If

        ' The operator filter tests the history row itself, so it is repeated identically in all
        ' three parts.
        If OprLc <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblHistoryService.fldOperator = '" & OprLc & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblHistoryService.fldOperator = '" & OprLc & "') "
            End If
        End If

        ' The GROUP BY closes the first part. The UNION then starts the second part, which covers
        ' devices linked to a person; firm, shop and site are reached through tblSprPeople instead
        ' of tblSprPlace. UNION without ALL merges duplicate rows, so a service found through
        ' several routes appears once.
        If TypeOfVersion = "0" Then
            sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " GROUP BY tblSprService.fldNameService"
            sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & _
               " UNION SELECT MAX(tblSprService.fldNameService) as fldNameService, '1' as k " & _
               "FROM (((((((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) " & _
               "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) " & _
               "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) " & _
               "INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService) " & _
               "INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) " & _
               "INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) " & _
               "INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) " & _
               "INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite " & _
               "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd
        End If

        ' Same second part for SqlClient, bound to @fldD21 and @fldD11.
        If TypeOfVersion = "1" Then
            sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " GROUP BY tblSprService.fldNameService"
            sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & _
               " UNION SELECT MAX(tblSprService.fldNameService) as fldNameService, '1' as k " & _
               "FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier " & _
               "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType " & _
               "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " & _
               "INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService " & _
               "INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople " & _
               "INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm " & _
               "INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop " & _
               "INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite " & _
               "WHERE (tblHistoryService.fldD1 <= @fldD21) AND (tblHistoryService.fldD2 >= @fldD11) " & sAdd
        End If

        ' The person filter exists only in this part. The place filter is not repeated here, so
        ' with a place selected, devices reached through a person still contribute names.
        If ppl <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSprPeople.fldFio = '" & ppl & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSprPeople.fldFio = '" & ppl & "') "
            End If
        End If

        'Якщо вибрано Фірма
        If FmLc <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & FmLc & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSprFirm.fldName = '" & FmLc & "') "
            End If
        End If

        If SpLc <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & SpLc & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSprShop.fldName = '" & SpLc & "') "
            End If
        End If

        If StLc <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSite.fldNameSite = '" & StLc & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSite.fldNameSite = '" & StLc & "') "
            End If
        End If

        'Якщо вибрано Постачальник
        If slr <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & slr & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & slr & "') "
            End If
        End If

        'Якщо вибрано Тип
        If tpe <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & tpe & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & tpe & "') "
            End If
        End If

        'Якщо вибрано Обладнання
        If dvc <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & dvc & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & dvc & "') "
            End If
        End If


        If OprLc <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblHistoryService.fldOperator = '" & OprLc & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblHistoryService.fldOperator = '" & OprLc & "') "
            End If
        End If

        ' The third part covers devices held in a depot. It has no firm, shop, site, place or
        ' person joins, so those selections do not narrow it, and it appends sAdd1 instead of
        ' sAdd.
        If TypeOfVersion = "0" Then
            sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " GROUP BY tblSprService.fldNameService"
            sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & _
               " UNION SELECT MAX(tblSprService.fldNameService) as fldNameService, '1' as k " & _
               "FROM ((((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) " & _
               "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType) " & _
               "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) " & _
               "INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService) " & _
               "INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot " & _
               "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & sAdd1
        End If

        ' Same third part for SqlClient, bound to @fldD22 and @fldD12.
        If TypeOfVersion = "1" Then
            sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " GROUP BY tblSprService.fldNameService"
            sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & _
               " UNION SELECT MAX(tblSprService.fldNameService) as fldNameService, '1' as k " & _
               "FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier " & _
               "INNER JOIN tblSprType on tblDevice.fldKodType=tblSprType.fldKodType " & _
               "INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " & _
               "INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService " & _
               "INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot " & _
               "WHERE (tblHistoryService.fldD1 <= @fldD22) AND (tblHistoryService.fldD2 >= @fldD12) " & sAdd1
        End If


        ' The depot filter applies only to this third part.
        If dpt <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSprDepot.fldName = '" & dpt & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSprDepot.fldName = '" & dpt & "') "
            End If
        End If


        'Якщо вибрано Постачальник
        If slr <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & slr & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & slr & "') "
            End If
        End If

        'Якщо вибрано Тип
        If tpe <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & tpe & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblSprType.fldNameType = '" & tpe & "') "
            End If
        End If

        'Якщо вибрано Обладнання
        If dvc <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & dvc & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblDevice.fldKodDevice = '" & dvc & "') "
            End If
        End If


        If OprLc <> s Then
            If TypeOfVersion = "0" Then
                sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " AND (tblHistoryService.fldOperator = '" & OprLc & "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " AND (tblHistoryService.fldOperator = '" & OprLc & "') "
            End If
        End If

        ' The final GROUP BY closes the third part before the query runs. This Fill relies on the
        ' adapter's table mappings to put rows into tblSprService.
        If TypeOfVersion = "0" Then
            sdaService.SelectCommand.CommandText = sdaService.SelectCommand.CommandText & " GROUP BY tblSprService.fldNameService"
            sdaService.Fill(Ds_repo_seleService1)
        End If
        ' The SqlClient adapter names the target table explicitly, so its rows land in the same
        ' typed table that the loop below reads.
        If TypeOfVersion = "1" Then
            sdaSQLService.SelectCommand.CommandText = sdaSQLService.SelectCommand.CommandText & " GROUP BY tblSprService.fldNameService"
            sdaSQLService.Fill(Ds_repo_seleService1, "tblSprService")
        End If

        ' s is inserted as the first entry and selected at index 0, followed by each trimmed
        ' service name. Trim removes padding stored with the name, so entries compare and display
        ' cleanly.
        If Ds_repo_seleService1.tblSprService.Count > 0 Then
            cmb_service.Items.Add(s)
            For k = 0 To Ds_repo_seleService1.tblSprService.Count - 1
                cmb_service.Items.Add(Trim(Ds_repo_seleService1.tblSprService(k).fldNameService))
            Next
            cmb_service.SelectedIndex = 0
            cmb_service.Enabled = True
        Else
            ' With no matching services the combo stays empty, because it was cleared at the
            ' start, and it is disabled so no stale choice remains.
            cmb_service.Enabled = False
        End If
    End Sub
#End Region
End Class
