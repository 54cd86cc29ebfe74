Partial Public Class frmDevicePeople
    Inherits parent

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Ds_DevicePeople1
        '
        Me.Ds_DevicePeople1.DataSetName = "ds_DevicePeople"
        Me.Ds_DevicePeople1.Locale = New System.Globalization.CultureInfo("ru-RU")
        '
        'sdaDevice
        '
        Me.sdaDevice.SelectCommand = Me.OleDbSelectCommand5
        Me.sdaDevice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT tblDevice.*, tblSprType.fldNameType, tblSprType.fldIcoType, tblSprModel.fldNameMode" & _
            "l, tblSprModel.fldKodCorp FROM (tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = " & _
            "tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKo" & _
            "dModel WHERE (tblDevice.fldKodPeople = ?)"
        Me.OleDbSelectCommand5.Connection = Me.odc
        Me.OleDbSelectCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople")})
        '
        'Ds_SelectDevicePeople1
        '
        Me.Ds_SelectDevicePeople1.DataSetName = "ds_SelectDevicePeople"
        Me.Ds_SelectDevicePeople1.Locale = New System.Globalization.CultureInfo("ru-RU")
        '
        'sdaSelectDevice
        '
        Me.sdaSelectDevice.SelectCommand = Me.OleDbSelectCommand6
        Me.sdaSelectDevice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice")})
        Me.sdaSelectDevice.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT fldKodDevice, fldKodPlace, fldKodPeople, fldKodType, fldKodModel, fldKodSupplier, f" & _
            "ldSerNom, fldInvNom, fldWayBillNom, fldWayBillDate, fldBillNom, fldBillDate, fldPayNom, fl" & _
            "dPayDate, fldGarNom, fldGarDate, fldGarPeriod, fldGarTo, fldPrice, fldKodState, fldKodDriv" & _
            "er, fldMakeDate, fldLiquidate, fldDatePlacing, fldKodLiquidate, fldFioPlacing, fldKodPlaci" & _
            "ng, fldProf, fldHistoryProf, fldHistoryMove, fldKodDevice1, fldKodDepot, fldOperator, fldN" & _
            "ote, fldDatePost, fldRas, fldKompl FROM tblDevice WHERE (fldKodDevice = ?)"
        Me.OleDbSelectCommand6.Connection = Me.odc
        Me.OleDbSelectCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice")})
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = "UPDATE tblDevice SET fldKodDevice = ?, fldKodPlace = ?, fldKodPeople = ?, fldKodType = ?, " & _
            "fldKodModel = ?, fldKodSupplier = ?, fldSerNom = ?, fldInvNom = ?, fldWayBillNom = ?, fldW" & _
            "ayBillDate = ?, fldBillNom = ?, fldBillDate = ?, fldPayNom = ?, fldPayDate = ?, fldGarNom " & _
            "= ?, fldGarDate = ?, fldGarPeriod = ?, fldGarTo = ?, fldPrice = ?, fldKodState = ?, fldKod" & _
            "Driver = ?, fldMakeDate = ?, fldLiquidate = ?, fldDatePlacing = ?, fldKodLiquidate = ?, fl" & _
            "dFioPlacing = ?, fldKodPlacing = ?, fldProf = ?, fldHistoryProf = ?, fldHistoryMove = ?, f" & _
            "ldKodDevice1 = ?, fldKodDepot = ?, fldOperator = ?, fldNote = ?, fldDatePost = ?, fldRas =" & _
            " ?, fldKompl = ? WHERE (fldKodDevice = ?)"
        Me.OleDbUpdateCommand5.Connection = Me.odc
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"), _
            New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"), _
            New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"), _
            New System.Data.OleDb.OleDbParameter("fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodType"), _
            New System.Data.OleDb.OleDbParameter("fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodModel"), _
            New System.Data.OleDb.OleDbParameter("fldKodSupplier", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSupplier"), _
            New System.Data.OleDb.OleDbParameter("fldSerNom", System.Data.OleDb.OleDbType.VarWChar, 40, "fldSerNom"), _
            New System.Data.OleDb.OleDbParameter("fldInvNom", System.Data.OleDb.OleDbType.VarWChar, 40, "fldInvNom"), _
            New System.Data.OleDb.OleDbParameter("fldWayBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldWayBillNom"), _
            New System.Data.OleDb.OleDbParameter("fldWayBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldWayBillDate"), _
            New System.Data.OleDb.OleDbParameter("fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldBillNom"), _
            New System.Data.OleDb.OleDbParameter("fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldBillDate"), _
            New System.Data.OleDb.OleDbParameter("fldPayNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPayNom"), _
            New System.Data.OleDb.OleDbParameter("fldPayDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldPayDate"), _
            New System.Data.OleDb.OleDbParameter("fldGarNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldGarNom"), _
            New System.Data.OleDb.OleDbParameter("fldGarDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldGarDate"), _
            New System.Data.OleDb.OleDbParameter("fldGarPeriod", System.Data.OleDb.OleDbType.VarWChar, 20, "fldGarPeriod"), _
            New System.Data.OleDb.OleDbParameter("fldGarTo", System.Data.OleDb.OleDbType.VarWChar, 20, "fldGarTo"), _
            New System.Data.OleDb.OleDbParameter("fldPrice", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Current, Nothing), _
            New System.Data.OleDb.OleDbParameter("fldKodState", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodState"), _
            New System.Data.OleDb.OleDbParameter("fldKodDriver", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDriver"), _
            New System.Data.OleDb.OleDbParameter("fldMakeDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldMakeDate"), _
            New System.Data.OleDb.OleDbParameter("fldLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldLiquidate"), _
            New System.Data.OleDb.OleDbParameter("fldDatePlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldDatePlacing"), _
            New System.Data.OleDb.OleDbParameter("fldKodLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodLiquidate"), _
            New System.Data.OleDb.OleDbParameter("fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, "fldFioPlacing"), _
            New System.Data.OleDb.OleDbParameter("fldKodPlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlacing"), _
            New System.Data.OleDb.OleDbParameter("fldProf", System.Data.OleDb.OleDbType.VarWChar, 30, "fldProf"), _
            New System.Data.OleDb.OleDbParameter("fldHistoryProf", System.Data.OleDb.OleDbType.[Boolean], 2, "fldHistoryProf"), _
            New System.Data.OleDb.OleDbParameter("fldHistoryMove", System.Data.OleDb.OleDbType.[Boolean], 2, "fldHistoryMove"), _
            New System.Data.OleDb.OleDbParameter("fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice1"), _
            New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot"), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"), _
            New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), _
            New System.Data.OleDb.OleDbParameter("fldRas", System.Data.OleDb.OleDbType.[Boolean], 2, "fldRas"), _
            New System.Data.OleDb.OleDbParameter("fldKompl", System.Data.OleDb.OleDbType.[Boolean], 2, "fldKompl"), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Ds_SelectDevicePeopleM1
        '
        Me.Ds_SelectDevicePeopleM1.DataSetName = "ds_SelectDevicePeopleM"
        Me.Ds_SelectDevicePeopleM1.Locale = New System.Globalization.CultureInfo("ru-RU")
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.item_move, Me.item_remove, Me.item_place, Me.item_people, Me.item_depot, Me.item_details, Me.item_ShowOutlay, Me.itemHistory, Me.itemHistoryMove, Me.MenuItem2, Me.MenuItem3, Me.MenuItem5})
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Захватить объект"
        Me.item_move.Index = 1
        Me.item_move.Text = "Переместить в контейнер"
        Me.item_remove.Index = 2
        Me.item_remove.Text = "Убрать из контейнера"
        Me.item_place.Index = 3
        Me.item_place.Text = "Прикрепить к рабочему месту"
        Me.item_people.Index = 4
        Me.item_people.Text = "Прикрепить к сотруднику"
        Me.item_depot.Index = 5
        Me.item_depot.Text = "Сдать на склад"
        Me.item_details.Index = 6
        Me.item_details.Text = "Подробно"
        Me.item_ShowOutlay.Index = 7
        Me.item_ShowOutlay.Text = "Показать товары"
        Me.itemHistory.Index = 8
        Me.itemHistory.Text = "История обслуживания"
        Me.itemHistoryMove.Index = 9
        Me.itemHistoryMove.Text = "История перемещений"
        Me.MenuItem2.Index = 10
        Me.MenuItem2.Text = "Данные по устройству"
        Me.MenuItem3.Index = 11
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4})
        Me.MenuItem3.Text = "Документы"
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "Заявка"
        Me.MenuItem5.Index = 12
        Me.MenuItem5.Text = "Удалить устройство"
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'sdaMotion
        '
        Me.sdaMotion.SelectCommand = Me.OleDbSelectCommand7
        Me.sdaMotion.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblMotionOutlay")})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT fldKodMotion, fldKodArrivalOutlay, fldDateMotion, fldKodPlace, fldKodPeople, fldKodD" & _
            "evice, fldKodDepot, fldQMotion, fldOperator, fldSMotion, fldNote FROM tblMotionOutlay"
        Me.OleDbSelectCommand7.Connection = Me.odc
        '
        'ContextMenu2
        '
        Me.ContextMenu2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Item2, Me.item_showprog})
        Me.Item2.Index = 0
        Me.Item2.Text = "Показать товары"
        Me.item_showprog.Index = 1
        Me.item_showprog.Text = "Установленные программы"
        '
        'Ds_DevicePeopleMotion1
        '
        Me.Ds_DevicePeopleMotion1.DataSetName = "ds_DevicePeopleMotion"
        Me.Ds_DevicePeopleMotion1.Locale = New System.Globalization.CultureInfo("ru-RU")
        '
        'sdaHistory
        '
        Me.sdaHistory.SelectCommand = Me.OleDbSelectCommand8
        Me.sdaHistory.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblHistoryService")})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT fldKodHistory, fldD1, fldD2, fldKodService, fldOperator, fldNote, fldHar, " & _
            "fldKodDevice FROM tblHistoryService WHERE (fldKodDevice = ?)"
        Me.OleDbSelectCommand8.Connection = Me.odc
        Me.OleDbSelectCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice")})
        '
        'Ds_HistoryPeople1
        '
        Me.Ds_HistoryPeople1.DataSetName = "ds_HistoryPeople"
        Me.Ds_HistoryPeople1.Locale = New System.Globalization.CultureInfo("ru-RU")
        '
        'sdaHistoryMovePeople
        '
        Me.sdaHistoryMovePeople.DeleteCommand = Me.OleDbDeleteCommand8
        Me.sdaHistoryMovePeople.InsertCommand = Me.OleDbInsertCommand8
        Me.sdaHistoryMovePeople.SelectCommand = Me.OleDbSelectCommand9
        Me.sdaHistoryMovePeople.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblHistoryMove")})
        Me.sdaHistoryMovePeople.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM tblHistoryMove WHERE (fldKodMove = ?) AND (fldDatePlacing = ? OR ? IS NULL AND" & _
            " fldDatePlacing IS NULL) AND (fldFioPlacing = ? OR ? IS NULL AND fldFioPlacing IS NULL) AN" & _
            "D (fldKodDepot = ? OR ? IS NULL AND fldKodDepot IS NULL) AND (fldKodDevice = ? OR ? IS NUL" & _
            "L AND fldKodDevice IS NULL) AND (fldKodDevice1 = ? OR ? IS NULL AND fldKodDevice1 IS NULL)" & _
            " AND (fldKodFirm = ? OR ? IS NULL AND fldKodFirm IS NULL) AND (fldKodPeople = ? OR ? IS NU" & _
            "LL AND fldKodPeople IS NULL) AND (fldKodPlace = ? OR ? IS NULL AND fldKodPlace IS NULL) AN" & _
            "D (fldKodPlacing = ? OR ? IS NULL AND fldKodPlacing IS NULL) AND (fldKodShop = ? OR ? IS N" & _
            "ULL AND fldKodShop IS NULL) AND (fldKodSite = ? OR ? IS NULL AND fldKodSite IS NULL) AND (" & _
            "fldKodState = ? OR ? IS NULL AND fldKodState IS NULL) AND (fldNote = ? OR ? IS NULL AND fl" & _
            "dNote IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL)"
        Me.OleDbDeleteCommand8.Connection = Me.odc
    End Sub

End Class
