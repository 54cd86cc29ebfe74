' Lists devices held in the tblRecycleDevice table whose fldChange falls in a date window, and
' lets the user either delete them for good or put them back into tblDevice. init_comp builds
' either OleDb or SqlClient objects depending on TypeOfVersion, composes a three-branch UNION
' query that joins each recycled row to its place, person or depot details, adds 44 list columns,
' hides those whose PcList flag is false and calls refr. refr binds the date range, fills ds and
' turns each row into a ListViewItem whose Tag holds fldKodDevice and whose icon comes from the
' model's image bytes. The single and checked-item deletes remove rows by that Tag through
' tblCommand. The restore handlers reload the full recycled row into ds1, copy it into a new
' tblDevice row, write it through add_Row and update_table, and only then delete the recycled row.
' Shared state lives in globals such as TypeOfVersion, the connection strings and the flags and
' codes the chooser dialogs leave behind.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' The fields form two parallel sets: OleDb objects used when TypeOfVersion is "0" and SqlClient
''' objects used when it is "1". init_comp creates only the set matching TypeOfVersion at that
''' moment, so the other set stays Nothing for the life of the form.
''' </summary>
Public Class frmRecycleDevice : Inherits parent
    ''' <summary>
    ''' OleDb connection built from S_Con and shared by da, da1 and da2. Fill opens and closes it on
    ''' its own when it is closed, so nothing here opens it explicitly.
    ''' </summary>
    Private c As OleDbConnection
    ''' <summary>
    ''' da fills ds with the joined list rows for refr. da1 loads one full tblRecycleDevice row by
    ''' key for the restore handlers, and its CommandText is rewritten before each Fill. da2 is
    ''' bound to tblDevice and is the adapter passed to update_table when a restored row is written
    ''' back.
    ''' </summary>
    Private da, da1, da2 As OleDbDataAdapter
    ''' <summary>
    ''' Command builders give their adapters generated insert, update and delete commands. This
    ''' matters most for da2, whose tblDevice writes go through update_table.
    ''' </summary>
    Private cm, cm1, cm2 As OleDbCommandBuilder
    ''' <summary>
    ''' SqlClient counterpart of c, built from S_Con1 instead of S_Con.
    ''' </summary>
    Private cSQL As SqlClient.SqlConnection
    ''' <summary>
    ''' Mirror da, da1 and da2 one for one on the SqlClient path, with matching suffixes, so each
    ''' pair plays the same role.
    ''' </summary>
    Private daSQL, daSQL1, daSQL2 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Builders for daSQL, daSQL1 and daSQL2. cmSQL2 supplies the generated commands used when
    ''' restored rows are written to tblDevice.
    ''' </summary>
    Private cmSQL, cmSQL1, cmSQL2 As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' ds holds the tblRecycleDevice table that refr fills, and it is cleared at the start of every
    ''' refresh. ds1 holds the tblDevice table whose schema init_comp loads and, during a restore,
    ''' the single tblRecycleDevice row being put back. Clear on ds1 empties rows but keeps both
    ''' schemas.
    ''' </summary>
    Private ds, ds1 As New DataSet
    ''' <summary>
    ''' sz1 to sz41 are the captions of list columns 3 to 43 in order. Their positions must stay in
    ''' step with r(3) to r(43) in refr and with the PcList0 to PcList40 flags passed to set_l,
    ''' because all three are matched by index alone.
    ''' </summary>
    Private sz1 As String = "Тип"
    Private sz2 As String = "Модель"
    Private sz3 As String = "Дат.пост."
    Private sz4 As String = "Дат.уст."
    Private sz5 As String = "Сер.№"
    Private sz6 As String = "Инв.№"
    Private sz7 As String = "Цена"
    Private sz8 As String = "Курс УЕ"
    Private sz9 As String = "Цена УЕ"
    Private sz10 As String = "Организация"
    Private sz11 As String = "Подразделение"
    Private sz12 As String = "Участок"
    Private sz13 As String = "Рабочее место"
    Private sz14 As String = "Сотрудник"
    Private sz15 As String = "Склад"
    Private sz16 As String = "Адрес"
    Private sz17 As String = "Характ."
    Private sz18 As String = "Сет.имя"
    Private sz19 As String = "Должность"
    Private sz20 As String = "Телефон"
    Private sz21 As String = "№ счёта"
    Private sz22 As String = "Д.счёта"
    Private sz23 As String = "№ накл."
    Private sz24 As String = "Д.накл."
    Private sz25 As String = "№ плат."
    Private sz26 As String = "Д.плат."
    Private sz27 As String = "Поставщик"
    Private sz28 As String = "Драйвер"
    Private sz29 As String = "Ликвидация"
    Private sz30 As String = "Состояние"
    Private sz31 As String = "Дополнение"
    Private sz32 As String = "Установка"
    Private sz33 As String = "Гар.тал."
    Private sz34 As String = "От"
    Private sz35 As String = "Срок гар."
    Private sz36 As String = "Гар.до"
    Private sz37 As String = "Д.изг."
    Private sz38 As String = "Д.ликв."
    Private sz39 As String = "Устан."
    Private sz40 As String = "Проф."
    Private sz41 As String = "Примечание"
    ''' <summary>
    ''' Small-icon list for lsvDevice. refr clears it and adds one image per row in fill order, so
    ''' an item's image index equals its row position in that pass.
    ''' </summary>
    Private iml1 As New ImageList
    
    ''' <summary>
    ''' The designer controls must exist before init_comp runs, because init_comp immediately
    ''' configures lsvDevice and the date pickers and ends by querying the database.
    ''' </summary>
    Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' init_comp runs the first query with no exception handling, so a connection or query
        ' failure surfaces from the constructor and the form is not created.
        init_comp()
        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Sets up data access and the list, then fills it once. The order matters: the adapters and
    ''' their parameters must exist before refr assigns values to them, and all 44 columns must be
    ''' added before set_l indexes into lsvDevice.Columns, or Columns(i) would be out of range.
    ''' </summary>
    Private Sub init_comp()
        ' The image list and Details view let each item show its model icon and all of its
        ' subitems as columns.
        lsvDevice.SmallImageList = iml1
        lsvDevice.View = View.Details

        ' The end picker starts at today; the short date string is converted implicitly to the
        ' picker's Date value. Both pickers are then handed to set_perN before any query runs.
        txtD2.Value = Today.ToShortDateString
        set_perN(txtD1, txtD2)
        ' "0" selects the OleDb path on S_Con. The two version checks are separate Ifs, so any
        ' other value leaves every adapter unset.
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select * from tblRecycleDevice where fldChange>=? and fldChange<=?" _
                                      , c)
            ' First UNION branch: recycled rows bound to a place. It inner-joins tblSprPlace and,
            ' through the place, firm, shop and site. Person and depot columns are filled with
            ' empty strings so its column list lines up with the other two branches. A row lacking
            ' a match in any of the joined lookup tables drops out of this branch.
            da.SelectCommand.CommandText = "SELECT  tblRecycleDevice.fldBillDate, tblRecycleDevice.fldBillNom, tblRecycleDevice.fldCourseU, " & _
                                              "tblRecycleDevice.fldDatePlacing, tblRecycleDevice.fldDatePost, tblRecycleDevice.fldFioPlacing, " & _
                                              "tblRecycleDevice.fldGarDate, tblRecycleDevice.fldGarNom, tblRecycleDevice.fldGarPeriod, " & _
                                              "tblRecycleDevice.fldGarTo, tblRecycleDevice.fldHistoryMove, tblRecycleDevice.fldHistoryProf, " & _
                                              "tblRecycleDevice.fldInvNom, tblRecycleDevice.fldKodAdd, tblRecycleDevice.fldKodDepot, " & _
                                              "tblRecycleDevice.fldKodDevice, tblRecycleDevice.fldKodDevice1, tblRecycleDevice.fldKodDeviceOld, " & _
                                              "tblRecycleDevice.fldKodDriver, tblRecycleDevice.fldKodLiquidate, tblRecycleDevice.fldKodModel, " & _
                                              "tblRecycleDevice.fldKodPayer, tblRecycleDevice.fldKodPeople, tblRecycleDevice.fldKodPlace, " & _
                                              "tblRecycleDevice.fldKodPlacing, tblRecycleDevice.fldKodState, tblRecycleDevice.fldKodSupplier, " & _
                                              "tblRecycleDevice.fldKodType, tblRecycleDevice.fldKompl, tblRecycleDevice.fldMakeDate, " & _
                                              "tblRecycleDevice.fldNote, tblRecycleDevice.fldOperator, tblRecycleDevice.fldPayDate, " & _
                                              "tblRecycleDevice.fldPayNom, tblRecycleDevice.fldPrice, tblRecycleDevice.fldPriceU, " & _
                                              "tblRecycleDevice.fldProf, tblRecycleDevice.fldRas, tblRecycleDevice.fldSerNom, " & _
                                              "tblRecycleDevice.fldWayBillDate, tblRecycleDevice.fldWayBillNom, tblRecycleDevice.fldChange, " & _
                                              "tblRecycleDevice.fldUser, tblRecycleDevice.fldKodFirm, tblRecycleDevice.fldLiquidate, tblSprType.fldNameType, " & _
                                              "tblSprModel.fldNameModel, tblSprModel.fldIcoModel, tblSprFirm.fldName AS fldNameFirm, " & _
                                              "tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, tblSprPlace.fldName AS fldNamePlace, " & _
                                              "tblSprPlace.fldAdr AS fldAdr, tblSprPlace.fldHar AS fldHar, " & _
                                              "tblSprPlace.fldNetName AS fldNetName, '' AS fldFio, '' AS fldDol, " & _
                                              "'' AS fldPhone, '' AS fldNameDepot, " & _
                                              "tblSprSupplier.fldName AS fldSupp, tblSprDriver.fldName AS fldDriver, " & _
                                              "tblSprLiquidate.fldName AS fldLiquid, '' AS fldPayer, " & _
                                              "tblSprState.fldName AS fldState, tblSprDop.fldNameDop AS fldAdd, " & _
                                              "tblSprPlacing.fldName AS fldPlacing " & _
                                              "FROM (((((((((((tblRecycleDevice INNER JOIN tblSprPlace " & _
                                              "ON tblRecycleDevice.fldKodPlace=tblSprPlace.fldKodPlace) " & _
                                              "INNER JOIN tblSprFirm on tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm ) " & _
                                              "INNER JOIN tblSprShop on tblSprPlace.fldKodShop=tblSprShop.fldKodShop) " & _
                                              "INNER JOIN tblSite on tblSprPlace.fldKodSite=tblSite.fldKodSite) " & _
                                              "INNER JOIN tblSprSupplier on tblRecycleDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier) " & _
                                              "INNER JOIN tblSprDriver on tblRecycleDevice.fldKodDriver=tblSprDriver.fldKodDriver) " & _
                                              "INNER JOIN tblSprLiquidate on tblRecycleDevice.fldKodLiquidate=tblSprLiquidate.fldKodLiquidate) " & _
                                              "INNER JOIN tblSprState on tblRecycleDevice.fldKodState=tblSprState.fldKodState) " & _
                                              "INNER JOIN tblSprDop on tblRecycleDevice.fldKodAdd=tblSprdop.fldKodAdd) " & _
                                              "INNER JOIN tblSprPlacing On tblRecycleDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing) " & _
                                              "INNER JOIN tblSprType ON tblRecycleDevice.fldKodType=tblSprType.fldKodType) " & _
                                              "INNER JOIN tblSprModel ON tblRecycleDevice.fldKodModel=tblSprModel.fldKodModel  " & _
                                              "WHERE (tblRecycleDevice.fldChange >= ?) AND (tblRecycleDevice.fldChange <= ?) "

            ' Second branch, appended with UNION ALL: rows bound to a person. Firm, shop and site
            ' come through tblSprPeople instead of the place, while name, position and phone come
            ' from the person and place-only fields are blanked. UNION matches columns by
            ' position, so this select list must keep the first branch's column count and order
            ' exactly. UNION ALL keeps duplicates, so a row satisfying both the place and person
            ' joins appears twice.
            da.SelectCommand.CommandText = da.SelectCommand.CommandText & " UNION ALL SELECT tblRecycleDevice.fldBillDate, tblRecycleDevice.fldBillNom, tblRecycleDevice.fldCourseU, " & _
                                          "tblRecycleDevice.fldDatePlacing, tblRecycleDevice.fldDatePost, tblRecycleDevice.fldFioPlacing, " & _
                                          "tblRecycleDevice.fldGarDate, tblRecycleDevice.fldGarNom, tblRecycleDevice.fldGarPeriod, " & _
                                          "tblRecycleDevice.fldGarTo, tblRecycleDevice.fldHistoryMove, tblRecycleDevice.fldHistoryProf, " & _
                                          "tblRecycleDevice.fldInvNom, tblRecycleDevice.fldKodAdd, tblRecycleDevice.fldKodDepot, " & _
                                          "tblRecycleDevice.fldKodDevice, tblRecycleDevice.fldKodDevice1, tblRecycleDevice.fldKodDeviceOld, " & _
                                          "tblRecycleDevice.fldKodDriver, tblRecycleDevice.fldKodLiquidate, tblRecycleDevice.fldKodModel, " & _
                                          "tblRecycleDevice.fldKodPayer, tblRecycleDevice.fldKodPeople, tblRecycleDevice.fldKodPlace, " & _
                                          "tblRecycleDevice.fldKodPlacing, tblRecycleDevice.fldKodState, tblRecycleDevice.fldKodSupplier, " & _
                                          "tblRecycleDevice.fldKodType, tblRecycleDevice.fldKompl, tblRecycleDevice.fldMakeDate, " & _
                                          "tblRecycleDevice.fldNote, tblRecycleDevice.fldOperator, tblRecycleDevice.fldPayDate, " & _
                                          "tblRecycleDevice.fldPayNom, tblRecycleDevice.fldPrice, tblRecycleDevice.fldPriceU, " & _
                                          "tblRecycleDevice.fldProf, tblRecycleDevice.fldRas, tblRecycleDevice.fldSerNom, " & _
                                          "tblRecycleDevice.fldWayBillDate, tblRecycleDevice.fldWayBillNom, tblRecycleDevice.fldChange, " & _
                                          "tblRecycleDevice.fldUser, tblRecycleDevice.fldKodFirm, tblRecycleDevice.fldLiquidate, tblSprType.fldNameType, " & _
                                          "tblSprModel.fldNameModel, tblSprModel.fldIcoModel, tblSprFirm.fldName AS fldNameFirm, " & _
                                          "tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, '' AS fldNamePlace, " & _
                                          "tblSprPeople.fldAdr AS fldAdr, " & _
                                          "'' AS fldHar, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldFio AS fldFio, tblSprPeople.fldDol AS fldDol, " & _
                                          "tblSprPeople.fldPhone AS fldPhone, " & _
                                          "'' AS fldNameDepot, tblSprSupplier.fldName AS fldSupp, " & _
                                          "tblSprDriver.fldName AS fldDriver, tblSprLiquidate.fldName AS fldLiquid, " & _
                                          "'' AS fldPayer, tblSprState.fldName AS fldState, " & _
                                          "tblSprDop.fldNameDop AS fldAdd, tblSprPlacing.fldName AS fldPlacing " & _
                                          "FROM (((((((((((tblRecycleDevice INNER JOIN tblSprPeople ON tblRecycleDevice.fldKodPeople=tblSprPeople.fldKodPeople) " & _
                                          "INNER JOIN tblSprFirm on tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm ) " & _
                                          "INNER JOIN tblSprShop on tblSprPeople.fldKodShop=tblSprShop.fldKodShop) " & _
                                          "INNER JOIN tblSite on tblSprPeople.fldKodSite=tblSite.fldKodSite) " & _
                                          "INNER JOIN tblSprSupplier on tblRecycleDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier) " & _
                                          "INNER JOIN tblSprDriver on tblRecycleDevice.fldKodDriver=tblSprDriver.fldKodDriver) " & _
                                          "INNER JOIN tblSprLiquidate on tblRecycleDevice.fldKodLiquidate=tblSprLiquidate.fldKodLiquidate) " & _
                                          "INNER JOIN tblSprState on tblRecycleDevice.fldKodState=tblSprState.fldKodState) " & _
                                          "INNER JOIN tblSprDop on tblRecycleDevice.fldKodAdd=tblSprdop.fldKodAdd) " & _
                                          "INNER JOIN tblSprPlacing On tblRecycleDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing) " & _
                                          "INNER JOIN tblSprType ON tblRecycleDevice.fldKodType=tblSprType.fldKodType) " & _
                                          "INNER JOIN tblSprModel ON tblRecycleDevice.fldKodModel=tblSprModel.fldKodModel  " & _
                                          "WHERE (tblRecycleDevice.fldChange >= ?) AND (tblRecycleDevice.fldChange <= ?) "

            ' Third branch: rows bound to a depot, joined through tblSprDepot with firm, shop,
            ' site, place and person fields blanked. It therefore has three fewer joins (9 instead
            ' of 12) and three fewer opening parentheses (8 instead of 11). The trailing ORDER BY
            ' applies to the whole union and sorts by change time, then type, model, inventory and
            ' serial number; this is the order in which refr adds items and icons.
            da.SelectCommand.CommandText = da.SelectCommand.CommandText & " UNION ALL SELECT tblRecycleDevice.fldBillDate, tblRecycleDevice.fldBillNom, tblRecycleDevice.fldCourseU, " & _
                                          "tblRecycleDevice.fldDatePlacing, tblRecycleDevice.fldDatePost, tblRecycleDevice.fldFioPlacing, " & _
                                          "tblRecycleDevice.fldGarDate, tblRecycleDevice.fldGarNom, tblRecycleDevice.fldGarPeriod, " & _
                                          "tblRecycleDevice.fldGarTo, tblRecycleDevice.fldHistoryMove, tblRecycleDevice.fldHistoryProf, " & _
                                          "tblRecycleDevice.fldInvNom, tblRecycleDevice.fldKodAdd, tblRecycleDevice.fldKodDepot, " & _
                                          "tblRecycleDevice.fldKodDevice, tblRecycleDevice.fldKodDevice1, tblRecycleDevice.fldKodDeviceOld, " & _
                                          "tblRecycleDevice.fldKodDriver, tblRecycleDevice.fldKodLiquidate, tblRecycleDevice.fldKodModel, " & _
                                          "tblRecycleDevice.fldKodPayer, tblRecycleDevice.fldKodPeople, tblRecycleDevice.fldKodPlace, " & _
                                          "tblRecycleDevice.fldKodPlacing, tblRecycleDevice.fldKodState, tblRecycleDevice.fldKodSupplier, " & _
                                          "tblRecycleDevice.fldKodType, tblRecycleDevice.fldKompl, tblRecycleDevice.fldMakeDate, " & _
                                          "tblRecycleDevice.fldNote, tblRecycleDevice.fldOperator, tblRecycleDevice.fldPayDate, " & _
                                          "tblRecycleDevice.fldPayNom, tblRecycleDevice.fldPrice, tblRecycleDevice.fldPriceU, " & _
                                          "tblRecycleDevice.fldProf, tblRecycleDevice.fldRas, tblRecycleDevice.fldSerNom, " & _
                                          "tblRecycleDevice.fldWayBillDate, tblRecycleDevice.fldWayBillNom, tblRecycleDevice.fldChange, " & _
                                          "tblRecycleDevice.fldUser, tblRecycleDevice.fldKodFirm, tblRecycleDevice.fldLiquidate, tblSprType.fldNameType, " & _
                                          "tblSprModel.fldNameModel, tblSprModel.fldIcoModel, " & _
                                          "'' AS fldNameFirm, '' AS fldNameShop, " & _
                                          "'' AS fldNameSite, '' AS fldNamePlace, tblSprDepot.fldAdr AS fldAdr, " & _
                                          "'' AS fldHar, '' AS fldNetName, '' AS fldFio, '' AS fldDol, " & _
                                          "'' AS fldPhone, tblSprDepot.fldName AS fldNameDepot, " & _
                                          "tblSprSupplier.fldName AS fldSupp, tblSprDriver.fldName AS fldDriver, " & _
                                          "tblSprLiquidate.fldName AS fldLiquid, '' AS fldPayer, " & _
                                          "tblSprState.fldName AS fldState, tblSprDop.fldNameDop AS fldAdd, " & _
                                          "tblSprPlacing.fldName AS fldPlacing " & _
                                          "FROM ((((((((tblRecycleDevice INNER JOIN tblSprDepot ON tblRecycleDevice.fldKodDepot=tblSprDepot.fldKodDepot) " & _
                                          "INNER JOIN tblSprSupplier on tblRecycleDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier) " & _
                                          "INNER JOIN tblSprDriver on tblRecycleDevice.fldKodDriver=tblSprDriver.fldKodDriver) " & _
                                          "INNER JOIN tblSprLiquidate on tblRecycleDevice.fldKodLiquidate=tblSprLiquidate.fldKodLiquidate) " & _
                                          "INNER JOIN tblSprState on tblRecycleDevice.fldKodState=tblSprState.fldKodState) " & _
                                          "INNER JOIN tblSprDop on tblRecycleDevice.fldKodAdd=tblSprdop.fldKodAdd) " & _
                                          "INNER JOIN tblSprPlacing On tblRecycleDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing) " & _
                                          "INNER JOIN tblSprType ON tblRecycleDevice.fldKodType=tblSprType.fldKodType) " & _
                                          "INNER JOIN tblSprModel ON tblRecycleDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                          "WHERE (tblRecycleDevice.fldChange >= ?) AND (tblRecycleDevice.fldChange <= ?) order by tblRecycleDevice.fldChange, fldNameType, fldNameModel, fldInvNom, fldSerNom "
            ' OleDb ignores these names and binds the six ? markers by position. The order here
            ' must therefore be: start and end for the place branch, then for the person branch,
            ' then for the depot branch. refr assigns the start to fldChange, fldChange2 and
            ' fldChange4 and the end to the others, which is correct only while this order holds.
            da.SelectCommand.Parameters.Add("fldChange", OleDbType.Date)
            da.SelectCommand.Parameters.Add("fldChange1", OleDbType.Date)
            da.SelectCommand.Parameters.Add("fldChange2", OleDbType.Date)
            da.SelectCommand.Parameters.Add("fldChange3", OleDbType.Date)
            da.SelectCommand.Parameters.Add("fldChange4", OleDbType.Date)
            da.SelectCommand.Parameters.Add("fldChange5", OleDbType.Date)
            ' This builder sits over a multi-table UNION select; the shown code uses da only for
            ' Fill.
            cm = New OleDbCommandBuilder(da)
            ' da1 starts with an unfiltered select. MenuItem3 and Button8 replace its CommandText
            ' with a one-key query before every Fill they perform.
            da1 = New OleDbDataAdapter("select * from tblRecycleDevice", c)
            cm1 = New OleDbCommandBuilder(da1)

            ' Filtering on the "xxx" code gives ds1 a tblDevice table with the device table's full
            ' column set, which the restore handlers need for NewRow. They clear any rows in it
            ' before adding the restored one.
            da2 = New OleDbDataAdapter("select * from tblDevice where fldKodDevice='xxx' ", c)
            cm2 = New OleDbCommandBuilder(da2)
            ' Filling at start-up is what creates the tblDevice table in ds1; without it,
            ' ds1.Tables("tblDevice") would be Nothing in the restore handlers.
            da2.Fill(ds1, "tblDevice")

        End If
        ' "1" selects the SqlClient path on S_Con1. The same three-branch query is built, but with
        ' named parameters in place of positional markers.
        If TypeOfVersion = "1" Then
            cSQL = New SqlClient.SqlConnection(S_Con1)
            daSQL = New SqlClient.SqlDataAdapter("select * from tblRecycleDevice where fldChange>=@fldChange and fldChange<=@fldChange1" _
                                            , cSQL)
            ' Same place-bound branch as the OleDb query, bounded by @fldChange and @fldChange1.
            daSQL.SelectCommand.CommandText = "SELECT  tblRecycleDevice.fldBillDate, tblRecycleDevice.fldBillNom, tblRecycleDevice.fldCourseU, " & _
                                            "tblRecycleDevice.fldDatePlacing, tblRecycleDevice.fldDatePost, tblRecycleDevice.fldFioPlacing, " & _
                                            "tblRecycleDevice.fldGarDate, tblRecycleDevice.fldGarNom, tblRecycleDevice.fldGarPeriod, " & _
                                            "tblRecycleDevice.fldGarTo, tblRecycleDevice.fldHistoryMove, tblRecycleDevice.fldHistoryProf, " & _
                                            "tblRecycleDevice.fldInvNom, tblRecycleDevice.fldKodAdd, tblRecycleDevice.fldKodDepot, " & _
                                            "tblRecycleDevice.fldKodDevice, tblRecycleDevice.fldKodDevice1, tblRecycleDevice.fldKodDeviceOld, " & _
                                            "tblRecycleDevice.fldKodDriver, tblRecycleDevice.fldKodLiquidate, tblRecycleDevice.fldKodModel, " & _
                                            "tblRecycleDevice.fldKodPayer, tblRecycleDevice.fldKodPeople, tblRecycleDevice.fldKodPlace, " & _
                                            "tblRecycleDevice.fldKodPlacing, tblRecycleDevice.fldKodState, tblRecycleDevice.fldKodSupplier, " & _
                                            "tblRecycleDevice.fldKodType, tblRecycleDevice.fldKompl, tblRecycleDevice.fldMakeDate, " & _
                                            "tblRecycleDevice.fldNote, tblRecycleDevice.fldOperator, tblRecycleDevice.fldPayDate, " & _
                                            "tblRecycleDevice.fldPayNom, tblRecycleDevice.fldPrice, tblRecycleDevice.fldPriceU, " & _
                                            "tblRecycleDevice.fldProf, tblRecycleDevice.fldRas, tblRecycleDevice.fldSerNom, " & _
                                            "tblRecycleDevice.fldWayBillDate, tblRecycleDevice.fldWayBillNom, tblRecycleDevice.fldChange, " & _
                                            "tblRecycleDevice.fldUser, tblRecycleDevice.fldKodFirm, tblRecycleDevice.fldLiquidate, " & _
                                            "tblSprType.fldNameType, " & _
                                            "tblSprModel.fldNameModel, tblSprModel.fldIcoModel, tblSprFirm.fldName AS fldNameFirm, " & _
                                            "tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, " & _
                                            "tblSprPlace.fldName AS fldNamePlace, " & _
                                            "tblSprPlace.fldAdr AS fldAdr, tblSprPlace.fldHar AS fldHar, " & _
                                            "tblSprPlace.fldNetName AS fldNetName, '' AS fldFio, '' AS fldDol, '' AS fldPhone, '' AS fldNameDepot, " & _
                                            "tblSprSupplier.fldName AS fldSupp, tblSprDriver.fldName AS fldDriver, tblSprLiquidate.fldName AS fldLiquid, " & _
                                            "'' AS fldPayer, tblSprState.fldName AS fldState, " & _
                                            "tblSprDop.fldNameDop AS fldAdd, tblSprPlacing.fldName AS fldPlacing " & _
                                            "FROM (((((((((((tblRecycleDevice INNER JOIN tblSprPlace " & _
                                            "ON tblRecycleDevice.fldKodPlace=tblSprPlace.fldKodPlace) " & _
                                            "INNER JOIN tblSprFirm on tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm ) " & _
                                            "INNER JOIN tblSprShop on tblSprPlace.fldKodShop=tblSprShop.fldKodShop) " & _
                                            "INNER JOIN tblSite on tblSprPlace.fldKodSite=tblSite.fldKodSite) " & _
                                            "INNER JOIN tblSprSupplier on tblRecycleDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier) " & _
                                            "INNER JOIN tblSprDriver on tblRecycleDevice.fldKodDriver=tblSprDriver.fldKodDriver) " & _
                                            "INNER JOIN tblSprLiquidate on tblRecycleDevice.fldKodLiquidate=tblSprLiquidate.fldKodLiquidate) " & _
                                            "INNER JOIN tblSprState on tblRecycleDevice.fldKodState=tblSprState.fldKodState) " & _
                                            "INNER JOIN tblSprDop on tblRecycleDevice.fldKodAdd=tblSprdop.fldKodAdd) " & _
                                            "INNER JOIN tblSprPlacing On tblRecycleDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing) " & _
                                            "INNER JOIN tblSprType ON tblRecycleDevice.fldKodType=tblSprType.fldKodType) " & _
                                            "INNER JOIN tblSprModel ON tblRecycleDevice.fldKodModel=tblSprModel.fldKodModel  " & _
                                            "WHERE (tblRecycleDevice.fldChange >= @fldChange) AND (tblRecycleDevice.fldChange <= @fldChange1) "

            ' Person-bound branch with its own bounds @fldChange2 and @fldChange3. Its column
            ' order must match the first branch exactly for the UNION to line up.
            daSQL.SelectCommand.CommandText = daSQL.SelectCommand.CommandText & " UNION ALL SELECT tblRecycleDevice.fldBillDate, tblRecycleDevice.fldBillNom, tblRecycleDevice.fldCourseU, " & _
                                         "tblRecycleDevice.fldDatePlacing, tblRecycleDevice.fldDatePost, tblRecycleDevice.fldFioPlacing, " & _
                                         "tblRecycleDevice.fldGarDate, tblRecycleDevice.fldGarNom, tblRecycleDevice.fldGarPeriod, " & _
                                         "tblRecycleDevice.fldGarTo, tblRecycleDevice.fldHistoryMove, tblRecycleDevice.fldHistoryProf, " & _
                                         "tblRecycleDevice.fldInvNom, tblRecycleDevice.fldKodAdd, tblRecycleDevice.fldKodDepot, " & _
                                         "tblRecycleDevice.fldKodDevice, tblRecycleDevice.fldKodDevice1, tblRecycleDevice.fldKodDeviceOld, " & _
                                         "tblRecycleDevice.fldKodDriver, tblRecycleDevice.fldKodLiquidate, tblRecycleDevice.fldKodModel, " & _
                                         "tblRecycleDevice.fldKodPayer, tblRecycleDevice.fldKodPeople, tblRecycleDevice.fldKodPlace, " & _
                                         "tblRecycleDevice.fldKodPlacing, tblRecycleDevice.fldKodState, tblRecycleDevice.fldKodSupplier, " & _
                                         "tblRecycleDevice.fldKodType, tblRecycleDevice.fldKompl, tblRecycleDevice.fldMakeDate, " & _
                                         "tblRecycleDevice.fldNote, tblRecycleDevice.fldOperator, tblRecycleDevice.fldPayDate, " & _
                                         "tblRecycleDevice.fldPayNom, tblRecycleDevice.fldPrice, tblRecycleDevice.fldPriceU, " & _
                                         "tblRecycleDevice.fldProf, tblRecycleDevice.fldRas, tblRecycleDevice.fldSerNom, " & _
                                         "tblRecycleDevice.fldWayBillDate, tblRecycleDevice.fldWayBillNom, tblRecycleDevice.fldChange, " & _
                                         "tblRecycleDevice.fldUser, tblRecycleDevice.fldKodFirm, tblRecycleDevice.fldLiquidate, " & _
                                         "tblSprType.fldNameType, " & _
                                         "tblSprModel.fldNameModel, tblSprModel.fldIcoModel, tblSprFirm.fldName AS fldNameFirm, " & _
                                         "tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, " & _
                                         "'' AS fldNamePlace, " & _
                                         "tblSprPeople.fldAdr AS fldAdr, '' AS fldHar, " & _
                                         "tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldFio AS fldFio, " & _
                                         "tblSprPeople.fldDol AS fldDol, tblSprPeople.fldPhone AS fldPhone, '' AS fldNameDepot, " & _
                                         "tblSprSupplier.fldName AS fldSupp, tblSprDriver.fldName AS fldDriver, tblSprLiquidate.fldName AS fldLiquid, " & _
                                         "'' AS fldPayer, tblSprState.fldName AS fldState, " & _
                                         "tblSprDop.fldNameDop AS fldAdd, tblSprPlacing.fldName AS fldPlacing " & _
                                         "FROM (((((((((((tblRecycleDevice INNER JOIN tblSprPeople ON tblRecycleDevice.fldKodPeople=tblSprPeople.fldKodPeople) " & _
                                         "INNER JOIN tblSprFirm on tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm ) " & _
                                         "INNER JOIN tblSprShop on tblSprPeople.fldKodShop=tblSprShop.fldKodShop) " & _
                                         "INNER JOIN tblSite on tblSprPeople.fldKodSite=tblSite.fldKodSite) " & _
                                         "INNER JOIN tblSprSupplier on tblRecycleDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier) " & _
                                         "INNER JOIN tblSprDriver on tblRecycleDevice.fldKodDriver=tblSprDriver.fldKodDriver) " & _
                                         "INNER JOIN tblSprLiquidate on tblRecycleDevice.fldKodLiquidate=tblSprLiquidate.fldKodLiquidate) " & _
                                         "INNER JOIN tblSprState on tblRecycleDevice.fldKodState=tblSprState.fldKodState) " & _
                                         "INNER JOIN tblSprDop on tblRecycleDevice.fldKodAdd=tblSprdop.fldKodAdd) " & _
                                         "INNER JOIN tblSprPlacing On tblRecycleDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing) " & _
                                         "INNER JOIN tblSprType ON tblRecycleDevice.fldKodType=tblSprType.fldKodType) " & _
                                         "INNER JOIN tblSprModel ON tblRecycleDevice.fldKodModel=tblSprModel.fldKodModel  " & _
                                         "WHERE (tblRecycleDevice.fldChange >= @fldChange2) AND (tblRecycleDevice.fldChange <= @fldChange3) "

            ' Depot-bound branch bounded by @fldChange4 and @fldChange5, followed by the ORDER BY
            ' that sorts the whole combined result.
            daSQL.SelectCommand.CommandText = daSQL.SelectCommand.CommandText & " UNION ALL SELECT tblRecycleDevice.fldBillDate, tblRecycleDevice.fldBillNom, tblRecycleDevice.fldCourseU, " & _
                                         "tblRecycleDevice.fldDatePlacing, tblRecycleDevice.fldDatePost, tblRecycleDevice.fldFioPlacing, " & _
                                         "tblRecycleDevice.fldGarDate, tblRecycleDevice.fldGarNom, tblRecycleDevice.fldGarPeriod, " & _
                                         "tblRecycleDevice.fldGarTo, tblRecycleDevice.fldHistoryMove, tblRecycleDevice.fldHistoryProf, " & _
                                         "tblRecycleDevice.fldInvNom, tblRecycleDevice.fldKodAdd, tblRecycleDevice.fldKodDepot, " & _
                                         "tblRecycleDevice.fldKodDevice, tblRecycleDevice.fldKodDevice1, tblRecycleDevice.fldKodDeviceOld, " & _
                                         "tblRecycleDevice.fldKodDriver, tblRecycleDevice.fldKodLiquidate, tblRecycleDevice.fldKodModel, " & _
                                         "tblRecycleDevice.fldKodPayer, tblRecycleDevice.fldKodPeople, tblRecycleDevice.fldKodPlace, " & _
                                         "tblRecycleDevice.fldKodPlacing, tblRecycleDevice.fldKodState, tblRecycleDevice.fldKodSupplier, " & _
                                         "tblRecycleDevice.fldKodType, tblRecycleDevice.fldKompl, tblRecycleDevice.fldMakeDate, " & _
                                         "tblRecycleDevice.fldNote, tblRecycleDevice.fldOperator, tblRecycleDevice.fldPayDate, " & _
                                         "tblRecycleDevice.fldPayNom, tblRecycleDevice.fldPrice, tblRecycleDevice.fldPriceU, " & _
                                         "tblRecycleDevice.fldProf, tblRecycleDevice.fldRas, tblRecycleDevice.fldSerNom, " & _
                                         "tblRecycleDevice.fldWayBillDate, tblRecycleDevice.fldWayBillNom, tblRecycleDevice.fldChange, " & _
                                         "tblRecycleDevice.fldUser, tblRecycleDevice.fldKodFirm, tblRecycleDevice.fldLiquidate, " & _
                                         "tblSprType.fldNameType, " & _
                                         "tblSprModel.fldNameModel, tblSprModel.fldIcoModel, " & _
                                         "'' AS fldNameFirm, '' AS fldNameShop, " & _
                                         "'' AS fldNameSite, '' AS fldNamePlace, tblSprDepot.fldAdr AS fldAdr, " & _
                                         "'' AS fldHar, '' AS fldNetName, '' AS fldFio, '' AS fldDol, " & _
                                         "'' AS fldPhone, tblSprDepot.fldName AS fldNameDepot, " & _
                                         "tblSprSupplier.fldName AS fldSupp, tblSprDriver.fldName AS fldDriver, tblSprLiquidate.fldName AS fldLiquid, " & _
                                         "'' AS fldPayer, tblSprState.fldName AS fldState, tblSprDop.fldNameDop AS fldAdd, " & _
                                         "tblSprPlacing.fldName AS fldPlacing " & _
                                         "FROM ((((((((tblRecycleDevice INNER JOIN tblSprDepot ON tblRecycleDevice.fldKodDepot=tblSprDepot.fldKodDepot) " & _
                                         "INNER JOIN tblSprSupplier on tblRecycleDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier) " & _
                                         "INNER JOIN tblSprDriver on tblRecycleDevice.fldKodDriver=tblSprDriver.fldKodDriver) " & _
                                         "INNER JOIN tblSprLiquidate on tblRecycleDevice.fldKodLiquidate=tblSprLiquidate.fldKodLiquidate) " & _
                                         "INNER JOIN tblSprState on tblRecycleDevice.fldKodState=tblSprState.fldKodState) " & _
                                         "INNER JOIN tblSprDop on tblRecycleDevice.fldKodAdd=tblSprdop.fldKodAdd) " & _
                                         "INNER JOIN tblSprPlacing On tblRecycleDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing) " & _
                                         "INNER JOIN tblSprType ON tblRecycleDevice.fldKodType=tblSprType.fldKodType) " & _
                                         "INNER JOIN tblSprModel ON tblRecycleDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                         "WHERE (tblRecycleDevice.fldChange >= @fldChange4) AND " & _
                                         "(tblRecycleDevice.fldChange <= @fldChange5) " & _
                                         "order by tblRecycleDevice.fldChange, fldNameType, fldNameModel, fldInvNom, fldSerNom "
            ' SqlClient binds by name, so the order of these six only mirrors the OleDb list. refr
            ' sets them by the same names: even-numbered ones take the start, odd-numbered ones
            ' the end.
            daSQL.SelectCommand.Parameters.Add("@fldChange", SqlDbType.DateTime)
            daSQL.SelectCommand.Parameters.Add("@fldChange1", SqlDbType.DateTime)
            daSQL.SelectCommand.Parameters.Add("@fldChange2", SqlDbType.DateTime)
            daSQL.SelectCommand.Parameters.Add("@fldChange3", SqlDbType.DateTime)
            daSQL.SelectCommand.Parameters.Add("@fldChange4", SqlDbType.DateTime)
            daSQL.SelectCommand.Parameters.Add("@fldChange5", SqlDbType.DateTime)

            cmSQL = New SqlClient.SqlCommandBuilder(daSQL)

            ' Like da1, its CommandText is rewritten to a one-key query before each Fill in the
            ' restore handlers.
            daSQL1 = New SqlClient.SqlDataAdapter("select * from tblRecycleDevice", cSQL)
            cmSQL1 = New SqlClient.SqlCommandBuilder(daSQL1)

            ' Like da2, it loads the tblDevice schema into ds1 at start-up and later carries
            ' restored rows to the database through update_table.
            daSQL2 = New SqlClient.SqlDataAdapter("select * from tblDevice where fldKodDevice='xxx' ", cSQL)
            cmSQL2 = New SqlClient.SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds1, "tblDevice")
        End If
        ' The first three columns show fldChange, fldUser and fldOperator and have no hide flag.
        ' The 41 columns added after them use the sz captions at indexes 3 to 43, matching r(3) to
        ' r(43) in refr.
        lsvDevice.Columns.Add("Дата удаления", 150, HorizontalAlignment.Left)
        lsvDevice.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsvDevice.Columns.Add("Оператор", 120, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz1, 130, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz2, 180, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz3, 70, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz4, 70, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz5, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz6, 70, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz7, 70, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz8, 70, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz9, 70, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz10, 120, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz11, 120, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz12, 120, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz13, 120, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz14, 120, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz15, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz16, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz17, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz18, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz19, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz20, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz21, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz22, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz23, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz24, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz25, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz26, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz27, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz28, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz29, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz30, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz31, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz32, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz33, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz34, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz35, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz36, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz37, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz38, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz39, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz40, 100, HorizontalAlignment.Left)
        lsvDevice.Columns.Add(sz41, 300, HorizontalAlignment.Left)
        ' Each PcList flag controls one detail column: flag n hides column n + 3 when false, so
        ' PcList0 maps to index 3 and PcList40 to index 43. Hiding sets width to zero, so the
        ' column and its data stay in place and the indexes used for sorting do not shift.
        set_l(PcList0, 3)
        set_l(PcList1, 4)
        set_l(PcList2, 5)
        set_l(PcList3, 6)
        set_l(PcList4, 7)
        set_l(PcList5, 8)
        set_l(PcList6, 9)
        set_l(PcList7, 10)
        set_l(PcList8, 11)
        set_l(PcList9, 12)
        set_l(PcList10, 13)
        set_l(PcList11, 14)
        set_l(PcList12, 15)
        set_l(PcList13, 16)
        set_l(PcList14, 17)
        set_l(PcList15, 18)
        set_l(PcList16, 19)
        set_l(PcList17, 20)
        set_l(PcList18, 21)
        set_l(PcList19, 22)
        set_l(PcList20, 23)
        set_l(PcList21, 24)
        set_l(PcList22, 25)
        set_l(PcList23, 26)
        set_l(PcList24, 27)
        set_l(PcList25, 28)
        set_l(PcList26, 29)
        set_l(PcList27, 30)
        set_l(PcList28, 31)
        set_l(PcList29, 32)
        set_l(PcList30, 33)
        set_l(PcList31, 34)
        set_l(PcList32, 35)
        set_l(PcList33, 36)
        set_l(PcList34, 37)
        set_l(PcList35, 38)
        set_l(PcList36, 39)
        set_l(PcList37, 40)
        set_l(PcList38, 41)
        set_l(PcList39, 42)
        set_l(PcList40, 43)

        ' The first load uses the pickers' initial values, so the list opens already filtered to
        ' that range.
        refr(txtD1, txtD2)
    End Sub
    ''' <summary>
    ''' Opens the period chooser, which reports through globals: EnablePeriod for acceptance and
    ''' d_x1Per and d_x2Per for the bounds. EnablePeriod is cleared before the dialog, so the
    ''' pickers change only if the dialog sets it, and cleared after, so a True value cannot carry
    ''' over to the next use. The list is not re-queried here; Button1 does that.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        EnablePeriod = False

        Dim Dlg As New frmPeriod
        Call Dlg.ShowDialog(Me)
        Dlg.Dispose()

        If EnablePeriod Then
            ' Setting Checked on the start picker makes refr and Button4 use the chosen start date
            ' instead of d_Def.
            txtD1.Value = d_x1Per
            txtD1.Checked = True
            txtD2.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub
    ''' <summary>
    ''' Rebuilds the list for the range in d1 and d2. It clears ds, the items and the icons so
    ''' nothing from the previous range remains, binds the same start and end to every UNION branch,
    ''' and fills ds. It then walks the rows in query order and creates one ListViewItem per row,
    ''' with the row's icon and the device key in Tag.
    ''' </summary>
    Private Sub refr(ByVal d1 As DateTimePicker, ByVal d2 As DateTimePicker)
        Dim r As String()
        Dim b() As Byte
        Dim m As MemoryStream

        ds.Clear()
        lsvDevice.Items.Clear()
        iml1.Images.Clear()
        If TypeOfVersion = "0" Then
            ' An unchecked start picker means no start date was chosen, so d_Def is used as the
            ' lower bound of all three branches.
            If d1.Checked Then
                ' ToShortDateString followed by CDate drops the time: a picker at 14:30 on some
                ' day yields 00:00 of that day, so the whole start day is included. The round trip
                ' formats and parses with the current culture.
                da.SelectCommand.Parameters("fldChange").Value = CDate(d1.Value.ToShortDateString())
                da.SelectCommand.Parameters("fldChange2").Value = CDate(d1.Value.ToShortDateString())
                da.SelectCommand.Parameters("fldChange4").Value = CDate(d1.Value.ToShortDateString())
            Else
                da.SelectCommand.Parameters("fldChange").Value = d_Def
                da.SelectCommand.Parameters("fldChange2").Value = d_Def
                da.SelectCommand.Parameters("fldChange4").Value = d_Def
            End If

            ' The upper bound is the end picker's day at 23:59:59. For example, 14:30 on some day
            ' becomes 00:00 and then 23:59:59 of that same day, so changes made on the end day up
            ' to that second are included.
            da.SelectCommand.Parameters("fldChange1").Value = CDate(d2.Value.ToShortDateString).AddHours(23).AddMinutes(59).AddSeconds(59)
            da.SelectCommand.Parameters("fldChange3").Value = CDate(d2.Value.ToShortDateString).AddHours(23).AddMinutes(59).AddSeconds(59)
            da.SelectCommand.Parameters("fldChange5").Value = CDate(d2.Value.ToShortDateString).AddHours(23).AddMinutes(59).AddSeconds(59)
            ' Fill appends to the existing tblRecycleDevice table in ds, which is why ds.Clear ran
            ' first. The connection is opened for the call and closed again if it was closed
            ' beforehand.
            da.Fill(ds, "tblRecycleDevice")
        End If
        If TypeOfVersion = "1" Then
            If d1.Checked Then
                daSQL.SelectCommand.Parameters("@fldChange").Value = CDate(d1.Value.ToShortDateString())
                daSQL.SelectCommand.Parameters("@fldChange2").Value = CDate(d1.Value.ToShortDateString())
                daSQL.SelectCommand.Parameters("@fldChange4").Value = CDate(d1.Value.ToShortDateString())
            Else
                daSQL.SelectCommand.Parameters("@fldChange").Value = d_Def
                daSQL.SelectCommand.Parameters("@fldChange2").Value = d_Def
                daSQL.SelectCommand.Parameters("@fldChange4").Value = d_Def
            End If
            daSQL.SelectCommand.Parameters("@fldChange1").Value = CDate(d2.Value.ToShortDateString).AddHours(23).AddMinutes(59).AddSeconds(59)
            daSQL.SelectCommand.Parameters("@fldChange3").Value = CDate(d2.Value.ToShortDateString).AddHours(23).AddMinutes(59).AddSeconds(59)
            daSQL.SelectCommand.Parameters("@fldChange5").Value = CDate(d2.Value.ToShortDateString).AddHours(23).AddMinutes(59).AddSeconds(59)
            daSQL.Fill(ds, "tblRecycleDevice")
        End If
        ' r has indexes 0 to 44, and refr writes 0 to 43, each matching the list column at the
        ' same position. The same array is reused for every row.
        ReDim r(44)
        ReDim b(1500)
        Dim m_i As Integer = 0
        Dim dr As DataRow
        ' Rows arrive in the query's ORDER BY order, which becomes the initial list order and the
        ' order of images in iml1.
        For Each dr In ds.Tables("tblRecycleDevice").Rows
            ' fldChange, fldUser, fldOperator, the two placing and posting dates and the three
            ' price fields are assigned directly with an implicit conversion to String, so they
            ' are expected to be non-null. The remaining columns go through loadText, or
            ' loadDateText for fldGarTo.
            r(0) = dr("fldChange")
            r(1) = dr("fldUser")
            r(2) = dr("fldOperator")
            ' Columns that some UNION branches fill with '' (firm, shop, site, place, person and
            ' depot fields) also go through loadText, so each item has an empty cell wherever its
            ' branch carries no such data.
            r(3) = loadText(dr, "fldNameType")
            r(4) = loadText(dr, "fldNameModel")
            r(5) = dr("fldDatePost")
            r(6) = dr("fldDatePlacing")
            r(7) = loadText(dr, "fldSerNom")
            r(8) = loadText(dr, "fldInvNom")
            r(9) = dr("fldPrice")
            r(10) = dr("fldCourseU")
            r(11) = dr("fldPriceU")
            r(12) = loadText(dr, "fldNameFirm")
            r(13) = loadText(dr, "fldNameShop")
            r(14) = loadText(dr, "fldNameSite")
            r(15) = loadText(dr, "fldNamePlace")
            r(16) = loadText(dr, "fldFio")
            r(17) = loadText(dr, "fldNameDepot")
            r(18) = loadText(dr, "fldAdr")
            r(19) = loadText(dr, "fldHar")
            r(20) = loadText(dr, "fldNetName")
            r(21) = loadText(dr, "fldDol")
            r(22) = loadText(dr, "fldPhone")
            r(23) = loadText(dr, "fldBillNom")
            r(24) = loadText(dr, "fldBillDate")
            r(25) = loadText(dr, "fldWayBillNom")
            r(26) = loadText(dr, "fldWayBillDate")
            r(27) = loadText(dr, "fldPayNom")
            r(28) = loadText(dr, "fldPayDate")
            r(29) = loadText(dr, "fldSupp")
            r(30) = loadText(dr, "fldDriver")
            r(31) = loadText(dr, "fldLiquid")
            r(32) = loadText(dr, "fldState")
            r(33) = loadText(dr, "fldAdd")
            r(34) = loadText(dr, "fldPlacing")
            r(35) = loadText(dr, "fldGarNom")
            r(36) = loadText(dr, "fldGarDate")
            r(37) = loadText(dr, "fldGarPeriod")
            r(38) = loadDateText(dr, "fldGarTo")
            r(39) = loadText(dr, "fldMakeDate")
            r(40) = loadText(dr, "fldLiquidate")
            r(41) = loadText(dr, "fldFioPlacing")
            r(42) = loadText(dr, "fldProf")
            r(43) = loadText(dr, "fldNote")
            ' The model icon arrives as a byte array and is decoded with Image.FromStream. A null
            ' or non-image value makes the cast or the decode throw, which stops the refresh
            ' partway through the rows.
            b = dr("fldIcoModel")

            m = New MemoryStream(b)
            iml1.Images.Add(Image.FromStream(m))
            m.Close()

            ' m_i counts the images added in this pass, so it is the index of the icon just added.
            ' It must advance exactly once per row to stay in step with iml1.
            Dim lvi As New ListViewItem(r, m_i)
            ' Tag carries fldKodDevice, the key every delete and restore handler uses to find the
            ' row again in tblRecycleDevice.
            lvi.Tag = dr("fldKodDevice")
            m_i += 1
            lsvDevice.Items.Add(lvi)
        Next
        ' Gives the list keyboard focus after the refill.
        lsvDevice.Select()
    End Sub

    ''' <summary>
    ''' Assigning ListViewItemSorter makes the ListView sort immediately using the new comparer,
    ''' which is built for the clicked column index. Mset_header then receives that same index and
    ''' the list.
    ''' </summary>
    Private Sub lsvDevice_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsvDevice.ColumnClick
        lsvDevice.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Dim i As Integer = e.Column
        Dim cl As ListView = DirectCast(sender, ListView)
        Mset_header(i, cl)
    End Sub

    ''' <summary>
    ''' A False flag sets column i to zero width; a True flag leaves the width given when the column
    ''' was added in init_comp.
    ''' </summary>
    Private Sub set_l(ByVal PcList As Boolean, ByVal i As Integer)
        If Not PcList Then
            lsvDevice.Columns(i).Width = 0
        End If
    End Sub

    ''' <summary>
    ''' Re-runs the query with the current values of both pickers.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        refr(txtD1, txtD2)
    End Sub

    ''' <summary>
    ''' Deletes the first selected device from tblRecycleDevice after confirmation. Apostrophes in
    ''' the key are doubled so the quoted SQL literal stays intact. The list is then updated locally
    ''' rather than re-queried.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If lsvDevice.SelectedItems.Count > 0 Then
            If MsgBox("Устройство будет удалено из корзины. Вы уверены?", MsgBoxStyle.OkCancel + _
                                                MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                tblCommand("delete from tblRecycleDevice where fldKodDevice='" & _
                Replace(Convert.ToString(lsvDevice.SelectedItems(0).Tag), "'", "''") & "' ")
                ' Selection moves to the item now at the removed index, or to the new last item
                ' when the removed one was last. With five items, removing index 2 selects the
                ' former index 3, now at 2; removing index 4 leaves four items, 4 > 3, so index 3
                ' is selected. An empty list selects nothing.
                Dim ic As Integer = lsvDevice.SelectedItems(0).Index
                lsvDevice.SelectedItems(0).Remove()
                If ic <= lsvDevice.Items.Count - 1 Then
                    lsvDevice.Items(ic).Selected = True
                Else
                    If lsvDevice.Items.Count > 0 Then
                        lsvDevice.Items(lsvDevice.Items.Count - 1).Selected = True
                    End If
                End If

            End If
        End If
        lsvDevice.Select()
    End Sub

    ''' <summary>
    ''' Restores the first selected device to tblDevice. It reloads the full row by key into ds1,
    ''' works out which of the place, person and depot codes is set, and lets the user pick a new
    ''' target of that kind. Only when a pick is made and confirmed does it copy the row into
    ''' tblDevice and delete it from the recycle table.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If lsvDevice.SelectedItems.Count > 0 Then
            ' Clearing ds1 drops the tblRecycleDevice row left by a previous restore and any
            ' tblDevice row, while keeping the schemas.
            ds1.Clear()

            If TypeOfVersion = "0" Then
                da1.SelectCommand.CommandText = "select * from tblRecycleDevice where fldKodDevice='" & _
                Replace(Convert.ToString(lsvDevice.SelectedItems(0).Tag), "'", "''") & "' "
                da1.Fill(ds1, "tblRecycleDevice")
            End If
            If TypeOfVersion = "1" Then
                daSQL1.SelectCommand.CommandText = "select * from tblRecycleDevice where fldKodDevice='" & _
                Replace(Convert.ToString(lsvDevice.SelectedItems(0).Tag), "'", "''") & "' "
                daSQL1.Fill(ds1, "tblRecycleDevice")
            End If
            Dim ic As Integer
            Dim fl As Boolean = False
            ' If the key no longer has a row in tblRecycleDevice, nothing is restored and only the
            ' list focus is reset.
            If ds1.Tables("tblRecycleDevice").Rows.Count > 0 Then
                Dim di As DataRow = ds1.Tables("tblRecycleDevice").Rows(0)

                Dim strPeop As String
                Dim strDep As String
                Dim strPlace As String

                ' "xxx" marks an unset code. Each branch below runs only when its own code is set
                ' and the other two are "xxx". A row with none set, or more than one set, matches
                ' no branch, so fl stays False and nothing is restored.
                strPlace = di("fldKodPlace")
                strPeop = di("fldKodPeople")
                strDep = di("fldKodDepot")
                ' Depot case: the current depot code goes to frmSeleDepot through strKodDepot.
                ' After the dialog, enable_Depot decides whether a choice was made and strKodDepot
                ' is read as the new code. The flag is cleared before and after so only this
                ' dialog's result counts.
                If strDep <> "xxx" And strPlace = "xxx" And strPeop = "xxx" Then
                    strKodDepot = strDep
                    enable_Depot = False
                    Dim Selec As New frmSeleDepot
                    Call Selec.ShowDialog(Me)
                    If enable_Depot Then
                        If MsgBox("Восстановить устройство?", MsgBoxStyle.OkCancel + _
                              MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                            strDep = strKodDepot
                            fl = True
                        End If
                    End If
                    enable_Depot = False
                End If
                ' Person case, same pattern with frmShowPeople, strKodPeople and
                ' enable_SelectPeople; EnSeekPeople is also reset before the dialog opens. The
                ' depot branch never changes strPeop, so this branch cannot also run after it.
                If strPeop <> "xxx" And strDep = "xxx" And strPlace = "xxx" Then
                    strKodPeople = strPeop
                    enable_SelectPeople = False
                    EnSeekPeople = False
                    Dim Selec As New frmShowPeople
                    Call Selec.ShowDialog(Me)
                    If enable_SelectPeople Then
                        If MsgBox("Восстановить устройство?", MsgBoxStyle.OkCancel + _
                              MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                            strPeop = strKodPeople
                            fl = True
                        End If
                    End If
                    enable_SelectPeople = False
                End If
                ' Place case, with frmShowPlace, strKodPlace, enable_SelectPlace and EnSeekPlace.
                ' The earlier branches leave strPlace as "xxx" when they run, so at most one of
                ' the three dialogs is shown.
                If strPlace <> "xxx" And strDep = "xxx" And strPeop = "xxx" Then
                    strKodPlace = strPlace
                    enable_SelectPlace = False
                    EnSeekPlace = False
                    Dim Selec As New frmShowPlace
                    Call Selec.ShowDialog(Me)
                    If enable_SelectPlace Then
                        If MsgBox("Восстановить устройство?", MsgBoxStyle.OkCancel + _
                              MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                            strPlace = strKodPlace
                            fl = True
                        End If
                    End If
                    enable_SelectPlace = False
                End If
                ' fl is True only after a dialog choice followed by the confirmation.
                If fl Then
                    ' Rows.Clear drops rows without marking them deleted, so the following write
                    ' sees only the restored row and sends no deletes for earlier ones.
                    ds1.Tables("tblDevice").Rows.Clear()
                    Dim dr1 As DataRow = ds1.Tables("tblDevice").NewRow
                    ' ItemArray copies values by column position, so this relies on
                    ' tblRecycleDevice and tblDevice listing their shared columns in the same
                    ' order under select *. If the recycle row has more values than tblDevice has
                    ' columns, the assignment throws.
                    dr1.ItemArray = di.ItemArray
                    dr1("fldKodDepot") = strDep
                    dr1("fldKodPlace") = strPlace
                    dr1("fldKodPeople") = strPeop
                    ' The three target codes take the chosen values, and fldKodDevice1 is reset to
                    ' the "xxx" marker whatever it held in the recycle row.
                    dr1("fldKodDevice1") = "xxx"

                    ' The new row is passed to add_Row and then written through da2 or daSQL2 by
                    ' update_table. The OleDb call passes an extra True argument that the
                    ' SqlClient call does not.
                    add_Row(ds1, dr1, "tblDevice", "fldKodDevice")
                    If TypeOfVersion = "0" Then update_table(ds1, da2, "tblDevice", "fldKodDevice", dr1, True, 1)
                    If TypeOfVersion = "1" Then update_table(ds1, daSQL2, "tblDevice", "fldKodDevice", dr1, 1)

                    ' The recycle row is deleted only after the tblDevice write call returns, so
                    ' if that call throws, the device stays in the recycle table and in the list.
                    tblCommand("delete from tblRecycleDevice where fldKodDevice='" & _
                    Replace(Convert.ToString(lsvDevice.SelectedItems(0).Tag), "'", "''") & "' ")

                    ' Same selection move as in MenuItem2.
                    ic = lsvDevice.SelectedItems(0).Index
                    lsvDevice.SelectedItems(0).Remove()
                    If ic <= lsvDevice.Items.Count - 1 Then
                        lsvDevice.Items(ic).Selected = True
                    Else
                        If lsvDevice.Items.Count > 0 Then
                            lsvDevice.Items(lsvDevice.Items.Count - 1).Selected = True
                        End If
                    End If
                End If
            End If
            lsvDevice.Select()
        End If
    End Sub

    ''' <summary>
    ''' Empties the whole recycle table after confirmation, with the wait cursor shown while the
    ''' command runs.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If MsgBox("Все устройства из корзины будут удалены. Вы уверены?", MsgBoxStyle.OkCancel + _
                     MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
            Cursor = Cursors.WaitCursor
            ' The OleDb path uses the "delete * from" form; the SqlClient path uses TRUNCATE
            ' TABLE, which removes every row without a WHERE clause.
            If TypeOfVersion = "0" Then tblCommand("delete * from tblRecycleDevice")
            If TypeOfVersion = "1" Then tblCommand("Truncate table tblRecycleDevice")

            lsvDevice.Items.Clear()
            Cursor = Cursors.Default
            MsgBox("Корзина очищена, все устройства удалены.", MsgBoxStyle.Information, "Внимание ...")
        End If

    End Sub

    ''' <summary>
    ''' Deletes every recycled row whose fldChange lies in the pickers' range, then empties the
    ''' list. It builds its own command and connection for each click instead of going through the
    ''' adapters.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If MsgBox("Из корзины будут удалены устройства по установленному фильтру. Удалить данные?", MsgBoxStyle.OkCancel + _
                   MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
            Cursor = Cursors.WaitCursor
            ' cm is declared As Object so one late-bound Try block can open, execute and close
            ' either an OleDbCommand or a SqlCommand. Inside this method it shadows the form's cm
            ' field, as c shadows the form's connection.
            Dim cm As Object = Nothing

            If TypeOfVersion = "0" Then
                Dim c As OleDbConnection
                c = New OleDbConnection(S_Con)
                ' Unlike refr, the upper bound is exclusive and falls at midnight after the end
                ' picker's day. An end picker at 14:30 on some day gives 00:00 of the next day, so
                ' everything on the end day is deleted.
                cm = New OleDbCommand("delete * from tblRecycleDevice " & _
                "where fldChange>=? and fldChange<? ", c)
                ' OleDbType.DBDate carries only a date, which fits the midnight values assigned
                ' below.
                cm.Parameters.Add("fldChange", OleDbType.DBDate)
                cm.Parameters.Add("fldChange1", OleDbType.DBDate)

                ' An unchecked start picker falls back to d_Def, as in refr.
                If Not txtD1.Checked Then
                    cm.Parameters("fldChange").Value = d_Def
                Else
                    cm.Parameters("fldChange").Value = CDate(txtD1.Value.ToShortDateString)
                End If
                cm.Parameters("fldChange1").Value = CDate(txtD2.Value.ToShortDateString).AddDays(1)

            End If
            If TypeOfVersion = "1" Then
                Dim c As SqlClient.SqlConnection
                c = New SqlClient.SqlConnection(S_Con1)

                ' SqlClient form of the same half-open range, with named parameters.
                cm = New SqlClient.SqlCommand("delete from tblRecycleDevice where fldChange>=@fldChange and fldChange<@fldChange1 ", c)
                cm.Parameters.Add("@fldChange", SqlDbType.DateTime)
                cm.Parameters.Add("@fldChange1", SqlDbType.DateTime)
                If Not txtD1.Checked Then
                    cm.Parameters("@fldChange").Value = d_Def
                Else
                    cm.Parameters("@fldChange").Value = CDate(txtD1.Value.ToShortDateString)
                End If
                cm.Parameters("@fldChange1").Value = CDate(txtD2.Value.ToShortDateString).AddDays(1)
            End If
            ' The connection is opened only if it is still closed. The Finally block closes and
            ' disposes it whether or not the delete succeeds, so each click ends with no
            ' connection left open.
            Dim dk As Boolean
            Try
                If cm.Connection.State = ConnectionState.Closed Then
                    cm.Connection.Open()
                End If
                dk = cm.ExecuteNonQuery
            Finally
                cm.Connection.Close()
                cm.Connection.Dispose()
            End Try
            ' The list is emptied rather than re-queried, even of rows outside the range that were
            ' not deleted; they reappear on the next refr.
            lsvDevice.Items.Clear()
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Checks every item so that Button8 or Button9 can act on all of them.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        For Each Itm As ListViewItem In lsvDevice.Items
            Itm.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Unchecks every item.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        For Each Itm As ListViewItem In lsvDevice.Items
            Itm.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Restores all checked devices to tblDevice in one pass, keeping each device's original place,
    ''' person and depot codes with no chooser dialog. The first loop only tests whether any item is
    ''' checked, so nothing is asked or done when none is.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim fl As Boolean = False
        For Each Itm As ListViewItem In lsvDevice.Items
            If Itm.Checked Then
                fl = True
                Exit For
            End If
        Next
        If fl Then
            If MsgBox("Помеченые устройства будут восстановлены. Вы уверены?", MsgBoxStyle.OkCancel + _
                             MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then

                ' Database work runs while iterating the live Items collection; this works because
                ' items are only removed in the later loop.
                For Each Itm As ListViewItem In lsvDevice.Items
                    If Itm.Checked Then
                        ' For each item, ds1 is cleared and the row reloaded by its Tag key, as in
                        ' MenuItem3. Keys with no row left in tblRecycleDevice produce no write
                        ' and no delete.
                        ds1.Clear()
                        If TypeOfVersion = "0" Then
                            da1.SelectCommand.CommandText = "select * from tblRecycleDevice where fldKodDevice='" & _
                                Replace(Convert.ToString(Itm.Tag), "'", "''") & "' "
                            da1.Fill(ds1, "tblRecycleDevice")
                        End If
                        If TypeOfVersion = "1" Then
                            daSQL1.SelectCommand.CommandText = "select * from tblRecycleDevice where fldKodDevice='" & _
                                Replace(Convert.ToString(Itm.Tag), "'", "''") & "' "
                            daSQL1.Fill(ds1, "tblRecycleDevice")
                        End If
                        Dim fl1 As Boolean = False
                        If ds1.Tables("tblRecycleDevice").Rows.Count > 0 Then
                            Dim di As DataRow = ds1.Tables("tblRecycleDevice").Rows(0)

                            Dim strPeop As String
                            Dim strDep As String
                            Dim strPlace As String

                            strPlace = di("fldKodPlace")
                            strPeop = di("fldKodPeople")
                            strDep = di("fldKodDepot")
                            fl1 = True
                            If fl1 Then
                                ds1.Tables("tblDevice").Rows.Clear()
                                Dim dr1 As DataRow = ds1.Tables("tblDevice").NewRow
                                ' Same positional copy as in MenuItem3. The codes written back are
                                ' the ones just read, so each device returns to the target it had,
                                ' and fldKodDevice1 again becomes "xxx".
                                dr1.ItemArray = di.ItemArray
                                dr1("fldKodDepot") = strDep
                                dr1("fldKodPlace") = strPlace
                                dr1("fldKodPeople") = strPeop
                                dr1("fldKodDevice1") = "xxx"

                                add_Row(ds1, dr1, "tblDevice", "fldKodDevice")
                                If TypeOfVersion = "0" Then update_table(ds1, da2, "tblDevice", "fldKodDevice", dr1, True, 1)
                                If TypeOfVersion = "1" Then update_table(ds1, daSQL2, "tblDevice", "fldKodDevice", dr1, 1)

                                ' Each recycle row is deleted right after its own tblDevice write.
                                ' If a write throws partway, earlier items are restored and later
                                ' ones remain in the recycle table, and the list keeps every item
                                ' because removal comes afterwards.
                                tblCommand("delete from tblRecycleDevice where fldKodDevice='" & _
                                Replace(Convert.ToString(Itm.Tag), "'", "''") & "' ")

                            End If
                        End If
                    End If
                Next
                If fl Then
                    ' Iterating a ToArray snapshot lets Remove change lsvDevice.Items without
                    ' disturbing the enumeration.
                    For Each Itm As ListViewItem In lsvDevice.Items.Cast(Of ListViewItem).ToArray
                        If Itm.Checked Then
                            Itm.Remove()
                        End If
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes all checked devices from tblRecycleDevice after confirmation, one delete per key,
    ''' then removes those items from the list. Nothing is asked when no item is checked.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim fl As Boolean = False
        For Each Itm As ListViewItem In lsvDevice.Items
            If Itm.Checked Then
                fl = True
                Exit For
            End If
        Next
        If fl Then
            If MsgBox("Помеченые устройства будут удалены. Вы уверены?", MsgBoxStyle.OkCancel + _
                             MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then

                ' Deletes are issued while iterating the live collection, which stays unmodified
                ' until the next loop; each key has its apostrophes doubled as in the other
                ' handlers.
                For Each Itm As ListViewItem In lsvDevice.Items
                    If Itm.Checked Then

                        tblCommand("delete from tblRecycleDevice where fldKodDevice='" & _
                        Replace(Convert.ToString(Itm.Tag), "'", "''") & "' ")

                    End If
                Next
                ' Same snapshot removal as in Button8, so the list drops exactly the items whose
                ' keys were just deleted.
                For Each Itm As ListViewItem In lsvDevice.Items.Cast(Of ListViewItem).ToArray
                    If Itm.Checked Then
                        Itm.Remove()
                    End If
                Next
            End If
        End If
    End Sub

End Class
