' Builds an Excel workbook listing the devices posted in a date range, with a header row and one
' sheet row per device. It fills the tblDevice table of Ds_repo_SeleCosts1 from one of two adapter
' sets, chosen by TypeOfVersion: "0" uses sdaDevice and placeholders written as question marks,
' and "1" uses sdaSQLDevice and "@"-named parameters. Both run a three-part UNION ALL query over
' devices held at a place, by a person or in a depot. While writing each row, the code queries the
' payer firm into _Table and, for place rows, the person into tblSprPeople. Every step shares that
' dataset, the adapters, the date pickers d_x1 and d_x2, and the filter strings strWhere and
' s_where, and the date parameters must be set before each Fill.
Partial Public Class repo_SeleCosts
    Inherits parent

    ''' <summary>
    ''' Exports the devices posted between the chosen dates to a new Excel workbook, one row per
    ''' device, with a totals row under the two price columns. Excel is driven through late binding
    ''' on Object, and the outer Catch reports any failure and closes Excel.
    ''' </summary>
    Private Sub add_excel()
        ' Declared outside the Try so the outer Catch can still reach Excel, close it and release
        ' it after a failure at any later step.
        Dim oEx As Object = Nothing
        Try
            ' CreateObject raises an error when Excel can't be started, so that case goes to the
            ' outer Catch with oEx still Nothing, and only the message is shown.
            oEx = CreateObject("Excel.Application") 'создаем обьект Excel
            If Not oEx Is Nothing Then
                Me.Cursor = Cursors.WaitCursor
                ' Fill adds rows to the table rather than replacing them, so clearing it first
                ' keeps rows from an earlier export out of this one.
                Ds_repo_SeleCosts1.tblDevice.Clear()
                ' When the start date is switched on, ToShortDateString followed by CDate drops
                ' the time of day. A picker set to 14:30 on a day gives midnight of that day as
                ' the lower bound. When it is off, d_Def is the lower bound instead.
                If d_x1.Checked Then
                    ' The three start parameters go to the lower bound of each of the three
                    ' SELECTs in the union. Every SELECT needs its own copy because each
                    ' placeholder takes a separate parameter.
                    If TypeOfVersion = "0" Then
                        sdaDevice.SelectCommand.Parameters("fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                        sdaDevice.SelectCommand.Parameters("fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString)
                        sdaDevice.SelectCommand.Parameters("fldDatePost4").Value = CDate(d_x1.Value.ToShortDateString)
                    End If
                    If TypeOfVersion = "1" Then
                        ' These names must match the placeholders written into the command text
                        ' below: @fldDatePost, @fldDatePost2 and @fldDatePost4 are the lower
                        ' bounds of the first, second and third SELECT.
                        sdaSQLDevice.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                        sdaSQLDevice.SelectCommand.Parameters("@fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                        sdaSQLDevice.SelectCommand.Parameters("@fldDatePost4").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                    End If

                Else
                    ' With the start date switched off, the same d_Def value becomes the lower
                    ' bound of all three SELECTs, so only the end date limits the range.
                    If TypeOfVersion = "0" Then
                        sdaDevice.SelectCommand.Parameters("fldDatePost").Value = d_Def
                        sdaDevice.SelectCommand.Parameters("fldDatePost2").Value = d_Def
                        sdaDevice.SelectCommand.Parameters("fldDatePost4").Value = d_Def
                    End If
                    If TypeOfVersion = "1" Then
                        sdaSQLDevice.SelectCommand.Parameters("@fldDatePost").Value = d_Def
                        sdaSQLDevice.SelectCommand.Parameters("@fldDatePost2").Value = d_Def
                        sdaSQLDevice.SelectCommand.Parameters("@fldDatePost4").Value = d_Def
                    End If
                End If
                ' The end date always applies and, like the start date, is cut to midnight of the
                ' chosen day.
                If TypeOfVersion = "0" Then
                    sdaDevice.SelectCommand.Parameters("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
                    sdaDevice.SelectCommand.Parameters("fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString)
                    sdaDevice.SelectCommand.Parameters("fldDatePost5").Value = CDate(d_x2.Value.ToShortDateString)

                    ' Place rows, marked Kod '1', take fldKodPeople from the place. Every branch
                    ' supplies the same eighteen columns in the same order, filling its missing
                    ' ones with constants, because UNION ALL lines them up by position. The
                    ' question marks are unnamed, so the parameter order must follow the
                    ' placeholder order in the text.
                    sdaDevice.SelectCommand.CommandText = "SELECT tblSprDop.fldNameDop as fldNameDop, tblSprPlace.fldKodPeople as fldKodPeople, tblSprType.fldNameType AS fldNameType, tblDevice.fldCourseU, tblDevice.fldWayBillDate as fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, tblDevice.fldKodPayer as fldKodPayer, tblSprModel.fldNameModel AS fldNameModel,  'x' AS fldNamePayer, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, ' ' AS fldNameDepot, ' ' AS fldFio, tblSprPlace.fldName AS fldNamePlace, '1' AS Kod FROM ((((((tblSprPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd  WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & _
                        strWhere
                    ' Rows for devices given to a person are marked Kod '2'. They carry the
                    ' person's fldFio directly and 'xxx' in place of fldKodPeople.
                    sdaDevice.SelectCommand.CommandText &= " UNION ALL SELECT tblSprDop.fldNameDop as fldNameDop, 'xxx' as fldKodPeople, tblSprType.fldNameType AS fldNameType,tblDevice.fldCourseU, tblDevice.fldWayBillDate as fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, tblDevice.fldKodPayer as fldKodPayer,  tblSprModel.fldNameModel AS fldNameModel, 'x' AS fldNamePayer, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, ' ' AS fldNameDepot, tblSprPeople.fldFio AS fldFio, ' ' AS fldNamePlace, '2' AS Kod FROM ((((((tblSprPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblDevice ON tblSprPeople.fldKodPeople = tblDevice.fldKodPeople) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & _
                        strWhere
                    ' Depot rows are marked Kod '3'. They have blank firm, shop and site, take
                    ' their filter from s_where rather than strWhere, and only these rows fill
                    ' fldNameDepot. The ORDER BY applies to the whole union, sorting by type and
                    ' then model.
                    sdaDevice.SelectCommand.CommandText &= " UNION ALL SELECT tblSprDop.fldNameDop as fldNameDop, 'xxx' as fldKodPeople, tblSprType.fldNameType AS fldNameType,tblDevice.fldCourseU, tblDevice.fldWayBillDate as fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, tblDevice.fldKodPayer as fldKodPayer,  tblSprModel.fldNameModel AS fldNameModel, 'x' AS fldNamePayer, ' ' AS fldNameFirm, ' ' AS fldNameShop, ' ' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, ' ' AS fldFio, ' ' AS fldNamePlace, '3' AS Kod FROM (((tblSprDepot INNER JOIN tblDevice ON tblSprDepot.fldKodDepot = tblDevice.fldKodDepot) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel  WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?)  " & _
                    s_where & " ORDER BY fldNameType, fldNameModel "
                    sdaDevice.Fill(Ds_repo_SeleCosts1)
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLDevice.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
                    sdaSQLDevice.SelectCommand.Parameters("@fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
                    sdaSQLDevice.SelectCommand.Parameters("@fldDatePost5").Value = CDate(d_x2.Value.ToShortDateString.Trim)

                    ' This is the same three-part union written with unparenthesised joins, each
                    ' SELECT bounded by its own pair of named date parameters.
                    sdaSQLDevice.SelectCommand.CommandText = "SELECT tblSprDop.fldNameDop as fldNameDop, tblSprPlace.fldKodPeople as fldKodPeople, tblSprType.fldNameType AS fldNameType, tblDevice.fldCourseU, tblDevice.fldWayBillDate as fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, tblDevice.fldKodPayer as fldKodPayer, tblSprModel.fldNameModel AS fldNameModel,  'x' AS fldNamePayer, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, ' ' AS fldNameDepot, ' ' AS fldFio, tblSprPlace.fldName AS fldNamePlace, '1' AS Kod FROM tblSprPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd " & _
                        " WHERE (tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " & _
                        strWhere
                    sdaSQLDevice.SelectCommand.CommandText &= " UNION ALL SELECT tblSprDop.fldNameDop as fldNameDop, 'xxx' as fldKodPeople, tblSprType.fldNameType AS fldNameType,tblDevice.fldCourseU, tblDevice.fldWayBillDate as fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, tblDevice.fldKodPayer as fldKodPayer,  tblSprModel.fldNameModel AS fldNameModel, 'x' AS fldNamePayer, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, ' ' AS fldNameDepot, tblSprPeople.fldFio AS fldFio, ' ' AS fldNamePlace, '2' AS Kod FROM tblSprPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblDevice ON tblSprPeople.fldKodPeople = tblDevice.fldKodPeople INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblDevice.fldDatePost>=@fldDatePost2) and (tblDevice.fldDatePost<=@fldDatePost3) " & _
                        strWhere
                    sdaSQLDevice.SelectCommand.CommandText &= " UNION ALL SELECT tblSprDop.fldNameDop as fldNameDop, 'xxx' as fldKodPeople, tblSprType.fldNameType AS fldNameType,tblDevice.fldCourseU, tblDevice.fldWayBillDate as fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, tblDevice.fldKodPayer as fldKodPayer,  tblSprModel.fldNameModel AS fldNameModel, 'x' AS fldNamePayer, ' ' AS fldNameFirm, ' ' AS fldNameShop, ' ' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, ' ' AS fldFio, ' ' AS fldNamePlace, '3' AS Kod FROM tblSprDepot INNER JOIN tblDevice ON tblSprDepot.fldKodDepot = tblDevice.fldKodDepot INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel  WHERE (tblDevice.fldDatePost>=@fldDatePost4) and (tblDevice.fldDatePost<=@fldDatePost5)  " & _
                        s_where & " ORDER BY fldNameType, fldNameModel "
                    ' The target table is named here, so the rows land in tblDevice.
                    sdaSQLDevice.Fill(Ds_repo_SeleCosts1, "tblDevice")
                End If
                ' The new workbook becomes the active one, so every ActiveSheet call below writes
                ' to its first sheet.
                oEx.Workbooks.Add() 'добавляем книгу
                ' Excel rejects sheet names longer than 31 characters or containing characters
                ' such as / or *. A form caption like that raises an error, which goes to the
                ' outer Catch.
                oEx.ActiveSheet.name = Me.Text 'присваеваем ей имя 
                ' Row 1 holds the column captions, and wrapping lets a long caption break inside
                ' the fixed row height.
                oEx.ActiveSheet.Rows("1:1").RowHeight = 24.25
                oEx.ActiveSheet.Rows("1:1").Select()
                With oEx.Selection
                    .HorizontalAlignment = 3
                    .VerticalAlignment = 2
                    .WrapText = True
                    .Orientation = 0
                    .AddIndent = False
                    .IndentLevel = 0
                    .ShrinkToFit = False
                    .MergeCells = False
                End With
                ' This selection only places the cursor in the sheet. The values below are written
                ' by cell address.
                oEx.ActiveSheet.cells(1, 1).select()                   'выбираем ячейку(1,1)
                ' The ten captions fill columns A to J in the same order as the data written for
                ' each row below.
                oEx.ActiveSheet.cells(1, 1).value = s3
                oEx.ActiveSheet.cells(1, 2).value = s4
                oEx.ActiveSheet.cells(1, 3).value = s5
                oEx.ActiveSheet.cells(1, 4).value = s6
                oEx.ActiveSheet.cells(1, 5).value = s7
                oEx.ActiveSheet.cells(1, 6).value = s8
                oEx.ActiveSheet.cells(1, 7).value = s9
                oEx.ActiveSheet.cells(1, 8).value = s10
                oEx.ActiveSheet.cells(1, 9).value = s11
                oEx.ActiveSheet.cells(1, 10).value = s12
                Dim FldName As String = ""
                Dim FldNameFirm As String = ""
                ' With no device rows, the sheet keeps only its header, gets no totals row and is
                ' still formatted and shown.
                If Ds_repo_SeleCosts1.tblDevice.Count > 0 Then
                    Try
                        ' Table row i2 goes to sheet row i2 + 2 because row 1 is the header, so
                        ' the first device lands on row 2.
                        For i2 = 0 To Ds_repo_SeleCosts1.tblDevice.Count - 1
                            ' Column A shows the type followed by the model in brackets, for
                            ' example "Printer ( X1 )".
                            oEx.ActiveSheet.cells(i2 + 2, 1) = Ds_repo_SeleCosts1.tblDevice(i2).fldNameType.Trim & " ( " & _
                            Ds_repo_SeleCosts1.tblDevice(i2).fldNameModel.Trim & " )"
                            oEx.ActiveSheet.cells(i2 + 2, 2) = Ds_repo_SeleCosts1.tblDevice(i2).fldPayDate.ToString
                            ' The firm lookup fills _Table again for each device. Clearing it
                            ' first stops the previous device's firm from staying at index 0 when
                            ' no firm matches.
                            Ds_repo_SeleCosts1._Table.Clear()
                            If TypeOfVersion = "0" Then
                                ' The payer firm is found by fldKodPayer with one query per row.
                                ' The parameter list is cleared and rebuilt because the same
                                ' command is reused on every pass.
                                sdaFirm.SelectCommand.CommandText = "SELECT tblSprFirm.fldName as fldNameFirm, tblSprFirm.fldKodFirm FROM tblSprFirm WHERE fldKodFirm=?"
                                sdaFirm.SelectCommand.Parameters.Clear()
                                sdaFirm.SelectCommand.Parameters.AddWithValue("fldKodFirm", Ds_repo_SeleCosts1.tblDevice(i2).Item("fldKodPayer").ToString)
                                sdaFirm.Fill(Ds_repo_SeleCosts1)
                            End If
                            If TypeOfVersion = "1" Then
                                sdaSQLFirm.SelectCommand.CommandText = "SELECT tblSprFirm.fldName as fldNameFirm, tblSprFirm.fldKodFirm FROM tblSprFirm WHERE fldKodFirm=@fldKodFirm"
                                sdaSQLFirm.SelectCommand.Parameters.Clear()
                                sdaSQLFirm.SelectCommand.Parameters.AddWithValue("@fldKodFirm", Ds_repo_SeleCosts1.tblDevice(i2).Item("fldKodPayer").ToString)
                                sdaSQLFirm.Fill(Ds_repo_SeleCosts1, "Table")
                            End If
                            ' When no firm has that code, column C is left empty for this row.
                            If Ds_repo_SeleCosts1._Table.Count > 0 Then
                                oEx.ActiveSheet.cells(i2 + 2, 3) = Ds_repo_SeleCosts1._Table(0).fldNameFirm
                            End If
                            ' Columns D and F hold the two prices that the totals row adds up.
                            ' Column E sits between them.
                            oEx.ActiveSheet.cells(i2 + 2, 4) = Ds_repo_SeleCosts1.tblDevice(i2).fldPrice
                            oEx.ActiveSheet.cells(i2 + 2, 5) = Ds_repo_SeleCosts1.tblDevice(i2).fldCourseU
                            oEx.ActiveSheet.cells(i2 + 2, 6) = Ds_repo_SeleCosts1.tblDevice(i2).fldPriceU

                            ' Both values are reset on every row, so a row that finds no person or
                            ' location doesn't show the previous row's values.
                            FldNameFirm = ""
                            FldName = ""
                            ' Only depot rows have a non-blank fldNameDepot, because the other
                            ' branches put ' ' there and Trim makes it empty. Those rows instead
                            ' get firm, shop and site joined by hyphens: firm "A", shop "B" and
                            ' site "C" give "A-B-C".
                            If Not Ds_repo_SeleCosts1.tblDevice(i2).fldNameDepot.Trim = "" Then
                                FldName = Ds_repo_SeleCosts1.tblDevice(i2).fldNameDepot.Trim
                            Else
                                FldName = Ds_repo_SeleCosts1.tblDevice(i2).fldNameFirm.Trim & "-" + Ds_repo_SeleCosts1.tblDevice(i2).fldNameShop.Trim & "-" + Ds_repo_SeleCosts1.tblDevice(i2).fldNameSite.Trim
                                ' For place rows the person comes from a second query on the
                                ' place's fldKodPeople. Person rows already carry fldFio from the
                                ' union. Depot rows never reach this branch.
                                If Ds_repo_SeleCosts1.tblDevice(i2).Kod = "1" Then
                                    ' Cleared before each lookup so that, when the code is "xxx"
                                    ' and no query runs, Count is 0 and the person column stays
                                    ' empty.
                                    Ds_repo_SeleCosts1.tblSprPeople.Clear()
                                    If Ds_repo_SeleCosts1.tblDevice(i2).Item("fldKodPeople") <> "xxx" Then
                                        If TypeOfVersion = "0" Then
                                            sdaPeople.SelectCommand.CommandText = " select fldFio from tblSprPeople where fldKodPeople=?"
                                            sdaPeople.SelectCommand.Parameters.Clear()
                                            sdaPeople.SelectCommand.Parameters.AddWithValue("fldKodPeople", Ds_repo_SeleCosts1.tblDevice(i2).Item("fldKodPeople").ToString)
                                            sdaPeople.Fill(Ds_repo_SeleCosts1)
                                        End If
                                        If TypeOfVersion = "1" Then
                                            sdaSQLPeople.SelectCommand.CommandText = " select fldFio from tblSprPeople where fldKodPeople=@fldKodPeople"
                                            sdaSQLPeople.SelectCommand.Parameters.Clear()
                                            sdaSQLPeople.SelectCommand.Parameters.AddWithValue("@fldKodPeople", Ds_repo_SeleCosts1.tblDevice(i2).Item("fldKodPeople").ToString)
                                            sdaSQLPeople.Fill(Ds_repo_SeleCosts1, "tblSprPeople")
                                        End If
                                    End If
                                    ' When several people share the code, only the first match is
                                    ' shown.
                                    If Ds_repo_SeleCosts1.tblSprPeople.Count > 0 Then
                                        FldNameFirm = Ds_repo_SeleCosts1.tblSprPeople(0).fldFio
                                    End If
                                ElseIf Ds_repo_SeleCosts1.tblDevice(i2).Kod = "2" Then
                                    FldNameFirm = Ds_repo_SeleCosts1.tblDevice(i2).fldFio
                                End If
                            End If
                            oEx.ActiveSheet.cells(i2 + 2, 7) = FldName
                            oEx.ActiveSheet.cells(i2 + 2, 8) = FldNameFirm
                            oEx.ActiveSheet.cells(i2 + 2, 9) = Ds_repo_SeleCosts1.tblDevice(i2).Item("fldNameDop")
                            oEx.ActiveSheet.cells(i2 + 2, 10) = Ds_repo_SeleCosts1.tblDevice(i2).Item("fldNote")
                        Next i2
                    Catch ex As Exception
                        ' Throw passes the error on with its original stack trace. The outer Catch
                        ' then closes Excel, and the partly written workbook is discarded without
                        ' a save prompt.
                        Throw
                    End Try
                    ' Runs only after the row loop wrote every row, since that loop's Catch passes
                    ' the error on. If the assignment throws, for example
                    ' when the formula passes Excel's length limit, the totals are left out and
                    ' the sheet is still shown.
                    Try
                        ' The totals go on row DCount + 2, directly under the last device row.
                        Dim DCount As Integer = Ds_repo_SeleCosts1.tblDevice.Count
                        Dim DAmount As String = "="
                        Dim DAmountValue As String = "="
                        ' Every data row is listed explicitly. With three devices the loop builds
                        ' "=D2+D3+D4" and "=F2+F3+F4", which are written to D5 and F5.
                        For i = 1 To DCount
                            If i > 1 Then
                                DAmount += "+"
                                DAmountValue += "+"
                            End If
                            DAmount = DAmount + "D" + (i + 1).ToString.Trim
                            DAmountValue = DAmountValue + "F" + (i + 1).ToString.Trim
                        Next
                        ' A text value starting with "=" is taken by Excel as a formula, so the
                        ' cell shows the sum rather than the text.
                        oEx.ActiveSheet.cells(DCount + 2, 4) = DAmount
                        oEx.ActiveSheet.cells(DCount + 2, 6) = DAmountValue
                    Catch ex As Exception

                    End Try

                End If
                ' Columns are sized after all values and totals are written, so the widths fit the
                ' final contents. All ten columns A to J are covered, and their order here has no
                ' effect.
                oEx.ActiveSheet.Columns("A:A").EntireColumn.AutoFit()
                oEx.ActiveSheet.Columns("B:B").EntireColumn.AutoFit()
                oEx.ActiveSheet.Columns("C:C").EntireColumn.AutoFit()
                oEx.ActiveSheet.Columns("D:D").EntireColumn.AutoFit()
                oEx.ActiveSheet.Columns("E:E").EntireColumn.AutoFit()
                oEx.ActiveSheet.Columns("F:F").EntireColumn.AutoFit()
                oEx.ActiveSheet.Columns("H:H").EntireColumn.AutoFit()
                oEx.ActiveSheet.Columns("G:G").EntireColumn.AutoFit()
                oEx.ActiveSheet.Columns("I:I").EntireColumn.AutoFit()
                oEx.ActiveSheet.Columns("J:J").EntireColumn.AutoFit()
                ' Excel is made visible only at the end, so the user sees the finished sheet.
                ' After that the Excel process is left running for the user.
                Me.Cursor = Cursors.Default
                oEx.Visible = True
            Else
                ' This message, s20, is shown when no Excel object was obtained.
                MsgBox(s20, MsgBoxStyle.Critical)

            End If
        Catch ex As Exception
            ' Turning alerts off stops Quit from asking whether to save the new workbook. The
            ' object reference is then released so Excel can exit.
            Me.Cursor = Cursors.Default
            If Not oEx Is Nothing Then
                oEx.DisplayAlerts = False
                oEx.Quit()
                ReleaseComObject(oEx)
            End If
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
End Class
