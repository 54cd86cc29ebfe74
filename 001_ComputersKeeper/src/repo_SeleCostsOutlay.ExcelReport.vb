' Builds an Excel cost report from rows of tblMotionOutlay joined to their tblArrivalOutlay
' entries. init_rep turns the form's combo boxes and date pickers into SQL conditions and date
' parameters. It picks one of two adapters by TypeOfVersion and fills tblSprDop of the report
' dataset from a six-branch UNION ALL query. It then starts Excel through late-bound automation
' and writes a header row, one sheet row per result row and a totals row. While writing each row
' it runs a further query for the payer firm into a second dataset. Failures inside a row or the
' totals are swallowed there; any other failure closes Excel and shows s20.
Partial Public Class repo_SeleCostsOutlay
    Inherits parent

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its input is the form's controls plus the fields
    ''' s_where, d_Def and TypeOfVersion, and its output is a new Excel workbook. The fill must
    ''' finish before any cell is written, because the sheet loop reads only the rows then held in
    ''' tblSprDop.
    ''' </summary>
    Private Sub init_rep()
        ' Declared Object, so every Excel member below is resolved at run time. It starts as
        ' Nothing, which the outer Catch checks before trying to close Excel.
        Dim currApp As Object
        Try
            ' If Excel is not registered, CreateObject raises and control goes straight to the
            ' outer Catch with currApp still Nothing, so only the message is shown.
            currApp = CreateObject("Excel.Application")
            If currApp IsNot Nothing Then
                ' Set only once Excel exists. Both the normal end and the outer Catch put the
                ' default cursor back.
                Me.Cursor = Cursors.WaitCursor
                ' Reading Items at SelectedIndex throws when nothing is selected (index -1), which
                ' lands in the outer Catch. The item text is only compared with s. The code placed
                ' in the SQL comes from arr_Payer at the same index, so arr_Payer must stay
                ' parallel to the combo's items.
                Dim i_where_payer As String = CStr(cmbPayer.Items(cmbPayer.SelectedIndex))
                ' When the item equals s, no payer condition is added. Otherwise the condition
                ' compares fldKodPayer with the arr_Payer entry, with each single quote doubled,
                ' so O'Neil becomes O''Neil and stays one SQL literal.
                If Not i_where_payer = s Then i_where_payer = " and tblArrivalOutlay.fldKodPayer= '" + Replace(CStr(arr_Payer(cmbPayer.SelectedIndex)), "'", "''") + "' " Else i_where_payer = ""

                ' Unlike the payer filter, this one matches the combo text itself against
                ' fldNameDop.
                Dim i_where_add As String = CStr(cmbAdd.Items(cmbAdd.SelectedIndex))
                ' Follows the same pattern as the payer filter: s means no condition, and any
                ' other text becomes an equality test with its quotes doubled.
                If Not i_where_add = s Then i_where_add = " AND tblSprDop.fldNameDop= '" + Replace(i_where_add, "'", "''") + "' " Else i_where_add = ""
                Dim i_where As String = ""
                ' Chooses the destination filter from the selected item's text. Text matching none
                ' of s, ss or sss leaves i_where empty, just as s does.
                Select Case cmbFilter.Items(cmbFilter.SelectedIndex).ToString
                    Case s
                        i_where = ""
                    Case ss
                        ' Keeps only movements whose place, person and device codes all hold the
                        ' literal 'xxx' while the depot code does not.
                        i_where = " and tblMotionOutlay.fldKodPlace='xxx' and tblMotionOutlay.fldKodPeople='xxx' and tblMotionOutlay.fldKodDevice='xxx' and tblMotionOutlay.fldKodDepot<>'xxx' "
                    Case sss
                        ' Keeps only movements whose depot code holds the literal 'xxx'.
                        i_where = " and tblMotionOutlay.fldKodDepot='xxx' "
                End Select

                ' Each piece starts with " and", so the combined string can follow the four date
                ' conditions of every branch directly; s_where is appended after it there.
                i_where = i_where_payer + i_where_add + i_where

                ' Clearing first keeps rows from an earlier run out of the report, since Fill adds
                ' to what the table already holds.
                Ds_repo_SeleCostsOutlayR1.tblSprDop.Clear()
                ' The lower arrival-date bound comes from txt_d_x1 only when its box is checked;
                ' otherwise every lower bound gets d_Def. The unnumbered and even-numbered names
                ' are the lower bounds, one per UNION branch, six in all.
                If txt_d_x1.Checked Then
                    ' The "0" path fills sdaMotion, whose query uses ? markers, and passes the
                    ' date as short-date text. The "1" path fills sdaSQLMotion with named @
                    ' parameters and passes a Date. Any other TypeOfVersion sets nothing and fills
                    ' nothing, so the sheet gets only its header.
                    If TypeOfVersion = "0" Then
                        sdaMotion.SelectCommand.Parameters("fldDate").Value = txt_d_x1.Value.ToShortDateString
                        sdaMotion.SelectCommand.Parameters("fldDate2").Value = txt_d_x1.Value.ToShortDateString
                        sdaMotion.SelectCommand.Parameters("fldDate4").Value = txt_d_x1.Value.ToShortDateString
                        sdaMotion.SelectCommand.Parameters("fldDate6").Value = txt_d_x1.Value.ToShortDateString
                        sdaMotion.SelectCommand.Parameters("fldDate8").Value = txt_d_x1.Value.ToShortDateString
                        sdaMotion.SelectCommand.Parameters("fldDate10").Value = txt_d_x1.Value.ToShortDateString
                    End If
                    If TypeOfVersion = "1" Then
                        ' The value is turned into short-date text, trimmed and parsed back with
                        ' CDate, so only the calendar date reaches the parameter. For example, a
                        ' picker value of the 5th at 14:30 becomes the 5th at midnight.
                        sdaSQLMotion.SelectCommand.Parameters("@fldDate").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
                        sdaSQLMotion.SelectCommand.Parameters("@fldDate2").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
                        sdaSQLMotion.SelectCommand.Parameters("@fldDate4").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
                        sdaSQLMotion.SelectCommand.Parameters("@fldDate6").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
                        sdaSQLMotion.SelectCommand.Parameters("@fldDate8").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
                        sdaSQLMotion.SelectCommand.Parameters("@fldDate10").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
                    End If

                Else
                    ' With the box unchecked, all six arrival lower bounds are d_Def, so only the
                    ' upper bound limits arrival dates.
                    If TypeOfVersion = "0" Then
                        sdaMotion.SelectCommand.Parameters("fldDate").Value = d_Def
                        sdaMotion.SelectCommand.Parameters("fldDate2").Value = d_Def
                        sdaMotion.SelectCommand.Parameters("fldDate4").Value = d_Def
                        sdaMotion.SelectCommand.Parameters("fldDate6").Value = d_Def
                        sdaMotion.SelectCommand.Parameters("fldDate8").Value = d_Def
                        sdaMotion.SelectCommand.Parameters("fldDate10").Value = d_Def
                    End If

                    If TypeOfVersion = "1" Then
                        sdaSQLMotion.SelectCommand.Parameters("@fldDate").Value = d_Def
                        sdaSQLMotion.SelectCommand.Parameters("@fldDate2").Value = d_Def
                        sdaSQLMotion.SelectCommand.Parameters("@fldDate4").Value = d_Def
                        sdaSQLMotion.SelectCommand.Parameters("@fldDate6").Value = d_Def
                        sdaSQLMotion.SelectCommand.Parameters("@fldDate8").Value = d_Def
                        sdaSQLMotion.SelectCommand.Parameters("@fldDate10").Value = d_Def

                    End If
                End If
                ' The upper arrival-date bound always comes from txt_d_x2, whatever the checkbox
                ' state. The odd-numbered names are the upper bounds, one per branch.
                If TypeOfVersion = "0" Then
                    sdaMotion.SelectCommand.Parameters("fldDate1").Value = txt_d_x2.Value.ToShortDateString
                    sdaMotion.SelectCommand.Parameters("fldDate3").Value = txt_d_x2.Value.ToShortDateString
                    sdaMotion.SelectCommand.Parameters("fldDate5").Value = txt_d_x2.Value.ToShortDateString
                    sdaMotion.SelectCommand.Parameters("fldDate7").Value = txt_d_x2.Value.ToShortDateString
                    sdaMotion.SelectCommand.Parameters("fldDate9").Value = txt_d_x2.Value.ToShortDateString
                    sdaMotion.SelectCommand.Parameters("fldDate11").Value = txt_d_x2.Value.ToShortDateString
                End If

                If TypeOfVersion = "1" Then
                    sdaSQLMotion.SelectCommand.Parameters("@fldDate1").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
                    sdaSQLMotion.SelectCommand.Parameters("@fldDate3").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
                    sdaSQLMotion.SelectCommand.Parameters("@fldDate5").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
                    sdaSQLMotion.SelectCommand.Parameters("@fldDate7").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
                    sdaSQLMotion.SelectCommand.Parameters("@fldDate9").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
                    sdaSQLMotion.SelectCommand.Parameters("@fldDate11").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
                End If


                ' Movement-date bounds follow the same rules as the arrival dates: the lower bound
                ' comes from txt_d_x1_r only when checked, otherwise d_Def, and the upper bound
                ' always comes from txt_d_x2_r.
                If txt_d_x1_r.Checked Then
                    If TypeOfVersion = "0" Then
                        ' Unlike the arrival dates on the "0" path, these movement dates go
                        ' through CDate and are passed as Date values rather than text.
                        sdaMotion.SelectCommand.Parameters("fldDateMotion").Value = CDate(txt_d_x1_r.Value.ToShortDateString)
                        sdaMotion.SelectCommand.Parameters("fldDateMotion2").Value = CDate(txt_d_x1_r.Value.ToShortDateString)
                        sdaMotion.SelectCommand.Parameters("fldDateMotion4").Value = CDate(txt_d_x1_r.Value.ToShortDateString)
                        sdaMotion.SelectCommand.Parameters("fldDateMotion6").Value = CDate(txt_d_x1_r.Value.ToShortDateString)
                        sdaMotion.SelectCommand.Parameters("fldDateMotion8").Value = CDate(txt_d_x1_r.Value.ToShortDateString)
                        sdaMotion.SelectCommand.Parameters("fldDateMotion10").Value = CDate(txt_d_x1_r.Value.ToShortDateString)
                    End If
                    If TypeOfVersion = "1" Then
                        sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion").Value = CDate(txt_d_x1_r.Value.ToShortDateString.Trim)
                        sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion2").Value = CDate(txt_d_x1_r.Value.ToShortDateString.Trim)
                        sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion4").Value = CDate(txt_d_x1_r.Value.ToShortDateString.Trim)
                        sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion6").Value = CDate(txt_d_x1_r.Value.ToShortDateString.Trim)
                        sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion8").Value = CDate(txt_d_x1_r.Value.ToShortDateString.Trim)
                        sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion10").Value = CDate(txt_d_x1_r.Value.ToShortDateString.Trim)
                    End If
                Else
                    If TypeOfVersion = "0" Then
                        sdaMotion.SelectCommand.Parameters("fldDateMotion").Value = d_Def
                        sdaMotion.SelectCommand.Parameters("fldDateMotion2").Value = d_Def
                        sdaMotion.SelectCommand.Parameters("fldDateMotion4").Value = d_Def
                        sdaMotion.SelectCommand.Parameters("fldDateMotion6").Value = d_Def
                        sdaMotion.SelectCommand.Parameters("fldDateMotion8").Value = d_Def
                        sdaMotion.SelectCommand.Parameters("fldDateMotion10").Value = d_Def
                    End If
                    If TypeOfVersion = "1" Then
                        sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion").Value = d_Def
                        sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion2").Value = d_Def
                        sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion4").Value = d_Def
                        sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion6").Value = d_Def
                        sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion8").Value = d_Def
                        sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion10").Value = d_Def
                    End If
                End If
                ' These upper movement-date bounds must be set before the Fill at the end of this
                ' block.
                If TypeOfVersion = "0" Then
                    sdaMotion.SelectCommand.Parameters("fldDateMotion1").Value = CDate(txt_d_x2_r.Value.ToShortDateString)
                    sdaMotion.SelectCommand.Parameters("fldDateMotion3").Value = CDate(txt_d_x2_r.Value.ToShortDateString)
                    sdaMotion.SelectCommand.Parameters("fldDateMotion5").Value = CDate(txt_d_x2_r.Value.ToShortDateString)
                    sdaMotion.SelectCommand.Parameters("fldDateMotion7").Value = CDate(txt_d_x2_r.Value.ToShortDateString)
                    sdaMotion.SelectCommand.Parameters("fldDateMotion9").Value = CDate(txt_d_x2_r.Value.ToShortDateString)
                    sdaMotion.SelectCommand.Parameters("fldDateMotion11").Value = CDate(txt_d_x2_r.Value.ToShortDateString)

                    ' First of six SELECT branches joined by UNION ALL. Every branch returns the
                    ' same 32 columns in the same order, as UNION ALL requires. Columns a branch
                    ' has no source for get the literal 'xxx', and Kod tags the branch from '0' to
                    ' '5'. This branch joins movements to a place and through it to firm, shop and
                    ' site. Each branch has its own four ? markers followed by i_where and
                    ' s_where, so every filter applies to every branch.
                    sdaMotion.SelectCommand.CommandText = "SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '0' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM (((((((tblMotionOutlay INNER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) and (tblMotionOutlay.fldDateMotion>=?) and (tblMotionOutlay.fldDateMotion<=?) " + i_where + s_where
                    ' Branch Kod '1' covers movements to a person in tblSprPeople. The person's
                    ' fldFio and fldDol fill the fldNamePlace and fldHar columns, so the sheet
                    ' treats the person like a place.
                    sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText + " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '1' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM (((((((tblMotionOutlay INNER JOIN tblSprPeople ON tblMotionOutlay.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?)  and (tblMotionOutlay.fldDateMotion>=?) and (tblMotionOutlay.fldDateMotion<=?) " + i_where + s_where
                    ' Branch Kod '2' covers movements to a depot. Only fldNameDepot and fldAdr are
                    ' real; the place, firm, shop and site columns carry 'xxx', which the sheet
                    ' loop tests for.
                    sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText + " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '2' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM ((((tblMotionOutlay INNER JOIN tblSprDepot ON tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay)  INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?)  and (tblMotionOutlay.fldDateMotion>=?) and (tblMotionOutlay.fldDateMotion<=?) " + i_where + s_where
                    ' Branch Kod '3' covers movements to a device, reached through tblDevice and
                    ' the place where that device sits. Here fldNameType, fldNameModel, fldSerNom
                    ' and fldInvNom are real.
                    sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText + " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '3' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM ((((((((((tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?)   and (tblMotionOutlay.fldDateMotion>=?) and (tblMotionOutlay.fldDateMotion<=?) " + i_where + s_where
                    ' Branch Kod '4' covers device movements where the device is linked to a
                    ' person rather than a place.
                    sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText + " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '4' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM ((((((((((tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?)  and (tblMotionOutlay.fldDateMotion>=?) and (tblMotionOutlay.fldDateMotion<=?) " + i_where + s_where
                    ' Branch Kod '5' covers device movements where the device is in a depot. Like
                    ' Kod '2', it has no firm, shop or site.
                    sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText + " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' as fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '5' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM (((((((tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?)  and (tblMotionOutlay.fldDateMotion>=?) and (tblMotionOutlay.fldDateMotion<=?) " + i_where + s_where
                    ' Sorts the whole combined result, grouping rows by outlay type and model,
                    ' then by destination codes and movement date. The sheet shows rows in exactly
                    ' this order.
                    sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText + " ORDER BY fldNameTypeOutlay, fldNameModelOutlay, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldDateMotion "
                    ' Fill is called without a table name, so the adapter's table mappings must
                    ' route the result into tblSprDop, the table the sheet loop reads.
                    sdaMotion.Fill(Ds_repo_SeleCostsOutlayR1)
                End If
                ' The "1" path builds the same six branches with named parameters. Each branch
                ' names its own pairs: branch one uses @fldDate and @fldDate1, branch two
                ' @fldDate2 and @fldDate3, and so on up to @fldDate10 and @fldDate11.
                If TypeOfVersion = "1" Then
                    sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion1").Value = CDate(txt_d_x2_r.Value.ToShortDateString.Trim)
                    sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion3").Value = CDate(txt_d_x2_r.Value.ToShortDateString.Trim)
                    sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion5").Value = CDate(txt_d_x2_r.Value.ToShortDateString.Trim)
                    sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion7").Value = CDate(txt_d_x2_r.Value.ToShortDateString.Trim)
                    sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion9").Value = CDate(txt_d_x2_r.Value.ToShortDateString.Trim)
                    sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion11").Value = CDate(txt_d_x2_r.Value.ToShortDateString.Trim)

                    ' Same columns and branch order as the "0" query, but the joins are written
                    ' without nesting parentheses and the bounds refer to parameters by name.
                    sdaSQLMotion.SelectCommand.CommandText = "SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '0' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) and (tblMotionOutlay.fldDateMotion>=@fldDateMotion) and (tblMotionOutlay.fldDateMotion<=@fldDateMotion1) " + i_where + s_where
                    sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText + " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '1' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblSprPeople ON tblMotionOutlay.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate2) AND (tblArrivalOutlay.fldDate <= @fldDate3)  and (tblMotionOutlay.fldDateMotion>=@fldDateMotion2) and (tblMotionOutlay.fldDateMotion<=@fldDateMotion3) " + i_where + s_where
                    sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText + " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '2' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblSprDepot ON tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate4) AND (tblArrivalOutlay.fldDate <= @fldDate5)  and (tblMotionOutlay.fldDateMotion>=@fldDateMotion4) and (tblMotionOutlay.fldDateMotion<=@fldDateMotion5) " + i_where + s_where
                    sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText + " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '3' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate6) AND (tblArrivalOutlay.fldDate <= @fldDate7)   and (tblMotionOutlay.fldDateMotion>=@fldDateMotion6) and (tblMotionOutlay.fldDateMotion<=@fldDateMotion7) " + i_where + s_where
                    sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText + " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '4' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate8) AND (tblArrivalOutlay.fldDate <= @fldDate9)  and (tblMotionOutlay.fldDateMotion>=@fldDateMotion8) and (tblMotionOutlay.fldDateMotion<=@fldDateMotion9) " + i_where + s_where
                    sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText + " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' as fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '5' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate10) AND (tblArrivalOutlay.fldDate <= @fldDate11)  and (tblMotionOutlay.fldDateMotion>=@fldDateMotion10) and (tblMotionOutlay.fldDateMotion<=@fldDateMotion11) " + i_where + s_where
                    ' Uses the same sort as the "0" path, so both paths give the sheet the same
                    ' row order.
                    sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText + " ORDER BY fldNameTypeOutlay, fldNameModelOutlay, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldDateMotion "

                    ' Here the target table is named explicitly, so the rows land in tblSprDop
                    ' whatever the adapter's mappings are.
                    sdaSQLMotion.Fill(Ds_repo_SeleCostsOutlayR1, "tblSprDop")
                End If
                ' From here on, the sheet being written is always the active sheet of this new
                ' workbook.
                currApp.Workbooks.Add()
                ' The sheet takes the form's caption. If Excel rejects the caption as a sheet
                ' name, the error goes to the outer Catch, which closes Excel.
                currApp.ActiveSheet.name = Me.Text
                ' Row 1 is the header. Its height, together with the alignment and wrapping below,
                ' lets long header texts break onto two lines.
                currApp.ActiveSheet.Rows("1:1").RowHeight = 24.25
                currApp.ActiveSheet.Rows("1:1").Select()
                With currApp.Selection
                    .HorizontalAlignment = 3 ' по центру
                    .VerticalAlignment = 2 ' по центру
                    .WrapText = True 'Перенос по словам = True
                    .Orientation = 0
                    .AddIndent = False
                    .IndentLevel = 0
                    .ShrinkToFit = False
                    .MergeCells = False
                End With
                ' Eleven header texts fill columns A to K, matching the eleven cells each data row
                ' writes.
                currApp.ActiveSheet.cells(1, 1).select()
                currApp.ActiveSheet.cells(1, 1).value = s3
                currApp.ActiveSheet.cells(1, 2).value = s4
                currApp.ActiveSheet.cells(1, 3).value = s22
                currApp.ActiveSheet.cells(1, 4).value = s5
                currApp.ActiveSheet.cells(1, 5).value = s6
                currApp.ActiveSheet.cells(1, 6).value = s7
                currApp.ActiveSheet.cells(1, 7).value = s8
                currApp.ActiveSheet.cells(1, 8).value = s9
                currApp.ActiveSheet.cells(1, 9).value = s10
                currApp.ActiveSheet.cells(1, 10).value = s11
                currApp.ActiveSheet.cells(1, 11).value = s12

                Dim str As String = ""
                Dim str2 As String = ""

                ' With no rows, the sheet keeps only its header and gets no totals row.
                If Ds_repo_SeleCostsOutlayR1.tblSprDop.Count > 0 Then
                    ' Data starts under the header, so result row i goes to sheet row i + 2. The
                    ' totals formulas below rely on this offset.
                    Dim kolicstvo_firstrok As Integer = 2
                    For i = 0 To Ds_repo_SeleCostsOutlayR1.tblSprDop.Count - 1
                        ' A failure in any cell, such as reading a null column through a typed
                        ' accessor, skips the rest of that row's cells. The loop then moves on,
                        ' leaving that row partly empty.
                        Try
                            ' Column A shows the outlay type with its model in brackets; type A
                            ' with model B gives "A ( B )".
                            currApp.ActiveSheet.cells(i + kolicstvo_firstrok, 1) = Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldNameTypeOutlay.Trim + " ( " + Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldNameModelOutlay.Trim + " )"
                            ' Read through the untyped indexer, so a null fldPayDate becomes an
                            ' empty string instead of raising.
                            currApp.ActiveSheet.cells(i + kolicstvo_firstrok, 2) = Ds_repo_SeleCostsOutlayR1.tblSprDop(i)("fldPayDate").ToString
                            ' Column C holds the movement date in the current culture's short
                            ' format.
                            currApp.ActiveSheet.cells(i + kolicstvo_firstrok, 3) = Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldDateMotion.ToShortDateString

                            ' Cleared on every row so that tblSprFirm(0) below is this row's payer
                            ' firm, not one from an earlier row.
                            Ds_repo_SeleCostsOutlay1.tblSprFirm.Clear()
                            ' One query per result row looks up the firm whose fldKodFirm equals
                            ' the row's fldKodPayer, filling the separate dataset
                            ' Ds_repo_SeleCostsOutlay1.
                            If TypeOfVersion = "0" Then
                                sdaFirm.SelectCommand.CommandText = "SELECT tblSprFirm.fldName as fldNameFirm, tblSprFirm.fldKodFirm FROM tblSprFirm WHERE fldKodFirm='" + Replace(Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldKodPayer, "'", "''") + "'"
                                sdaFirm.Fill(Ds_repo_SeleCostsOutlay1)
                            End If
                            If TypeOfVersion = "1" Then
                                sdaSQLFirm.SelectCommand.CommandText = "SELECT tblSprFirm.fldName as fldNameFirm, tblSprFirm.fldKodFirm FROM tblSprFirm WHERE fldKodFirm='" + Replace(Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldKodPayer, "'", "''") + "'"
                                sdaSQLFirm.Fill(Ds_repo_SeleCostsOutlay1, "tblSprFirm")
                            End If
                            ' When no firm matches the payer code, column D stays empty for this
                            ' row.
                            If Ds_repo_SeleCostsOutlay1.tblSprFirm.Count > 0 Then
                                currApp.ActiveSheet.cells(i + kolicstvo_firstrok, 4) = Ds_repo_SeleCostsOutlay1.tblSprFirm(0)("fldNameFirm")
                            End If
                            ' Column E is price times moved quantity, rounded to two places; for
                            ' example, 12.50 × 3 gives 37.5. Math.Round rounds an exact midpoint
                            ' to the even digit.
                            currApp.ActiveSheet.cells(i + kolicstvo_firstrok, 5) = Math.Round(Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldPrice * Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldQMotion, 2)
                            ' Column F copies fldCourseU unchanged.
                            currApp.ActiveSheet.cells(i + kolicstvo_firstrok, 6) = Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldCourseU
                            ' Column G is fldPriceU times quantity, rounded the same way as column
                            ' E.
                            currApp.ActiveSheet.cells(i + kolicstvo_firstrok, 7) = Math.Round(Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldPriceU * Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldQMotion, 2)


                            str2 = ""
                            str = ""

                            If Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldNameDepot.Trim <> "xxx" Then 'склад
                                str = Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldNameDepot.Trim
                            Else
                                ' Every other branch joins firm, shop and site with hyphens, so
                                ' firm F, shop S and site T give "F-S-T".
                                str = Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldNameFirm.Trim + "-" + Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldNameShop.Trim + "-" + Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldNameSite.Trim
                                If Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldNamePlace.Trim <> "xxx" Then
                                    str2 = Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldNamePlace.Trim
                                    ' Only the device branches, Kod '3' and '4', fill
                                    ' fldNameModel, so s21 is appended only for device movements.
                                    If Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldNameModel.Trim <> "xxx" Then 'устройство
                                        str2 = str2 + s21
                                    End If
                                End If
                            End If


                            currApp.ActiveSheet.cells(i + kolicstvo_firstrok, 8) = str
                            currApp.ActiveSheet.cells(i + kolicstvo_firstrok, 9) = str2
                            currApp.ActiveSheet.cells(i + kolicstvo_firstrok, 10) = Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldNameDop
                            currApp.ActiveSheet.cells(i + kolicstvo_firstrok, 11) = Ds_repo_SeleCostsOutlayR1.tblSprDop(i).fldNote
                        Catch ex As Exception

                        End Try
                    Next
                    ' The totals row has its own Try, so a failure here still lets the column
                    ' sizing and display below run.
                    Try
                        ' Data occupies rows 2 to num + 1, so the totals go in row num + 2,
                        ' directly below the last data row.
                        Dim num As Integer = Ds_repo_SeleCostsOutlayR1.tblSprDop.Count
                        Dim i_s As String = "="
                        Dim i_s2 As String = "="
                        ' Builds the sums as explicit cell lists: for num = 3, i_s becomes
                        ' "=E2+E3+E4" and i_s2 "=G2+G3+G4". A row whose cells failed still takes
                        ' part, and an empty cell counts as zero.
                        For i_r = 1 To num
                            ' In this single-line If, both statements after Then depend on the
                            ' condition, so the first term gets no leading plus sign.
                            If i_r > 1 Then i_s = i_s + "+" : i_s2 = i_s2 + "+"
                            i_s = i_s + "E" + (i_r + 1).ToString.Trim
                            i_s2 = i_s2 + "G" + (i_r + 1).ToString.Trim
                        Next

                        ' Excel takes text starting with "=" as a formula. With very many rows the
                        ' formula can exceed the length Excel accepts, and the inner Catch then
                        ' leaves the totals out.
                        currApp.ActiveSheet.cells(num + 2, 5) = i_s
                        currApp.ActiveSheet.cells(num + 2, 7) = i_s2
                    Catch ex As Exception

                    End Try

                End If

                ' Sizing runs after all cells are filled, so widths fit the data as well as the
                ' header. The order of the columns here does not matter.
                currApp.ActiveSheet.Columns("A:A").EntireColumn.AutoFit()
                currApp.ActiveSheet.Columns("B:B").EntireColumn.AutoFit()
                currApp.ActiveSheet.Columns("C:C").EntireColumn.AutoFit()
                currApp.ActiveSheet.Columns("D:D").EntireColumn.AutoFit()
                currApp.ActiveSheet.Columns("E:E").EntireColumn.AutoFit()
                currApp.ActiveSheet.Columns("F:F").EntireColumn.AutoFit()
                currApp.ActiveSheet.Columns("H:H").EntireColumn.AutoFit()
                currApp.ActiveSheet.Columns("G:G").EntireColumn.AutoFit()
                currApp.ActiveSheet.Columns("I:I").EntireColumn.AutoFit()
                currApp.ActiveSheet.Columns("J:J").EntireColumn.AutoFit()
                currApp.ActiveSheet.Columns("K:K").EntireColumn.AutoFit()

                ' Restored before Excel is shown, so the form is back to normal once the workbook
                ' appears.
                Me.Cursor = Cursors.Default
                ' Excel is shown only after the sheet is complete and is left running for the
                ' user; nothing on this path quits it.
                currApp.Visible = True
            Else
                ' Reached only if CreateObject returns Nothing without raising. No cursor was
                ' changed on this path, so none is restored.
                MsgBox(s20, MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            ' Any failure outside the per-row and totals blocks ends here: the cursor is restored
            ' and, if Excel was started, it is closed before the message.
            Me.Cursor = Cursors.Default
            If currApp IsNot Nothing Then
                Try
                    ' Turning alerts off lets Quit close the unsaved workbook without a save
                    ' prompt. The empty Catch keeps a failure while closing from stopping the
                    ' message below.
                    currApp.DisplayAlerts = False
                    currApp.Quit()
                Catch
                End Try
            End If
            MsgBox(s20, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
