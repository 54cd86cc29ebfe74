' Shows a Crystal report with one device's details, its components and its movement history, and
' lets the user export the device data to Excel. The constructor calls init_comp, which picks
' caption strings by language and fills two datasets for the device in strKodDevice.
' Ds_repo_harDevice1 receives the device row and its history, and Ds_repo_harDeviceK1 receives the
' devices whose fldKodDevice1 points at it. init_comp then binds both datasets to the report and
' its "kompl" subreport and passes the captions in as report parameters. MenuItem1_Click later
' reads the loaded "tblDevice" table to build the Excel export.
Imports System.Data.SqlClient
Imports System.Drawing.Printing          'for printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms

Partial Public Class repo_harDevice
    Inherits parent_repo

    ''' <summary>
    ''' Caption texts s1 to s28 default to Russian and are sent to the report as parameters of the
    ''' same name. init_comp replaces them with English when Lang is "2". s1 to s18 go to the main
    ''' report, s19 to s21 to the "kompl" subreport, and s22 to s28 to the "history" subreport.
    ''' </summary>
    Private s1 As String = "Данные по устройству"
    Private s2 As String = "Лист"
    Private s3 As String = "Производитель"
    Private s4 As String = "Сер. номер"
    Private s5 As String = "Инв. номер"
    Private s6 As String = "Счет-фактура от"
    Private s7 As String = "Накладная от"
    Private s8 As String = "Гарантийный талон от"
    Private s9 As String = "Гарантия"
    Private s10 As String = "Примечание: "
    Private s11 As String = "Поставщик"
    Private s12 As String = "Цена"
    Private s13 As String = "Дата установки"
    Private s14 As String = "Лицо, производившее установку"
    Private s15 As String = "Причина установки"
    Private s16 As String = "Причина ликвидации"
    ''' <summary>
    ''' s27 and s28 end with a space so the report can append a place or warehouse name straight
    ''' after them.
    ''' </summary>
    Private s17 As String = "Дата ликвидации"
    Private s18 As String = " до "
    Private s19 As String = "Комплектующие в составе устройства"
    Private s20 As String = "Тип устройства ( модель )"
    Private s21 As String = "Серийный номер"
    Private s22 As String = "История перемещений устройства"
    Private s23 As String = "Дата установки"
    Private s24 As String = "Кто производил установку"
    Private s25 As String = "Расположение"
    Private s26 As String = "Примечание"
    Private s27 As String = "Раб.место: "
    Private s28 As String = "Склад: "
    ''' <summary>
    ''' The connection is created only on the TypeOfVersion "1" path, from S_Con1. On the "0" path
    ''' it stays Nothing and the designer connection odc is used.
    ''' </summary>
    Private odc1 As System.Data.SqlClient.SqlConnection
    Private sdaSQLDevice As System.Data.SqlClient.SqlDataAdapter
    Private sdaSQLDevice1 As System.Data.SqlClient.SqlDataAdapter
    Private sdaSQLHistory As System.Data.SqlClient.SqlDataAdapter
    Private cb1 As System.Data.SqlClient.SqlCommandBuilder
    Private cb2 As System.Data.SqlClient.SqlCommandBuilder
    Private cb3 As System.Data.SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' InitializeComponent must run before init_comp. init_comp uses designer members odc, the sda
    ''' adapters, both datasets and rv1. Because of this order, all data loads while the form is
    ''' being constructed, so strKodDevice, Lang, TypeOfVersion and the connection strings must
    ''' already be set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub

    ''' <summary>
    ''' Loads the data and wires up the report in a fixed order: captions, then datasets, then
    ''' report data sources, then parameters, then the viewer. Parameters are applied only after
    ''' SetDataSource, and the viewer gets the report last, once it is fully configured.
    ''' </summary>
    Private Sub init_comp()
        ' Only the value "2" switches to English. Any other Lang keeps the Russian defaults,
        ' including the form title set by the designer.
        If Lang = "2" Then
            Me.Text = "The data on the device"
            s1 = "The data on the device"
            s2 = "Page"
            s3 = "Producer"
            s4 = "Ser.N"
            s5 = "Inv.N"
            s6 = "Date bill"
            s7 = "Date waybill"
            s8 = "Warranty card from"
            s9 = "Guarantee"
            s10 = "Note: "
            s11 = "Vendor"
            s12 = "Price"
            s13 = "Date placing"
            s14 = "The employee effecting setting"
            s15 = "Reason of setting"
            s16 = "Reason of liquidation"
            s17 = "Date of liquidation"
            s18 = " up to "
            s19 = "Components of the device"
            s20 = "Type of device (model)"
            s21 = "Ser.N"
            s22 = "History of removals of the device"
            s23 = "Date placing"
            s24 = "The employee effecting setting"
            s25 = "Disposition"
            s26 = "Note"
            s27 = "Work place: "
            s28 = "Warehouse: "
        End If

        Me.odc.ConnectionString = S_Con
        ' Both datasets are emptied first, so they hold only rows for the current device. If
        ' TypeOfVersion is neither "0" nor "1", no branch fills them and the report shows empty
        ' tables.
        Me.Ds_repo_harDevice1.Clear()
        Me.Ds_repo_harDeviceK1.Clear()
        If TypeOfVersion = "0" Then
            ' With INNER JOINs to every lookup table, the device row comes back only if its type,
            ' model, liquidation reason, supplier, model's manufacturer and placing reason all
            ' exist. Otherwise tblDevice stays empty and the export handler exits early. The Expr
            ' columns repeat the lookup keys.
            Me.sdaDevice.SelectCommand.CommandText = "SELECT tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprSupplier.fldName AS fldNameSupplier, tblSprCorp.fldName AS fldNameCorp, tblSprLiquidate.fldName AS fldNameLiquidate, tblSprPlacing.fldName AS fldNamePlacing, tblSprType.fldIcoType, tblSprModel.fldIcoModel, tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice.fldMakeDate, tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, tblDevice.fldProf, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice1, tblDevice.fldKodDepot, tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, tblDevice.fldKodDeviceOld, tblSprCorp.fldKodCorp, tblSprLiquidate.fldKodLiquidate AS Expr1, tblSprModel.fldKodModel AS Expr2, tblSprPlacing.fldKodPlacing AS Expr3, tblSprSupplier.fldKodSupplier AS Expr4, tblSprType.fldKodType AS Expr5 FROM (((((tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblSprLiquidate ON tblDevice.fldKodLiquidate = tblSprLiquidate.fldKodLiquidate) INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprCorp ON tblSprModel.fldKodCorp = tblSprCorp.fldKodCorp) INNER JOIN tblSprPlacing ON tblDevice.fldKodPlacing = tblSprPlacing.fldKodPlacing WHERE (tblDevice.fldKodDevice = ?)"
            ' The "?" placeholder is positional, so this single parameter fills it.
            Me.sdaDevice.SelectCommand.Parameters("fldKodDevice").Value = strKodDevice
            Me.sdaDevice.Fill(Me.Ds_repo_harDevice1)

            ' The history is the UNION ALL of three selects over tblHistoryMove for the same
            ' device. The first branch covers moves to a workplace (tblSprPlace), the second moves
            ' to a person (tblSprPeople), and the third moves to a warehouse (tblSprDepot).
            ' Columns that do not apply to a branch are filled with the literal 'xxx', so all
            ' three branches line up column for column under the same aliases.
            Me.sdaHistory.SelectCommand.CommandText = "SELECT tblHistoryMove.fldKodMove, tblHistoryMove.fldKodDepot, tblHistoryMove.fldKodPlace, tblHistoryMove.fldKodPeople, tblHistoryMove.fldKodFirm, tblHistoryMove.fldKodShop, tblHistoryMove.fldKodSite, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldKodState, tblHistoryMove.fldFioPlacing, tblHistoryMove.fldKodPlacing, tblHistoryMove.fldKodDevice, tblHistoryMove.fldOperator, tblHistoryMove.fldNote, tblHistoryMove.fldTypeMove, tblHistoryMove.fldKodDevice1, tblSprPlace.fldName AS fldName, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSite.fldNameSite AS fldNameSite, tblSprShop.fldName AS fldNAmeShop, tblSprFirm.fldName AS fldNameFirm, 'xxx' AS fldNameDepot FROM (((tblHistoryMove INNER JOIN tblSprPlace ON tblHistoryMove.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite WHERE (tblHistoryMove.fldKodDevice = ?) "
            Me.sdaHistory.SelectCommand.CommandText += " UNION ALL " & _
            "SELECT tblHistoryMove.fldKodMove, tblHistoryMove.fldKodDepot, tblHistoryMove.fldKodPlace, tblHistoryMove.fldKodPeople, tblHistoryMove.fldKodFirm, tblHistoryMove.fldKodShop, tblHistoryMove.fldKodSite, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldKodState, tblHistoryMove.fldFioPlacing, tblHistoryMove.fldKodPlacing, tblHistoryMove.fldKodDevice, tblHistoryMove.fldOperator, tblHistoryMove.fldNote, tblHistoryMove.fldTypeMove, tblHistoryMove.fldKodDevice1, tblSprPeople.fldFio AS fldName, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, " & _
            "tblSite.fldNameSite AS fldNameSite, tblSprShop.fldName AS fldNAmeShop, tblSprFirm.fldName AS fldNameFirm, 'xxx' AS fldNameDepot " & _
            "FROM (((tblHistoryMove INNER JOIN tblSprPeople ON tblHistoryMove.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite WHERE (tblHistoryMove.fldKodDevice = ?) "
            ' The ORDER BY after the last branch sorts the whole union by fldDatePlacing, so all
            ' three kinds of move come out as one time-ordered list.
            Me.sdaHistory.SelectCommand.CommandText += " UNION ALL " & _
            "SELECT tblHistoryMove.fldKodMove, tblHistoryMove.fldKodDepot, tblHistoryMove.fldKodPlace, tblHistoryMove.fldKodPeople, tblHistoryMove.fldKodFirm, tblHistoryMove.fldKodShop, tblHistoryMove.fldKodSite, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldKodState, tblHistoryMove.fldFioPlacing, tblHistoryMove.fldKodPlacing, tblHistoryMove.fldKodDevice, tblHistoryMove.fldOperator, tblHistoryMove.fldNote, tblHistoryMove.fldTypeMove, tblHistoryMove.fldKodDevice1, 'xxx' AS fldName, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameSite, 'xxx' AS fldNameShop, 'xxx' AS fldNameFirm, tblSprDepot.fldName AS fldNameDepot " & _
            "FROM tblHistoryMove INNER JOIN tblSprDepot ON tblHistoryMove.fldKodDepot=tblSprDepot.fldKodDepot " & _
            "WHERE (tblHistoryMove.fldKodDevice = ?) ORDER BY tblHistoryMove.fldDatePlacing"
            ' The combined query contains three "?" placeholders, one per branch. They are bound
            ' in order to fldKodDevice, fldKodDevice1 and fldKodDevice2, all set to the same code.
            ' For example, device code 15 makes each branch filter on fldKodDevice = 15.
            Me.sdaHistory.SelectCommand.Parameters("fldKodDevice").Value = strKodDevice
            Me.sdaHistory.SelectCommand.Parameters("fldKodDevice1").Value = strKodDevice
            Me.sdaHistory.SelectCommand.Parameters("fldKodDevice2").Value = strKodDevice
            Me.sdaHistory.Fill(Me.Ds_repo_harDevice1)

            ' Components are the devices whose fldKodDevice1 equals this device's code. They go
            ' into the separate dataset that the "kompl" subreport reads. Each component still
            ' needs matching type and model rows because of the INNER JOINs.
            Me.sdaDevice1.SelectCommand.CommandText = "SELECT tblSprModel.fldNameModel, tblSprType.fldNameType, tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice.fldMakeDate, tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, tblDevice.fldProf, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice1, tblDevice.fldKodDepot, tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, tblDevice.fldKodDeviceOld, tblSprModel.fldKodModel AS Expr1, tblSprType.fldKodType AS Expr2 " & _
            "FROM (tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel " & _
            "WHERE (tblDevice.fldKodDevice1 = ?)"
            Me.sdaDevice1.SelectCommand.Parameters("fldKodDevice1").Value = strKodDevice
            Me.sdaDevice1.Fill(Me.Ds_repo_harDeviceK1)
        End If
        ' Same three queries for SQL Server, using plain INNER JOIN chains and a named parameter.
        ' The results go into explicitly named tables.
        If TypeOfVersion = "1" Then
            Me.odc1 = New SqlConnection(S_Con1)
            Me.sdaSQLDevice = New System.Data.SqlClient.SqlDataAdapter _
            ("SELECT tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprSupplier.fldName AS fldNameSupplier, tblSprCorp.fldName AS fldNameCorp, tblSprLiquidate.fldName AS fldNameLiquidate, tblSprPlacing.fldName AS fldNamePlacing, tblSprType.fldIcoType, tblSprModel.fldIcoModel, tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice.fldMakeDate, tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, tblDevice.fldProf, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice1, tblDevice.fldKodDepot, tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, tblDevice.fldKodDeviceOld, tblSprCorp.fldKodCorp, tblSprLiquidate.fldKodLiquidate AS Expr1, tblSprModel.fldKodModel AS Expr2, tblSprPlacing.fldKodPlacing AS Expr3, tblSprSupplier.fldKodSupplier AS Expr4, tblSprType.fldKodType AS Expr5 FROM tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblSprLiquidate ON tblDevice.fldKodLiquidate = tblSprLiquidate.fldKodLiquidate INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprCorp ON tblSprModel.fldKodCorp = tblSprCorp.fldKodCorp INNER JOIN tblSprPlacing ON tblDevice.fldKodPlacing = tblSprPlacing.fldKodPlacing WHERE (tblDevice.fldKodDevice = @fldKodDevice) " _
            , Me.odc1)
            ' A Nothing device code becomes an empty string, so the parameter always has a value.
            ' In that case no device is expected to match and the tables stay empty.
            Me.sdaSQLDevice.SelectCommand.Parameters.AddWithValue("@fldKodDevice", If(strKodDevice, ""))
            Me.cb1 = New System.Data.SqlClient.SqlCommandBuilder(Me.sdaSQLDevice)
            ' The table name "tblDevice" matters: the report binding and MenuItem1_Click both read
            ' the device row from the table with this name.
            Me.sdaSQLDevice.Fill(Me.Ds_repo_harDevice1, "tblDevice")

            ' In this version, one named @fldKodDevice parameter serves all three UNION branches.
            ' The "0" path needs three positional parameters for the same job.
            Me.sdaSQLHistory = New System.Data.SqlClient.SqlDataAdapter _
            ("SELECT tblHistoryMove.fldKodMove, tblHistoryMove.fldKodDepot, tblHistoryMove.fldKodPlace, tblHistoryMove.fldKodPeople, tblHistoryMove.fldKodFirm, tblHistoryMove.fldKodShop, tblHistoryMove.fldKodSite, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldKodState, tblHistoryMove.fldFioPlacing, tblHistoryMove.fldKodPlacing, tblHistoryMove.fldKodDevice, tblHistoryMove.fldOperator, tblHistoryMove.fldNote, tblHistoryMove.fldTypeMove, tblHistoryMove.fldKodDevice1, tblSprPlace.fldName AS fldName, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSite.fldNameSite AS fldNameSite, tblSprShop.fldName AS fldNAmeShop, tblSprFirm.fldName AS fldNameFirm, 'xxx' AS fldNameDepot FROM tblHistoryMove INNER JOIN tblSprPlace ON tblHistoryMove.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite WHERE (tblHistoryMove.fldKodDevice = @fldKodDevice) " & _
            " UNION ALL " & _
            "SELECT tblHistoryMove.fldKodMove, tblHistoryMove.fldKodDepot, tblHistoryMove.fldKodPlace, tblHistoryMove.fldKodPeople, tblHistoryMove.fldKodFirm, tblHistoryMove.fldKodShop, tblHistoryMove.fldKodSite, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldKodState, tblHistoryMove.fldFioPlacing, tblHistoryMove.fldKodPlacing, tblHistoryMove.fldKodDevice, tblHistoryMove.fldOperator, tblHistoryMove.fldNote, tblHistoryMove.fldTypeMove, tblHistoryMove.fldKodDevice1, tblSprPeople.fldFio AS fldName, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSite.fldNameSite AS fldNameSite, tblSprShop.fldName AS fldNAmeShop, tblSprFirm.fldName AS fldNameFirm, 'xxx' AS fldNameDepot FROM tblHistoryMove INNER JOIN tblSprPeople ON tblHistoryMove.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite WHERE (tblHistoryMove.fldKodDevice = @fldKodDevice) " & _
            " UNION ALL " & _
            "SELECT tblHistoryMove.fldKodMove, tblHistoryMove.fldKodDepot, tblHistoryMove.fldKodPlace, tblHistoryMove.fldKodPeople, tblHistoryMove.fldKodFirm, tblHistoryMove.fldKodShop, tblHistoryMove.fldKodSite, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldKodState, tblHistoryMove.fldFioPlacing, tblHistoryMove.fldKodPlacing, tblHistoryMove.fldKodDevice, tblHistoryMove.fldOperator, tblHistoryMove.fldNote, tblHistoryMove.fldTypeMove, tblHistoryMove.fldKodDevice1, 'xxx' AS fldName, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameSite, 'xxx' AS fldNameShop, 'xxx' AS fldNameFirm, tblSprDepot.fldName AS fldNameDepot FROM tblHistoryMove INNER JOIN tblSprDepot ON tblHistoryMove.fldKodDepot=tblSprDepot.fldKodDepot WHERE (tblHistoryMove.fldKodDevice = @fldKodDevice) ORDER BY tblHistoryMove.fldDatePlacing " _
            , Me.odc1)
            Me.sdaSQLHistory.SelectCommand.Parameters.AddWithValue("@fldKodDevice", If(strKodDevice, ""))
            Me.cb2 = New System.Data.SqlClient.SqlCommandBuilder(Me.sdaSQLHistory)
            Me.sdaSQLHistory.Fill(Me.Ds_repo_harDevice1, "tblHistoryMove")

            ' Its parameter is also named @fldKodDevice, even though it filters on fldKodDevice1,
            ' so the same device code selects the components.
            Me.sdaSQLDevice1 = New System.Data.SqlClient.SqlDataAdapter _
            ("SELECT tblSprModel.fldNameModel, tblSprType.fldNameType, tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice.fldMakeDate, tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, tblDevice.fldProf, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice1, tblDevice.fldKodDepot, tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, tblDevice.fldKodDeviceOld, tblSprModel.fldKodModel AS Expr1, tblSprType.fldKodType AS Expr2 FROM tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblDevice.fldKodDevice1 = @fldKodDevice) " _
            , Me.odc1)
            Me.sdaSQLDevice1.SelectCommand.Parameters.AddWithValue("@fldKodDevice", If(strKodDevice, ""))
            Me.cb3 = New System.Data.SqlClient.SqlCommandBuilder(Me.sdaSQLDevice1)
            ' This loads into "tblDevice" of the second dataset. The component table therefore
            ' shares its name with the device table but is kept apart by living in
            ' Ds_repo_harDeviceK1.
            Me.sdaSQLDevice1.Fill(Me.Ds_repo_harDeviceK1, "tblDevice")
        End If

        'Создаем новый объект ReportDocument
        Dim rd As New ReportDocument
        'Connect to SubReport
        Dim rope As New rp_hardevice
        ' The report object is opened first, and rd is reassigned to its "kompl" subreport, so the
        ' subreport can get its own data source.
        rd = rope.OpenSubreport("kompl")
        Dim d As CrystalDecisions.Shared.ParameterDiscreteValue

        '3. Создаем новый объект ParameterFieldDefinition из нашего отчета
        Dim pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition

        '4. Создаем новый объект ParameterValues
        Dim cv As CrystalDecisions.Shared.ParameterValues


        '6. Соединяем наш Crystal отчет с dataset
        rope.Database.Tables(0).SetDataSource(Ds_repo_harDevice1)
        ' The main report's first table takes the device and history dataset. The "kompl"
        ' subreport's first table takes the component dataset.
        rd.Database.Tables(0).SetDataSource(Ds_repo_harDeviceK1)
        '11. добавляем параметры
        Call app_par(d, pfd, "p1", eckb1, cv, rope)
        ' p1 and p2 take the values of eckb1 and eckb2, and the main report must define parameters
        ' with these exact names.
        Call app_par(d, pfd, "p2", eckb2, cv, rope)

        ' Main-report captions. Each call looks up the report parameter with the same name as the
        ' field and adds the current language's text to it.
        Call app_par(d, pfd, "s1", s1, cv, rope)
        Call app_par(d, pfd, "s2", s2, cv, rope)
        Call app_par(d, pfd, "s3", s3, cv, rope)
        Call app_par(d, pfd, "s4", s4, cv, rope)
        Call app_par(d, pfd, "s5", s5, cv, rope)
        Call app_par(d, pfd, "s6", s6, cv, rope)
        Call app_par(d, pfd, "s7", s7, cv, rope)
        Call app_par(d, pfd, "s8", s8, cv, rope)
        Call app_par(d, pfd, "s9", s9, cv, rope)
        Call app_par(d, pfd, "s10", s10, cv, rope)
        Call app_par(d, pfd, "s11", s11, cv, rope)
        Call app_par(d, pfd, "s12", s12, cv, rope)
        Call app_par(d, pfd, "s13", s13, cv, rope)
        Call app_par(d, pfd, "s14", s14, cv, rope)
        Call app_par(d, pfd, "s15", s15, cv, rope)
        Call app_par(d, pfd, "s16", s16, cv, rope)
        Call app_par(d, pfd, "s17", s17, cv, rope)
        Call app_par(d, pfd, "s18", s18, cv, rope)

        ' Captions for the components subreport. app_par_sub passes "kompl" so the parameter is
        ' looked up inside that subreport rather than in the main report.
        Call app_par_sub(d, pfd, "s19", s19, cv, rope, "kompl")
        Call app_par_sub(d, pfd, "s20", s20, cv, rope, "kompl")
        Call app_par_sub(d, pfd, "s21", s21, cv, rope, "kompl")

        ' Captions for the movement-history subreport, which must define parameters s22 to s28.
        Call app_par_sub(d, pfd, "s22", s22, cv, rope, "history")
        Call app_par_sub(d, pfd, "s23", s23, cv, rope, "history")
        Call app_par_sub(d, pfd, "s24", s24, cv, rope, "history")
        Call app_par_sub(d, pfd, "s25", s25, cv, rope, "history")
        Call app_par_sub(d, pfd, "s26", s26, cv, rope, "history")

        ' s27 and s28 are the workplace and warehouse prefixes, which the history subreport uses
        ' to label each move.
        Call app_par_sub(d, pfd, "s27", s27, cv, rope, "history")
        Call app_par_sub(d, pfd, "s28", s28, cv, rope, "history")

        'Добавим команду в наш контрол
        rv1.ReportSource = rope
        ' The viewer gets the report only after all data sources and parameters are set. The side
        ' tool panel is hidden.
        rv1.ToolPanelView = ToolPanelViewType.None
    End Sub

    ''' <summary>
    ''' Sets one main-report parameter. It creates a new discrete value holding v, finds the
    ''' parameter field by name, and appends the value to that field's current values before
    ''' applying them. d and pfd are ByRef, so the caller's variables end up holding the last value
    ''' and field used. cv is ByVal, so the caller's cv is untouched.
    ''' </summary>
    Private Sub app_par(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As CrystalDecisions.Shared.ParameterValues, ByRef r As rp_hardevice)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue()
        pfd = r.DataDefinition.ParameterFields(name)
        d.Value = v
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)
    End Sub

    ''' <summary>
    ''' Works like app_par, but looks the parameter up with ParameterFields(name, rname), which
    ''' searches the subreport named rname instead of the main report.
    ''' </summary>
    Private Sub app_par_sub(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As CrystalDecisions.Shared.ParameterValues, ByRef r As rp_hardevice, ByVal rname As String)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue()
        pfd = r.DataDefinition.ParameterFields(name, rname)
        d.Value = v
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)
    End Sub


    ''' <summary>
    ''' Exports the loaded device row to Excel. col is a table of field names and values that goes
    ''' to Export_At_Excel together with the dataset table "tblDevice".
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim iii, i As Integer
        Dim col(,) As String

        iii = 1
        ' ReDim with upper bounds (1, 2) gives two rows, indexes 0 and 1, and three columns,
        ' indexes 0 to 2. Row 0 holds fldNameType and row 1 holds fldNameModel. Column 0 has the
        ' field name, column 2 has its value, and column 1 is left Nothing.
        ReDim col(iii, 2)
        i = 0
        col(i, 0) = "fldNameType"
        ' This needs at least one row in tblDevice. With no row there is nothing to export, and a
        ' null name becomes an empty string.
        If Ds_repo_harDevice1.Tables.Item("tblDevice").Rows.Count = 0 Then Exit Sub
        ' Values are taken from the first row only, since the device query filters on one device
        ' code.
        col(i, 2) = Convert.ToString(Ds_repo_harDevice1.Tables.Item("tblDevice").Rows.Item(0).Item("fldNameType"))
        i += 1
        col(i, 0) = "fldNameModel"
        col(i, 2) = Convert.ToString(Ds_repo_harDevice1.Tables.Item("tblDevice").Rows.Item(0).Item("fldNameModel"))
        Me.Cursor = Cursors.WaitCursor
        ' iii is passed as the last row index of col, which is 1 here. The wait cursor is shown
        ' only while the export call runs.
        Call Export_At_Excel("DeviceHar.xlt", "Device", Me.Ds_repo_harDevice1, "tblDevice", 24, 12, True, 24, 12, col, iii, False)
        Me.Cursor = Cursors.Default

    End Sub
End Class
