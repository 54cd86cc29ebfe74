Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Builds and shows a Crystal Reports service-history report for a date period, and can export the
''' same rows to Excel. The constructor runs init_comp, which does everything in order: it picks
''' Russian or English captions, then builds the query for the current back end. When TypeOfVersion
''' is "0" it uses sdaAll and sdaPeople with positional placeholders, and when it is "1" it uses SQL
''' Server adapters. It then fills Ds_repo_service_ALL1 and passes that dataset and every caption to
''' an rp_service report shown in rv1. The shared strings d_x1, d_x2 and s_where1 to s_where3 must
''' be set before the form is created; the filters are cleared once used.
''' </summary>
Public Class repo_service
    Inherits Computers_Keeper.parent_repo
    ''' <summary>
    ''' Captions s1 to s14 start in Russian and init_comp swaps in English when Lang is "2". Each
    ''' one is sent to the report as the parameter with the same name, so renaming a field here
    ''' means renaming that report parameter too.
    ''' </summary>
    Dim s1 As String = "Сервисное обслуживание"
    Dim s2 As String = "за период с"
    Dim s3 As String = "по"
    Dim s4 As String = "Лист"
    Dim s5 As String = "Организация, рабочее место, сотрудник, устройство, обслуживание"
    ''' <summary>
    ''' Chr(13) splits the column header over two lines, and the English versions keep the same
    ''' break.
    ''' </summary>
    Dim s6 As String = "Дата начала" & Chr(13) & "работ"
    Dim s7 As String = "Дата" & Chr(13) & "окончания"
    Dim s8 As String = "Вид обслуживания"
    Dim s9 As String = "Выполненные работы"
    Dim s10 As String = "Исполнитель"
    Dim s11 As String = "Подпись"
    Dim s12 As String = "Дата"
    ''' <summary>
    ''' The spaces before and after the text are part of the value and reach the report unchanged.
    ''' </summary>
    Dim s13 As String = " инв.№ "
    Dim s14 As String = " сер.№ "

    ''' <summary>
    ''' These are created only on the SQL Server path (TypeOfVersion "1"). On the other path they
    ''' stay Nothing and must not be used.
    ''' </summary>
    Dim odc1 As SqlClient.SqlConnection
    Dim sdaSQLPeople, sdaSQLAll As SqlClient.SqlDataAdapter
    Dim cb1, cb2 As SqlClient.SqlCommandBuilder

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()
        ' init_comp must run after InitializeComponent because it uses form members such as rv1
        ' and Ds_repo_service_ALL1. The report is therefore queried and built entirely during
        ' construction.
        init_comp()

        'Добавьте все инициализирующие действия после вызова InitializeComponent()

    End Sub

#End Region
    ''' <summary>
    ''' The order of steps matters. Captions come first, then queries and date parameters, all set
    ''' before the Fill. The shared filters are cleared after the Fill, and the viewer gets the
    ''' report only after every parameter has been applied.
    ''' </summary>
    Private Sub init_comp()

        ' Only "2" switches to English; any other Lang value keeps the Russian defaults set on the
        ' fields.
        If Lang = "2" Then
            Me.Text = "Service"
            s1 = "Service"
            s2 = "For period with"
            s3 = "on"
            s4 = "Page"
            s5 = "Firm, workplace, employee, device, service"
            s6 = "Date started" & Chr(13) & "of works"
            s7 = "Date" & Chr(13) & "closed"
            s8 = "Kind of service"
            s9 = "The executed works"
            s10 = "The executive"
            s11 = "Signature"
            s12 = "Date"
            s13 = " inv.N "
            s14 = " ser.N "
        End If

        ' The connection string is set before any Fill below runs.
        odc.ConnectionString = S_Con
        ' The SQL Server query is one UNION ALL of three branches: devices at a workplace (Kod
        ' '0'), devices assigned to a person (Kod '1') and devices in a depot (Kod '2'). Every
        ' branch must return the same columns in the same order, so columns that do not apply to a
        ' branch are filled with the literal 'xxx'.
        If TypeOfVersion = "1" Then
            odc1 = New SqlClient.SqlConnection(S_Con1)
            ' Workplace branch. A service record is kept when its interval overlaps the period: it
            ' started no later than the period end and finished no earlier than the period start.
            ' For a period of days 10 to 20, a job on days 5 to 12 passes (5 <= 20, 12 >= 10), but
            ' a job on days 1 to 8 fails (8 < 10). Because all joins are inner joins, a device
            ' lacking any joined lookup, such as a domain, drops out. s_where1 is appended as raw
            ' SQL.
            sdaSQLAll = New SqlClient.SqlDataAdapter("SELECT tblHistoryService.fldD1 AS fldD1, tblHistoryService.fldD2, tblHistoryService.fldKodService, tblHistoryService.fldOperator1 as fldOperator, tblHistoryService.fldNote, tblHistoryService.fldHar, tblSprType.fldNameType, tblSprService.fldNameService, tblSite.fldNameSite AS fldNameSite, tblSprPlace.fldName AS fldName, tblSprShop.fldName AS fldNameShop, tblSprSupplier.fldName AS fldNameSupplier, tblSprFirm.fldName AS fldNameFirm, 'xxx' AS fldKodPeople, tblSprPlace.fldNetName AS fldNetName, tblDomain.fldName AS fldNameDomain, tblSprPlace.fldHar AS fldHarPlace, tblSprPlace.fldAdr AS fldAdr, tblSprModel.fldNameModel, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodPlace as fldKodPlace, '0' AS Kod, 'xxx' AS fldFio, 'xxx' AS fldNameDepot, 'xxx' AS fldAdrDepot, 'xxx' AS fldKodDepot FROM tblDevice INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblDomain ON tblSprPlace.fldKodDomain = tblDomain.fldKodDomain INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblHistoryService.fldD1 <= @fldD2) AND (tblHistoryService.fldD2 >= @fldD1) " & s_where1, odc1)
            ' Person branch. The person's fldDol fills the fldName column and fldFio carries the
            ' name. It has its own parameter pair, @fldD11 and @fldD21, and its own raw filter
            ' s_where2.
            sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " UNION ALL SELECT tblHistoryService.fldD1 as fldD1, tblHistoryService.fldD2, tblHistoryService.fldKodService, tblHistoryService.fldOperator1 as fldOperator, tblHistoryService.fldNote, tblHistoryService.fldHar, tblSprType.fldNameType, tblSprService.fldNameService, tblSite.fldNameSite AS fldNameSite, tblSprPeople.fldDol AS fldName, tblSprShop.fldName AS fldNameShop, tblSprSupplier.fldName AS fldNameSupplier, tblSprFirm.fldName AS fldNameFirm, tblDevice.fldKodPeople AS fldKodPeople, 'xxx' AS fldNetName, 'xxx' AS fldNameDomain, 'xxx' AS fldHarPlace, tblSprPeople.fldAdr AS fldAdr, tblSprModel.fldNameModel, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodPlace as fldKodPlace, '1' AS Kod, tblSprPeople.fldFio AS fldFio, 'xxx' AS fldNameDepot, 'xxx' AS fldAdrDepot, 'xxx' AS fldKodDepot FROM tblDevice INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblHistoryService.fldD1 <= @fldD21) AND (tblHistoryService.fldD2 >= @fldD11) " & s_where2
            ' Depot branch. It has no place, firm, shop or site joins, so those columns are 'xxx',
            ' and only depot name, address and key are real. It uses @fldD12 and @fldD22 and the
            ' filter s_where3.
            sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " UNION ALL SELECT tblHistoryService.fldD1 as fldD1, tblHistoryService.fldD2, tblHistoryService.fldKodService, tblHistoryService.fldOperator1 as fldOperator, tblHistoryService.fldNote, tblHistoryService.fldHar, tblSprType.fldNameType, tblSprService.fldNameService, 'xxx' AS fldNameSite, 'xxx' AS fldName, 'xxx' AS fldNameShop, tblSprSupplier.fldName AS fldNameSupplier, 'xxx' AS fldNameFirm, 'xxx' AS fldKodPeople, 'xxx' AS fldNetName, 'xxx' AS fldNameDomain, 'xxx' AS fldHarPlace, 'xxx' AS fldAdr, tblSprModel.fldNameModel, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodPlace as fldKodPlace, '2' AS Kod, 'xxx' AS fldFio, tblSprDepot.fldName AS fldNameDepot, tblSprDepot.fldAdr AS fldAdrDepot, tblSprDepot.fldKodDepot AS fldKodDepot FROM tblDevice INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblHistoryService.fldD1 <= @fldD22) AND (tblHistoryService.fldD2 >= @fldD12) " & s_where3
            ' The ORDER BY sorts the whole union, so all workplace rows come before person rows
            ' and person rows before depot rows. Within each group, rows are ordered by firm,
            ' shop, site, owner, device and start date.
            sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & " ORDER BY Kod, fldNameFirm, fldNameShop, fldNameSite, fldKodPlace, fldKodPeople, fldKodDepot, fldKodDevice, fldD1"
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQLAll)
            ' All six parameters are typed DateTime; their values are assigned further down from
            ' d_x1 and d_x2.
            sdaSQLAll.SelectCommand.Parameters.Add("@fldD1", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldD2", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldD11", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldD21", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldD12", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldD22", SqlDbType.DateTime)

            ' This people-only adapter uses the same overlap filter with its own @fldD1 and
            ' @fldD2. Unlike the union it takes no s_where filter and no ORDER BY. Duplicate key
            ' columns are renamed Expr1 and Expr2 so the column names stay unique.
            sdaSQLPeople = New SqlClient.SqlDataAdapter("SELECT tblHistoryService.fldD1, tblHistoryService.fldD2, tblHistoryService.fldKodService, tblHistoryService.fldOperator, tblHistoryService.fldNote, tblHistoryService.fldHar, tblSprType.fldNameType, tblSprService.fldNameService, tblSite.fldNameSite, tblSprShop.fldName AS fldNameShop, tblSprSupplier.fldName AS fldNameSupplier, tblSprFirm.fldName AS fldNameFirm, tblSprModel.fldNameModel, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldKodDevice, tblSprPeople.fldFio, tblSprPeople.fldDol, tblSprPeople.fldAdr, tblDevice.fldKodPeople, tblSprPeople.fldKodPlace, tblHistoryService.fldKodHistory, tblSite.fldKodSite, tblSprFirm.fldKodFirm, tblSprModel.fldKodModel, tblSprPeople.fldKodPeople AS Expr1, tblSprService.fldKodService AS Expr2, tblSprShop.fldKodShop, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType FROM tblDevice INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite WHERE (tblHistoryService.fldD1 <= @fldD2) AND (tblHistoryService.fldD2 >= @fldD1)", odc1)
            cb2 = New SqlClient.SqlCommandBuilder(sdaSQLPeople)
            sdaSQLPeople.SelectCommand.Parameters.Add("@fldD1", SqlDbType.DateTime)
            sdaSQLPeople.SelectCommand.Parameters.Add("@fldD2", SqlDbType.DateTime)
        End If

        ' An empty or blank d_x1 means no start date was given, so the lower bound falls back to
        ' d_Def.
        If Trim(d_x1) = "" Then
            If TypeOfVersion = "0" Then
                ' On the "0" path the parameter names follow the column they are compared with,
                ' not the bound. Parameters named fldD2… receive the period start because the
                ' query tests fldD2 >= start.
                sdaAll.SelectCommand.Parameters.Item("fldD2").Value = d_Def
                sdaAll.SelectCommand.Parameters.Item("fldD21").Value = d_Def
                sdaAll.SelectCommand.Parameters.Item("fldD22").Value = d_Def
                sdaPeople.SelectCommand.Parameters.Item("fldD2").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                ' On the SQL Server path the names follow the bound instead: @fldD1… is the period
                ' start.
                sdaSQLAll.SelectCommand.Parameters.Item("@fldD1").Value = d_Def
                sdaSQLAll.SelectCommand.Parameters.Item("@fldD11").Value = d_Def
                sdaSQLAll.SelectCommand.Parameters.Item("@fldD12").Value = d_Def
                sdaSQLPeople.SelectCommand.Parameters.Item("@fldD1").Value = d_Def
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaAll.SelectCommand.Parameters.Item("fldD2").Value = d_x1
                sdaAll.SelectCommand.Parameters.Item("fldD21").Value = d_x1
                sdaAll.SelectCommand.Parameters.Item("fldD22").Value = d_x1
                sdaPeople.SelectCommand.Parameters.Item("fldD2").Value = d_x1
            End If
            If TypeOfVersion = "1" Then
                ' CDate parses d_x1 with the current culture and throws if the text is not a date.
                sdaSQLAll.SelectCommand.Parameters.Item("@fldD1").Value = CDate(d_x1)
                sdaSQLAll.SelectCommand.Parameters.Item("@fldD11").Value = CDate(d_x1)
                sdaSQLAll.SelectCommand.Parameters.Item("@fldD12").Value = CDate(d_x1)
                sdaSQLPeople.SelectCommand.Parameters.Item("@fldD1").Value = CDate(d_x1)
            End If
        End If
        ' d_x2 has no fallback. On the "1" path CDate requires it to hold a date string, and on
        ' the "0" path it is passed through as text.
        If TypeOfVersion = "0" Then
            ' Parameters named fldD1… get the period end because the query tests fldD1 <= end.
            sdaAll.SelectCommand.Parameters.Item("fldD1").Value = d_x2
            sdaAll.SelectCommand.Parameters.Item("fldD11").Value = d_x2
            sdaAll.SelectCommand.Parameters.Item("fldD12").Value = d_x2
            sdaPeople.SelectCommand.Parameters.Item("fldD1").Value = d_x2
            ' This is the same three-branch union as the SQL Server query, but every join is
            ' nested in parentheses and the bounds are unnamed ? placeholders. These bind by
            ' position: end, start for each branch in turn, six in total. The parameter collection
            ' must therefore list fldD1, fldD2, fldD11, fldD21, fldD12, fldD22 in that order.
            ' Replacing CommandText keeps the values already assigned above.
            sdaAll.SelectCommand.CommandText = "SELECT tblHistoryService.fldD1 AS fldD1, tblHistoryService.fldD2, tblHistoryService.fldKodService, tblHistoryService.fldOperator1 as fldOperator, tblHistoryService.fldNote, tblHistoryService.fldHar, tblSprType.fldNameType, tblSprService.fldNameService, tblSite.fldNameSite AS fldNameSite, tblSprPlace.fldName AS fldName, tblSprShop.fldName AS fldNameShop, tblSprSupplier.fldName AS fldNameSupplier, tblSprFirm.fldName AS fldNameFirm, 'xxx' AS fldKodPeople, tblSprPlace.fldNetName AS fldNetName, tblDomain.fldName AS fldNameDomain, tblSprPlace.fldHar AS fldHarPlace, tblSprPlace.fldAdr AS fldAdr, tblSprModel.fldNameModel, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodPlace as fldKodPlace, '0' AS Kod, 'xxx' AS fldFio, 'xxx' AS fldNameDepot, 'xxx' AS fldAdrDepot, 'xxx' AS fldKodDepot FROM (((((((((tblDevice INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService) INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblDomain ON tblSprPlace.fldKodDomain = tblDomain.fldKodDomain) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & s_where1
            sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " UNION ALL SELECT tblHistoryService.fldD1 as fldD1, tblHistoryService.fldD2, tblHistoryService.fldKodService, tblHistoryService.fldOperator1 as fldOperator, tblHistoryService.fldNote, tblHistoryService.fldHar, tblSprType.fldNameType, tblSprService.fldNameService, tblSite.fldNameSite AS fldNameSite, tblSprPeople.fldDol AS fldName, tblSprShop.fldName AS fldNameShop, tblSprSupplier.fldName AS fldNameSupplier, tblSprFirm.fldName AS fldNameFirm, tblDevice.fldKodPeople AS fldKodPeople, 'xxx' AS fldNetName, 'xxx' AS fldNameDomain, 'xxx' AS fldHarPlace, tblSprPeople.fldAdr AS fldAdr, tblSprModel.fldNameModel, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodPlace as fldKodPlace, '1' AS Kod, tblSprPeople.fldFio AS fldFio, 'xxx' AS fldNameDepot, 'xxx' AS fldAdrDepot, 'xxx' AS fldKodDepot FROM ((((((((tblDevice INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService) INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & s_where2
            sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " UNION ALL SELECT tblHistoryService.fldD1 as fldD1, tblHistoryService.fldD2, tblHistoryService.fldKodService, tblHistoryService.fldOperator1 as fldOperator, tblHistoryService.fldNote, tblHistoryService.fldHar, tblSprType.fldNameType, tblSprService.fldNameService, 'xxx' AS fldNameSite, 'xxx' AS fldName, 'xxx' AS fldNameShop, tblSprSupplier.fldName AS fldNameSupplier, 'xxx' AS fldNameFirm, 'xxx' AS fldKodPeople, 'xxx' AS fldNetName, 'xxx' AS fldNameDomain, 'xxx' AS fldHarPlace, 'xxx' AS fldAdr, tblSprModel.fldNameModel, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodPlace as fldKodPlace, '2' AS Kod, 'xxx' AS fldFio, tblSprDepot.fldName AS fldNameDepot, tblSprDepot.fldAdr AS fldAdrDepot, tblSprDepot.fldKodDepot AS fldKodDepot FROM (((((tblDevice INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService) INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " & s_where3
            ' Same final ordering as the SQL Server query, so both back ends yield rows grouped
            ' identically.
            sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & " ORDER BY Kod, fldNameFirm, fldNameShop, fldNameSite, fldKodPlace, fldKodPeople, fldKodDepot, fldKodDevice, fldD1"
            ' This mirrors the SQL Server people-only query. Its two ? placeholders bind to fldD1
            ' (the end) and then fldD2 (the start).
            sdaPeople.SelectCommand.CommandText = "SELECT tblHistoryService.fldD1, tblHistoryService.fldD2, tblHistoryService.fldKodService, tblHistoryService.fldOperator, tblHistoryService.fldNote, tblHistoryService.fldHar, tblSprType.fldNameType, tblSprService.fldNameService, tblSite.fldNameSite, tblSprShop.fldName AS fldNameShop, tblSprSupplier.fldName AS fldNameSupplier, tblSprFirm.fldName AS fldNameFirm, tblSprModel.fldNameModel, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldKodDevice, tblSprPeople.fldFio, tblSprPeople.fldDol, tblSprPeople.fldAdr, tblDevice.fldKodPeople, tblSprPeople.fldKodPlace, tblHistoryService.fldKodHistory, tblSite.fldKodSite, tblSprFirm.fldKodFirm, tblSprModel.fldKodModel, tblSprPeople.fldKodPeople AS Expr1, tblSprService.fldKodService AS Expr2, tblSprShop.fldKodShop, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType FROM ((((((((tblDevice INNER JOIN tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice) INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?)"
        End If
        If TypeOfVersion = "1" Then
            ' The period end, converted with CDate, fills the upper bound of all three union
            ' branches and of the people-only query.
            sdaSQLAll.SelectCommand.Parameters.Item("@fldD2").Value = CDate(d_x2)
            sdaSQLAll.SelectCommand.Parameters.Item("@fldD21").Value = CDate(d_x2)
            sdaSQLAll.SelectCommand.Parameters.Item("@fldD22").Value = CDate(d_x2)
            sdaSQLPeople.SelectCommand.Parameters.Item("@fldD2").Value = CDate(d_x2)
        End If

        Dim rp As New rp_service
        ' Clearing first keeps rows from an earlier fill out of the report and the export.
        Ds_repo_service_ALL1.Clear()
        If TypeOfVersion = "0" Then sdaAll.Fill(Ds_repo_service_ALL1)
        ' The SQL Server path fills the table named tblSprService, which is the table the Excel
        ' export reads.
        If TypeOfVersion = "1" Then sdaSQLAll.Fill(Ds_repo_service_ALL1, "tblSprService")

        ' The shared filters apply to one report only. They are cleared after the fill so the next
        ' report that builds its query from them starts unfiltered.
        s_where1 = ""
        s_where2 = ""
        s_where3 = ""
        s_where = ""
        ' These are scratch holders passed to app_par, which replaces d and pfd on each call.
        Dim d As ParameterDiscreteValue = Nothing
        Dim pfd As ParameterFieldDefinition = Nothing
        Dim cv As ParameterValues = Nothing
        ' The report's first table is bound to the whole dataset, so the report reads the rows
        ' loaded above rather than querying on its own.
        rp.Database.Tables(0).SetDataSource(Ds_repo_service_ALL1)
        ' d_x1 and d_x2 are passed as their original strings, so an empty start date shows as
        ' empty in the report even though the query used d_d_Def. Each name must match a parameter
        ' defined in rp_service, and the lookup fails for any name the report lacks.
        Call app_par(d, pfd, "d_x1", d_x1, cv, rp)
        Call app_par(d, pfd, "d_x2", d_x2, cv, rp)
        Call app_par(d, pfd, "s1", s1, cv, rp)
        Call app_par(d, pfd, "s2", s2, cv, rp)
        Call app_par(d, pfd, "s3", s3, cv, rp)
        Call app_par(d, pfd, "s4", s4, cv, rp)
        Call app_par(d, pfd, "s5", s5, cv, rp)
        Call app_par(d, pfd, "s6", s6, cv, rp)
        Call app_par(d, pfd, "s7", s7, cv, rp)
        Call app_par(d, pfd, "s8", s8, cv, rp)
        Call app_par(d, pfd, "s9", s9, cv, rp)
        Call app_par(d, pfd, "s10", s10, cv, rp)
        Call app_par(d, pfd, "s11", s11, cv, rp)
        Call app_par(d, pfd, "s12", s12, cv, rp)
        Call app_par(d, pfd, "s13", s13, cv, rp)
        Call app_par(d, pfd, "s14", s14, cv, rp)
        ' The report is handed to the viewer only after all sixteen parameters have values, so the
        ' viewer does not prompt for them.
        Me.rv1.ReportSource = rp
        ' This hides the viewer's side tool panel.
        Me.rv1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
    End Sub
    ''' <summary>
    ''' Sets one report parameter. It looks the field up by name, wraps the string in a discrete
    ''' value, appends it to the field's current values and applies them. A fresh rp_service
    ''' therefore ends up with exactly one value per parameter, while calling it twice for the same
    ''' name on the same report adds a second value instead of replacing the first.
    ''' </summary>
    Private Sub app_par(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As CrystalDecisions.Shared.ParameterValues, ByRef r As rp_service)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue
        pfd = r.DataDefinition.ParameterFields(name)
        d.Value = v
        ' The field's existing CurrentValues are reused and extended rather than replaced with a
        ' new collection.
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)
    End Sub

    ''' <summary>
    ''' This works like app_par, except the parameter is looked up in the subreport named rname
    ''' rather than the main report.
    ''' </summary>
    Private Sub app_par_sub(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As CrystalDecisions.Shared.ParameterValues, ByRef r As rp_service, ByVal rname As String)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue
        pfd = r.DataDefinition.ParameterFields(name, rname)
        d.Value = v
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)
    End Sub
    ''' <summary>
    ''' Exports the rows the constructor already loaded, with no new query, so the spreadsheet
    ''' matches the report shown. The wait cursor is shown while it runs and reset after.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Cursor = Cursors.WaitCursor
        ' Data comes from the tblSprService table of Ds_repo_service_ALL1 and is written through
        ' the Service.xlt template.
        Call Export_At_Excel("Service.xlt", "Service", Ds_repo_service_ALL1, "tblSprService", 10, 10, True, False)
        Me.Cursor = Cursors.Default
    End Sub

End Class
