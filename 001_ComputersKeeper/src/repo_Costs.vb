' A form, inheriting parent, that lists device cost records whose fldDatePost falls in a date
' range and shows them as rows in the details ListView lsv. The constructor picks OleDb or
' SqlClient adapters by TypeOfVersion ("0" or "1"). add_excel then sets the date parameters and
' runs a three-part UNION ALL query into Ds_repo_SeleCosts1. For each row it runs lookup queries
' for the payer firm and, for place rows, the person, refilling the same DataSet's second and
' third tables. Each row is flattened into the shared array s and added to lsv; a menu click
' passes lsv and a field map to Export_At_Excel, and a header click resorts the list.
Imports System.Data
Imports System.Data.OleDb
Imports System.Runtime.InteropServices.Marshal

Public Class repo_Costs
    Inherits parent

    ''' <summary>
    ''' Column headers for lsv, in Russian by default. When Lang is "2", init_comp replaces ten of
    ''' them with English text, and s31, s32 and s2 keep these values.
    ''' </summary>
    Dim s3 As String = "Наименование"
    Dim s31 As String = "Серийный номер"
    Dim s32 As String = "Инвентарный номер"
    Dim s4 As String = "Дата оплаты"
    Dim s5 As String = "Плательщик"
    Dim s6 As String = "Сумма"
    Dim s7 As String = "Курс на дату оплаты"
    Dim s8 As String = "Сумма в валюте"
    Dim s9 As String = "Отдел"
    Dim s10 As String = "Сотрудник"
    Dim s11 As String = "Дополнение"
    Dim s12 As String = "Примечание"
    Dim s2 As String = "Должность"

    ''' <summary>
    ''' SqlClient group, created only when TypeOfVersion is "1". The OleDb group below is created
    ''' only for "0", so the other group stays Nothing, and every use in this class is guarded by
    ''' the same TypeOfVersion test.
    ''' </summary>
    Private odc1 As SqlClient.SqlConnection
    Private sdaSQLFirm As SqlClient.SqlDataAdapter
    Private sdaSQLDevice As SqlClient.SqlDataAdapter
    Private sdaSQLPeople As SqlClient.SqlDataAdapter
    Private cb1 As SqlClient.SqlCommandBuilder
    Private cb2 As SqlClient.SqlCommandBuilder
    Private cb3 As SqlClient.SqlCommandBuilder

    Private odc As OleDbConnection
    Private sdaFirm As OleDbDataAdapter
    Private sdaDevice As OleDbDataAdapter
    Private sdaPeople As OleDbDataAdapter
    Private c1 As OleDbCommandBuilder
    Private c2 As OleDbCommandBuilder
    Private c3 As OleDbCommandBuilder

    ''' <summary>
    ''' Receives every Fill. tblDevice is filled first and becomes Tables(0); the payer lookup
    ''' always runs before any person lookup, so tblSprFirm becomes Tables(1) and tblSprPeople
    ''' becomes Tables(2). The row loop reads them by these indexes.
    ''' </summary>
    Dim Ds_repo_SeleCosts1 As New DataSet
    ''' <summary>
    ''' Thirteen cells, indexes 0 to 12, one for each column add_excel adds to lsv, refilled for
    ''' every data row.
    ''' </summary>
    Dim s(12) As String
    Dim itm As ListViewItem

    ''' <summary>
    ''' init_comp runs after InitializeComponent because add_excel, which it calls last, adds
    ''' columns and items to lsv.
    ''' </summary>
    Public Sub New()

        ' Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        ' Добавьте код инициализации после вызова InitializeComponent().
        Call init_comp()

    End Sub
    ''' <summary>
    ''' Sets the header text, builds the adapters and command builders for the database chosen by
    ''' TypeOfVersion, then loads the data through add_excel. Only the values "0" and "1" create
    ''' adapters.
    ''' </summary>
    Private Sub init_comp()

#Region " Добавление заголовков в ListView "

        ' Only the header text changes; the column order set in add_excel stays the same.
        If Lang = "2" Then
            s3 = "Name"
            s4 = "Date of pay"
            s5 = "Payer"
            s6 = "Sum"
            s7 = "Course"
            s8 = "Sum on course"
            s9 = "Subdivision"
            s10 = "Employee"
            s11 = "Addition"
            s12 = "Note"

        End If

#End Region 'Добавление заголовков в ListView


        ' The SELECT texts given here are placeholders. add_excel and the row loop replace each
        ' CommandText before any Fill, so only the parameters added to sdaDevice carry over.
        If TypeOfVersion = "0" Then

            odc = New OleDbConnection(S_Con)

            sdaFirm = New OleDbDataAdapter("SELECT tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm " & _
                        "FROM tblSprFirm, tblSprPlace, tblDevice  ", odc)

            c1 = New OleDbCommandBuilder(sdaFirm)

            sdaDevice = New OleDbDataAdapter("SELECT tblDevice.fldInvNom, tblDevice.fldSerNom,tblDevice.fldCourseU, " & _
                       "tblDevice.fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, " & _
                       "'x' AS fldNameType, 'x' AS fldNameModel, 'x' AS fldNamePayer, " & _
                       "'x' AS fldNameFirm, 'x' AS fldNameShop, " & _
                       "'x' AS fldNameSite, 'x' AS fldNameDepot, 'x' AS fldFio, 'x' AS fldNamePlace, 'x' AS Kod, tblDevice.fldKodPayer " & _
                       "FROM tblDevice, tblFirm " & _
                       "WHERE (tblDevice.fldDatePost >= ?) AND " & _
                       "(tblDevice.fldDatePost <= ?)", odc)

            c2 = New OleDbCommandBuilder(sdaDevice)

            ' Six date parameters are needed because the final query has three UNION ALL parts
            ' with two date tests each. OleDb binds ? markers by position, not by name, so this
            ' order matters: the 1st, 3rd and 5th parameters get the lower bound and the 2nd, 4th
            ' and 6th the upper bound, matching the three ?-pairs in turn.
            sdaDevice.SelectCommand.Parameters.Add("fldDatePost", OleDbType.DBDate)
            sdaDevice.SelectCommand.Parameters.Add("fldDatePost1", OleDbType.DBDate)
            sdaDevice.SelectCommand.Parameters.Add("fldDatePost2", OleDbType.DBDate)
            sdaDevice.SelectCommand.Parameters.Add("fldDatePost3", OleDbType.DBDate)
            sdaDevice.SelectCommand.Parameters.Add("fldDatePost4", OleDbType.DBDate)
            sdaDevice.SelectCommand.Parameters.Add("fldDatePost5", OleDbType.DBDate)

            ' The person lookup later replaces this text with a query for fldFio and fldDol by
            ' fldKodPeople.
            sdaPeople = New OleDbDataAdapter("SELECT fldFio FROM tblSprPeople", odc)
            c3 = New OleDbCommandBuilder(sdaPeople)
        End If


                If TypeOfVersion = "1" Then

                    odc1 = New SqlClient.SqlConnection(S_Con1)

                    sdaSQLFirm = New SqlClient.SqlDataAdapter("SELECT tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm " & _
                       "FROM tblSprFirm, tblSprPlace, tblDevice  ", odc1)

                    cb1 = New SqlClient.SqlCommandBuilder(sdaSQLFirm)

                    sdaSQLDevice = New SqlClient.SqlDataAdapter("SELECT tblDevice.fldInvNom, tblDevice.fldSerNom,tblDevice.fldCourseU, " & _
                   "tblDevice.fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, " & _
                   "'x' AS fldNameType, 'x' AS fldNameModel, 'x' AS fldNamePayer, " & _
                   "'x' AS fldNameFirm, 'x' AS fldNameShop, " & _
                   "'x' AS fldNameSite, 'x' AS fldNameDepot, 'x' AS fldFio, 'x' AS fldNamePlace, 'x' AS Kod, tblDevice.fldKodPayer " & _
                   "FROM tblDevice, tblFirm " & _
                   "WHERE (tblDevice.fldDatePost >= @fldDatePost) AND " & _
                   "(tblDevice.fldDatePost <= @fldDatePost1)", odc1)

                    cb2 = New SqlClient.SqlCommandBuilder(sdaSQLDevice)

                    ' SqlClient binds by name, so each part of the query names its own pair:
                    ' @fldDatePost/@fldDatePost1, @fldDatePost2/@fldDatePost3 and
                    ' @fldDatePost4/@fldDatePost5.
                    sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
                    sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
                    sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
                    sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)
                    sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost4", SqlDbType.DateTime)
                    sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost5", SqlDbType.DateTime)

                    sdaSQLPeople = New SqlClient.SqlDataAdapter("SELECT fldFio FROM tblSprPeople", odc1)
                    cb3 = New SqlClient.SqlCommandBuilder(sdaSQLPeople)

                End If

        ' The load runs once, from the constructor; a second call would add the column headers
        ' again.
        Call add_excel()

    End Sub
    ''' <summary>
    ''' Loads the cost rows for the period into Tables(0) and fills lsv. The period runs from d_x1_r
    ''' to d_x2_r, both bounds inclusive, and each bound is written into three parameters, one per
    ''' part of the union.
    ''' </summary>
    Private Sub add_excel()

        ' A blank or all-space start date is not converted; d_Def is used as the lower bound
        ' instead.
        If Trim(d_x1_r) <> "" Then


            If TypeOfVersion = "0" Then

                sdaDevice.SelectCommand.Parameters("fldDatePost").Value = CDate(d_x1_r)
                sdaDevice.SelectCommand.Parameters("fldDatePost2").Value = CDate(d_x1_r)
                sdaDevice.SelectCommand.Parameters("fldDatePost4").Value = CDate(d_x1_r)
            End If

            If TypeOfVersion = "1" Then

                sdaSQLDevice.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1_r.Trim)
                sdaSQLDevice.SelectCommand.Parameters("@fldDatePost2").Value = CDate(d_x1_r.Trim)
                sdaSQLDevice.SelectCommand.Parameters("@fldDatePost4").Value = CDate(d_x1_r.Trim)
            End If


        Else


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

        ' The end date has no fallback: d_x2_r must convert with CDate. Otherwise the exception
        ' leaves add_excel, and the constructor, before any row is loaded.
        If TypeOfVersion = "0" Then

            sdaDevice.SelectCommand.Parameters("fldDatePost1").Value = CDate(d_x2_r)
            sdaDevice.SelectCommand.Parameters("fldDatePost3").Value = CDate(d_x2_r)
            sdaDevice.SelectCommand.Parameters("fldDatePost5").Value = CDate(d_x2_r)

            ' First part: devices assigned to a place (tblSprPlace), tagged Kod '1'. It carries
            ' the place's fldKodPeople for a later person lookup and blanks for depot, name and
            ' post. The date shown as the pay date is fldWayBillDate under the alias fldPayDate.
            sdaDevice.SelectCommand.CommandText = _
                      "SELECT tblDevice.fldInvNom, tblDevice.fldSerNom, tblSprDop.fldNameDop as fldNameDop, tblSprPlace.fldKodPeople as fldKodPeople, tblSprType.fldNameType AS fldNameType, tblDevice.fldCourseU, " & _
                      "tblDevice.fldWayBillDate as fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, tblDevice.fldKodPayer as fldKodPayer, " & _
                      "tblSprModel.fldNameModel AS fldNameModel,  " & _
                      "'x' AS fldNamePayer, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, " & _
                      "tblSite.fldNameSite AS fldNameSite, ' ' AS fldNameDepot, " & _
                      "' ' AS fldFio, ' ' as fldDol, tblSprPlace.fldName AS fldNamePlace, '1' AS Kod " & _
                      "FROM ((((((tblSprPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) " & _
                      "INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) " & _
                      "INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblDevice ON " & _
                      "tblSprPlace.fldKodPlace = tblDevice.fldKodPlace) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) " & _
                      "INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) " & _
                      "INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd " & _
                      " WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & strWhere

            ' Second part: devices assigned directly to a person, tagged Kod '2', with fldFio and
            ' fldDol taken from the join and 'xxx' in fldKodPeople. UNION ALL matches columns by
            ' position, with names taken from the first part, so every part must list the same
            ' columns in the same order.
            sdaDevice.SelectCommand.CommandText += " UNION ALL " & _
                   "SELECT tblDevice.fldInvNom, tblDevice.fldSerNom, tblSprDop.fldNameDop as fldNameDop, 'xxx' as fldKodPeople, tblSprType.fldNameType AS fldNameType,tblDevice.fldCourseU, " & _
                   "tblDevice.fldWayBillDate as fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, tblDevice.fldKodPayer as fldKodPayer,  " & _
                   "tblSprModel.fldNameModel AS fldNameModel, " & _
                   "'x' AS fldNamePayer, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, " & _
                   "tblSite.fldNameSite AS fldNameSite, ' ' AS fldNameDepot, " & _
                   "tblSprPeople.fldFio AS fldFio, tblSprPeople.fldDol as fldDol, ' ' AS fldNamePlace, '2' AS Kod " & _
                   "FROM ((((((tblSprPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) " & _
                   "INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) " & _
                   "INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) " & _
                   "INNER JOIN tblDevice ON tblSprPeople.fldKodPeople = tblDevice.fldKodPeople) " & _
                   "INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) " & _
                   "INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd) " & _
                   "INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel " & _
                   "WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & strWhere

            ' Third part: devices in a depot, tagged Kod '3', with firm, shop and site blank and
            ' fldNameDepot filled. This part appends s_where, not strWhere. The ORDER BY sorts the
            ' whole union by type, then by model.
            sdaDevice.SelectCommand.CommandText += " UNION ALL " & _
                   "SELECT tblDevice.fldInvNom, tblDevice.fldSerNom, tblSprDop.fldNameDop as fldNameDop, 'xxx' as fldKodPeople, tblSprType.fldNameType AS fldNameType,tblDevice.fldCourseU, " & _
                   "tblDevice.fldWayBillDate as fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, tblDevice.fldKodPayer as fldKodPayer,  " & _
                   "tblSprModel.fldNameModel AS fldNameModel, " & _
                   "'x' AS fldNamePayer, ' ' AS fldNameFirm, " & _
                   "' ' AS fldNameShop, ' ' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, " & _
                   "' ' AS fldFio,  ' ' as fldDol, ' ' AS fldNamePlace, '3' AS Kod " & _
                   "FROM (((tblSprDepot INNER JOIN tblDevice ON tblSprDepot.fldKodDepot = tblDevice.fldKodDepot) " & _
                   "INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) " & _
                   "INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel " & _
                   " WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?)  " & s_where & _
                   " ORDER BY fldNameType, fldNameModel "

            ' The first Fill creates tblDevice as Tables(0).
            sdaDevice.Fill(Ds_repo_SeleCosts1, "tblDevice")



        End If

        If TypeOfVersion = "1" Then

            sdaSQLDevice.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2_r.Trim)
            sdaSQLDevice.SelectCommand.Parameters("@fldDatePost3").Value = CDate(d_x2_r.Trim)
            sdaSQLDevice.SelectCommand.Parameters("@fldDatePost5").Value = CDate(d_x2_r.Trim)

            ' The same three-part union in SQL Server syntax, where chained INNER JOINs need no
            ' parentheses.
            sdaSQLDevice.SelectCommand.CommandText = _
                      "SELECT tblDevice.fldInvNom, tblDevice.fldSerNom, tblSprDop.fldNameDop as fldNameDop, tblSprPlace.fldKodPeople as fldKodPeople, tblSprType.fldNameType AS fldNameType, tblDevice.fldCourseU, " & _
                      "tblDevice.fldWayBillDate as fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, tblDevice.fldKodPayer as fldKodPayer, " & _
                      "tblSprModel.fldNameModel AS fldNameModel,  " & _
                      "'x' AS fldNamePayer, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, " & _
                      "tblSite.fldNameSite AS fldNameSite, ' ' AS fldNameDepot, " & _
                      "' ' AS fldFio, ' ' as fldDol, tblSprPlace.fldName AS fldNamePlace, '1' AS Kod " & _
                      "FROM tblSprPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = " & _
                      "tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = " & _
                      "tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = " & _
                      "tblSite.fldKodSite INNER JOIN tblDevice ON tblSprPlace.fldKodPlace = " & _
                      "tblDevice.fldKodPlace INNER JOIN tblSprType ON tblDevice.fldKodType = " & _
                      "tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = " & _
                      "tblSprModel.fldKodModel INNER JOIN tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd " & _
                      " WHERE (tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " & strWhere

            sdaSQLDevice.SelectCommand.CommandText += _
                    " UNION ALL SELECT tblDevice.fldInvNom, tblDevice.fldSerNom, tblSprDop.fldNameDop as fldNameDop, 'xxx' as fldKodPeople, tblSprType.fldNameType AS fldNameType,tblDevice.fldCourseU, " & _
                    "tblDevice.fldWayBillDate as fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, tblDevice.fldKodPayer as fldKodPayer,  " & _
                    "tblSprModel.fldNameModel AS fldNameModel, " & _
                    "'x' AS fldNamePayer, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, " & _
                    "tblSite.fldNameSite AS fldNameSite, ' ' AS fldNameDepot, " & _
                    "tblSprPeople.fldFio AS fldFio, tblSprPeople.fldDol as fldDol, ' ' AS fldNamePlace, '2' AS Kod " & _
                    "FROM tblSprPeople INNER JOIN " & _
                    "tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " & _
                    "tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN " & _
                    "tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN " & _
                    "tblDevice ON tblSprPeople.fldKodPeople = tblDevice.fldKodPeople INNER JOIN " & _
                  "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN " & _
                  "tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd INNER JOIN " & _
                  "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel" & _
                   " WHERE (tblDevice.fldDatePost>=@fldDatePost2) and (tblDevice.fldDatePost<=@fldDatePost3) " & strWhere

            sdaSQLDevice.SelectCommand.CommandText += _
                   " UNION ALL SELECT tblDevice.fldInvNom, tblDevice.fldSerNom, tblSprDop.fldNameDop as fldNameDop, 'xxx' as fldKodPeople, tblSprType.fldNameType AS fldNameType,tblDevice.fldCourseU, " & _
                   "tblDevice.fldWayBillDate as fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, tblDevice.fldKodPayer as fldKodPayer,  " & _
                   "tblSprModel.fldNameModel AS fldNameModel, " & _
                    "'x' AS fldNamePayer, ' ' AS fldNameFirm, " & _
                    "' ' AS fldNameShop, ' ' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, " & _
                    "' ' AS fldFio, ' ' as fldDol, ' ' AS fldNamePlace, '3' AS Kod " & _
                    "FROM tblSprDepot INNER JOIN tblDevice ON tblSprDepot.fldKodDepot = tblDevice.fldKodDepot INNER JOIN " & _
                    "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN " & _
                     "tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd INNER JOIN " & _
                    "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel " & _
                    " WHERE (tblDevice.fldDatePost>=@fldDatePost4) and (tblDevice.fldDatePost<=@fldDatePost5)  " & s_where & _
                    " ORDER BY fldNameType, fldNameModel "


            sdaSQLDevice.Fill(Ds_repo_SeleCosts1, "tblDevice")

        End If


        ' The Details view is what makes the columns and subitems visible.
        lsv.View = View.Details

        ' Columns are added in the same order as the cells s(0) to s(12) are filled; the post
        ' header s2 sits at position 10, after the employee.
        lsv.Columns.Add(s3, 300, HorizontalAlignment.Left)
        lsv.Columns.Add(s31, 120, HorizontalAlignment.Left)
        lsv.Columns.Add(s32, 120, HorizontalAlignment.Left)
        lsv.Columns.Add(s4, 90, HorizontalAlignment.Center)
        lsv.Columns.Add(s5, 150, HorizontalAlignment.Left)
        lsv.Columns.Add(s6, 90, HorizontalAlignment.Center)
        lsv.Columns.Add(s7, 90, HorizontalAlignment.Center)
        lsv.Columns.Add(s8, 90, HorizontalAlignment.Center)
        lsv.Columns.Add(s9, 300, HorizontalAlignment.Left)
        lsv.Columns.Add(s10, 250, HorizontalAlignment.Left)
        lsv.Columns.Add(s2, 250, HorizontalAlignment.Left)
        lsv.Columns.Add(s11, 150, HorizontalAlignment.Left)
        lsv.Columns.Add(s12, 300, HorizontalAlignment.Left)

        Dim i As Integer
        Dim s_O As String = ""
        Dim s_O1 As String = ""
        Dim s_S As String = ""

        ' With no rows, the list keeps only its headers.
        If Ds_repo_SeleCosts1.Tables(0).Rows.Count > 0 Then

            ' Any exception in a row ends the loop and its message is shown. Rows added before it
            ' stay in the list.
            Try

                For i = 0 To Ds_repo_SeleCosts1.Tables(0).Rows.Count - 1

                    ' Type and model share one cell. For example, type "Monitor" and model "X1"
                    ' give "Monitor ( X1 )".
                    s(0) = Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldNameType").Trim + " ( " + Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldNameModel").Trim + " )"
                    s(1) = Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldSerNom").ToString
                    s(2) = Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldInvNom").ToString
                    s(3) = Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldPayDate").ToString


                    Try
                        ' Fill appends rows to an existing table, so the previous row's payer must
                        ' be cleared first. On the first row tblSprFirm does not exist yet, so
                        ' Tables(1) throws and the empty Catch skips the clear.
                        Ds_repo_SeleCosts1.Tables(1).Rows.Clear()
                    Catch ex As Exception

                    End Try

                    If TypeOfVersion = "0" Then

                        sdaFirm.SelectCommand.CommandText = "SELECT tblSprFirm.fldName as fldNameFirm, tblSprFirm.fldKodFirm " & _
                       "FROM tblSprFirm WHERE fldKodFirm=?"
                        sdaFirm.SelectCommand.Parameters.Clear()
                        ' The payer firm is matched on the device's fldKodPayer, passed as text.
                        sdaFirm.SelectCommand.Parameters.AddWithValue("fldKodFirm", Convert.ToString(Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldKodPayer")))

                        sdaFirm.Fill(Ds_repo_SeleCosts1, "tblSprFirm")
                    End If

                    If TypeOfVersion = "1" Then

                        sdaSQLFirm.SelectCommand.CommandText = "SELECT tblSprFirm.fldName as fldNameFirm, tblSprFirm.fldKodFirm " & _
                       "FROM tblSprFirm WHERE fldKodFirm=@fldKodFirm"
                        sdaSQLFirm.SelectCommand.Parameters.Clear()
                        sdaSQLFirm.SelectCommand.Parameters.AddWithValue("@fldKodFirm", Convert.ToString(Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldKodPayer")))

                        sdaSQLFirm.Fill(Ds_repo_SeleCosts1, "tblSprFirm")
                    End If


                    Try
                        ' With no matching firm, s(4) stays empty.
                        s(4) = ""
                        ' Only the first matching firm is used.
                        If Ds_repo_SeleCosts1.Tables(1).Rows.Count > 0 Then
                            s(4) = Ds_repo_SeleCosts1.Tables(1).Rows(0).Item("fldNameFirm")
                        End If

                    Catch ex As Exception

                    End Try

                    s(5) = Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldPrice")
                    s(6) = Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldCourseU")
                    s(7) = Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldPriceU")

                    s_O1 = ""
                    s_O = ""
                    s_S = ""


                    ' Location cell: a depot row shows the depot name. Every other row carries ' '
                    ' there, which trims to empty, and so shows firm, shop and site joined by
                    ' hyphens, e.g. "A-B-C".
                    If Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldNameDepot").Trim <> "" Then
                        s_O = Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldNameDepot").Trim

                    Else
                        s_O = Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldNameFirm").Trim + "-" + Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldNameShop").Trim + "-" + Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldNameSite").Trim

                        ' Place rows get the employee and post by looking up the place's
                        ' fldKodPeople in tblSprPeople.
                        If Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("Kod") = "1" Then

                            Try
                                ' Cleared so that a place without a person does not show the
                                ' previous row's person. Before the first person lookup Tables(2)
                                ' does not exist, and the Catch skips the clear.
                                Ds_repo_SeleCosts1.Tables(2).Rows.Clear()
                            Catch ex As Exception

                            End Try

                            ' When fldKodPeople is "xxx" no lookup runs, Tables(2) stays empty,
                            ' and the employee and post cells stay blank.
                            If Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldKodPeople") <> "xxx" Then

                                If TypeOfVersion = "0" Then

                                    sdaPeople.SelectCommand.CommandText = " select fldFio, fldDol from tblSprPeople " & _
                                       "where fldKodPeople=?"
                                    sdaPeople.SelectCommand.Parameters.Clear()
                                    sdaPeople.SelectCommand.Parameters.AddWithValue("fldKodPeople", Convert.ToString(Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldKodPeople")))

                                    sdaPeople.Fill(Ds_repo_SeleCosts1, "tblSprPeople")
                                End If
                                If TypeOfVersion = "1" Then

                                    sdaSQLPeople.SelectCommand.CommandText = " select fldFio, fldDol from tblSprPeople " & _
                                       "where fldKodPeople=@fldKodPeople"
                                    sdaSQLPeople.SelectCommand.Parameters.Clear()
                                    sdaSQLPeople.SelectCommand.Parameters.AddWithValue("@fldKodPeople", Convert.ToString(Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldKodPeople")))

                                    sdaSQLPeople.Fill(Ds_repo_SeleCosts1, "tblSprPeople")
                                End If
                            End If

                            Try
                                ' Only the first person found is used. The Try keeps a missing
                                ' Tables(2) from ending the row.
                                If Ds_repo_SeleCosts1.Tables(2).Rows.Count > 0 Then
                                    s_O1 = Ds_repo_SeleCosts1.Tables(2).Rows(0).Item("fldFio")
                                    s_S = Ds_repo_SeleCosts1.Tables(2).Rows(0).Item("fldDol")
                                End If
                            Catch ex As Exception

                            End Try

                        End If

                        ' Person rows already carry fldFio and fldDol from the second part of the
                        ' union.
                        If Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("Kod") = "2" Then
                            s_O1 = Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldFio")
                            s_S = Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldDol")

                        End If

                    End If

                    ' Depot rows leave employee and post blank, because s_O1 and s_S were reset
                    ' above.
                    s(8) = s_O
                    s(9) = s_O1
                    s(10) = s_S


                    ' Convert.ToString turns DBNull into an empty string, unlike the direct
                    ' assignments above.
                    s(11) = Convert.ToString(Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldNameDop"))
                    s(12) = Convert.ToString(Ds_repo_SeleCosts1.Tables(0).Rows(i).Item("fldNote"))

                    itm = New ListViewItem(s)

                    lsv.Items.Add(itm)

                Next


            Catch ex As Exception
                MsgBox(ex.Message)
            End Try


        End If


    End Sub

    ''' <summary>
    ''' Builds a map for Export_At_Excel. Row k of m holds a label in m(k,0) and k as text in
    ''' m(k,4), matching list column k; columns 1 to 3 of m are left Nothing. n = 12 is both the
    ''' upper index of m and the count passed on.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

        Dim n As Integer = 12
        Dim m(n, 4) As String

        m(0, 0) = "fldNameTypeModel" : m(0, 4) = "0"
        m(1, 0) = "fldSerNom" : m(1, 4) = "1"
        m(2, 0) = "fldInvNom" : m(2, 4) = "2"
        m(3, 0) = "fldPayDate" : m(3, 4) = "3"
        m(4, 0) = "fldNameFirm" : m(4, 4) = "4"
        m(5, 0) = "fldPrice" : m(5, 4) = "5"
        m(6, 0) = "fldCourseU" : m(6, 4) = "6"
        m(7, 0) = "fldPriceU" : m(7, 4) = "7"
        m(8, 0) = "s_Ot" : m(8, 4) = "8"
        m(9, 0) = "s_S" : m(9, 4) = "9"

        m(10, 0) = "sDs" : m(10, 4) = "10"
        m(11, 0) = "fldNameDop" : m(11, 4) = "11"
        m(12, 0) = "fldNote" : m(12, 4) = "12"

        Cursor = Cursors.WaitCursor

        ' Passes the map, the template name "Costs.xlt", the name "List" and lsv itself, so the
        ' export reads the rows already shown rather than querying again.
        Call Export_At_Excel(m, n, "Costs.xlt", "List", lsv, 15, 15, True, False)

        Cursor = Cursors.Default


    End Sub

    Private Sub lsv_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv.ColumnClick
        ' Setting ListViewItemSorter sorts the items at once by the clicked column, using
        ' MListViewItemComparer. Mset_header then gets the same column index and the list.
        Me.lsv.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Call Mset_header(e.Column, CType(sender, ListView))
    End Sub

End Class
