Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class frmList
    Inherits Computers_Keeper.parent
    Private c1 As OleDbConnection
    Private da1 As OleDbDataAdapter
    Private ds1 As DataSet
    Private cb1 As OleDbCommandBuilder
    ''' <summary>
    ''' Holds one image per list row, added in the same order as the rows, so a row's image index
    ''' equals its position in the list when it was built. MenuItem2_Click later overwrites an image
    ''' in place at the selected row's ImageIndex.
    ''' </summary>
    Private iml1 As ImageList
    ''' <summary>
    ''' FbMol and FbService are copied from the globals when the form is constructed, because field
    ''' initializers run before init_comp. When either is True, each branch of the device query gets
    ''' an extra INNER JOIN to tblDeviceMolPeople or tblDeviceServicePeople, so only devices that
    ''' have rows in that table are listed.
    ''' </summary>
    Private FbMol As Boolean = PbMol
    Private FbService As Boolean = PbService
    ''' <summary>
    ''' Captions for the 41 list columns, in display order. The position of each caption must match
    ''' the index used for items() in init_comp, the index passed to set_l, the index in set_header
    ''' and the export map in MenuItem7_Click. Inserting a column means shifting every one of those
    ''' together.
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
    ''' s2 is the title of every message box on this form. s4 to s11 are message texts, and only
    ''' some of them are used in the handlers below.
    ''' </summary>
    Private s2 As String = "Внимание ..."
    Private s4 As String = "Товары не найдены."
    Private s6 As String = "История сервисного обслуживания не заведена." & Chr(13) & "Будете заводить новую?"
    Private s7 As String = "История перемещений не заведена."
    Private s8 As String = "Excel не найден."
    Private s9 As String = "При заполнении полей произошла ошибка."
    Private s10 As String = "Шаблон List.xlt не найден."
    Private s11 As String = "Ключевые переменные не найдены."
    ''' <summary>
    ''' Row variable shared by init_comp's loops and MenuItem2_Click. Each user reassigns it before
    ''' reading, so its value is never carried from one method into another.
    ''' </summary>
    Private dr As DataRow
    ''' <summary>
    ''' Copies of the global filter strings, the PListAnd flag and strKodQuery, taken when the form
    ''' is constructed. init_comp builds its queries from these copies. MenuItem1_Click writes the
    ''' s_where copies back into the globals before opening frmSprPeopleNew, because the globals may
    ''' have changed while this form stayed open.
    ''' </summary>
    Private s_whereF As String = s_where, s_where1F As String = s_where1, _
            s_where2F As String = s_where2, s_where3F As String = s_where3, PListAndF As Boolean = PListAnd, _
               StrKodQueryF As String = strKodQuery
    ''' <summary>
    ''' OLE DB connection shared by every OLE DB adapter on the form. DataAdapter.Fill opens a
    ''' closed connection and closes it again afterwards, so nothing here opens or closes it by
    ''' hand.
    ''' </summary>
    Private odc As OleDbConnection
    ''' <summary>
    ''' sdaDev loads the device list, sdaD reloads one device for MenuItem2_Click, daM reads
    ''' tblModel for the PListAndF check, and sdaGrFirm and sdaGrDepot read the group's firm and
    ''' depot rows. The matching command builders are created next to each adapter.
    ''' </summary>
    Private sdaDev, sdaD, daM, sdaGrFirm, sdaGrDepot As OleDbDataAdapter
    Private cmDev, cmD, cmM, cmGrFirm, cmGrDepot As OleDbCommandBuilder
    ''' <summary>
    ''' ds_frmList1 collects the device list at table index 0, followed by tblGrFirm, tblGrDepot and
    ''' tblModel as they are filled. ds_frmListData1 holds only the single device row that
    ''' MenuItem2_Click loads, and it is cleared before each reload.
    ''' </summary>
    Private ds_frmList1 As New DataSet, ds_frmListData1 As New DataSet
    ''' <summary>
    ''' The SqlClient counterparts of the OLE DB members above. They are used when TypeOfVersion is
    ''' "1", and each one mirrors the OLE DB member with the similar name.
    ''' </summary>
    Private odc1 As SqlConnection
    Private sdaSQLDev, sdaSQLD, daSQLM, sdaSQLGrFirm, sdaSQLGrDepot As SqlDataAdapter
    Private cSQL1, cSQL2, cmSQLM, cmSQLGrFirm, cmSQLGrDepot As SqlCommandBuilder
    ''' <summary>
    ''' Starts with four False entries. init_comp replaces it with the array returned by
    ''' GlobAccess("tblDevice"), and only element 1 is read, to show or hide the delete menu item.
    ''' </summary>
    Private ArrGlF1Dev() As Boolean = New Boolean(3) {}

    ''' <summary>
    ''' The designer call has to come before init_comp, because init_comp adds columns to lsv and
    ''' changes MenuItem9, and both of those controls are created by InitializeComponent.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub

    ''' <summary>
    ''' Builds the whole list in one pass. It loads the device rows from the database chosen by
    ''' TypeOfVersion and optionally works out which locations to hide for PListAndF. It then
    ''' creates the 41 columns, hides the unwanted ones, filters rows by group and user, and adds
    ''' one ListViewItem with icon and colour per remaining row.
    ''' </summary>
    Private Sub init_comp()
        ' The global is cleared only after its value has been copied into PListAndF by the field
        ' initializer, so this form still uses the value it was opened with.
        PListAnd = False
        ' Element 1 of the returned array controls both Enabled and Visible of MenuItem9, whose
        ' handler deletes the selected device.
        ArrGlF1Dev = GlobAccess("tblDevice")
        MenuItem9.Enabled = ArrGlF1Dev(1)
        MenuItem9.Visible = ArrGlF1Dev(1)
        ' The image list must be attached before items are added, because each ListViewItem refers
        ' to its icon by index in SmallImageList. Details view is required for the columns to
        ' show.
        iml1 = New ImageList
        lsv.SmallImageList = iml1
        lsv.View = View.Details
        ' TypeOfVersion "0" uses OLE DB with "?" placeholders and Jet join syntax, and "1" uses
        ' SqlClient with named @ parameters. Only these two values load any data, and every later
        ' read of ds_frmList1.Tables(0) relies on one of them having run.
        If TypeOfVersion = "0" Then
            odc = New OleDbConnection(S_Con)
            ' The SQL given to this constructor is replaced before Fill by the three-part UNION
            ' built below. The SELECT command that Fill actually runs is that later text, not this
            ' one.
            sdaDev = New OleDbDataAdapter("SELECT " & _
                                        "tblSprState.fldR, " & _
                                        "tblSprState.fldG, " & _
                                        "tblSprState.fldB, " & _
                                        "tblSprState.fldColor, " & _
                                        "tblDevice.fldUser, " & _
                                        "tblSprType.fldNameType, " & _
                                        "tblSprModel.fldNameModel, " & _
                                        "tblSprModel.fldIcoModel, " & _
                                        "tblDevice.fldBillDate, " & _
                                        "tblDevice.fldBillNom, " & _
                                        "tblDevice.fldCourseU, " & _
                                        "tblDevice.fldDatePlacing, " & _
                                        "tblDevice.fldDatePost, " & _
                                        "tblDevice.fldFioPlacing, " & _
                                        "tblDevice.fldGarDate, " & _
                                        "tblDevice.fldGarNom, " & _
                                        "tblDevice.fldGarPeriod, " & _
                                        "tblDevice.fldGarTo, " & _
                                        "tblDevice.fldHistoryMove, " & _
                                        "tblDevice.fldHistoryProf, " & _
                                        "tblDevice.fldInvNom, " & _
                                        "tblDevice.fldKodAdd, " & _
                                        "tblDevice.fldKodDepot, " & _
                                        "tblDevice.fldKodDevice, " & _
                                        "tblDevice.fldKodDevice1, " & _
                                        "tblDevice.fldKodDeviceOld, " & _
                                        "tblDevice.fldKodDriver, " & _
                                        "tblDevice.fldKodLiquidate, " & _
                                        "tblDevice.fldKodModel, " & _
                                        "tblDevice.fldKodPayer, " & _
                                        "tblDevice.fldKodPeople, " & _
                                        "tblDevice.fldKodPlace, " & _
                                        "tblDevice.fldKodPlacing, " & _
                                        "tblDevice.fldKodState, " & _
                                        "tblDevice.fldKodSupplier, " & _
                                        "tblDevice.fldKodType, " & _
                                        "tblDevice.fldKompl, " & _
                                        "tblDevice.fldMakeDate, " & _
                                        "tblDevice.fldNote, " & _
                                        "tblDevice.fldOperator, " & _
                                        "tblDevice.fldPayDate, " & _
                                        "tblDevice.fldPayNom, " & _
                                        "tblDevice.fldPrice, " & _
                                        "tblDevice.fldPriceU, " & _
                                        "tblDevice.fldProf, " & _
                                        "tblDevice.fldRas, " & _
                                        "tblDevice.fldSerNom, " & _
                                        "tblDevice.fldWayBillDate, " & _
                                        "tblDevice.fldWayBillNom, " & _
                                        "tblSprFirm.fldName AS fldNameFirm, " & _
                                        "tblSprShop.fldName AS fldNameShop, " & _
                                        "tblSite.fldNameSite AS fldNameSite, " & _
                                        "tblSprPlace.fldName AS fldNamePlace, " & _
                                        "tblSprPlace.fldAdr AS fldAdr, " & _
                                        "tblSprPlace.fldHar AS fldHar, " & _
                                        "tblSprPlace.fldNetName AS fldNetName, " & _
                                        "'' AS fldFio, " & _
                                        "'' AS fldDol, " & _
                                        "'' AS fldPhone, " & _
                                        "'' AS fldNameDepot, " & _
                                        "tblSprSupplier.fldName AS fldSupp, " & _
                                        "tblSprDriver.fldName AS fldDriver, " & _
                                        "tblSprLiquidate.fldName AS fldLiquid, " & _
                                        "'' AS fldPayer, " & _
                                        "tblSprState.fldName AS fldState, " & _
                                        "tblSprDop.fldNameDop AS fldAdd, " & _
                                        "tblSprPlacing.fldName AS fldPlacing " & _
                                        "FROM (((((((((((tblDevice " & _
                                        "INNER JOIN tblSprPlace ON tblDevice.fldKodPlace=tblSprPlace.fldKodPlace) " & _
                                        "INNER JOIN tblSprFirm " & _
                                        "on tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm ) " & _
                                        "INNER JOIN tblSprShop on " & _
                                        "tblSprPlace.fldKodShop=tblSprShop.fldKodShop) " & _
                                        "INNER JOIN tblSite on " & _
                                        "tblSprPlace.fldKodSite=tblSite.fldKodSite) " & _
                                        "INNER JOIN tblSprSupplier " & _
                                        "on tblDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier) " & _
                                        "INNER JOIN tblSprDriver " & _
                                        "on tblDevice.fldKodDriver=tblSprDriver.fldKodDriver) " & _
                                        "INNER JOIN tblSprLiquidate on " & _
                                        "tblDevice.fldKodLiquidate=tblSprLiquidate.fldKodLiquidate) " & _
                                        "INNER JOIN tblSprState on " & _
                                        "tblDevice.fldKodState=tblSprState.fldKodState) " & _
                                        "INNER JOIN tblSprDop on " & _
                                        "tblDevice.fldKodAdd=tblSprdop.fldKodAdd) " & _
                                        "INNER JOIN tblSprPlacing On " & _
                                        "tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing) " & _
                                        "INNER JOIN tblSprType ON " & _
                                        "tblDevice.fldKodType=tblSprType.fldKodType) " & _
                                        "INNER JOIN tblSprModel ON " & _
                                        "tblDevice.fldKodModel=tblSprModel.fldKodModel ", odc)

            ' OLE DB binds "?" placeholders by position, not by name. These Add calls must
            ' therefore follow the order in which the placeholders appear in the UNION text below:
            ' four date bounds per part, plus two warranty bounds per part when EnGar is set. With
            ' EnGar False there are 12 parameters, and with EnGar True there are 18.
            cmDev = New OleDbCommandBuilder(sdaDev)
            ' The second argument of AddWithValue is stored as the parameter's value. The real
            ' date for each parameter is assigned further down, before Fill runs.
            sdaDev.SelectCommand.Parameters.AddWithValue("fldDatePost", DbType.DateTime)
            sdaDev.SelectCommand.Parameters.AddWithValue("fldDatePost1", DbType.DateTime)
            sdaDev.SelectCommand.Parameters.AddWithValue("fldDatePlacing", DbType.DateTime)
            sdaDev.SelectCommand.Parameters.AddWithValue("fldDatePlacing1", DbType.DateTime)
            ' The warranty pair is inserted between the placing bounds of one part and the post
            ' bounds of the next. This matches the query, where "(fldGarTo >= ?) and (fldGarTo <=
            ' ?)" follows the fldDatePlacing conditions of each part.
            If EnGar Then
                sdaDev.SelectCommand.Parameters.AddWithValue("fldGarTo", DbType.DateTime)
                sdaDev.SelectCommand.Parameters.AddWithValue("fldGarTo1", DbType.DateTime)
            End If
            sdaDev.SelectCommand.Parameters.AddWithValue("fldDatePost2", DbType.DateTime)
            sdaDev.SelectCommand.Parameters.AddWithValue("fldDatePost3", DbType.DateTime)
            sdaDev.SelectCommand.Parameters.AddWithValue("fldDatePlacing2", DbType.DateTime)
            sdaDev.SelectCommand.Parameters.AddWithValue("fldDatePlacing3", DbType.DateTime)
            If EnGar Then
                sdaDev.SelectCommand.Parameters.AddWithValue("fldGarTo2", DbType.DateTime)
                sdaDev.SelectCommand.Parameters.AddWithValue("fldGarTo3", DbType.DateTime)
            End If
            sdaDev.SelectCommand.Parameters.AddWithValue("fldDatePost4", DbType.DateTime)
            sdaDev.SelectCommand.Parameters.AddWithValue("fldDatePost5", DbType.DateTime)
            sdaDev.SelectCommand.Parameters.AddWithValue("fldDatePlacing4", DbType.DateTime)
            sdaDev.SelectCommand.Parameters.AddWithValue("fldDatePlacing5", DbType.DateTime)
            If EnGar Then
                sdaDev.SelectCommand.Parameters.AddWithValue("fldGarTo4", DbType.DateTime)
                sdaDev.SelectCommand.Parameters.AddWithValue("fldGarTo5", DbType.DateTime)
            End If

            ' All three parts get the same ranges: d_x1 to d_x2 for fldDatePost and d_x1_r to
            ' d_x2_r for fldDatePlacing. CType converts each value to Date here, so a value that
            ' cannot be converted throws before any query runs.
            sdaDev.SelectCommand.Parameters.Item("fldDatePost").Value = CType(d_x1, Date)
            sdaDev.SelectCommand.Parameters.Item("fldDatePost1").Value = CType(d_x2, Date)
            sdaDev.SelectCommand.Parameters.Item("fldDatePlacing").Value = CType(d_x1_r, Date)
            sdaDev.SelectCommand.Parameters.Item("fldDatePlacing1").Value = CType(d_x2_r, Date)
            sdaDev.SelectCommand.Parameters.Item("fldDatePost2").Value = CType(d_x1, Date)
            sdaDev.SelectCommand.Parameters.Item("fldDatePost3").Value = CType(d_x2, Date)
            sdaDev.SelectCommand.Parameters.Item("fldDatePlacing2").Value = CType(d_x1_r, Date)
            sdaDev.SelectCommand.Parameters.Item("fldDatePlacing3").Value = CType(d_x2_r, Date)
            sdaDev.SelectCommand.Parameters.Item("fldDatePost4").Value = CType(d_x1, Date)
            sdaDev.SelectCommand.Parameters.Item("fldDatePost5").Value = CType(d_x2, Date)
            sdaDev.SelectCommand.Parameters.Item("fldDatePlacing4").Value = CType(d_x1_r, Date)
            sdaDev.SelectCommand.Parameters.Item("fldDatePlacing5").Value = CType(d_x2_r, Date)
            ' The warranty values are assigned only when the warranty parameters were added.
            ' Reading Item("fldGarTo") without EnGar would fail, because that name does not exist
            ' in the collection.
            If EnGar Then
                sdaDev.SelectCommand.Parameters.Item("fldGarTo").Value = CType(d_x1gar, Date)
                sdaDev.SelectCommand.Parameters.Item("fldGarTo1").Value = CType(d_x2gar, Date)
                sdaDev.SelectCommand.Parameters.Item("fldGarTo2").Value = CType(d_x1gar, Date)
                sdaDev.SelectCommand.Parameters.Item("fldGarTo3").Value = CType(d_x2gar, Date)
                sdaDev.SelectCommand.Parameters.Item("fldGarTo4").Value = CType(d_x1gar, Date)
                sdaDev.SelectCommand.Parameters.Item("fldGarTo5").Value = CType(d_x2gar, Date)
            End If
            ' First UNION part: devices tied to a place through fldKodPlace, joined to firm, shop
            ' and site through tblSprPlace. Jet requires nested parentheses when one FROM has
            ' several joins. There are eleven "(" for twelve joins, and each optional join adds
            ' one more "(" at the front and a ")" before its own INNER JOIN. People and depot
            ' columns are filled with '' so that all three parts have the same columns in the same
            ' order.
            sdaDev.SelectCommand.CommandText = "SELECT " & _
                                        "tblSprState.fldR, " & _
                                        "tblSprState.fldG, " & _
                                        "tblSprState.fldB, " & _
                                        "tblSprState.fldColor, " & _
                                        "tblDevice.fldUser, " & _
                                        "tblDevice.fldKodFirm, " & _
                                        "tblDevice.fldLiquidate, " & _
                                        "tblSprType.fldNameType, " & _
                                        "tblSprModel.fldNameModel, " & _
                                        "tblSprModel.fldIcoModel, " & _
                                        "tblDevice.fldBillDate, " & _
                                        "tblDevice.fldBillNom, " & _
                                        "tblDevice.fldCourseU, " & _
                                        "tblDevice.fldDatePlacing, " & _
                                        "tblDevice.fldDatePost, " & _
                                        "tblDevice.fldFioPlacing, " & _
                                        "tblDevice.fldGarDate, " & _
                                        "tblDevice.fldGarNom, " & _
                                        "tblDevice.fldGarPeriod, " & _
                                        "tblDevice.fldGarTo, " & _
                                        "tblDevice.fldHistoryMove, " & _
                                        "tblDevice.fldHistoryProf, " & _
                                        "tblDevice.fldInvNom, " & _
                                        "tblDevice.fldKodAdd, " & _
                                        "tblDevice.fldKodDepot, " & _
                                        "tblDevice.fldKodDevice, " & _
                                        "tblDevice.fldKodDevice1, " & _
                                        "tblDevice.fldKodDeviceOld, " & _
                                        "tblDevice.fldKodDriver, " & _
                                        "tblDevice.fldKodLiquidate, " & _
                                        "tblDevice.fldKodModel, " & _
                                        "tblDevice.fldKodPayer, " & _
                                        "tblDevice.fldKodPeople, " & _
                                        "tblDevice.fldKodPlace, " & _
                                        "tblDevice.fldKodPlacing, " & _
                                        "tblDevice.fldKodState, " & _
                                        "tblDevice.fldKodSupplier, " & _
                                        "tblDevice.fldKodType, " & _
                                        "tblDevice.fldKompl, " & _
                                        "tblDevice.fldMakeDate, " & _
                                        "tblDevice.fldNote, " & _
                                        "tblDevice.fldOperator, " & _
                                        "tblDevice.fldPayDate, " & _
                                        "tblDevice.fldPayNom, " & _
                                        "tblDevice.fldPrice, " & _
                                        "tblDevice.fldPriceU, " & _
                                        "tblDevice.fldProf, " & _
                                        "tblDevice.fldRas, " & _
                                        "tblDevice.fldSerNom, " & _
                                        "tblDevice.fldWayBillDate, " & _
                                        "tblDevice.fldWayBillNom, " & _
                                        "tblSprFirm.fldName AS fldNameFirm, " & _
                                        "tblSprShop.fldName AS fldNameShop, " & _
                                        "tblSite.fldNameSite AS fldNameSite, " & _
                                        "tblSprPlace.fldName AS fldNamePlace, " & _
                                        "tblSprPlace.fldAdr AS fldAdr, " & _
                                        "tblSprPlace.fldHar AS fldHar, " & _
                                        "tblSprPlace.fldNetName AS fldNetName, " & _
                                        "'' AS fldFio, " & _
                                        "'' AS fldDol, " & _
                                        "'' AS fldPhone, " & _
                                        "'' AS fldNameDepot, " & _
                                        "tblSprSupplier.fldName AS fldSupp, " & _
                                        "tblSprDriver.fldName AS fldDriver, " & _
                                        "tblSprLiquidate.fldName AS fldLiquid, " & _
                                        "'' AS fldPayer, " & _
                                        "tblSprState.fldName AS fldState, " & _
                                        "tblSprDop.fldNameDop AS fldAdd, " & _
                                        "tblSprPlacing.fldName AS fldPlacing " & _
                                        "FROM " & _
                                        IIf(FbMol = True, "(", "") & _
                                        IIf(FbService = True, "(", "") & _
                                        "(((((((((((tblDevice " & _
                                        "INNER JOIN tblSprPlace ON tblDevice.fldKodPlace=tblSprPlace.fldKodPlace) " & _
                                        "INNER JOIN tblSprFirm " & _
                                        "on tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm ) " & _
                                        "INNER JOIN tblSprShop on " & _
                                        "tblSprPlace.fldKodShop=tblSprShop.fldKodShop) " & _
                                        "INNER JOIN tblSite on " & _
                                        "tblSprPlace.fldKodSite=tblSite.fldKodSite) " & _
                                        "INNER JOIN tblSprSupplier " & _
                                        "on tblDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier) " & _
                                        "INNER JOIN tblSprDriver " & _
                                        "on tblDevice.fldKodDriver=tblSprDriver.fldKodDriver) " & _
                                        "INNER JOIN tblSprLiquidate on " & _
                                        "tblDevice.fldKodLiquidate=tblSprLiquidate.fldKodLiquidate) " & _
                                        "INNER JOIN tblSprState on " & _
                                        "tblDevice.fldKodState=tblSprState.fldKodState) " & _
                                        "INNER JOIN tblSprDop on " & _
                                        "tblDevice.fldKodAdd=tblSprdop.fldKodAdd) " & _
                                        "INNER JOIN tblSprPlacing On " & _
                                        "tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing) " & _
                                        "INNER JOIN tblSprType ON " & _
                                        "tblDevice.fldKodType=tblSprType.fldKodType) " & _
                                        "INNER JOIN tblSprModel ON " & _
                                        "tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                        IIf(FbService = True, ")" & _
                                        " INNER JOIN tblDeviceServicePeople " & _
                                        "ON tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") & _
                                        IIf(FbMol = True, ")" & _
                                        " INNER JOIN tblDeviceMolPeople " & _
                                        "ON tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") & _
                                        " WHERE " & _
                                        "(fldDatePost >= ?) AND " & _
                                        "(fldDatePost <= ?) AND " & _
                                        "(fldDatePlacing >= ?) AND " & _
                                        "(fldDatePlacing <= ?) " & _
                                         IIf(EnGar = True, " and (fldGarTo >= ?) and (fldGarTo <= ?) ", "") & _
                                         s_where1F
            ' Second part: devices assigned to a person through fldKodPeople. Firm, shop and site
            ' are reached through tblSprPeople instead of tblSprPlace. The select list keeps the
            ' exact column order of the first part, because UNION ALL matches columns by position.
            ' Place-only columns become '', and name, post and phone come from tblSprPeople.
            sdaDev.SelectCommand.CommandText = sdaDev.SelectCommand.CommandText & " UNION ALL SELECT " & _
                                    "tblSprState.fldR, " & _
                                    "tblSprState.fldG, " & _
                                    "tblSprState.fldB, " & _
                                    "tblSprState.fldColor, " & _
                                    "tblDevice.fldUser, " & _
                                    "tblDevice.fldKodFirm, " & _
                                    "tblDevice.fldLiquidate, " & _
                                    "tblSprType.fldNameType, " & _
                                    "tblSprModel.fldNameModel, " & _
                                    "tblSprModel.fldIcoModel, " & _
                                    "tblDevice.fldBillDate, " & _
                                    "tblDevice.fldBillNom, " & _
                                    "tblDevice.fldCourseU, " & _
                                    "tblDevice.fldDatePlacing, " & _
                                    "tblDevice.fldDatePost, " & _
                                    "tblDevice.fldFioPlacing, " & _
                                    "tblDevice.fldGarDate, " & _
                                    "tblDevice.fldGarNom, " & _
                                    "tblDevice.fldGarPeriod, " & _
                                    "tblDevice.fldGarTo, " & _
                                    "tblDevice.fldHistoryMove, " & _
                                    "tblDevice.fldHistoryProf, " & _
                                    "tblDevice.fldInvNom, " & _
                                    "tblDevice.fldKodAdd, " & _
                                    "tblDevice.fldKodDepot, " & _
                                    "tblDevice.fldKodDevice, " & _
                                    "tblDevice.fldKodDevice1, " & _
                                    "tblDevice.fldKodDeviceOld, " & _
                                    "tblDevice.fldKodDriver, " & _
                                    "tblDevice.fldKodLiquidate, " & _
                                    "tblDevice.fldKodModel, " & _
                                    "tblDevice.fldKodPayer, " & _
                                    "tblDevice.fldKodPeople, " & _
                                    "tblDevice.fldKodPlace, " & _
                                    "tblDevice.fldKodPlacing, " & _
                                    "tblDevice.fldKodState, " & _
                                    "tblDevice.fldKodSupplier, " & _
                                    "tblDevice.fldKodType, " & _
                                    "tblDevice.fldKompl, " & _
                                    "tblDevice.fldMakeDate, " & _
                                    "tblDevice.fldNote, " & _
                                    "tblDevice.fldOperator, " & _
                                    "tblDevice.fldPayDate, " & _
                                    "tblDevice.fldPayNom, " & _
                                    "tblDevice.fldPrice, " & _
                                    "tblDevice.fldPriceU, " & _
                                    "tblDevice.fldProf, " & _
                                    "tblDevice.fldRas, " & _
                                    "tblDevice.fldSerNom, " & _
                                    "tblDevice.fldWayBillDate, " & _
                                    "tblDevice.fldWayBillNom, " & _
                                    "tblSprFirm.fldName AS fldNameFirm, " & _
                                    "tblSprShop.fldName AS fldNameShop, " & _
                                    "tblSite.fldNameSite AS fldNameSite, " & _
                                    "'' AS fldNamePlace, " & _
                                    "tblSprPeople.fldAdr AS fldAdr, " & _
                                    "'' AS fldHar, " & _
                                    "tblSprPeople.fldNetName AS fldNetName, " & _
                                    "tblSprPeople.fldFio AS fldFio, " & _
                                    "tblSprPeople.fldDol AS fldDol, " & _
                                    "tblSprPeople.fldPhone AS fldPhone, " & _
                                    "'' AS fldNameDepot, " & _
                                    "tblSprSupplier.fldName AS fldSupp, " & _
                                    "tblSprDriver.fldName AS fldDriver, " & _
                                    "tblSprLiquidate.fldName AS fldLiquid, " & _
                                    "'' AS fldPayer, " & _
                                    "tblSprState.fldName AS fldState, " & _
                                    "tblSprDop.fldNameDop AS fldAdd, " & _
                                    "tblSprPlacing.fldName AS fldPlacing " & _
                                    "FROM " & _
                                        IIf(FbMol = True, "(", "") & _
                                        IIf(FbService = True, "(", "") & _
                                    "(((((((((((tblDevice " & _
                                    "INNER JOIN tblSprPeople ON tblDevice.fldKodPeople=tblSprPeople.fldKodPeople) " & _
                                    "INNER JOIN tblSprFirm " & _
                                    "on tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm ) " & _
                                    "INNER JOIN tblSprShop on " & _
                                    "tblSprPeople.fldKodShop=tblSprShop.fldKodShop) " & _
                                    "INNER JOIN tblSite on " & _
                                    "tblSprPeople.fldKodSite=tblSite.fldKodSite) " & _
                                    "INNER JOIN tblSprSupplier " & _
                                    "on tblDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier) " & _
                                    "INNER JOIN tblSprDriver " & _
                                    "on tblDevice.fldKodDriver=tblSprDriver.fldKodDriver) " & _
                                    "INNER JOIN tblSprLiquidate on " & _
                                    "tblDevice.fldKodLiquidate=tblSprLiquidate.fldKodLiquidate) " & _
                                    "INNER JOIN tblSprState on " & _
                                    "tblDevice.fldKodState=tblSprState.fldKodState) " & _
                                    "INNER JOIN tblSprDop on " & _
                                    "tblDevice.fldKodAdd=tblSprdop.fldKodAdd) " & _
                                    "INNER JOIN tblSprPlacing On " & _
                                    "tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing) " & _
                                    "INNER JOIN tblSprType ON " & _
                                    "tblDevice.fldKodType=tblSprType.fldKodType) " & _
                                    "INNER JOIN tblSprModel ON " & _
                                    "tblDevice.fldKodModel=tblSprModel.fldKodModel  " & _
                                        IIf(FbService = True, ")" & _
                                        " INNER JOIN tblDeviceServicePeople " & _
                                        "ON tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") & _
                                        IIf(FbMol = True, ")" & _
                                        " INNER JOIN tblDeviceMolPeople " & _
                                        "ON tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") & _
                                    " WHERE " & _
                                    "(fldDatePost >= ?) AND " & _
                                    "(fldDatePost <= ?) AND " & _
                                    "(fldDatePlacing >= ?) AND " & _
                                    "(fldDatePlacing <= ?) " & _
                                    IIf(EnGar = True, " and (fldGarTo >= ?) and (fldGarTo <= ?) ", "") & _
                                    s_where2F
            ' Third part: devices held in a depot through fldKodDepot. This part has no firm, shop
            ' or site joins, so it has nine joins and eight opening parentheses. The ORDER BY at
            ' the end sorts the combined result of all three parts by type, model, inventory
            ' number and serial number. UNION ALL keeps duplicates, so a device matching more than
            ' one part appears once per part.
            sdaDev.SelectCommand.CommandText = sdaDev.SelectCommand.CommandText & " UNION ALL SELECT " & _
                                    "tblSprState.fldR, " & _
                                    "tblSprState.fldG, " & _
                                    "tblSprState.fldB, " & _
                                    "tblSprState.fldColor, " & _
                                    "tblDevice.fldUser, " & _
                                    "tblDevice.fldKodFirm, " & _
                                    "tblDevice.fldLiquidate, " & _
                                    "tblSprType.fldNameType, " & _
                                    "tblSprModel.fldNameModel, " & _
                                    "tblSprModel.fldIcoModel, " & _
                                    "tblDevice.fldBillDate, " & _
                                    "tblDevice.fldBillNom, " & _
                                    "tblDevice.fldCourseU, " & _
                                    "tblDevice.fldDatePlacing, " & _
                                    "tblDevice.fldDatePost, " & _
                                    "tblDevice.fldFioPlacing, " & _
                                    "tblDevice.fldGarDate, " & _
                                    "tblDevice.fldGarNom, " & _
                                    "tblDevice.fldGarPeriod, " & _
                                    "tblDevice.fldGarTo, " & _
                                    "tblDevice.fldHistoryMove, " & _
                                    "tblDevice.fldHistoryProf, " & _
                                    "tblDevice.fldInvNom, " & _
                                    "tblDevice.fldKodAdd, " & _
                                    "tblDevice.fldKodDepot, " & _
                                    "tblDevice.fldKodDevice, " & _
                                    "tblDevice.fldKodDevice1, " & _
                                    "tblDevice.fldKodDeviceOld, " & _
                                    "tblDevice.fldKodDriver, " & _
                                    "tblDevice.fldKodLiquidate, " & _
                                    "tblDevice.fldKodModel, " & _
                                    "tblDevice.fldKodPayer, " & _
                                    "tblDevice.fldKodPeople, " & _
                                    "tblDevice.fldKodPlace, " & _
                                    "tblDevice.fldKodPlacing, " & _
                                    "tblDevice.fldKodState, " & _
                                    "tblDevice.fldKodSupplier, " & _
                                    "tblDevice.fldKodType, " & _
                                    "tblDevice.fldKompl, " & _
                                    "tblDevice.fldMakeDate, " & _
                                    "tblDevice.fldNote, " & _
                                    "tblDevice.fldOperator, " & _
                                    "tblDevice.fldPayDate, " & _
                                    "tblDevice.fldPayNom, " & _
                                    "tblDevice.fldPrice, " & _
                                    "tblDevice.fldPriceU, " & _
                                    "tblDevice.fldProf, " & _
                                    "tblDevice.fldRas, " & _
                                    "tblDevice.fldSerNom, " & _
                                    "tblDevice.fldWayBillDate, " & _
                                    "tblDevice.fldWayBillNom, " & _
                                    "'' AS fldNameFirm, " & _
                                    "'' AS fldNameShop, " & _
                                    "'' AS fldNameSite, " & _
                                    "'' AS fldNamePlace, " & _
                                    "tblSprDepot.fldAdr AS fldAdr, " & _
                                    "'' AS fldHar, " & _
                                    "'' AS fldNetName, " & _
                                    "'' AS fldFio, " & _
                                    "'' AS fldDol, " & _
                                    "'' AS fldPhone, " & _
                                    "tblSprDepot.fldName AS fldNameDepot, " & _
                                    "tblSprSupplier.fldName AS fldSupp, " & _
                                    "tblSprDriver.fldName AS fldDriver, " & _
                                    "tblSprLiquidate.fldName AS fldLiquid, " & _
                                    "'' AS fldPayer, " & _
                                    "tblSprState.fldName AS fldState, " & _
                                    "tblSprDop.fldNameDop AS fldAdd, " & _
                                    "tblSprPlacing.fldName AS fldPlacing " & _
                                    "FROM " & _
                                        IIf(FbMol = True, "(", "") & _
                                        IIf(FbService = True, "(", "") & _
                                    "((((((((tblDevice " & _
                                    "INNER JOIN tblSprDepot ON tblDevice.fldKodDepot=tblSprDepot.fldKodDepot) " & _
                                    "INNER JOIN tblSprSupplier " & _
                                    "on tblDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier) " & _
                                    "INNER JOIN tblSprDriver " & _
                                    "on tblDevice.fldKodDriver=tblSprDriver.fldKodDriver) " & _
                                    "INNER JOIN tblSprLiquidate on " & _
                                    "tblDevice.fldKodLiquidate=tblSprLiquidate.fldKodLiquidate) " & _
                                    "INNER JOIN tblSprState on " & _
                                    "tblDevice.fldKodState=tblSprState.fldKodState) " & _
                                    "INNER JOIN tblSprDop on " & _
                                    "tblDevice.fldKodAdd=tblSprdop.fldKodAdd) " & _
                                    "INNER JOIN tblSprPlacing On " & _
                                    "tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing) " & _
                                    "INNER JOIN tblSprType ON " & _
                                    "tblDevice.fldKodType=tblSprType.fldKodType) " & _
                                    "INNER JOIN tblSprModel ON " & _
                                    "tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                        IIf(FbService = True, ")" & _
                                        " INNER JOIN tblDeviceServicePeople " & _
                                        "ON tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") & _
                                        IIf(FbMol = True, ")" & _
                                        " INNER JOIN tblDeviceMolPeople " & _
                                        "ON tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") & _
                                    " WHERE " & _
                                    "(fldDatePost >= ?) AND " & _
                                    "(fldDatePost <= ?) AND " & _
                                    "(fldDatePlacing >= ?) AND " & _
                                    "(fldDatePlacing <= ?) " & _
                                    IIf(EnGar = True, " and (fldGarTo >= ?) and (fldGarTo <= ?) ", "") & _
                                    s_where3F & " order by fldNameType, fldNameModel, fldInvNom, fldSerNom "
            ' Fill without a table name creates a table called "Table". Because this is the first
            ' table added to ds_frmList1, the rest of the code reaches it as Tables(0).
            sdaDev.Fill(ds_frmList1)

            ' Only the adapter and its connection are used from this construction. MenuItem2_Click
            ' replaces the command text and parameters before each Fill.
            sdaD = New OleDbDataAdapter("dBillDate, " & _
                                        "fldBillNom, " & _
                                        "fldCourseU, " & _
                                        "fldDatePlacing, " & _
                                        "fldDatePost, " & _
                                        "fldFioPlacing, " & _
                                        "fldGarDate, " & _
                                        "fldGarNom, " & _
                                        "fldGarPeriod, " & _
                                        "fldGarTo, " & _
                                        "fldHistoryMove, " & _
                                        "fldHistoryProf, " & _
                                        "fldInvNom, " & _
                                        "fldKodAdd, " & _
                                        "fldKodDepot, " & _
                                        "fldKodDevice, " & _
                                        "fldKodDevice1, " & _
                                        "fldKodDeviceOld, " & _
                                        "fldKodDriver, " & _
                                        "fldKodLiquidate, " & _
                                        "fldKodModel, " & _
                                        "fldKodPayer, " & _
                                        "fldKodPeople, " & _
                                        "fldKodPlace, " & _
                                        "fldKodPlacing, " & _
                                        "fldKodState, " & _
                                        "fldKodSupplier, " & _
                                        "fldKodType, " & _
                                        "fldKompl, " & _
                                        "fldLiquidate, " & _
                                        "fldMakeDate, " & _
                                        "fldNote, " & _
                                        "fldOperator, " & _
                                        "fldPayDate, " & _
                                        "fldPayNom, " & _
                                        "fldPrice, " & _
                                        "fldPriceU, " & _
                                        "fldProf, " & _
                                        "fldRas, " & _
                                        "fldSerNom, " & _
                                        "fldWayBillDate, " & _
                                        "fldWayBillNom FROM tblDevice", odc)
            cmD = New OleDbCommandBuilder(sdaD)
            daM = New OleDbDataAdapter("select * from tblModel ", odc)
            cmM = New OleDbCommandBuilder(daM)
            ' For a group name other than Str_Name_Adm, the firm and depot rows linked to KodGr
            ' are loaded. The later filter hides every device whose fldKodFirm or fldKodDepot
            ' appears in those rows. When NameGr equals Str_Name_Adm these tables are never
            ' created, and the filter code skips them under the same condition.
            If NameGr <> Str_Name_Adm Then
                If TypeOfVersion = "0" Then
                    ' KodGr & "" turns Nothing into an empty string before binding. The filled
                    ' tables are named "tblGrFirm" and "tblGrDepot", and the filter loop in this
                    ' method looks them up by those names.
                    sdaGrFirm = New OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", odc)
                    sdaGrFirm.SelectCommand.Parameters.AddWithValue("fldKodGr", KodGr & "")
                    cmGrFirm = New OleDbCommandBuilder(sdaGrFirm)
                    sdaGrFirm.Fill(ds_frmList1, "tblGrFirm")
                    sdaGrDepot = New OleDbDataAdapter("select * from tblGrDepot where fldKodGr=? ", odc)
                    sdaGrDepot.SelectCommand.Parameters.AddWithValue("fldKodGr", KodGr & "")
                    cmGrDepot = New OleDbCommandBuilder(sdaGrDepot)
                    sdaGrDepot.Fill(ds_frmList1, "tblGrDepot")
                End If
            End If
        End If
        ' The SqlClient branch builds the same three-part UNION with named parameters and plain
        ' JOIN chains. SQL Server does not need the Jet nesting parentheses.
        If TypeOfVersion = "1" Then

            odc1 = New SqlConnection(S_Con1)

            ' This text is only the adapter's starting SELECT. The full UNION assigned below
            ' replaces it before Fill.
            sdaSQLDev = New SqlDataAdapter("SELECT " & _
                    "tblSprState.fldR, " & _
                    "tblSprState.fldG, " & _
                    "tblSprState.fldB, " & _
                    "tblSprState.fldColor, " & _
                    "tblDevice.fldUser, " & _
                    "tblDevice.fldBillDate, " & _
                    "tblDevice.fldBillNom, " & _
                    "tblDevice.fldCourseU, " & _
                    "tblDevice.fldDatePlacing, " & _
                    "tblDevice.fldDatePost, " & _
                    "tblDevice.fldFioPlacing, " & _
                    "tblDevice.fldGarDate, " & _
                    "tblDevice.fldGarNom, " & _
                    "tblDevice.fldGarPeriod, " & _
                    "tblDevice.fldGarTo, " & _
                    "tblDevice.fldHistoryMove, " & _
                    "tblDevice.fldHistoryProf, " & _
                    "tblDevice.fldInvNom, " & _
                    "tblDevice.fldKodAdd, " & _
                    "tblDevice.fldKodDepot, " & _
                    "tblDevice.fldKodDevice, " & _
                    "tblDevice.fldKodDevice1, " & _
                    "tblDevice.fldKodDeviceOld, " & _
                    "tblDevice.fldKodDriver, " & _
                    "tblDevice.fldKodLiquidate, " & _
                    "tblDevice.fldKodModel, " & _
                    "tblDevice.fldKodPayer, " & _
                    "tblDevice.fldKodPeople, " & _
                    "tblDevice.fldKodPlace, " & _
                    "tblDevice.fldKodPlacing, " & _
                    "tblDevice.fldKodState, " & _
                    "tblDevice.fldKodSupplier, " & _
                    "tblDevice.fldKodType, " & _
                    "tblDevice.fldKompl, " & _
                    "tblDevice.fldLiquidate, " & _
                    "tblDevice.fldMakeDate, " & _
                    "tblDevice.fldNote, " & _
                    "tblDevice.fldOperator, " & _
                    "tblDevice.fldPayDate, " & _
                    "tblDevice.fldPayNom, " & _
                    "tblDevice.fldPrice, " & _
                    "tblDevice.fldPriceU, " & _
                    "tblDevice.fldProf, " & _
                    "tblDevice.fldRas, " & _
                    "tblDevice.fldSerNom, " & _
                    "tblDevice.fldWayBillDate, " & _
                    "tblDevice.fldWayBillNom, " & _
                    "'' AS fldNameFirm, " & _
                    "'' AS fldNameShop, " & _
                    "'' AS fldNameSite, " & _
                    "'' AS fldNamePlace, " & _
                    "'' AS fldAdr, " & _
                    "'' AS fldHar, " & _
                    "'' AS fldNetName, " & _
                    "'' AS fldFio, " & _
                    "'' AS fldDol, " & _
                    "'' AS fldPhone, " & _
                    "'' AS fldNameDepot, " & _
                    "'' AS fldSupp, " & _
                    "'' AS fldDriver, " & _
                    "'' AS fldLiquidate, " & _
                    "'' AS fldPayer, " & _
                    "'' AS fldState, " & _
                    "'' AS fldAdd, " & _
                    "'' AS fldPlacing, " & _
                    "tblSprType.fldNameType, " & _
                    "tblSprModel.fldNameModel, " & _
                    "tblSprModel.fldIcoModel " & _
                    "FROM tblDevice, tblSprModel, tblSprType WHERE " & _
                    "(tblDevice.fldDatePost >= @fldDatePost) AND " & _
                    "(tblDevice.fldDatePost <= @fldDatePost1) ", odc1)
            cSQL1 = New SqlCommandBuilder(sdaSQLDev)
            ' SqlClient matches parameters by name, so the add order does not have to follow the
            ' placeholders. Every name added here is still referenced in the final text:
            ' @fldDatePost to @fldDatePost5, @fldDatePlacing to @fldDatePlacing5, and the six
            ' @fldGarTo names when EnGar is set.
            sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldDatePost", SqlDbType.DateTime)
            sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldDatePlacing1", SqlDbType.DateTime)
            If EnGar Then
                sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldGarTo", SqlDbType.DateTime)
                sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldGarTo1", SqlDbType.DateTime)
            End If
            sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldDatePost3", SqlDbType.DateTime)
            sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldDatePlacing2", SqlDbType.DateTime)
            sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldDatePlacing3", SqlDbType.DateTime)
            If EnGar Then
                sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldGarTo2", SqlDbType.DateTime)
                sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldGarTo3", SqlDbType.DateTime)
            End If
            sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldDatePost4", SqlDbType.DateTime)
            sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldDatePost5", SqlDbType.DateTime)
            sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldDatePlacing4", SqlDbType.DateTime)
            sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldDatePlacing5", SqlDbType.DateTime)
            If EnGar Then
                sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldGarTo4", SqlDbType.DateTime)
                sdaSQLDev.SelectCommand.Parameters.AddWithValue("@fldGarTo5", SqlDbType.DateTime)
            End If

            ' The date strings are trimmed before conversion in this branch, so surrounding spaces
            ' do not reach CType. The warranty bounds further down are converted without trimming.
            sdaSQLDev.SelectCommand.Parameters.Item("@fldDatePost").Value = CType(d_x1.Trim, Date)
            sdaSQLDev.SelectCommand.Parameters.Item("@fldDatePost1").Value = CType(d_x2.Trim, Date)
            sdaSQLDev.SelectCommand.Parameters.Item("@fldDatePlacing").Value = CType(d_x1_r.Trim, Date)
            sdaSQLDev.SelectCommand.Parameters.Item("@fldDatePlacing1").Value = CType(d_x2_r.Trim, Date)
            sdaSQLDev.SelectCommand.Parameters.Item("@fldDatePost2").Value = CType(d_x1.Trim, Date)
            sdaSQLDev.SelectCommand.Parameters.Item("@fldDatePost3").Value = CType(d_x2.Trim, Date)
            sdaSQLDev.SelectCommand.Parameters.Item("@fldDatePlacing2").Value = CType(d_x1_r.Trim, Date)
            sdaSQLDev.SelectCommand.Parameters.Item("@fldDatePlacing3").Value = CType(d_x2_r.Trim, Date)
            sdaSQLDev.SelectCommand.Parameters.Item("@fldDatePost4").Value = CType(d_x1.Trim, Date)
            sdaSQLDev.SelectCommand.Parameters.Item("@fldDatePost5").Value = CType(d_x2.Trim, Date)
            sdaSQLDev.SelectCommand.Parameters.Item("@fldDatePlacing4").Value = CType(d_x1_r.Trim, Date)
            sdaSQLDev.SelectCommand.Parameters.Item("@fldDatePlacing5").Value = CType(d_x2_r.Trim, Date)
            If EnGar Then
                sdaSQLDev.SelectCommand.Parameters.Item("@fldGarTo").Value = CType(d_x1gar, Date)
                sdaSQLDev.SelectCommand.Parameters.Item("@fldGarTo1").Value = CType(d_x2gar, Date)
                sdaSQLDev.SelectCommand.Parameters.Item("@fldGarTo2").Value = CType(d_x1gar, Date)
                sdaSQLDev.SelectCommand.Parameters.Item("@fldGarTo3").Value = CType(d_x2gar, Date)
                sdaSQLDev.SelectCommand.Parameters.Item("@fldGarTo4").Value = CType(d_x1gar, Date)
                sdaSQLDev.SelectCommand.Parameters.Item("@fldGarTo5").Value = CType(d_x2gar, Date)
            End If

            ' Same columns and same three-way split as the OLE DB query. Each part uses its own
            ' parameter names, and the first part uses the unsuffixed and "1" names. An optional
            ' INNER JOIN to the service or MOL table keeps only devices that have a row there. A
            ' device with several such rows comes back once per row.
            sdaSQLDev.SelectCommand.CommandText = "SELECT " & _
                                        "tblSprState.fldR, " & _
                                        "tblSprState.fldG, " & _
                                        "tblSprState.fldB, " & _
                                        "tblSprState.fldColor, " & _
                                        "tblDevice.fldUser, " & _
                                        "tblDevice.fldKodFirm, " & _
                                        "tblDevice.fldLiquidate, " & _
                                        "tblSprType.fldNameType, " & _
                                        "tblSprModel.fldNameModel, " & _
                                        "tblSprModel.fldIcoModel, " & _
                                        "tblDevice.fldBillDate, " & _
                                        "tblDevice.fldBillNom, " & _
                                        "tblDevice.fldCourseU, " & _
                                        "tblDevice.fldDatePlacing, " & _
                                        "tblDevice.fldDatePost, " & _
                                        "tblDevice.fldFioPlacing, " & _
                                        "tblDevice.fldGarDate, " & _
                                        "tblDevice.fldGarNom, " & _
                                        "tblDevice.fldGarPeriod, " & _
                                        "tblDevice.fldGarTo, " & _
                                        "tblDevice.fldHistoryMove, " & _
                                        "tblDevice.fldHistoryProf, " & _
                                        "tblDevice.fldInvNom, " & _
                                        "tblDevice.fldKodAdd, " & _
                                        "tblDevice.fldKodDepot, " & _
                                        "tblDevice.fldKodDevice, " & _
                                        "tblDevice.fldKodDevice1, " & _
                                        "tblDevice.fldKodDeviceOld, " & _
                                        "tblDevice.fldKodDriver, " & _
                                        "tblDevice.fldKodLiquidate, " & _
                                        "tblDevice.fldKodModel, " & _
                                        "tblDevice.fldKodPayer, " & _
                                        "tblDevice.fldKodPeople, " & _
                                        "tblDevice.fldKodPlace, " & _
                                        "tblDevice.fldKodPlacing, " & _
                                        "tblDevice.fldKodState, " & _
                                        "tblDevice.fldKodSupplier, " & _
                                        "tblDevice.fldKodType, " & _
                                        "tblDevice.fldKompl, " & _
                                        "tblDevice.fldMakeDate, " & _
                                        "tblDevice.fldNote, " & _
                                        "tblDevice.fldOperator, " & _
                                        "tblDevice.fldPayDate, " & _
                                        "tblDevice.fldPayNom, " & _
                                        "tblDevice.fldPrice, " & _
                                        "tblDevice.fldPriceU, " & _
                                        "tblDevice.fldProf, " & _
                                        "tblDevice.fldRas, " & _
                                        "tblDevice.fldSerNom, " & _
                                        "tblDevice.fldWayBillDate, " & _
                                        "tblDevice.fldWayBillNom, " & _
                                        "tblSprFirm.fldName AS fldNameFirm, " & _
                                        "tblSprShop.fldName AS fldNameShop, " & _
                                        "tblSite.fldNameSite AS fldNameSite, " & _
                                        "tblSprPlace.fldName AS fldNamePlace, " & _
                                        "tblSprPlace.fldAdr AS fldAdr, " & _
                                        "tblSprPlace.fldHar AS fldHar, " & _
                                        "tblSprPlace.fldNetName AS fldNetName, " & _
                                        "'' AS fldFio, " & _
                                        "'' AS fldDol, " & _
                                        "'' AS fldPhone, " & _
                                        "'' AS fldNameDepot, " & _
                                        "tblSprSupplier.fldName AS fldSupp, " & _
                                        "tblSprDriver.fldName AS fldDriver, " & _
                                        "tblSprLiquidate.fldName AS fldLiquid, " & _
                                        "'' AS fldPayer, " & _
                                        "tblSprState.fldName AS fldState, " & _
                                        "tblSprDop.fldNameDop AS fldAdd, " & _
                                        "tblSprPlacing.fldName AS fldPlacing " & _
                                        "FROM tblDevice " & _
                                        "INNER JOIN tblSprPlace ON tblDevice.fldKodPlace=tblSprPlace.fldKodPlace" & _
                                        " INNER JOIN tblSprFirm " & _
                                        "on tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm " & _
                                        " INNER JOIN tblSprShop on " & _
                                        "tblSprPlace.fldKodShop=tblSprShop.fldKodShop" & _
                                        " INNER JOIN tblSite on " & _
                                        "tblSprPlace.fldKodSite=tblSite.fldKodSite" & _
                                        " INNER JOIN tblSprSupplier " & _
                                        "on tblDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier" & _
                                        " INNER JOIN tblSprDriver " & _
                                        "on tblDevice.fldKodDriver=tblSprDriver.fldKodDriver" & _
                                        " INNER JOIN tblSprLiquidate on " & _
                                        "tblDevice.fldKodLiquidate=tblSprLiquidate.fldKodLiquidate" & _
                                        " INNER JOIN tblSprState on " & _
                                        "tblDevice.fldKodState=tblSprState.fldKodState" & _
                                        " INNER JOIN tblSprDop on " & _
                                        "tblDevice.fldKodAdd=tblSprdop.fldKodAdd" & _
                                        " INNER JOIN tblSprPlacing On " & _
                                        "tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing" & _
                                        " INNER JOIN tblSprType ON" & _
                                        " tblDevice.fldKodType=tblSprType.fldKodType" & _
                                        " INNER JOIN tblSprModel ON" & _
                                        " tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                        IIf(FbService = True, " INNER JOIN tblDeviceServicePeople" & _
                                        " ON tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") & _
                                        IIf(FbMol = True, " INNER JOIN tblDeviceMolPeople" & _
                                        " ON tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") & _
                                        " WHERE " & _
                                        "(fldDatePost >= @fldDatePost) AND " & _
                                        "(fldDatePost <= @fldDatePost1) AND " & _
                                        "(fldDatePlacing >= @fldDatePlacing) AND " & _
                                        "(fldDatePlacing <= @fldDatePlacing1) " & _
                                         IIf(EnGar = True, " and (fldGarTo >= @fldGarTo) and (fldGarTo <= @fldGarTo1) ", "") & _
                                         s_where1F
            ' Second part, reached through tblSprPeople and bound to the "2" and "3" parameter
            ' names. Column order must stay identical to the first part for UNION ALL.
            sdaSQLDev.SelectCommand.CommandText = sdaSQLDev.SelectCommand.CommandText & " UNION ALL SELECT " & _
                                    "tblSprState.fldR, " & _
                                    "tblSprState.fldG, " & _
                                    "tblSprState.fldB, " & _
                                    "tblSprState.fldColor, " & _
                                    "tblDevice.fldUser, " & _
                                    "tblDevice.fldKodFirm, " & _
                                    "tblDevice.fldLiquidate, " & _
                                    "tblSprType.fldNameType, " & _
                                    "tblSprModel.fldNameModel, " & _
                                    "tblSprModel.fldIcoModel, " & _
                                    "tblDevice.fldBillDate, " & _
                                    "tblDevice.fldBillNom, " & _
                                    "tblDevice.fldCourseU, " & _
                                    "tblDevice.fldDatePlacing, " & _
                                    "tblDevice.fldDatePost, " & _
                                    "tblDevice.fldFioPlacing, " & _
                                    "tblDevice.fldGarDate, " & _
                                    "tblDevice.fldGarNom, " & _
                                    "tblDevice.fldGarPeriod, " & _
                                    "tblDevice.fldGarTo, " & _
                                    "tblDevice.fldHistoryMove, " & _
                                    "tblDevice.fldHistoryProf, " & _
                                    "tblDevice.fldInvNom, " & _
                                    "tblDevice.fldKodAdd, " & _
                                    "tblDevice.fldKodDepot, " & _
                                    "tblDevice.fldKodDevice, " & _
                                    "tblDevice.fldKodDevice1, " & _
                                    "tblDevice.fldKodDeviceOld, " & _
                                    "tblDevice.fldKodDriver, " & _
                                    "tblDevice.fldKodLiquidate, " & _
                                    "tblDevice.fldKodModel, " & _
                                    "tblDevice.fldKodPayer, " & _
                                    "tblDevice.fldKodPeople, " & _
                                    "tblDevice.fldKodPlace, " & _
                                    "tblDevice.fldKodPlacing, " & _
                                    "tblDevice.fldKodState, " & _
                                    "tblDevice.fldKodSupplier, " & _
                                    "tblDevice.fldKodType, " & _
                                    "tblDevice.fldKompl, " & _
                                    "tblDevice.fldMakeDate, " & _
                                    "tblDevice.fldNote, " & _
                                    "tblDevice.fldOperator, " & _
                                    "tblDevice.fldPayDate, " & _
                                    "tblDevice.fldPayNom, " & _
                                    "tblDevice.fldPrice, " & _
                                    "tblDevice.fldPriceU, " & _
                                    "tblDevice.fldProf, " & _
                                    "tblDevice.fldRas, " & _
                                    "tblDevice.fldSerNom, " & _
                                    "tblDevice.fldWayBillDate, " & _
                                    "tblDevice.fldWayBillNom, " & _
                                    "tblSprFirm.fldName AS fldNameFirm, " & _
                                    "tblSprShop.fldName AS fldNameShop, " & _
                                    "tblSite.fldNameSite AS fldNameSite, " & _
                                    "'' AS fldNamePlace, " & _
                                    "tblSprPeople.fldAdr AS fldAdr, " & _
                                    "'' AS fldHar, " & _
                                    "tblSprPeople.fldNetName AS fldNetName, " & _
                                    "tblSprPeople.fldFio AS fldFio, " & _
                                    "tblSprPeople.fldDol AS fldDol, " & _
                                    "tblSprPeople.fldPhone AS fldPhone, " & _
                                    "'' AS fldNameDepot, " & _
                                    "tblSprSupplier.fldName AS fldSupp, " & _
                                    "tblSprDriver.fldName AS fldDriver, " & _
                                    "tblSprLiquidate.fldName AS fldLiquid, " & _
                                    "'' AS fldPayer, " & _
                                    "tblSprState.fldName AS fldState, " & _
                                    "tblSprDop.fldNameDop AS fldAdd, " & _
                                    "tblSprPlacing.fldName AS fldPlacing " & _
                                    "FROM tblDevice " & _
                                    "INNER JOIN tblSprPeople ON tblDevice.fldKodPeople=tblSprPeople.fldKodPeople" & _
                                    " INNER JOIN tblSprFirm " & _
                                    "on tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm " & _
                                    " INNER JOIN tblSprShop on " & _
                                    "tblSprPeople.fldKodShop=tblSprShop.fldKodShop" & _
                                    " INNER JOIN tblSite on " & _
                                    "tblSprPeople.fldKodSite=tblSite.fldKodSite" & _
                                    " INNER JOIN tblSprSupplier " & _
                                    "on tblDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier" & _
                                    " INNER JOIN tblSprDriver " & _
                                    "on tblDevice.fldKodDriver=tblSprDriver.fldKodDriver" & _
                                    " INNER JOIN tblSprLiquidate on " & _
                                    "tblDevice.fldKodLiquidate=tblSprLiquidate.fldKodLiquidate" & _
                                    " INNER JOIN tblSprState on " & _
                                    "tblDevice.fldKodState=tblSprState.fldKodState" & _
                                    " INNER JOIN tblSprDop on " & _
                                    "tblDevice.fldKodAdd=tblSprdop.fldKodAdd" & _
                                    " INNER JOIN tblSprPlacing On " & _
                                    "tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing" & _
                                    " INNER JOIN tblSprType ON" & _
                                    " tblDevice.fldKodType=tblSprType.fldKodType" & _
                                    " INNER JOIN tblSprModel ON" & _
                                    " tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                    IIf(FbService = True, " INNER JOIN tblDeviceServicePeople" & _
                                        " ON tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") & _
                                    IIf(FbMol = True, " INNER JOIN tblDeviceMolPeople" & _
                                        " ON tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") & _
                                    " WHERE " & _
                                    "(fldDatePost >= @fldDatePost2) AND " & _
                                    "(fldDatePost <= @fldDatePost3) AND " & _
                                    "(fldDatePlacing >= @fldDatePlacing2) AND " & _
                                    "(fldDatePlacing <= @fldDatePlacing3) " & _
                                    IIf(EnGar = True, " and (fldGarTo >= @fldGarTo2) and (fldGarTo <= @fldGarTo3) ", "") & _
                                    s_where2F
            ' Depot part, bound to the "4" and "5" parameter names. The final ORDER BY applies to
            ' the whole union.
            sdaSQLDev.SelectCommand.CommandText = sdaSQLDev.SelectCommand.CommandText & " UNION ALL SELECT " & _
                                    "tblSprState.fldR, " & _
                                    "tblSprState.fldG, " & _
                                    "tblSprState.fldB, " & _
                                    "tblSprState.fldColor, " & _
                                    "tblDevice.fldUser, " & _
                                    "tblDevice.fldKodFirm, " & _
                                    "tblDevice.fldLiquidate, " & _
                                    "tblSprType.fldNameType, " & _
                                    "tblSprModel.fldNameModel, " & _
                                    "tblSprModel.fldIcoModel, " & _
                                    "tblDevice.fldBillDate, " & _
                                    "tblDevice.fldBillNom, " & _
                                    "tblDevice.fldCourseU, " & _
                                    "tblDevice.fldDatePlacing, " & _
                                    "tblDevice.fldDatePost, " & _
                                    "tblDevice.fldFioPlacing, " & _
                                    "tblDevice.fldGarDate, " & _
                                    "tblDevice.fldGarNom, " & _
                                    "tblDevice.fldGarPeriod, " & _
                                    "tblDevice.fldGarTo, " & _
                                    "tblDevice.fldHistoryMove, " & _
                                    "tblDevice.fldHistoryProf, " & _
                                    "tblDevice.fldInvNom, " & _
                                    "tblDevice.fldKodAdd, " & _
                                    "tblDevice.fldKodDepot, " & _
                                    "tblDevice.fldKodDevice, " & _
                                    "tblDevice.fldKodDevice1, " & _
                                    "tblDevice.fldKodDeviceOld, " & _
                                    "tblDevice.fldKodDriver, " & _
                                    "tblDevice.fldKodLiquidate, " & _
                                    "tblDevice.fldKodModel, " & _
                                    "tblDevice.fldKodPayer, " & _
                                    "tblDevice.fldKodPeople, " & _
                                    "tblDevice.fldKodPlace, " & _
                                    "tblDevice.fldKodPlacing, " & _
                                    "tblDevice.fldKodState, " & _
                                    "tblDevice.fldKodSupplier, " & _
                                    "tblDevice.fldKodType, " & _
                                    "tblDevice.fldKompl, " & _
                                    "tblDevice.fldMakeDate, " & _
                                    "tblDevice.fldNote, " & _
                                    "tblDevice.fldOperator, " & _
                                    "tblDevice.fldPayDate, " & _
                                    "tblDevice.fldPayNom, " & _
                                    "tblDevice.fldPrice, " & _
                                    "tblDevice.fldPriceU, " & _
                                    "tblDevice.fldProf, " & _
                                    "tblDevice.fldRas, " & _
                                    "tblDevice.fldSerNom, " & _
                                    "tblDevice.fldWayBillDate, " & _
                                    "tblDevice.fldWayBillNom, " & _
                                    "'' AS fldNameFirm, " & _
                                    "'' AS fldNameShop, " & _
                                    "'' AS fldNameSite, " & _
                                    "'' AS fldNamePlace, " & _
                                    "tblSprDepot.fldAdr AS fldAdr, " & _
                                    "'' AS fldHar, " & _
                                    "'' AS fldNetName, " & _
                                    "'' AS fldFio, " & _
                                    "'' AS fldDol, " & _
                                    "'' AS fldPhone, " & _
                                    "tblSprDepot.fldName AS fldNameDepot, " & _
                                    "tblSprSupplier.fldName AS fldSupp, " & _
                                    "tblSprDriver.fldName AS fldDriver, " & _
                                    "tblSprLiquidate.fldName AS fldLiquid, " & _
                                    "'' AS fldPayer, " & _
                                    "tblSprState.fldName AS fldState, " & _
                                    "tblSprDop.fldNameDop AS fldAdd, " & _
                                    "tblSprPlacing.fldName AS fldPlacing " & _
                                    "FROM tblDevice " & _
                                    "INNER JOIN tblSprDepot ON tblDevice.fldKodDepot=tblSprDepot.fldKodDepot" & _
                                    " INNER JOIN tblSprSupplier " & _
                                    "on tblDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier" & _
                                    " INNER JOIN tblSprDriver " & _
                                    "on tblDevice.fldKodDriver=tblSprDriver.fldKodDriver" & _
                                    " INNER JOIN tblSprLiquidate on " & _
                                    "tblDevice.fldKodLiquidate=tblSprLiquidate.fldKodLiquidate" & _
                                    " INNER JOIN tblSprState on " & _
                                    "tblDevice.fldKodState=tblSprState.fldKodState" & _
                                    " INNER JOIN tblSprDop on " & _
                                    "tblDevice.fldKodAdd=tblSprdop.fldKodAdd" & _
                                    " INNER JOIN tblSprPlacing On " & _
                                    "tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing" & _
                                    " INNER JOIN tblSprType ON" & _
                                    " tblDevice.fldKodType=tblSprType.fldKodType" & _
                                    " INNER JOIN tblSprModel ON" & _
                                    " tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                    IIf(FbService = True, " INNER JOIN tblDeviceServicePeople" & _
                                        " ON tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") & _
                                    IIf(FbMol = True, " INNER JOIN tblDeviceMolPeople" & _
                                        " ON tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") & _
                                    " WHERE " & _
                                    "(fldDatePost >= @fldDatePost4) AND " & _
                                    "(fldDatePost <= @fldDatePost5) AND " & _
                                    "(fldDatePlacing >= @fldDatePlacing4) AND " & _
                                    "(fldDatePlacing <= @fldDatePlacing5) " & _
                                     IIf(EnGar = True, " and (fldGarTo >= @fldGarTo4) and (fldGarTo <= @fldGarTo5) ", "") & _
                                     s_where3F & " order by fldNameType, fldNameModel, fldInvNom, fldSerNom "
            ' The name "tblDevice" is given here, but the table is still the first one in
            ' ds_frmList1, so the shared code below keeps using Tables(0) for both branches.
            sdaSQLDev.Fill(ds_frmList1, "tblDevice")

            ' As with sdaD, this construction only ties the adapter to odc1. MenuItem2_Click sets
            ' the real SELECT and parameter before every Fill.
            sdaSQLD = New SqlDataAdapter("dBillDate, " & _
                                        "fldBillNom, " & _
                                        "fldCourseU, " & _
                                        "fldDatePlacing, " & _
                                        "fldDatePost, " & _
                                        "fldFioPlacing, " & _
                                        "fldGarDate, " & _
                                        "fldGarNom, " & _
                                        "fldGarPeriod, " & _
                                        "fldGarTo, " & _
                                        "fldHistoryMove, " & _
                                        "fldHistoryProf, " & _
                                        "fldInvNom, " & _
                                        "fldKodAdd, " & _
                                        "fldKodDepot, " & _
                                        "fldKodDevice, " & _
                                        "fldKodDevice1, " & _
                                        "fldKodDeviceOld, " & _
                                        "fldKodDriver, " & _
                                        "fldKodLiquidate, " & _
                                        "fldKodModel, " & _
                                        "fldKodPayer, " & _
                                        "fldKodPeople, " & _
                                        "fldKodPlace, " & _
                                        "fldKodPlacing, " & _
                                        "fldKodState, " & _
                                        "fldKodSupplier, " & _
                                        "fldKodType, " & _
                                        "fldKompl, " & _
                                        "fldLiquidate, " & _
                                        "fldMakeDate, " & _
                                        "fldNote, " & _
                                        "fldOperator, " & _
                                        "fldPayDate, " & _
                                        "fldPayNom, " & _
                                        "fldPrice, " & _
                                        "fldPriceU, " & _
                                        "fldProf, " & _
                                        "fldRas, " & _
                                        "fldSerNom, " & _
                                        "fldWayBillDate, " & _
                                        "fldWayBillNom FROM tblDevice", odc1)
            cSQL2 = New SqlCommandBuilder(sdaSQLD)
            daSQLM = New SqlDataAdapter("select * from tblModel ", odc1)
            cmSQLM = New SqlCommandBuilder(daSQLM)
            ' Same group restriction as the OLE DB branch, with @fldKodGr bound by name. The table
            ' names must match the ones the filter loop reads.
            If NameGr <> Str_Name_Adm Then
                If TypeOfVersion = "1" Then
                    sdaSQLGrFirm = New SqlDataAdapter("select * from tblGrFirm where fldKodGr=@fldKodGr ", odc1)
                    sdaSQLGrFirm.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr & "")
                    cmSQLGrFirm = New SqlCommandBuilder(sdaSQLGrFirm)
                    sdaSQLGrFirm.Fill(ds_frmList1, "tblGrFirm")
                    sdaSQLGrDepot = New SqlDataAdapter("select * from tblGrDepot where fldKodGr=@fldKodGr ", odc1)
                    sdaSQLGrDepot.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr & "")
                    cmSQLGrDepot = New SqlCommandBuilder(sdaSQLGrDepot)
                    sdaSQLGrDepot.Fill(ds_frmList1, "tblGrDepot")
                End If
            End If
        End If

        ' masstree holds the location keys to hide when PListAndF is set. Its initial size is
        ' replaced by ReDim once the row count is known.
        Dim masstree(1000) As String
        Dim dr2 As DataRow
        Dim drnn() As DataRow
        Dim flag As Boolean
        Dim strwhere As String
        Dim i1 As Integer
        Dim lst As ListViewItem
        Dim k As Integer = 0
        Dim m1() As Byte
        Dim count_dev_all As Integer = 0
        Dim ii As Integer = 0
        Dim streleq As String
        Dim strsort As String
        Dim kod_str_mas_New As String
        ' For PListAndF, a location is kept only if its devices cover every type listed in
        ' tblModel for the current query code. Example: tblModel has rows for types A, B and C.
        ' Place X holds devices of types A and C, so 2 types are marked out of 3 and X's key is
        ' stored in masstree, which hides its devices. Place Y holds A, B and C, so 3 of 3 are
        ' marked and Y stays visible.
        If PListAndF = True Then
            strwhere = ""
            ' Sorting by the three location codes makes all rows of one place, person or depot
            ' consecutive. The loop below relies on this, because it closes a group as soon as the
            ' key changes. Without the sort, one location could be split into several partial
            ' groups and hidden wrongly.
            strsort = "fldKodPlace, fldKodPeople, fldKodDepot"
            drnn = ds_frmList1.Tables(0).Select(strwhere, strsort, DataViewRowState.CurrentRows)
            ' ReDim with drnn.Length gives Length+1 slots. Each group stores at most one key and
            ' there are never more groups than rows, so the array cannot overflow. With zero rows
            ' there is still one slot, and the final check can use it.
            ReDim masstree(drnn.Length)
            'Обычные устройства
            Dim count1dev As Integer = 0
            Dim count_all_dev As Integer = 0
            Dim kod_str_mas_Old As String = ""
            Dim flagF As Boolean = False
            ' Only tblModel rows whose fldKodQuery equals the query code copied at construction
            ' are loaded. Their count is the number of types a location must cover.
            If TypeOfVersion = "0" Then
                daM.SelectCommand.CommandText = "select * from tblModel where fldKodQuery=? "
                daM.SelectCommand.Parameters.AddWithValue("fldKodQuery", StrKodQueryF & "")
                daM.Fill(ds_frmList1, "tblModel")
            End If

            If TypeOfVersion = "1" Then
                daSQLM.SelectCommand.CommandText = "select * from tblModel where fldKodQuery=@fldKodQuery "
                daSQLM.SelectCommand.Parameters.AddWithValue("@fldKodQuery", StrKodQueryF & "")
                daSQLM.Fill(ds_frmList1, "tblModel")
            End If

            ' If this is 0, no group can fall short, because count_all_dev < 0 is never true, so
            ' nothing is hidden.
            count1dev = ds_frmList1.Tables("tblModel").Rows.Count

            ' fldKod100 is used as a scratch mark in the in-memory tblModel: "0000" means not seen
            ' in the current group and "1111" means seen. Every row is reset before the first
            ' group.
            For Each dr3 As DataRow In ds_frmList1.Tables("tblModel").Rows
                dr3.Item("fldKod100") = "0000"
            Next

            For Each dr In drnn
                ' On the first row the group key is taken from that row, so the first comparison
                ' below does not treat the start as a change of group.
                If flagF = False Then
                    kod_str_mas_Old = dr.Item("fldKodPlace").ToString.PadRight(20) & dr.Item("fldKodPeople").ToString.PadRight(20) & _
                 dr.Item("fldKodDepot").ToString.PadRight(20)
                    count_all_dev = 0
                    flagF = True
                End If
                ' The key is the place, people and depot codes, each padded to 20 characters and
                ' joined together. Example: "P1", "" and "" become "P1" plus 18 spaces, then 40
                ' spaces. Padding keeps codes from running into each other. A code longer than 20
                ' characters is not cut, so the key simply gets longer.
                kod_str_mas_New = dr.Item("fldKodPlace").ToString.PadRight(20) & dr.Item("fldKodPeople").ToString.PadRight(20) _
                    & dr.Item("fldKodDepot").ToString.PadRight(20)
                ' When the key changes, the previous group is closed. Its marked types are counted
                ' and every mark is reset for the next group.
                If kod_str_mas_Old <> kod_str_mas_New Then
                    For Each dr3 As DataRow In ds_frmList1.Tables("tblModel").Rows
                        If dr3.Item("fldKod100") = "1111" Then
                            count_all_dev = count_all_dev + 1
                        End If
                        dr3.Item("fldKod100") = "0000"
                    Next

                    ' Fewer marked types than tblModel rows means the finished group lacks at
                    ' least one listed type, so its key is saved for hiding.
                    If count_all_dev < count1dev Then
                        masstree(ii) = kod_str_mas_Old
                        ii = ii + 1
                    End If
                    count_all_dev = 0
                    kod_str_mas_Old = kod_str_mas_New

                End If
                ' The row's fldKodType is compared with each tblModel row, and only the first
                ' match is marked before the loop exits. If a type appears in two tblModel rows,
                ' only one of them can be marked.
                For Each dr3 As DataRow In ds_frmList1.Tables("tblModel").Rows
                    If dr("fldKodType") = dr3.Item("fldKodType") Then

                        dr3.Item("fldKod100") = "1111"
                        Exit For
                    End If
                Next
            Next
            ' The last group is never followed by a key change inside the loop, so it is tallied
            ' and checked here in the same way.
            For Each dr3 As DataRow In ds_frmList1.Tables("tblModel").Rows
                If dr3.Item("fldKod100") = "1111" Then
                    count_all_dev = count_all_dev + 1
                End If
                dr3.Item("fldKod100") = "0000"
            Next
            If count_all_dev < count1dev Then
                masstree(ii) = kod_str_mas_Old
                ii = ii + 1
            End If

            ' The number of stored keys limits the search loop below, so only filled masstree
            ' slots are compared.
            count_dev_all = ii

        End If
        ' The columns are added in the same order as the sz captions. The widths are initial pixel
        ' sizes, and set_l can then set a width to 0.
        lsv.Columns.Add(sz1, 130, HorizontalAlignment.Left)
        lsv.Columns.Add(sz2, 180, HorizontalAlignment.Left)
        lsv.Columns.Add(sz3, 70, HorizontalAlignment.Left)
        lsv.Columns.Add(sz4, 70, HorizontalAlignment.Left)
        lsv.Columns.Add(sz5, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz6, 70, HorizontalAlignment.Left)
        lsv.Columns.Add(sz7, 70, HorizontalAlignment.Left)
        lsv.Columns.Add(sz8, 70, HorizontalAlignment.Left)
        lsv.Columns.Add(sz9, 70, HorizontalAlignment.Left)
        lsv.Columns.Add(sz10, 120, HorizontalAlignment.Left)
        lsv.Columns.Add(sz11, 120, HorizontalAlignment.Left)
        lsv.Columns.Add(sz12, 120, HorizontalAlignment.Left)
        lsv.Columns.Add(sz13, 120, HorizontalAlignment.Left)
        lsv.Columns.Add(sz14, 120, HorizontalAlignment.Left)
        lsv.Columns.Add(sz15, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz16, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz17, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz18, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz19, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz20, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz21, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz22, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz23, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz24, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz25, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz26, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz27, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz28, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz29, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz30, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz31, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz32, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz33, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz34, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz35, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz36, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz37, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz38, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz39, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz40, 100, HorizontalAlignment.Left)
        lsv.Columns.Add(sz41, 300, HorizontalAlignment.Left)
        ' Each PcList flag decides whether the column at the same index stays visible. A hidden
        ' column still exists and still receives its text, so item indexes and export indexes do
        ' not move.
        set_l(PcList0, 0)
        set_l(PcList1, 1)
        set_l(PcList2, 2)
        set_l(PcList3, 3)
        set_l(PcList4, 4)
        set_l(PcList5, 5)
        set_l(PcList6, 6)
        set_l(PcList7, 7)
        set_l(PcList8, 8)
        set_l(PcList9, 9)
        set_l(PcList10, 10)
        set_l(PcList11, 11)
        set_l(PcList12, 12)
        set_l(PcList13, 13)
        set_l(PcList14, 14)
        set_l(PcList15, 15)
        set_l(PcList16, 16)
        set_l(PcList17, 17)
        set_l(PcList18, 18)
        set_l(PcList19, 19)
        set_l(PcList20, 20)
        set_l(PcList21, 21)
        set_l(PcList22, 22)
        set_l(PcList23, 23)
        set_l(PcList24, 24)
        set_l(PcList25, 25)
        set_l(PcList26, 26)
        set_l(PcList27, 27)
        set_l(PcList28, 28)
        set_l(PcList29, 29)
        set_l(PcList30, 30)
        set_l(PcList31, 31)
        set_l(PcList32, 32)
        set_l(PcList33, 33)
        set_l(PcList34, 34)
        set_l(PcList35, 35)
        set_l(PcList36, 36)
        set_l(PcList37, 37)
        set_l(PcList38, 38)
        set_l(PcList39, 39)
        set_l(PcList40, 40)

        ' Index k is both the image index passed to each new ListViewItem and the number of items
        ' added so far. The two stay equal because an image is added every time an item is added.
        Dim items(41) As String
        m1 = New Byte(1500) {}
        k = 0
        i1 = 0
        flag = True
        strwhere = ""
        ' Builds a DataTable.Select filter from the group's tables. Example: firms F1 and F2 plus
        ' depot D1 give "fldKodFirm<>'F1' and fldKodFirm<>'F2' and fldKodDepot<>'D1'". quote_text
        ' doubles any apostrophe in a code so the literal stays closed.
        If NameGr <> Str_Name_Adm Then
            For Each dr2 In ds_frmList1.Tables("tblGrFirm").Rows
                strwhere = strwhere & IIf(strwhere <> "", " and ", "") & "fldKodFirm<>'" & quote_text(dr2("fldKodFirm")) & "' "
            Next
            For Each dr2 In ds_frmList1.Tables("tblGrDepot").Rows
                strwhere = strwhere & IIf(strwhere <> "", " and ", "") & "fldKodDepot<>'" & quote_text(dr2("fldKodDepot")) & "' "
            Next
            ' When PEnableShow is False, the filter also limits rows to those whose fldUser equals
            ' UsName, so the user sees only their own devices.
            If PEnableShow = False Then
                strwhere = strwhere & (IIf(strwhere <> "", " and ", "")) & "fldUser='" & quote_text(UsName) & "' "
            End If
        End If

        streleq = ""
        ' This second Select applies the access filter. The PListAndF grouping above used every
        ' row, so a location's type coverage is judged on all its devices, including ones this
        ' user cannot see.
        drnn = ds_frmList1.Tables(0).Select(strwhere, streleq, DataViewRowState.CurrentRows)
        For Each dr In drnn
            ' Each row's location key is searched linearly in masstree, and flag is False when the
            ' key is found. When PListAndF is False, flag keeps the True set before the loop, so
            ' every filtered row is shown.
            If PListAndF = True Then
                kod_str_mas_New = dr.Item("fldKodPlace").ToString.PadRight(20) & dr.Item("fldKodPeople").ToString.PadRight(20) & _
                  dr.Item("fldKodDepot").ToString.PadRight(20)
                For i1 = 0 To count_dev_all - 1
                    If masstree(i1) = kod_str_mas_New Then
                        flag = False
                        Exit For
                    Else
                        flag = True
                    End If
                Next
            End If
            ' The items indexes follow the column order. Columns 2, 3 and 6 to 8 are converted
            ' with CType, while the other text columns go through test_noth, which turns Nothing
            ' into "" and trims.
            If flag = True Then
                items(0) = test_noth(dr.Item("fldNameType"))
                items(1) = test_noth(dr.Item("fldNameModel"))
                items(2) = CType(dr.Item("fldDatePost"), String)
                items(3) = CType(dr.Item("fldDatePlacing"), String)
                items(4) = test_noth(dr.Item("fldSerNom"))
                items(5) = test_noth(dr.Item("fldInvNom"))
                items(6) = CType(dr.Item("fldPrice"), String)
                items(7) = CType(dr.Item("fldCourseU"), String)
                items(8) = CType(dr.Item("fldPriceU"), String)
                items(9) = test_noth(dr.Item("fldNameFirm"))
                items(10) = test_noth(dr.Item("fldNameShop"))
                items(11) = test_noth(dr.Item("fldNameSite"))
                items(12) = test_noth(dr.Item("fldNamePlace"))
                items(13) = test_noth(dr.Item("fldFio"))
                items(14) = test_noth(dr.Item("fldNameDepot"))
                items(15) = test_noth(dr.Item("fldAdr"))
                items(16) = test_noth(dr.Item("fldHar"))
                items(17) = test_noth(dr.Item("fldNetName"))
                items(18) = test_noth(dr.Item("fldDol"))
                items(19) = test_noth(dr.Item("fldPhone"))
                items(20) = test_noth(dr.Item("fldBillNom"))
                items(21) = test_noth(dr.Item("fldBillDate"))
                items(22) = test_noth(dr.Item("fldWayBillNom"))
                items(23) = test_noth(dr.Item("fldWayBillDate"))
                items(24) = test_noth(dr.Item("fldPayNom"))
                items(25) = test_noth(dr.Item("fldPayDate"))
                items(26) = test_noth(dr.Item("fldSupp"))
                items(27) = test_noth(dr.Item("fldDriver"))
                items(28) = test_noth(dr.Item("fldLiquid"))
                items(29) = test_noth(dr.Item("fldState"))
                items(30) = test_noth(dr.Item("fldAdd"))
                items(31) = test_noth(dr.Item("fldPlacing"))
                items(32) = test_noth(dr.Item("fldGarNom"))
                items(33) = test_noth(dr.Item("fldGarDate"))
                items(34) = test_noth(dr.Item("fldGarPeriod"))
                items(35) = loadDateText(dr, "fldGarTo")
                items(36) = test_noth(dr.Item("fldMakeDate"))
                items(37) = test_noth(dr.Item("fldLiquidate"))
                items(38) = test_noth(dr.Item("fldFioPlacing"))
                items(39) = test_noth(dr.Item("fldProf"))
                items(40) = test_noth(dr.Item("fldNote"))
                ' The model icon is stored as bytes and decoded through a MemoryStream. The new
                ' image is appended at index k, which the ListViewItem below refers to.
                m1 = CType(dr.Item("fldIcoModel"), Byte())
                Dim memS As New System.IO.MemoryStream(m1)
                iml1.Images.Add(Image.FromStream(memS))
                memS.Close()
                lst = New ListViewItem(items, k)
                ' The device code is kept in Tag. Every menu handler reads the selected device
                ' from here rather than from the visible text.
                lst.Tag = dr.Item("fldKodDevice")
                ' When the state row's fldColor is True, the row background is built from its
                ' fldR, fldG and fldB values. Each must be in 0 to 255, or Color.FromArgb throws.
                If dr.Item("fldColor") = True Then
                    lst.BackColor = System.Drawing.Color.FromArgb(CType(dr.Item("fldR"), Integer), _
                                                                   CType(dr.Item("fldG"), Integer), _
                                                                    CType(dr.Item("fldB"), Integer))
                End If
                k = k + 1
                lsv.Items.Add(lst)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Width 0 hides a column without removing it, so column indexes stay fixed for items, sorting
    ''' and export.
    ''' </summary>
    Private Sub set_l(ByVal PcList As Boolean, ByVal i As Integer)
        If PcList = False Then lsv.Columns.Item(i).Width = 0
    End Sub
    ''' <summary>
    ''' Returns "" for Nothing and the trimmed text otherwise. DBNull.ToString is also "", so null
    ''' database values become empty cells too.
    ''' </summary>
    Private Function test_noth(ByVal s As Object) As String
        If s Is Nothing Then
            Return ""
        Else
            Return s.ToString.Trim
        End If
    End Function
    ''' <summary>
    ''' Doubles every apostrophe so a value can sit inside a quoted SQL or filter literal. Example:
    ''' a'b becomes a''b. Concatenating with "" first turns Nothing into "".
    ''' </summary>
    Private Function quote_text(ByVal v As Object) As String
        Return CStr(v & "").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Each header click installs a new comparer for that column, which makes ListView re-sort at
    ''' once. The order is always ascending by the comparer's text comparison, because nothing here
    ''' flips the direction.
    ''' </summary>
    Private Sub lsv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv.ColumnClick
        lsv.ListViewItemSorter = New ListViewItemComparer(e.Column)
        set_header(e.Column)
    End Sub
    ''' <summary>
    ''' Rewrites all 41 header captions so that only the clicked column carries a leading "*". The
    ''' captions come from the sz fields, so a "*" from an earlier click is removed.
    ''' </summary>
    Private Sub set_header(ByVal i As Integer)
        set_header1(sz1, 0, i)
        set_header1(sz2, 1, i)
        set_header1(sz3, 2, i)
        set_header1(sz4, 3, i)
        set_header1(sz5, 4, i)
        set_header1(sz6, 5, i)
        set_header1(sz7, 6, i)
        set_header1(sz8, 7, i)
        set_header1(sz9, 8, i)
        set_header1(sz10, 9, i)
        set_header1(sz11, 10, i)
        set_header1(sz12, 11, i)
        set_header1(sz13, 12, i)
        set_header1(sz14, 13, i)
        set_header1(sz15, 14, i)
        set_header1(sz16, 15, i)
        set_header1(sz17, 16, i)
        set_header1(sz18, 17, i)
        set_header1(sz19, 18, i)
        set_header1(sz20, 19, i)
        set_header1(sz21, 20, i)
        set_header1(sz22, 21, i)
        set_header1(sz23, 22, i)
        set_header1(sz24, 23, i)
        set_header1(sz25, 24, i)
        set_header1(sz26, 25, i)
        set_header1(sz27, 26, i)
        set_header1(sz28, 27, i)
        set_header1(sz29, 28, i)
        set_header1(sz30, 29, i)
        set_header1(sz31, 30, i)
        set_header1(sz32, 31, i)
        set_header1(sz33, 32, i)
        set_header1(sz34, 33, i)
        set_header1(sz35, 34, i)
        set_header1(sz36, 35, i)
        set_header1(sz37, 36, i)
        set_header1(sz38, 37, i)
        set_header1(sz39, 38, i)
        set_header1(sz40, 39, i)
        set_header1(sz41, 40, i)
    End Sub
    ''' <summary>
    ''' k is the column being captioned and i is the sorted column. Only the column where they match
    ''' gets the "*" prefix.
    ''' </summary>
    Private Sub set_header1(ByVal s As String, ByVal k As Integer, ByVal i As Integer)
        If k <> i Then
            lsv.Columns(k).Text = s
        Else
            lsv.Columns(k).Text = "*" & s
        End If
    End Sub
    ''' <summary>
    ''' Opens the detail dialog for the selected device and refreshes that row afterwards. The
    ''' device is read fresh first. If it is gone, the row is removed. Otherwise its names and codes
    ''' are put in shared globals for frmDetailsDevice, and if the dialog reports a change through
    ''' enable_Device, the row is reloaded and its cells, icon and colour are rewritten.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If lsv.SelectedItems.Count > 0 Then
            Try
                ' Clear removes rows but keeps the tables. Tables(0) therefore stays the device
                ' table across clicks, and only the fresh row is seen.
                ds_frmListData1.Clear()
            Catch ex As Exception

            End Try
            strKodDevice = CStr(lsv.SelectedItems(0).Tag)
            If TypeOfVersion = "0" Then
                ' The lookup names come back under the aliases fldNameState, fldNameDop and
                ' fldNamePlacing. These differ from fldState, fldAdd and fldPlacing in the list
                ' query, and the refresh below reads these aliases.
                sdaD.SelectCommand.CommandText = "SELECT " & _
                            "tblSprType.fldNameType as fldNameType, " & _
                            "tblSprModel.fldNameModel as fldNameModel, " & _
                            "tblSprModel.fldIcoModel, " & _
                            "tblDevice.fldBillDate, " & _
                            "tblDevice.fldBillNom, " & _
                            "tblDevice.fldCourseU, " & _
                            "tblDevice.fldDatePlacing, " & _
                            "tblDevice.fldDatePost, " & _
                            "tblDevice.fldFioPlacing, " & _
                            "tblDevice.fldGarDate, " & _
                            "tblDevice.fldGarNom, " & _
                            "tblDevice.fldGarPeriod, " & _
                            "tblDevice.fldGarTo, " & _
                            "tblDevice.fldHistoryMove, " & _
                            "tblDevice.fldHistoryProf, " & _
                            "tblDevice.fldInvNom, " & _
                            "tblDevice.fldKodAdd, " & _
                            "tblDevice.fldKodDepot, " & _
                            "tblDevice.fldKodDevice, " & _
                            "tblDevice.fldKodDevice1, " & _
                            "tblDevice.fldKodDeviceOld, " & _
                            "tblDevice.fldKodDriver, " & _
                            "tblDevice.fldKodLiquidate, " & _
                            "tblDevice.fldKodModel, " & _
                            "tblDevice.fldKodPayer, " & _
                            "tblDevice.fldKodPeople, " & _
                            "tblDevice.fldKodPlace, " & _
                            "tblDevice.fldKodPlacing, " & _
                            "tblDevice.fldKodState, " & _
                            "tblDevice.fldKodSupplier, " & _
                            "tblDevice.fldKodType, " & _
                            "tblDevice.fldKompl, " & _
                            "tblDevice.fldLiquidate, " & _
                            "tblDevice.fldMakeDate, " & _
                            "tblDevice.fldNote, " & _
                            "tblDevice.fldOperator, " & _
                            "tblDevice.fldPayDate, " & _
                            "tblDevice.fldPayNom, " & _
                            "tblDevice.fldPrice, " & _
                            "tblDevice.fldPriceU, " & _
                            "tblDevice.fldProf, " & _
                            "tblDevice.fldRas, " & _
                            "tblDevice.fldSerNom, " & _
                            "tblDevice.fldWayBillDate, " & _
                            "tblDevice.fldWayBillNom, " & _
                            "tblSprSupplier.fldName AS fldSupp, " & _
                             "tblSprDriver.fldName AS fldDriver, " & _
                             "tblSprLiquidate.fldName AS fldLiquid, " & _
                             "tblSprState.fldName as fldNameState, " & _
                             "tblSprDop.fldNameDop as fldNameDop, " & _
                             "tblSprPlacing.fldName as fldNamePlacing " & _
                             "FROM (((((((tblDevice " & _
                             "INNER JOIN tblSprSupplier " & _
                             "On tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) " & _
                             "INNER JOIN tblSprDriver " & _
                             "on tblSprDriver.fldKodDriver=tblDevice.fldKodDriver) " & _
                             "INNER JOIN tblSprLiquidate " & _
                             "On tblSprLiquidate.fldKodLiquidate=tblDevice.fldKodLiquidate) " & _
                             "INNER JOIN tblSprState " & _
                             "on tblSprState.fldKodState=tblDevice.fldKodState) " & _
                             "INNER JOIN tblSprDop " & _
                             "on tblSprDop.fldKodAdd=tblDevice.fldKodAdd) " & _
                             "INNER JOIN tblSprPlacing " & _
                             "on tblSprPlacing.fldKodPlacing=tblDevice.fldKodPlacing) " & _
                             "INNER JOIN tblSprType " & _
                             "on tblSprType.fldKodType=tblDevice.fldKodType) " & _
                             "INNER JOIN tblSprModel " & _
                             "on tblSprModel.fldKodModel=tblDevice.fldKodModel  " & _
                             "where tblDevice.fldKodDevice=? "
                ' Parameters must be cleared because sdaD is reused on every click. With
                ' positional "?" binding, an older parameter left first in the collection would be
                ' bound instead of the current device code.
                sdaD.SelectCommand.Parameters.Clear()
                sdaD.SelectCommand.Parameters.AddWithValue("fldKodDevice", strKodDevice & "")
                sdaD.Fill(ds_frmListData1)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLD.SelectCommand.CommandText = "SELECT " & _
                            "tblSprType.fldNameType as fldNameType, " & _
                            "tblSprModel.fldNameModel as fldNameModel, " & _
                            "tblSprModel.fldIcoModel, " & _
                            "tblDevice.fldBillDate, " & _
                            "tblDevice.fldBillNom, " & _
                            "tblDevice.fldCourseU, " & _
                            "tblDevice.fldDatePlacing, " & _
                            "tblDevice.fldDatePost, " & _
                            "tblDevice.fldFioPlacing, " & _
                            "tblDevice.fldGarDate, " & _
                            "tblDevice.fldGarNom, " & _
                            "tblDevice.fldGarPeriod, " & _
                            "tblDevice.fldGarTo, " & _
                            "tblDevice.fldHistoryMove, " & _
                            "tblDevice.fldHistoryProf, " & _
                            "tblDevice.fldInvNom, " & _
                            "tblDevice.fldKodAdd, " & _
                            "tblDevice.fldKodDepot, " & _
                            "tblDevice.fldKodDevice, " & _
                            "tblDevice.fldKodDevice1, " & _
                            "tblDevice.fldKodDeviceOld, " & _
                            "tblDevice.fldKodDriver, " & _
                            "tblDevice.fldKodLiquidate, " & _
                            "tblDevice.fldKodModel, " & _
                            "tblDevice.fldKodPayer, " & _
                            "tblDevice.fldKodPeople, " & _
                            "tblDevice.fldKodPlace, " & _
                            "tblDevice.fldKodPlacing, " & _
                            "tblDevice.fldKodState, " & _
                            "tblDevice.fldKodSupplier, " & _
                            "tblDevice.fldKodType, " & _
                            "tblDevice.fldKompl, " & _
                            "tblDevice.fldLiquidate, " & _
                            "tblDevice.fldMakeDate, " & _
                            "tblDevice.fldNote, " & _
                            "tblDevice.fldOperator, " & _
                            "tblDevice.fldPayDate, " & _
                            "tblDevice.fldPayNom, " & _
                            "tblDevice.fldPrice, " & _
                            "tblDevice.fldPriceU, " & _
                            "tblDevice.fldProf, " & _
                            "tblDevice.fldRas, " & _
                            "tblDevice.fldSerNom, " & _
                            "tblDevice.fldWayBillDate, " & _
                            "tblDevice.fldWayBillNom, " & _
                            "tblSprSupplier.fldName AS fldSupp, " & _
                             "tblSprDriver.fldName AS fldDriver, " & _
                             "tblSprLiquidate.fldName AS fldLiquid, " & _
                             "tblSprState.fldName as fldNameState, " & _
                             "tblSprDop.fldNameDop as fldNameDop, " & _
                             "tblSprPlacing.fldName as fldNamePlacing " & _
                             "FROM tblDevice " & _
                             "INNER JOIN tblSprSupplier " & _
                             "On tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier " & _
                             "INNER JOIN tblSprDriver " & _
                             "on tblSprDriver.fldKodDriver=tblDevice.fldKodDriver " & _
                             "INNER JOIN tblSprLiquidate " & _
                             "On tblSprLiquidate.fldKodLiquidate=tblDevice.fldKodLiquidate " & _
                             "INNER JOIN tblSprState " & _
                             "on tblSprState.fldKodState=tblDevice.fldKodState " & _
                             "INNER JOIN tblSprDop " & _
                             "on tblSprDop.fldKodAdd=tblDevice.fldKodAdd " & _
                             "INNER JOIN tblSprPlacing " & _
                             "on tblSprPlacing.fldKodPlacing=tblDevice.fldKodPlacing " & _
                             "INNER JOIN tblSprType " & _
                             "on tblSprType.fldKodType=tblDevice.fldKodType " & _
                             "INNER JOIN tblSprModel " & _
                             "on tblSprModel.fldKodModel=tblDevice.fldKodModel  " & _
                             "where tblDevice.fldKodDevice=@fldKodDevice "
                sdaSQLD.SelectCommand.Parameters.Clear()
                sdaSQLD.SelectCommand.Parameters.AddWithValue("@fldKodDevice", strKodDevice & "")
                sdaSQLD.Fill(ds_frmListData1, "tblDevice")
            End If
            ' No row means the device no longer exists in tblDevice, and the else branch removes
            ' it from the list.
            If ds_frmListData1.Tables(0).Rows.Count > 0 Then
                dr = ds_frmListData1.Tables(0).Rows(0)
                ' The dialog is set up only through these globals. strTextType, strTextModel,
                ' strKodType, strKodModel and strKodDevice must all be set before ShowDialog.
                strTextType = CStr(dr.Item("fldNameType"))
                strTextModel = CStr(dr.Item("fldNameModel"))
                strKodType = CStr(dr.Item("fldKodType"))
                strKodModel = CStr(dr.Item("fldKodModel"))
                strKodDevice = strKodDevice
                ' The flag is reset before the dialog so that a True value afterwards can only
                ' come from this dialog session.
                enable_Device = False
                Dim frmnew As New frmDetailsDevice
                frmnew.ShowDialog(Me)
                If enable_Device = True Then
                    enable_Device = False
                    Try
                        ds_frmListData1.Clear()
                    Catch ex As Exception

                    End Try
                    If TypeOfVersion = "0" Then
                        ' The reload adds the fldR, fldG, fldB and fldColor columns the first
                        ' query lacked, so the row colour can be updated. Fill adds the new
                        ' columns to the existing table.
                        sdaD.SelectCommand.CommandText = "SELECT " & _
                                    "tblSprState.fldR, " & _
                                    "tblSprState.fldG, " & _
                                    "tblSprState.fldB, " & _
                                    "tblSprState.fldColor, " & _
                                    "tblSprType.fldNameType as fldNameType, " & _
                                    "tblSprModel.fldNameModel as fldNameModel, " & _
                                    "tblSprModel.fldIcoModel, " & _
                                    "tblDevice.fldBillDate, " & _
                                    "tblDevice.fldBillNom, " & _
                                    "tblDevice.fldCourseU, " & _
                                    "tblDevice.fldDatePlacing, " & _
                                    "tblDevice.fldDatePost, " & _
                                    "tblDevice.fldFioPlacing, " & _
                                    "tblDevice.fldGarDate, " & _
                                    "tblDevice.fldGarNom, " & _
                                    "tblDevice.fldGarPeriod, " & _
                                    "tblDevice.fldGarTo, " & _
                                    "tblDevice.fldHistoryMove, " & _
                                    "tblDevice.fldHistoryProf, " & _
                                    "tblDevice.fldInvNom, " & _
                                    "tblDevice.fldKodAdd, " & _
                                    "tblDevice.fldKodDepot, " & _
                                    "tblDevice.fldKodDevice, " & _
                                    "tblDevice.fldKodDevice1, " & _
                                    "tblDevice.fldKodDeviceOld, " & _
                                    "tblDevice.fldKodDriver, " & _
                                    "tblDevice.fldKodLiquidate, " & _
                                    "tblDevice.fldKodModel, " & _
                                    "tblDevice.fldKodPayer, " & _
                                    "tblDevice.fldKodPeople, " & _
                                    "tblDevice.fldKodPlace, " & _
                                    "tblDevice.fldKodPlacing, " & _
                                    "tblDevice.fldKodState, " & _
                                    "tblDevice.fldKodSupplier, " & _
                                    "tblDevice.fldKodType, " & _
                                    "tblDevice.fldKompl, " & _
                                    "tblDevice.fldLiquidate, " & _
                                    "tblDevice.fldMakeDate, " & _
                                    "tblDevice.fldNote, " & _
                                    "tblDevice.fldOperator, " & _
                                    "tblDevice.fldPayDate, " & _
                                    "tblDevice.fldPayNom, " & _
                                    "tblDevice.fldPrice, " & _
                                    "tblDevice.fldPriceU, " & _
                                    "tblDevice.fldProf, " & _
                                    "tblDevice.fldRas, " & _
                                    "tblDevice.fldSerNom, " & _
                                    "tblDevice.fldWayBillDate, " & _
                                    "tblDevice.fldWayBillNom, " & _
                                    "tblSprSupplier.fldName AS fldSupp, " & _
                                     "tblSprDriver.fldName AS fldDriver, " & _
                                     "tblSprLiquidate.fldName AS fldLiquid, " & _
                                     "tblSprState.fldName as fldNameState, " & _
                                     "tblSprDop.fldNameDop as fldNameDop, " & _
                                     "tblSprPlacing.fldName as fldNamePlacing " & _
                                     "FROM (((((((tblDevice " & _
                                     "INNER JOIN tblSprSupplier " & _
                                     "On tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier) " & _
                                     "INNER JOIN tblSprDriver " & _
                                     "on tblSprDriver.fldKodDriver=tblDevice.fldKodDriver) " & _
                                     "INNER JOIN tblSprLiquidate " & _
                                     "On tblSprLiquidate.fldKodLiquidate=tblDevice.fldKodLiquidate) " & _
                                     "INNER JOIN tblSprState " & _
                                     "on tblSprState.fldKodState=tblDevice.fldKodState) " & _
                                     "INNER JOIN tblSprDop " & _
                                     "on tblSprDop.fldKodAdd=tblDevice.fldKodAdd) " & _
                                     "INNER JOIN tblSprPlacing " & _
                                     "on tblSprPlacing.fldKodPlacing=tblDevice.fldKodPlacing) " & _
                                     "INNER JOIN tblSprType " & _
                                     "on tblSprType.fldKodType=tblDevice.fldKodType) " & _
                                     "INNER JOIN tblSprModel " & _
                                     "on tblSprModel.fldKodModel=tblDevice.fldKodModel  " & _
                                     "where tblDevice.fldKodDevice=? "
                        sdaD.SelectCommand.Parameters.Clear()
                        sdaD.SelectCommand.Parameters.AddWithValue("fldKodDevice", strKodDevice & "")
                        sdaD.Fill(ds_frmListData1)
                    End If
                    If TypeOfVersion = "1" Then
                        sdaSQLD.SelectCommand.CommandText = "SELECT " & _
                                    "tblSprState.fldR, " & _
                                    "tblSprState.fldG, " & _
                                    "tblSprState.fldB, " & _
                                    "tblSprState.fldColor, " & _
                                    "tblSprType.fldNameType as fldNameType, " & _
                                    "tblSprModel.fldNameModel as fldNameModel, " & _
                                    "tblSprModel.fldIcoModel, " & _
                                    "tblDevice.fldBillDate, " & _
                                    "tblDevice.fldBillNom, " & _
                                    "tblDevice.fldCourseU, " & _
                                    "tblDevice.fldDatePlacing, " & _
                                    "tblDevice.fldDatePost, " & _
                                    "tblDevice.fldFioPlacing, " & _
                                    "tblDevice.fldGarDate, " & _
                                    "tblDevice.fldGarNom, " & _
                                    "tblDevice.fldGarPeriod, " & _
                                    "tblDevice.fldGarTo, " & _
                                    "tblDevice.fldHistoryMove, " & _
                                    "tblDevice.fldHistoryProf, " & _
                                    "tblDevice.fldInvNom, " & _
                                    "tblDevice.fldKodAdd, " & _
                                    "tblDevice.fldKodDepot, " & _
                                    "tblDevice.fldKodDevice, " & _
                                    "tblDevice.fldKodDevice1, " & _
                                    "tblDevice.fldKodDeviceOld, " & _
                                    "tblDevice.fldKodDriver, " & _
                                    "tblDevice.fldKodLiquidate, " & _
                                    "tblDevice.fldKodModel, " & _
                                    "tblDevice.fldKodPayer, " & _
                                    "tblDevice.fldKodPeople, " & _
                                    "tblDevice.fldKodPlace, " & _
                                    "tblDevice.fldKodPlacing, " & _
                                    "tblDevice.fldKodState, " & _
                                    "tblDevice.fldKodSupplier, " & _
                                    "tblDevice.fldKodType, " & _
                                    "tblDevice.fldKompl, " & _
                                    "tblDevice.fldLiquidate, " & _
                                    "tblDevice.fldMakeDate, " & _
                                    "tblDevice.fldNote, " & _
                                    "tblDevice.fldOperator, " & _
                                    "tblDevice.fldPayDate, " & _
                                    "tblDevice.fldPayNom, " & _
                                    "tblDevice.fldPrice, " & _
                                    "tblDevice.fldPriceU, " & _
                                    "tblDevice.fldProf, " & _
                                    "tblDevice.fldRas, " & _
                                    "tblDevice.fldSerNom, " & _
                                    "tblDevice.fldWayBillDate, " & _
                                    "tblDevice.fldWayBillNom, " & _
                                    "tblSprSupplier.fldName AS fldSupp, " & _
                                     "tblSprDriver.fldName AS fldDriver, " & _
                                     "tblSprLiquidate.fldName AS fldLiquid, " & _
                                     "tblSprState.fldName as fldNameState, " & _
                                     "tblSprDop.fldNameDop as fldNameDop, " & _
                                     "tblSprPlacing.fldName as fldNamePlacing " & _
                                     "FROM tblDevice " & _
                                     "INNER JOIN tblSprSupplier " & _
                                     "On tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier " & _
                                     "INNER JOIN tblSprDriver " & _
                                     "on tblSprDriver.fldKodDriver=tblDevice.fldKodDriver " & _
                                     "INNER JOIN tblSprLiquidate " & _
                                     "On tblSprLiquidate.fldKodLiquidate=tblDevice.fldKodLiquidate " & _
                                     "INNER JOIN tblSprState " & _
                                     "on tblSprState.fldKodState=tblDevice.fldKodState " & _
                                     "INNER JOIN tblSprDop " & _
                                     "on tblSprDop.fldKodAdd=tblDevice.fldKodAdd " & _
                                     "INNER JOIN tblSprPlacing " & _
                                     "on tblSprPlacing.fldKodPlacing=tblDevice.fldKodPlacing " & _
                                     "INNER JOIN tblSprType " & _
                                     "on tblSprType.fldKodType=tblDevice.fldKodType " & _
                                     "INNER JOIN tblSprModel " & _
                                     "on tblSprModel.fldKodModel=tblDevice.fldKodModel  " & _
                                     "where tblDevice.fldKodDevice=@fldKodDevice "
                        sdaSQLD.SelectCommand.Parameters.Clear()
                        sdaSQLD.SelectCommand.Parameters.AddWithValue("@fldKodDevice", strKodDevice & "")
                        sdaSQLD.Fill(ds_frmListData1, "tblDevice")
                    End If

                    ' After an edit, a missing row means the device was deleted inside the dialog
                    ' or by someone else, so the list row is removed instead of refreshed.
                    If ds_frmListData1.Tables(0).Rows.Count > 0 Then
                        dr = ds_frmListData1.Tables(0).Rows(0)
                        ' Only columns 0 to 8 and 20 to 40 are rewritten. The location and person
                        ' columns 9 to 19 come from the list query's joins, which this query does
                        ' not return, so they keep their old text.
                        lsv.SelectedItems(0).SubItems(0).Text = test_noth(dr.Item("fldNameType"))
                        lsv.SelectedItems(0).SubItems(1).Text = test_noth(dr.Item("fldNameModel"))
                        lsv.SelectedItems(0).SubItems(2).Text = loadDateText(dr, "fldDatePost")
                        lsv.SelectedItems(0).SubItems(3).Text = loadDateText(dr, "fldDatePlacing")
                        lsv.SelectedItems(0).SubItems(4).Text = test_noth(dr.Item("fldSerNom"))
                        lsv.SelectedItems(0).SubItems(5).Text = test_noth(dr.Item("fldInvNom"))
                        lsv.SelectedItems(0).SubItems(6).Text = test_noth(dr.Item("fldPrice"))
                        lsv.SelectedItems(0).SubItems(7).Text = test_noth(dr.Item("fldCourseU"))
                        lsv.SelectedItems(0).SubItems(8).Text = test_noth(dr.Item("fldPriceU"))
                        lsv.SelectedItems(0).SubItems(20).Text = test_noth(dr.Item("fldBillNom"))
                        lsv.SelectedItems(0).SubItems(21).Text = test_noth(dr.Item("fldBillDate"))
                        lsv.SelectedItems(0).SubItems(22).Text = test_noth(dr.Item("fldWayBillNom"))
                        lsv.SelectedItems(0).SubItems(23).Text = test_noth(dr.Item("fldWayBillDate"))
                        lsv.SelectedItems(0).SubItems(24).Text = test_noth(dr.Item("fldPayNom"))
                        lsv.SelectedItems(0).SubItems(25).Text = test_noth(dr.Item("fldPayDate"))
                        lsv.SelectedItems(0).SubItems(26).Text = test_noth(dr.Item("fldSupp"))
                        lsv.SelectedItems(0).SubItems(27).Text = test_noth(dr.Item("fldDriver"))
                        lsv.SelectedItems(0).SubItems(28).Text = test_noth(dr.Item("fldLiquid"))
                        lsv.SelectedItems(0).SubItems(29).Text = test_noth(dr.Item("fldNameState"))
                        lsv.SelectedItems(0).SubItems(30).Text = test_noth(dr.Item("fldNameDop"))
                        lsv.SelectedItems(0).SubItems(31).Text = test_noth(dr.Item("fldNamePlacing"))
                        lsv.SelectedItems(0).SubItems(32).Text = test_noth(dr.Item("fldGarNom"))
                        lsv.SelectedItems(0).SubItems(33).Text = test_noth(dr.Item("fldGarDate"))
                        lsv.SelectedItems(0).SubItems(34).Text = test_noth(dr.Item("fldGarPeriod"))
                        lsv.SelectedItems(0).SubItems(35).Text = loadDateText(dr, "fldGarTo")
                        lsv.SelectedItems(0).SubItems(36).Text = test_noth(dr.Item("fldMakeDate"))
                        lsv.SelectedItems(0).SubItems(37).Text = test_noth(dr.Item("fldLiquidate"))
                        lsv.SelectedItems(0).SubItems(38).Text = test_noth(dr.Item("fldFioPlacing"))
                        lsv.SelectedItems(0).SubItems(39).Text = test_noth(dr.Item("fldProf"))
                        lsv.SelectedItems(0).SubItems(40).Text = test_noth(dr.Item("fldNote"))

                        ' The byte array created here is replaced by the icon bytes on the next
                        ' line. The new image goes into the selected row's existing slot, so other
                        ' rows' image indexes do not change.
                        Dim m As Byte() = New Byte(1500) {}
                        m = CType(dr.Item("fldIcoModel"), Byte())
                        Dim mem As New System.IO.MemoryStream(m)
                        iml1.Images.Item(lsv.SelectedItems(0).ImageIndex) = Image.FromStream(mem)
                        If dr.Item("fldColor") = True Then
                            lsv.SelectedItems(0).BackColor = System.Drawing.Color.FromArgb(CType(dr.Item("fldR"), Integer), _
                                                                           CType(dr.Item("fldG"), Integer), _
                                                                            CType(dr.Item("fldB"), Integer))
                        Else
                            ' A new ListViewItem's BackColor is the default colour, and copying it
                            ' clears any state colour the row had before.
                            Dim l As New ListViewItem("ss")
                            lsv.SelectedItems(0).BackColor = l.BackColor
                        End If
                        lsv.Refresh()
                    Else
                        lsv.SelectedItems(0).Remove()
                    End If
                End If
            Else
                ' Reached when the first load finds no row, meaning the device was deleted
                ' elsewhere after the list was built.
                lsv.SelectedItems(0).Remove()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens frmShow for the selected device. Before that, it sets the shared globals that form
    ''' reads: kod_show 3, type_Move 5, and "xxx" for people, place and depot. kod_show is reset to
    ''' 0 after the dialog closes. tblCommand1 returning "" is treated as no tblMotionOutlay rows,
    ''' and then only the s4 message is shown.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If lsv.SelectedItems.Count > 0 Then
            strKodDevice = CStr(lsv.SelectedItems(0).Tag)
            kod_show = 3
            type_Move = 5
            strKodPeople = "xxx"
            strKodPlace = "xxx"
            strKodDepot = "xxx"
            If tblCommand1("select * from tblMotionOutlay where fldKodDevice='" _
                           & quote_text(strKodDevice) & "' ") <> "" Then
                Dim frmnew As New frmShow
                frmnew.ShowDialog(Me)
                kod_show = 0
            Else
                MsgBox(s4, MsgBoxStyle.Information, s2)
            End If


        End If
    End Sub

    ''' <summary>
    ''' Opens service history for the selected device. It first checks that the device still exists,
    ''' and if not, it reports this and drops the row. It sets strKodDevice, StrKodPlan "xxx" and
    ''' ShowServiceAll for frmSprHistory. With no history rows, the user is asked with OK/Cancel
    ''' before a new history is started.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim st As String
        If lsv.SelectedItems.Count > 0 Then
            st = CType(lsv.SelectedItems(0).Tag, String)
            If tblCommand1("select * from tblDevice where fldKodDevice='" & quote_text(st) & "' ") <> "" Then
                strKodDevice = st
                StrKodPlan = "xxx"
                ShowServiceAll = True
                If tblCommand1("select * FROM tblHistoryService WHERE fldKodDevice='" & quote_text(strKodDevice) & "' ") = "" Then
                    If MsgBox(s6, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s2) = MsgBoxResult.Ok Then
                        Dim frmnew As New frmSprHistory
                        frmnew.ShowDialog(Me)
                    End If
                Else
                    Dim frmnew As New frmSprHistory
                    frmnew.ShowDialog(Me)
                End If
            Else
                MsgBox("Устройства нет в картотеке, возможно, устройство было удалено другим сотрудником по сети.", MsgBoxStyle.Information, s2)
                lsv.SelectedItems(0).Remove()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the movement history only when tblHistoryMove has rows for the device. Otherwise it
    ''' shows s7. A device that no longer exists is reported and removed from the list, as in
    ''' MenuItem4_Click.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim st As String
        If lsv.SelectedItems.Count > 0 Then
            st = CType(lsv.SelectedItems(0).Tag, String)
            If tblCommand1("select * from tblDevice where fldKodDevice='" & quote_text(st) & "' ") <> "" Then
                strKodDevice = st
                If tblCommand1("select * FROM tblHistoryMove WHERE fldKodDevice='" & quote_text(strKodDevice) & "' ") <> "" Then
                    Dim frmnew As New frmShowHistoryMove
                    frmnew.ShowDialog(Me)
                Else
                    MsgBox(s7, MsgBoxStyle.Information, s2)

                End If
            Else
                MsgBox("Устройства нет в картотеке, возможно, устройство было удалено другим сотрудником по сети.", MsgBoxStyle.Information, s2)
                lsv.SelectedItems(0).Remove()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens repo_SeleDevice for the selected device. If the device no longer exists, the row is
    ''' removed without a message.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        If lsv.SelectedItems.Count > 0 Then
            strKodDevice = CStr(lsv.SelectedItems(0).Tag)
            If tblCommand1("select * from tblDevice where fldKodDevice='" & quote_text(strKodDevice) & "' ") <> "" Then
                Dim frmnew As New repo_SeleDevice
                frmnew.ShowDialog(Me)
            Else
                lsv.SelectedItems(0).Remove()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens frmSprPeopleNew positioned on the selected device. The device row is read again
    ''' through a throwaway connection and adapter. Its place, people, depot and device codes are
    ''' copied to globals, all PublicEnable flags are set, and the s_where copies are restored,
    ''' because that form reads these globals. A missing device is reported and its row removed.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If lsv.SelectedItems.Count > 0 Then
            strKodDevice = CStr(lsv.SelectedItems(0).Tag)

            Dim dss As New DataSet
            Try
                dss.Clear()
            Catch ex As Exception

            End Try


            If TypeOfVersion = "0" Then
                ' A separate connection is created here instead of reusing odc, so this lookup is
                ' independent of the adapters built in init_comp.
                Dim odcS As New OleDbConnection(S_Con)
                Dim cmd As OleDbCommandBuilder
                Dim sdas As OleDbDataAdapter
                sdas = New OleDbDataAdapter("select * from tbldevice where fldkoddevice=? ", odcS)
                sdas.SelectCommand.Parameters.AddWithValue("fldkoddevice", strKodDevice & "")
                cmd = New OleDbCommandBuilder(sdas)
                sdas.Fill(dss)
            End If

            If TypeOfVersion = "1" Then
                Dim odcS As New SqlConnection(S_Con1)
                Dim cmd As SqlCommandBuilder
                Dim sdas As SqlDataAdapter
                sdas = New SqlDataAdapter("select * from tbldevice where fldkoddevice=@fldkoddevice ", odcS)
                sdas.SelectCommand.Parameters.AddWithValue("@fldkoddevice", strKodDevice & "")

                cmd = New SqlCommandBuilder(sdas)
                sdas.Fill(dss, "tblDevice")
            End If


            ' An empty result means the device was deleted after the list was built. Exit Sub
            ' leaves before anything else runs.
            If dss.Tables(0).Rows.Count > 0 Then
                strKodPlace = CStr(dss.Tables(0).Rows(0).Item("fldKodPlace"))
                strKodPeople = CStr(dss.Tables(0).Rows(0).Item("fldKodPeople"))
                strKodDepot = CStr(dss.Tables(0).Rows(0).Item("fldKodDepot"))
                strKodDevice = CStr(dss.Tables(0).Rows(0).Item("fldKodDevice"))
                PublicEnablePeople = True
                PublicEnablePlace = True
                PublicEnableDepot = True
                PublicEnableTree = True
                PublicEnableDevice = True
                ' Restores the filters this list was built with, so that frmSprPeopleNew sees the
                ' same selection even if another form has changed the globals since.
                s_where = s_whereF
                s_where1 = s_where1F
                s_where2 = s_where2F
                s_where3 = s_where3F
                Dim frmnew As New frmSprPeopleNew
                frmnew.ShowDialog(Me)
            Else
                MsgBox("Устройство не найдено. Возможно, его удалил другой пользователь по сети.", MsgBoxStyle.Information, s2)
                lsv.SelectedItems(0).Remove()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports the list to Excel through Export_At_Excel with the List.xlt template. s(,) maps each
    ''' field name in column 0 to its list column index, as text, in column 4. Columns 1 to 3 of the
    ''' table are left empty here.
    ''' </summary>
    Private Sub MenuItem7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Dim s(,) As String
        Dim m As Integer = 40

        ' ReDim s(40, 4) gives 41 rows, one per list column, and 5 columns per row. m is passed
        ' along as the last row index.
        ReDim s(m, 4)

        ' The numbers in column 4 must match the list column order defined by the sz captions and
        ' the items indexes in init_comp.
        s(0, 0) = "fldNameType" : s(0, 4) = "0"
        s(1, 0) = "fldNameModel" : s(1, 4) = "1"
        s(2, 0) = "fldDatePost" : s(2, 4) = "2"
        s(3, 0) = "fldDatePlacing" : s(3, 4) = "3"
        s(4, 0) = "fldSerNom" : s(4, 4) = "4"
        s(5, 0) = "fldInvNom" : s(5, 4) = "5"
        s(6, 0) = "fldPrice" : s(6, 4) = "6"
        s(7, 0) = "fldCourseU" : s(7, 4) = "7"
        s(8, 0) = "fldPriceU" : s(8, 4) = "8"
        s(9, 0) = "fldNameFirm" : s(9, 4) = "9"
        s(10, 0) = "fldNameShop" : s(10, 4) = "10"
        s(11, 0) = "fldNameSite" : s(11, 4) = "11"
        s(12, 0) = "fldNamePlace" : s(12, 4) = "12"
        s(13, 0) = "fldFio" : s(13, 4) = "13"
        s(14, 0) = "fldNameDepot" : s(14, 4) = "14"
        s(15, 0) = "fldAdr" : s(15, 4) = "15"
        s(16, 0) = "fldHar" : s(16, 4) = "16"
        s(17, 0) = "fldNetName" : s(17, 4) = "17"
        s(18, 0) = "fldDol" : s(18, 4) = "18"
        s(19, 0) = "fldPhone" : s(19, 4) = "19"
        s(20, 0) = "fldBillNom" : s(20, 4) = "20"
        s(21, 0) = "fldBillDate" : s(21, 4) = "21"
        s(22, 0) = "fldWayBillNom" : s(22, 4) = "22"
        s(23, 0) = "fldWayBillDate" : s(23, 4) = "23"
        s(24, 0) = "fldPayNom" : s(24, 4) = "24"
        s(25, 0) = "fldPayDate" : s(25, 4) = "25"
        s(26, 0) = "fldSupp" : s(26, 4) = "26"
        s(27, 0) = "fldDriver" : s(27, 4) = "27"
        s(28, 0) = "fldLiquid" : s(28, 4) = "28"
        s(29, 0) = "fldNameState" : s(29, 4) = "29"
        s(30, 0) = "fldNameDop" : s(30, 4) = "30"
        s(31, 0) = "fldNamePlacing" : s(31, 4) = "31"
        s(32, 0) = "fldGarNom" : s(32, 4) = "32"
        s(33, 0) = "fldGarDate" : s(33, 4) = "33"
        s(34, 0) = "fldGarPeriod" : s(34, 4) = "34"
        s(35, 0) = "fldGarTo" : s(35, 4) = "35"
        s(36, 0) = "fldMakeDate" : s(36, 4) = "36"
        s(37, 0) = "fldLiquidate" : s(37, 4) = "37"
        s(38, 0) = "fldFioPlacing" : s(38, 4) = "38"
        s(39, 0) = "fldProf" : s(39, 4) = "39"
        s(40, 0) = "fldNote" : s(40, 4) = "40"
        ' A wait cursor is shown for the duration of the export and then reset. An exception
        ' inside Export_At_Excel would leave the wait cursor in place, because there is no
        ' Finally.
        Me.Cursor = Cursors.WaitCursor
        Export_At_Excel(s, m, "List.xlt", "List", lsv, 14, 43, True, False)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Opens planned-service editing for the selected device through frmSprPlan. It checks that the
    ''' device still exists. When tblPlanService has no rows for it, the user is asked with
    ''' OK/Cancel before a new plan is created.
    ''' </summary>
    Private Sub MenuItem8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Dim st As String
        If lsv.SelectedItems.Count > 0 Then
            st = CType(lsv.SelectedItems(0).Tag, String)
            If tblCommand1("select * from tblDevice where fldKodDevice='" & quote_text(st) & "' ") <> "" Then
                strKodDevice = st
                If tblCommand1("select * from tblPlanService where fldKodDevice='" _
                           & quote_text(strKodDevice) & "' ") = "" Then
                    If MsgBox("Планового обслуживания нет." & Chr(13) & "Будете заводить новое?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s2) = MsgBoxResult.Ok Then
                        Dim frmnew As New frmSprPlan
                        frmnew.ShowDialog(Me)
                    End If
                Else

                    Dim frmnew As New frmSprPlan
                    frmnew.ShowDialog(Me)
                End If
            Else
                MsgBox("Устройства нет в картотеке, возможно, устройство было удалено другим сотрудником по сети.", MsgBoxStyle.Information, s2)
                lsv.SelectedItems(0).Remove()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected device and its dependent rows after confirmation. The ownership,
    ''' component and outlay checks below are all passed first. The deletes then run one after
    ''' another on a single command whose connection is disposed in Finally. The list row is removed
    ''' and the selection moves to a neighbouring item.
    ''' </summary>
    Private Sub MenuItem9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        Dim odcS As OleDbConnection
        Dim codS1 As SqlConnection
        ' cmd is an Object under Option Strict Off. It holds an OleDbCommand or a SqlCommand, and
        ' every later member call on it is late-bound, so the same code serves both providers.
        Dim cmd = Nothing
        Dim intIndex As Integer
        If TypeOfVersion = "0" Then
            odcS = New OleDbConnection(S_Con)
            cmd = New OleDbCommand("", odcS)
        End If
        If TypeOfVersion = "1" Then
            codS1 = New SqlConnection(S_Con1)
            cmd = New SqlCommand("", codS1)
        End If
        Try
        If lsv.SelectedItems.Count > 0 Then
            If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                ' For NameGr equal to Str_Name_Adm, or with PEnableDele set, the owner check is
                ' skipped. Otherwise deletion is refused when fldUser differs from UsName,
                ' compared trimmed and ignoring case. An empty fldUser lets the delete go on.
                If (NameGr = Str_Name_Adm) Or (PEnableDele = True) Then

                Else
                    Dim Pst As String = tblCommand1("SELECT fldUser FROM tblDevice WHERE fldKodDevice='" & quote_text(Me.lsv.SelectedItems(0).Tag) & "' ")
                    If Pst <> "" Then
                        If Pst.ToUpper.Trim <> UsName.ToUpper.Trim Then
                            MsgBox("Устройство нельзя удалить, т.к. данные принадлежат другому пользователю.", MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End If
                End If

                ' A device that other tblDevice rows point to through fldKodDevice1 cannot be
                ' deleted, and those rows must be removed first.
                If tblCommand1("SELECT top 1 fldKodDevice FROM tblDevice WHERE fldKodDevice1='" & quote_text(Me.lsv.SelectedItems(0).Tag) & "' ") <> "" Then
                    MsgBox("Устройство нельзя удалить, т.к. есть комплектующие, удалите сначала их.", MsgBoxStyle.Information, "Внимание ...")
                Else
                    ' Rows in tblMotionOutlay also block the delete. The same test is repeated
                    ' just below through the parameterised command.
                    If tblCommand1("select top 1 fldKodMotion from tblMotionOutlay where fldKodDevice='" & quote_text(Me.lsv.SelectedItems(0).Tag) & "' ") <> "" Then
                        MsgBox("Устройство нельзя удалить, т.к. у устройства есть товары, удалите сначала их.", MsgBoxStyle.Information, "Внимание ...")
                    Else

                        ' pKod is the placeholder text for the provider: "?" for OLE DB and
                        ' "@fldKodDevice" for SqlClient. Every command text below contains exactly
                        ' one placeholder, so the single parameter added next serves every
                        ' statement in order.
                        Dim pKod As String = If(TypeOfVersion = "0", "?", "@fldKodDevice")
                        cmd.Parameters.AddWithValue(If(TypeOfVersion = "0", "fldKodDevice", "@fldKodDevice"), CStr(Me.lsv.SelectedItems(0).Tag) & "")
                        cmd.CommandText = "select * from tblMotionOutlay where fldKodDevice=" & pKod & " "
                        If cmd.Connection.State = ConnectionState.Closed Then
                            cmd.Connection.Open()
                        End If
                        ' ExecuteScalar returns the first column of the first row, or Nothing when
                        ' there are no rows. Under Option Strict Off, Nothing compares equal to
                        ' "", so no rows lets the delete go on.
                        If cmd.ExecuteScalar <> "" Then
                            MsgBox("Устройство нельзя удалить, т.к. у устройства есть товары, удалите сначала их.", MsgBoxStyle.Information, "Внимание ...")
                        Else

                            ' The recycle copy and the log entry are written while the device row
                            ' still exists, before any delete below runs.
                            Save_RecycleDevice(CStr(Me.lsv.SelectedItems(0).Tag))
                            Call setMagazineDele("tblDevice", Nothing, CStr(Me.lsv.SelectedItems(0).Tag))

                            ' The delete order matters. The two EXISTS deletes remove people rows
                            ' by finding them through tblPlanService and tblHistoryService, so
                            ' they must run before those parent rows are deleted. Otherwise the
                            ' subqueries would find nothing and the people rows would remain.
                            cmd.CommandText = "delete from tblDevice where fldKodDevice=" & pKod & " "
                            If cmd.Connection.State = ConnectionState.Closed Then
                                cmd.Connection.Open()
                            End If
                            cmd.ExecuteNonQuery()


                            cmd.CommandText = "delete from tblMotionOutlay where fldKodDevice=" & pKod & " "
                            If cmd.Connection.State = ConnectionState.Closed Then
                                cmd.Connection.Open()
                            End If
                            cmd.ExecuteNonQuery()

                            cmd.CommandText = "delete from tblHistoryMove where fldKodDevice=" & pKod & " "
                            If cmd.Connection.State = ConnectionState.Closed Then
                                cmd.Connection.Open()
                            End If
                            cmd.ExecuteNonQuery()

                            cmd.CommandText = "delete from tblDeviceMolPeople where fldKodDevice=" & pKod & " "
                            If cmd.Connection.State = ConnectionState.Closed Then
                                cmd.Connection.Open()
                            End If
                            cmd.ExecuteNonQuery()

                            cmd.CommandText = "delete from tblDeviceServicePeople where fldKodDevice=" & pKod & " "
                            If cmd.Connection.State = ConnectionState.Closed Then
                                cmd.Connection.Open()
                            End If
                            cmd.ExecuteNonQuery()

                            If TypeOfVersion = "0" Then
                                ' Jet needs the "DELETE table.* FROM table" form, while SQL Server
                                ' takes "DELETE FROM table". The EXISTS condition is the same in
                                ' both.
                                cmd.CommandText = "DELETE  tblPlanServicePeople.*  FROM  tblPlanServicePeople " & _
                                    "WHERE exists " & _
                                    "(select * from  tblPlanService " & _
                                    "where  tblPlanService.fldKodPlan=tblPlanServicePeople.fldKodPlan and tblPlanService.fldKodDevice=" & pKod & " )"
                            End If

                            If TypeOfVersion = "1" Then
                                cmd.CommandText = "DELETE  FROM  tblPlanServicePeople " & _
                                    "WHERE exists " & _
                                    "(select * from  tblPlanService " & _
                                    "where  tblPlanService.fldKodPlan=tblPlanServicePeople.fldKodPlan and tblPlanService.fldKodDevice=" & pKod & " )"
                            End If

                            If cmd.Connection.State = ConnectionState.Closed Then
                                cmd.Connection.Open()
                            End If
                            cmd.ExecuteNonQuery()

                            cmd.CommandText = "delete from tblPlanService where fldKodDevice=" & pKod & " "
                            If cmd.Connection.State = ConnectionState.Closed Then
                                cmd.Connection.Open()
                            End If
                            cmd.ExecuteNonQuery()

                            If TypeOfVersion = "0" Then
                                cmd.CommandText = "delete tblHistoryServicePeople.* from tblHistoryServicePeople " & _
                                        "where exists " & _
                                        "(select * from tblHistoryService " & _
                                        "where tblHistoryService.fldKodHistory=tblHistoryServicePeople.fldKodHistory and tblHistoryService.fldKodDevice=" & pKod & " ) "

                            End If
                            If TypeOfVersion = "1" Then
                                cmd.CommandText = "delete from tblHistoryServicePeople " & _
                                        "where exists " & _
                                        "(select * from tblHistoryService " & _
                                        "where tblHistoryService.fldKodHistory=tblHistoryServicePeople.fldKodHistory and tblHistoryService.fldKodDevice=" & pKod & " ) "

                            End If
                            If cmd.Connection.State = ConnectionState.Closed Then
                                cmd.Connection.Open()
                            End If
                            cmd.ExecuteNonQuery()
                            cmd.CommandText = "delete from tblHistoryService where fldKodDevice=" & pKod & " "
                            If cmd.Connection.State = ConnectionState.Closed Then
                                cmd.Connection.Open()
                            End If
                            cmd.ExecuteNonQuery()
                            ' The index is saved before removal so that the item that moves into
                            ' that position can be selected. Example: five items and the last,
                            ' index 4, is deleted. Four items remain, 4 is greater than 3, so
                            ' index 3 is selected. If the list becomes empty, nothing is selected.
                            intIndex = Me.lsv.SelectedItems(0).Index
                            Me.lsv.SelectedItems(0).Remove()
                            If intIndex <= Me.lsv.Items.Count - 1 Then
                                Me.lsv.Items(intIndex).Selected = True
                            Else
                                If Me.lsv.Items.Count > 0 Then
                                    Me.lsv.Items(Me.lsv.Items.Count - 1).Selected = True
                                End If
                            End If
                            Me.lsv.Select()
                        End If

                    End If

                End If

            End If

        End If
        Finally
            ' Finally also runs after the Exit Sub in the owner check, so the connection is
            ' disposed on every path. This relies on cmd having been created for TypeOfVersion "0"
            ' or "1".
            If cmd IsNot Nothing Then cmd.Connection.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Sorts list items by the text of one column. col is fixed when the comparer is created, and
    ''' the parameterless constructor sorts by the first column.
    ''' </summary>
    Public Class ListViewItemComparer
        Implements IComparer
        Public col As Integer
        Public Sub New()
            col = 0
        End Sub
        Public Sub New(ByVal column As Integer)
            col = column
        End Sub
        ''' <summary>
        ''' Compares the cell texts with String.Compare, which is culture-sensitive, so dates and
        ''' numbers sort as text. Example: "10" sorts before "9" because "1" comes before "9".
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Return [String].Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
        End Function 'IComparer.Compare
    End Class 'ListViewItemComparer

End Class
