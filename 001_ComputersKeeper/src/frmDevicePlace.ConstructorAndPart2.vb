Imports System.Data.OleDb

Partial Public Class frmDevicePlace
    Inherits parent

    ''' <summary>
    ''' components is disposed only in Dispose, and only when disposing is True and the container
    ''' exists.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Private iml1 As ImageList
    Private iml2 As ImageList
    ''' <summary>
    ''' mySelectedNode is a TreeNode field separate from the t_drop capture.
    ''' </summary>
    Private mySelectedNode As TreeNode
    ''' <summary>
    ''' t_drop holds a captured tree node between a capture command and the move that uses it.
    ''' </summary>
    Private t_drop As TreeNode
    ''' <summary>
    ''' The default prefixes are Russian. They are placed before serial and inventory numbers in
    ''' device labels.
    ''' </summary>
    Private s_snn As String = " сн № "
    Private s_inn As String = " ин № "
    ''' <summary>
    ''' s3 is the prompt that asks whether to save the movement history. It is initialised here,
    ''' while the other messages are set in the constructor.
    ''' </summary>
    Private s3 As String = "Вы хотите сохранить историю перемещения?"

    ''' <summary>
    ''' odc is the one connection that every OleDbCommand in this form is bound to, so setting its
    ''' ConnectionString once covers every adapter.
    ''' </summary>
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents sdaSprFirm As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaSprShop As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaSprSite As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' sdaDevice runs OleDbSelectCommand5, which loads every device at a workplace given by its
    ''' single fldKodPlace parameter, joined to the type and model names and the type icon.
    ''' </summary>
    Friend WithEvents sdaDevice As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' sdaHistoryMove works together with Ds_HistoryMovePlace1, the dataset declared alongside it.
    ''' </summary>
    Friend WithEvents sdaHistoryMove As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand11 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Ds_SelectDevicePlace1 is the dataset that sdaDevice's workplace-filtered device rows go
    ''' into, kept apart from the single-row dataset used for updates.
    ''' </summary>
    Friend WithEvents Ds_SelectDevicePlace1 As Computers_Keeper.ds_SelectDevicePlace
    Friend WithEvents Ds_HistoryMovePlace1 As Computers_Keeper.ds_HistoryMovePlace
    ''' <summary>
    ''' ContextMenu1 holds thirteen top-level items in index order, with Request nested under
    ''' Documents. This field order does not decide the menu order.
    ''' </summary>
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents item_move As System.Windows.Forms.MenuItem
    Friend WithEvents item_remove As System.Windows.Forms.MenuItem
    Friend WithEvents item_Place As System.Windows.Forms.MenuItem
    Friend WithEvents item_People As System.Windows.Forms.MenuItem
    Friend WithEvents item_Depot As System.Windows.Forms.MenuItem
    Friend WithEvents item_Details As System.Windows.Forms.MenuItem
    Friend WithEvents Item_showOutlay As System.Windows.Forms.MenuItem
    Friend WithEvents item_history As System.Windows.Forms.MenuItem
    Friend WithEvents itemHistoryMove As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents pct2 As System.Windows.Forms.PictureBox
    Friend WithEvents pct3 As System.Windows.Forms.PictureBox
    Friend WithEvents pct4 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The message strings are assigned before InitializeComponent and init_comp, so they are in
    ''' place before init_comp runs. Here s4 to s11 hold different messages than the same names in
    ''' frmDevicePeople, so the numbers are not interchangeable between the two forms.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        s1 = "Устройство в составе контейнера," & Chr(13) & "и не может быть перемещено."
        s2 = "Внимание ..."
        s4 = "Товары не найдены."
        s5 = "Программы не найдены." & Chr(13) & "Будете заводить новые?"
        s6 = "История сервисного обслуживания не заведена." & Chr(13) & "Будете заводить новую?"
        s7 = "История перемещений не заведена."
        s8 = "Запись не найдена."
        s9 = "Есть комплектующие, удалите сначала их."
        s10 = "У устройства есть товары, удалите сначала их." & Chr(13) & "Устройство не может быть удалено."
        s11 = "Устройство будет удалено. Вы уверены? "
        InitializeComponent()
        ' init_comp runs after InitializeComponent because it uses the controls and adapters that
        ' InitializeComponent creates.
        init_comp()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class is always disposed, even when there is no components container.
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Ds_DevicePlace1
        '
        Me.Ds_DevicePlace1.DataSetName = "ds_DevicePlace"
        Me.Ds_DevicePlace1.Locale = New System.Globalization.CultureInfo("ru-RU")
        '
        'sdaDevice
        '
        Me.sdaDevice.SelectCommand = Me.OleDbSelectCommand5
        Me.sdaDevice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT tblDevice.*, tblSprType.fldNameType, tblSprType.fldIcoType, tblSprModel.fldNameMode" & _
            "l FROM (tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) " & _
            "INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblDevic" & _
            "e.fldKodPlace = ?)"
        Me.OleDbSelectCommand5.Connection = Me.odc
        Me.OleDbSelectCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace")})
        '
        'Ds_SelectDevicePlace1
        '
        Me.Ds_SelectDevicePlace1.DataSetName = "ds_SelectDevicePlace"
        Me.Ds_SelectDevicePlace1.Locale = New System.Globalization.CultureInfo("ru-RU")
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.item_move, Me.item_remove, Me.item_Place, Me.item_People, Me.item_Depot, Me.item_Details, Me.Item_showOutlay, Me.item_history, Me.itemHistoryMove, Me.MenuItem2, Me.MenuItem3, Me.MenuItem5})
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Захватить объект"
        Me.item_move.Index = 1
        Me.item_move.Text = "Переместить в контейнер"
        Me.item_remove.Index = 2
        Me.item_remove.Text = "Убрать из контейнера"
        Me.item_Place.Index = 3
        Me.item_Place.Text = "Прикрепить к рабочему месту"
        Me.item_People.Index = 4
        Me.item_People.Text = "Прикрепить к сотруднику"
        Me.item_Depot.Index = 5
        Me.item_Depot.Text = "Сдать на склад"
        Me.item_Details.Index = 6
        Me.item_Details.Text = "Подробно"
        Me.Item_showOutlay.Index = 7
        Me.Item_showOutlay.Text = "Показать товары"
        Me.item_history.Index = 8
        Me.item_history.Text = "История обслуживания"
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
        '
        'sdaSelectDevice
        '
        Me.sdaSelectDevice.DeleteCommand = Me.OleDbDeleteCommand5
        Me.sdaSelectDevice.SelectCommand = Me.OleDbSelectCommand6
        Me.sdaSelectDevice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice")})
        Me.sdaSelectDevice.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM tblDevice WHERE (fldKodDevice = ?)"
        Me.OleDbDeleteCommand5.Connection = Me.odc
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing)})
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
            " ?, fldKompl = ? WHERE (fldKodDevice = ?) AND (fldBillDate = ? OR ? IS NULL AND fldBillDat" & _
            "e IS NULL) AND (fldBillNom = ? OR ? IS NULL AND fldBillNom IS NULL) AND (fldDatePlacing = " & _
            "? OR ? IS NULL AND fldDatePlacing IS NULL) AND (fldDatePost = ? OR ? IS NULL AND fldDatePo" & _
            "st IS NULL) AND (fldFioPlacing = ? OR ? IS NULL AND fldFioPlacing IS NULL) AND (fldGarDate" & _
            " = ? OR ? IS NULL AND fldGarDate IS NULL) AND (fldGarNom = ? OR ? IS NULL AND fldGarNom IS" & _
            " NULL) AND (fldGarPeriod = ? OR ? IS NULL AND fldGarPeriod IS NULL) AND (fldGarTo = ? OR ?" & _
            " IS NULL AND fldGarTo IS NULL) AND (fldHistoryMove = ?) AND (fldHistoryProf = ?) AND (fldI" & _
            "nvNom = ? OR ? IS NULL AND fldInvNom IS NULL) AND (fldKodDepot = ? OR ? IS NULL AND fldKod" & _
            "Depot IS NULL) AND (fldKodDevice1 = ? OR ? IS NULL AND fldKodDevice1 IS NULL) AND (fldKodD" & _
            "river = ? OR ? IS NULL AND fldKodDriver IS NULL) AND (fldKodLiquidate = ? OR ? IS NULL AND" & _
            " fldKodLiquidate IS NULL) AND (fldKodModel = ? OR ? IS NULL AND fldKodModel IS NULL) AND (" & _
            "fldKodPeople = ? OR ? IS NULL AND fldKodPeople IS NULL) AND (fldKodPlace = ? OR ? IS NULL " & _
            "AND fldKodPlace IS NULL) AND (fldKodPlacing = ? OR ? IS NULL AND fldKodPlacing IS NULL) AN" & _
            "D (fldKodState = ? OR ? IS NULL AND fldKodState IS NULL) AND (fldKodSupplier = ? OR ? IS N" & _
            "ULL AND fldKodSupplier IS NULL) AND (fldKodType = ? OR ? IS NULL AND fldKodType IS NULL) A" & _
            "ND (fldKompl = ?) AND (fldLiquidate = ? OR ? IS NULL AND fldLiquidate IS NULL) AND (fldMak" & _
            "eDate = ? OR ? IS NULL AND fldMakeDate IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote " & _
            "IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL) AND (fldPayDate = ? OR" & _
            " ? IS NULL AND fldPayDate IS NULL) AND (fldPayNom = ? OR ? IS NULL AND fldPayNom IS NULL) " & _
            "AND (fldPrice = ? OR ? IS NULL AND fldPrice IS NULL) AND (fldProf = ? OR ? IS NULL AND fld" & _
            "Prof IS NULL) AND (fldRas = ?) AND (fldSerNom = ? OR ? IS NULL AND fldSerNom IS NULL) AND " & _
            "(fldWayBillDate = ? OR ? IS NULL AND fldWayBillDate IS NULL) AND (fldWayBillNom = ? OR ? I" & _
            "S NULL AND fldWayBillNom IS NULL)"
        Me.OleDbUpdateCommand5.Connection = Me.odc
    End Sub

End Class
