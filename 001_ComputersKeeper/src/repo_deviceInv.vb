Imports System.Data.SqlClient
''' <summary>
''' Report form that lists devices with their place, employee or warehouse, supplier, bill and
''' price. At construction it fills the typed dataset Ds_repo_deviceInv1 with a three-branch UNION
''' ALL query, binds the dataset to the rp_deviceInv report shown in rv1, and feeds the report its
''' captions as parameters. A menu command exports the same dataset to an Excel template.
''' </summary>
Public Class repo_deviceInv
    Inherits Computers_Keeper.parent_repo

#Region " Код, созданный конструктором форм Windows Form "

    ''' <summary>
    ''' Constructing the form already runs the query and binds the report, because init_comp is
    ''' called from here. So Lang, TypeOfVersion, strWhere, s_where and the connection strings must
    ''' be set before the form is created.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Form.
        InitializeComponent()

        'Добавьте все инициализирующие действия после вызова InitializeComponent()
        init_comp()

    End Sub

#End Region
    ''' <summary>
    ''' Caption texts s1 to s15 are sent to report parameters of the same names in init_comp. They
    ''' default to Russian, and init_comp replaces every one of them when Lang is "2".
    ''' </summary>
    Dim s1 As String = "Ведомость наличия устройств"
    Dim s2 As String = "Лист"
    Dim s3 As String = "Организация, рабочее место, сотрудник, склад"
    Dim s4 As String = "устройство, сер.№, инв.№, поставщик, счет-фактура, цена"
    Dim s5 As String = "Подпись"
    Dim s6 As String = "Дата"
    Dim s7 As String = "Склад-"
    Dim s8 As String = "Раб.место: "
    Dim s9 As String = " состояние-"
    Dim s10 As String = " поставщик-"
    Dim s11 As String = " счет № "
    Dim s12 As String = " дата счета "
    Dim s13 As String = " цена "
    Dim s14 As String = " инв.№ "
    Dim s15 As String = " сер.№ "

    ''' <summary>
    ''' odc1, sdaSQLAll and cb1 are created only when TypeOfVersion is "1". Otherwise they stay
    ''' Nothing, and the inherited sdaAll and odc are used instead.
    ''' </summary>
    Dim odc1 As SqlConnection
    Dim sdaSQLAll As SqlDataAdapter
    Dim cb1 As SqlCommandBuilder

    ''' <summary>
    ''' Builds one SELECT per source of a device's location, glues them with UNION ALL, and fills
    ''' the dataset. It then binds the report and applies its parameters. The order of appends
    ''' matters, since each WHERE lands on the branch just appended and the final ORDER BY sorts the
    ''' whole union.
    ''' </summary>
    Private Sub init_comp()
        ' Only the value "2" switches to English; any other Lang value keeps the default captions.
        If Lang = "2" Then
            Me.Text = "The list of devices"
            s1 = "The list of devices"
            s2 = "Page"
            s3 = "Firm, workplace, employee, warehouse"
            s4 = "Device, ser.N, inv.N, vendor, bill, price"
            s5 = "Signature"
            s6 = "Date"
            s7 = "Warehouse-"
            s8 = "Work place: "
            s9 = " state-"
            s10 = " vendor-"
            s11 = " bill N "
            s12 = " date bill "
            s13 = " price "
            s14 = " inv.N "
            s15 = " ser.N "
        End If

        ' The inherited connection gets S_Con whatever TypeOfVersion is, even though only the "0"
        ' path reads through sdaAll.
        odc.ConnectionString = S_Con
        If TypeOfVersion = "0" Then
            ' First branch: devices placed at a workplace, reached through tblDevice.fldKodPlace.
            ' Firm, shop and site are taken from tblSprPlace, and fldNameDepot is filled with the
            ' literal 'xxx'. Each branch must return the same columns under the same aliases in
            ' the same order, or the UNION and the ORDER BY on those aliases will fail.
            sdaAll.SelectCommand.CommandText = "SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, " & _
                "tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, " & _
                "tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, " & _
                "tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, " & _
                "tblSprPlace.fldKodPeople AS fldKodP, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, " & _
                "tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, " & _
                "tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, " & _
                "tblSprFirm.fldKodFirm AS fldKodFirm, tblSprShop.fldKodShop AS fldKodShop, tblSite.fldKodSite AS fldKodSite, " & _
                "tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, " & _
                "tblDevice.fldKodDepot as fldKodDepot, " & _
                "tblSprModel.fldKodModel, tblSprPlace.fldKodPlace AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, " & _
                "tblSprType.fldKodType " & _
                "FROM (((((((tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState) " & _
                "INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) " & _
                "INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) " & _
                "INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) " & _
                "INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) " & _
                "INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) " & _
                "INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) " & _
                "INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier " & _
                ""
        End If

        ' The SQL Server path opens its own connection from S_Con1 and builds the same three
        ' branches. It writes plain INNER JOIN chains instead of the parenthesised form used for
        ' version "0".
        If TypeOfVersion = "1" Then
            odc1 = New SqlConnection(S_Con1)
            sdaSQLAll = New SqlDataAdapter( _
                "SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, " & _
                "tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, " & _
                "tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, " & _
                "tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, " & _
                "tblSprPlace.fldKodPeople AS fldKodP, tblSprPlace.fldName AS fldNamePlace, " & _
                "tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, " & _
                "tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, " & _
                "'xxx' AS fldNameDepot, tblSprFirm.fldKodFirm AS fldKodFirm, tblSprShop.fldKodShop AS fldKodShop, " & _
                "tblSite.fldKodSite AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, " & _
                "tblDevice.fldKodDevice1 as fldKodDevice1, tblDevice.fldKodDepot as fldKodDepot, " & _
                "tblSprModel.fldKodModel, tblSprPlace.fldKodPlace AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, " & _
                "tblSprType.fldKodType " & _
                "FROM tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState INNER JOIN " & _
                "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN " & _
                "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN " & _
                "tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN " & _
                "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN " & _
                "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " & _
                "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN " & _
                "tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier " & _
                "", odc1)
            ' The command builder is tied to sdaSQLAll; the shown code only calls Fill on that
            ' adapter.
            cb1 = New SqlCommandBuilder(sdaSQLAll)
        End If

        ' strWhere is pasted as raw SQL after the first branch, so it filters only workplace
        ' devices here. For example, "tblDevice.fldKodType = 3" gives "...fldKodSupplier WHERE
        ' tblDevice.fldKodType = 3 UNION ALL ...". A blank or all-space value adds nothing.
        If Trim(strWhere) <> "" Then
            If TypeOfVersion = "0" Then
                sdaAll.SelectCommand.CommandText &= " WHERE " & strWhere
            End If
            If TypeOfVersion = "1" Then
                sdaSQLAll.SelectCommand.CommandText &= " WHERE " & strWhere
            End If
        End If

        If TypeOfVersion = "0" Then
            ' Second branch: devices assigned to an employee through tblDevice.fldKodPeople.
            ' Employee fields are mapped onto the workplace aliases: fldFio becomes fldNamePlace
            ' and fldDol becomes fldHar. This lets the report print both kinds of row with one
            ' layout.
            sdaAll.SelectCommand.CommandText &= " UNION ALL " & _
               "SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, " & _
                "tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, " & _
                "tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, " & _
                "tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, " & _
                "tblSprPeople.fldKodPeople AS fldKodP, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, " & _
                "tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, " & _
                "tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, " & _
                "tblSprFirm.fldKodFirm AS fldKodFirm, tblSprShop.fldKodShop AS fldKodShop, tblSite.fldKodSite AS fldKodSite, " & _
                "tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, " & _
                "tblDevice.fldKodDepot as fldKodDepot, " & _
                "tblSprModel.fldKodModel, tblSprPeople.fldKodPlace AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, " & _
                "tblSprType.fldKodType " & _
                "FROM (((((((tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState) " & _
                "INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) " & _
                "INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) " & _
                "INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) " & _
                "INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) " & _
                "INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) " & _
                "INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) " & _
                "INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier " & _
                ""
        End If

        If TypeOfVersion = "1" Then
            sdaSQLAll.SelectCommand.CommandText &= " UNION ALL SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, " & _
                "tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, " & _
                "tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, " & _
                "tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, " & _
                "tblSprPeople.fldKodPeople AS fldKodP, tblSprPeople.fldFio AS fldNamePlace, " & _
                "tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, " & _
                "tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, " & _
                "'xxx' AS fldNameDepot, tblSprFirm.fldKodFirm AS fldKodFirm, tblSprShop.fldKodShop AS fldKodShop, " & _
                "tblSite.fldKodSite AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, " & _
                "tblDevice.fldKodDevice1 as fldKodDevice1, tblDevice.fldKodDepot as fldKodDepot, " & _
                "tblSprModel.fldKodModel, tblSprPeople.fldKodPlace AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, " & _
                "tblSprType.fldKodType " & _
                "FROM tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState INNER JOIN " & _
                "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN " & _
                "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN " & _
                "tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN " & _
                "tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN " & _
                "tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " & _
                "tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN " & _
                "tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier " & _
                ""
        End If

        ' The same strWhere is appended again, now to the employee branch. A filter that names
        ' tblSprPlace columns would therefore break this branch, since tblSprPlace is not joined
        ' here. Filters should use tables that both branches join, such as tblDevice or
        ' tblSprFirm.
        If Trim(strWhere) <> "" Then
            If TypeOfVersion = "0" Then
                sdaAll.SelectCommand.CommandText &= " WHERE " & strWhere
            End If
            If TypeOfVersion = "1" Then
                sdaSQLAll.SelectCommand.CommandText &= " WHERE " & strWhere
            End If
        End If

        If TypeOfVersion = "0" Then
            ' Third branch: devices held in a warehouse through tblDevice.fldKodDepot. Only fldAdr
            ' and fldNameDepot come from tblSprDepot. Every firm, shop, site and place column is
            ' the literal 'xxx', so these rows carry no organisation codes.
            sdaAll.SelectCommand.CommandText &= " UNION ALL " & _
               "SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, " & _
                "tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, " & _
                "tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, " & _
                "tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, " & _
                "'xxx' AS fldKodP, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, " & _
                "'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameFirm, " & _
                "'xxx' AS fldNameShop, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, " & _
                "'xxx' AS fldKodFirm, 'xxx' AS fldKodShop, 'xxx' AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, " & _
                "tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, " & _
                "tblDevice.fldKodDepot as fldKodDepot, " & _
                "tblSprModel.fldKodModel, 'xxx' AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, " & _
                "tblSprType.fldKodType " & _
                "FROM ((((tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState) " & _
                "INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) " & _
                "INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) " & _
                "INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) " & _
                "INNER JOIN tblSprDepot ON tblDevice.fldKodDepot=tblSprDepot.fldKodDepot " & _
                ""
        End If

        If TypeOfVersion = "1" Then
            sdaSQLAll.SelectCommand.CommandText &= " UNION ALL SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, " & _
                "tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, " & _
                "tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, " & _
                "tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, " & _
                "'xxx' AS fldKodP, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, " & _
                "'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameFirm, " & _
                "'xxx' AS fldNameShop, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, " & _
                "'xxx' AS fldKodFirm, 'xxx' AS fldKodShop, 'xxx' AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, " & _
                 "tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, " & _
                "tblDevice.fldKodDepot as fldKodDepot, " & _
                "tblSprModel.fldKodModel, 'xxx' AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, " & _
                "tblSprType.fldKodType " & _
                "FROM tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState INNER JOIN " & _
                "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN " & _
                "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN " & _
                "tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN " & _
                "tblSprDepot ON tblDevice.fldKodDepot=tblSprDepot.fldKodDepot " & _
                ""
        End If

        ' s_where filters only the warehouse branch, because it is the last thing appended before
        ' ORDER BY. Here only tblDevice, the lookup tables and tblSprDepot are joined, so it may
        ' use only their columns.
        If Trim(s_where) <> "" Then
            If TypeOfVersion = "0" Then
                sdaAll.SelectCommand.CommandText &= " WHERE " & s_where
            End If
            If TypeOfVersion = "1" Then
                sdaSQLAll.SelectCommand.CommandText &= " WHERE " & s_where
            End If
        End If

        ' The ORDER BY follows the last branch and so sorts the entire union by the output
        ' aliases, not by table columns. Rows group by firm, shop, site, warehouse, place and
        ' employee, then by inventory number. fldKodDevice1 runs descending, and type and model
        ' break ties.
        If TypeOfVersion = "0" Then
            sdaAll.SelectCommand.CommandText &= " ORDER BY fldKodFirm, fldKodShop, " & _
                "fldKodSite, fldKodDepot, fldKodPlace, fldKodPeople, fldInvNom, fldKodDevice1 desc, fldNameType, fldNameModel "
            sdaAll.Fill(Ds_repo_deviceInv1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLAll.SelectCommand.CommandText &= " ORDER BY fldKodFirm, fldKodShop, " & _
                "fldKodSite, fldKodDepot, fldKodPlace, fldKodPeople, fldInvNom, fldKodDevice1 desc, fldNameType, fldNameModel "
            ' The SQL path fills the table by the explicit name "tblDevice", which is the name
            ' MenuItem1_Click later looks up. The version "0" path fills without a table name.
            sdaSQLAll.Fill(Ds_repo_deviceInv1, "tblDevice")
        End If

        ' A fresh report instance per form. d, pfd and cv start as Nothing because app_par creates
        ' or fetches each of them on every call.
        Dim r As New rp_deviceInv
        Dim d As CrystalDecisions.Shared.ParameterDiscreteValue = Nothing
        Dim pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition = Nothing
        Dim cv As CrystalDecisions.Shared.ParameterValues = Nothing

        ' The report's first table takes the whole dataset as its source, so it must happen after
        ' the Fill above to show the loaded rows.
        r.Database.Tables.Item(0).SetDataSource(Ds_repo_deviceInv1)
        ' Each call binds one caption to the report parameter whose name is the string given. The
        ' report must define parameters s1 through s15 and eckb3, or the lookup inside app_par
        ' fails.
        app_par(d, pfd, "s1", s1, cv, r)
        app_par(d, pfd, "s2", s2, cv, r)
        app_par(d, pfd, "s3", s3, cv, r)
        app_par(d, pfd, "s4", s4, cv, r)
        app_par(d, pfd, "s5", s5, cv, r)
        app_par(d, pfd, "s6", s6, cv, r)
        app_par(d, pfd, "s7", s7, cv, r)
        app_par(d, pfd, "s8", s8, cv, r)
        app_par(d, pfd, "s9", s9, cv, r)
        app_par(d, pfd, "s10", s10, cv, r)
        app_par(d, pfd, "s11", s11, cv, r)
        app_par(d, pfd, "s12", s12, cv, r)
        app_par(d, pfd, "s13", s13, cv, r)
        app_par(d, pfd, "s14", s14, cv, r)
        app_par(d, pfd, "s15", s15, cv, r)
        ' eckb3 is converted with CStr, so a Boolean reaches the report as the text "True" or
        ' "False".
        app_par(d, pfd, "eckb3", CStr(eckb3), cv, r)

        rv1.ReportSource = r
        ' Hides the viewer's side tool panel, leaving only the report page.
        rv1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None

    End Sub

    ''' <summary>
    ''' Sets one report parameter to a single text value. It fetches the field definition by name,
    ''' adds a new discrete value to that field's current values and applies the result. Calling it
    ''' twice for the same name would give the field two values. d and pfd are ByRef, so the
    ''' caller's variables end holding the last value and field. cv is ByVal, so its reassignment
    ''' stays local.
    ''' </summary>
    Private Sub app_par(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As CrystalDecisions.Shared.ParameterValues, ByRef r As rp_deviceInv)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue
        pfd = r.DataDefinition.ParameterFields(name)
        d.Value = v
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)
    End Sub

    ''' <summary>
    ''' Same steps as app_par, but it looks the parameter up inside the subreport named rname. This
    ''' suits a parameter that exists only in that subreport.
    ''' </summary>
    Private Sub app_par_sub(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As CrystalDecisions.Shared.ParameterValues, ByRef r As rp_deviceInv, ByVal rname As String)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue
        pfd = r.DataDefinition.ParameterFields(name, rname)
        d.Value = v
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)
    End Sub

    ''' <summary>
    ''' Exports the loaded rows to Excel through the template "DeviceInv.xlt" and its sheet "List".
    ''' Unless eckb3 is set, it first keeps only the rows whose fldKodDevice1 equals "xxx".
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim i_hidden_colomn As Integer = 1
        ' With i_hidden_colomn = 1 the array is 2 by 3, indices 0..1 by 0..2. Each row carries a
        ' name in column 0 and a value in column 2, and column 1 is left Nothing.
        Dim s_arr(i_hidden_colomn, 2) As String
        s_arr(0, 0) = "d_x1_r" : s_arr(0, 2) = d_x1_r
        s_arr(1, 0) = "d_x2_r" : s_arr(1, 2) = d_x2_r

        Dim i_row As DataRow

        If Not eckb3 Then
            For Each i_row In Ds_repo_deviceInv1.Tables("tblDevice").Rows
                ' The row value is compared as an object to the text "xxx"; rows that differ are
                ' marked for deletion.
                If i_row.Item("fldKodDevice1") <> "xxx" Then
                    i_row.Delete()
                End If
            Next
            ' AcceptChanges drops the rows marked as deleted, so Export_At_Excel sees only the
            ' kept ones. The removal changes Ds_repo_deviceInv1 itself, and the dataset is not
            ' filled again afterwards.
            Ds_repo_deviceInv1.AcceptChanges()
        End If

        ' The wait cursor covers the whole export and is reset to the default only after
        ' Export_At_Excel returns.
        Me.Cursor = Cursors.WaitCursor
        Export_At_Excel("DeviceInv.xlt", "List", Ds_repo_deviceInv1, "tblDevice", 12, 12, True, 12, 12, s_arr, i_hidden_colomn, False)
        Me.Cursor = Cursors.Default

    End Sub

End Class
