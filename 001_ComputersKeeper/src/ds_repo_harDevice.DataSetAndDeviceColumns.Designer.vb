Option Strict Off
Option Explicit On

Partial Public Class ds_repo_harDevice
    Private tabletblDevice As tblDeviceDataTable
    
    Private tabletblHistoryMove As tblHistoryMoveDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property tblDevice() As tblDeviceDataTable
        Get
            Return Me.tabletblDevice
        End Get
    End Property
    
    Public ReadOnly Property tblHistoryMove() As tblHistoryMoveDataTable
        Get
            Return Me.tabletblHistoryMove
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ds_repo_harDevice"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_harDevice.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblDevice = New tblDeviceDataTable()
        MyBase.Tables.Add(Me.tabletblDevice)
        Me.tabletblHistoryMove = New tblHistoryMoveDataTable()
        MyBase.Tables.Add(Me.tabletblHistoryMove)
    End Sub
    
    Public Delegate Sub tblDeviceRowChangeEventHandler(ByVal sender As Object, ByVal e As tblDeviceRowChangeEvent)
    
    Public Delegate Sub tblHistoryMoveRowChangeEventHandler(ByVal sender As Object, ByVal e As tblHistoryMoveRowChangeEvent)
    
    Partial Public Class tblDeviceDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldNameType As Global.System.Data.DataColumn
        
        Private columnfldNameModel As Global.System.Data.DataColumn
        
        Private columnfldNameSupplier As Global.System.Data.DataColumn
        
        Private columnfldNameCorp As Global.System.Data.DataColumn
        
        Private columnfldNameLiquidate As Global.System.Data.DataColumn
        
        Private columnfldNamePlacing As Global.System.Data.DataColumn
        
        Private columnfldIcoType As Global.System.Data.DataColumn
        
        Private columnfldIcoModel As Global.System.Data.DataColumn
        
        Private columnfldKodDevice As Global.System.Data.DataColumn
        
        Private columnfldKodPlace As Global.System.Data.DataColumn
        
        Private columnfldKodPeople As Global.System.Data.DataColumn
        
        Private columnfldKodType As Global.System.Data.DataColumn
        
        Private columnfldKodModel As Global.System.Data.DataColumn
        
        Private columnfldKodSupplier As Global.System.Data.DataColumn
        
        Private columnfldSerNom As Global.System.Data.DataColumn
        
        Private columnfldInvNom As Global.System.Data.DataColumn
        
        Private columnfldWayBillNom As Global.System.Data.DataColumn
        
        Private columnfldWayBillDate As Global.System.Data.DataColumn
        
        Private columnfldBillNom As Global.System.Data.DataColumn
        
        Private columnfldBillDate As Global.System.Data.DataColumn
        
        Private columnfldPayNom As Global.System.Data.DataColumn
        
        Private columnfldPayDate As Global.System.Data.DataColumn
        
        Private columnfldGarNom As Global.System.Data.DataColumn
        
        Private columnfldGarDate As Global.System.Data.DataColumn
        
        Private columnfldGarPeriod As Global.System.Data.DataColumn
        
        Private columnfldGarTo As Global.System.Data.DataColumn
        
        Private columnfldPrice As Global.System.Data.DataColumn
        
        Private columnfldKodState As Global.System.Data.DataColumn
        
        Private columnfldKodDriver As Global.System.Data.DataColumn
        
        Private columnfldMakeDate As Global.System.Data.DataColumn
        
        Private columnfldLiquidate As Global.System.Data.DataColumn
        
        Private columnfldKodLiquidate As Global.System.Data.DataColumn
        
        Private columnfldDatePlacing As Global.System.Data.DataColumn
        
        Private columnfldFioPlacing As Global.System.Data.DataColumn
        
        Private columnfldKodPlacing As Global.System.Data.DataColumn
        
        Private columnfldProf As Global.System.Data.DataColumn
        
        Private columnfldHistoryProf As Global.System.Data.DataColumn
        
        Private columnfldHistoryMove As Global.System.Data.DataColumn
        
        Private columnfldKodDevice1 As Global.System.Data.DataColumn
        
        Private columnfldKodDepot As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldDatePost As Global.System.Data.DataColumn
        
        Private columnfldKompl As Global.System.Data.DataColumn
        
        Private columnfldRas As Global.System.Data.DataColumn
        
        Private columnfldKodDeviceOld As Global.System.Data.DataColumn
        
        Private columnfldKodCorp As Global.System.Data.DataColumn
        
        Private columnExpr1 As Global.System.Data.DataColumn
        
        Private columnExpr2 As Global.System.Data.DataColumn
        
        Private columnExpr3 As Global.System.Data.DataColumn
        
        Private columnExpr4 As Global.System.Data.DataColumn
        
        Private columnExpr5 As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDevice"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldNameTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameType
            End Get
        End Property
        
        Public ReadOnly Property fldNameModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameModel
            End Get
        End Property
        
        Public ReadOnly Property fldNameSupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameSupplier
            End Get
        End Property
        
        Public ReadOnly Property fldNameCorpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameCorp
            End Get
        End Property
        
        Public ReadOnly Property fldNameLiquidateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameLiquidate
            End Get
        End Property
        
        Public ReadOnly Property fldNamePlacingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNamePlacing
            End Get
        End Property
        
        Public ReadOnly Property fldIcoTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldIcoType
            End Get
        End Property
        
        Public ReadOnly Property fldIcoModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldIcoModel
            End Get
        End Property
        
        Public ReadOnly Property fldKodDeviceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDevice
            End Get
        End Property
        
        Public ReadOnly Property fldKodPlaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPlace
            End Get
        End Property
        
        Public ReadOnly Property fldKodPeopleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPeople
            End Get
        End Property
        
        Public ReadOnly Property fldKodTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodType
            End Get
        End Property
        
        Public ReadOnly Property fldKodModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodModel
            End Get
        End Property
        
        Public ReadOnly Property fldKodSupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodSupplier
            End Get
        End Property
        
        Public ReadOnly Property fldSerNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldSerNom
            End Get
        End Property
        
        Public ReadOnly Property fldInvNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldInvNom
            End Get
        End Property
        
        Public ReadOnly Property fldWayBillNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldWayBillNom
            End Get
        End Property
        
        Public ReadOnly Property fldWayBillDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldWayBillDate
            End Get
        End Property
        
        Public ReadOnly Property fldBillNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldBillNom
            End Get
        End Property
        
        Public ReadOnly Property fldBillDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldBillDate
            End Get
        End Property
        
        Public ReadOnly Property fldPayNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPayNom
            End Get
        End Property
        
        Public ReadOnly Property fldPayDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPayDate
            End Get
        End Property
        
        Public ReadOnly Property fldGarNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldGarNom
            End Get
        End Property
        
        Public ReadOnly Property fldGarDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldGarDate
            End Get
        End Property
        
        Public ReadOnly Property fldGarPeriodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldGarPeriod
            End Get
        End Property
        
        Public ReadOnly Property fldGarToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldGarTo
            End Get
        End Property
        
        Public ReadOnly Property fldPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPrice
            End Get
        End Property
        
        Public ReadOnly Property fldKodStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodState
            End Get
        End Property
        
        Public ReadOnly Property fldKodDriverColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDriver
            End Get
        End Property
        
        Public ReadOnly Property fldMakeDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldMakeDate
            End Get
        End Property
        
        Public ReadOnly Property fldLiquidateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldLiquidate
            End Get
        End Property
        
        Public ReadOnly Property fldKodLiquidateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodLiquidate
            End Get
        End Property
        
        Public ReadOnly Property fldDatePlacingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDatePlacing
            End Get
        End Property
        
        Public ReadOnly Property fldFioPlacingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldFioPlacing
            End Get
        End Property
        
        Public ReadOnly Property fldKodPlacingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPlacing
            End Get
        End Property
        
        Public ReadOnly Property fldProfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldProf
            End Get
        End Property
        
        Public ReadOnly Property fldHistoryProfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldHistoryProf
            End Get
        End Property
    End Class
    
    Partial Public Class tblHistoryMoveRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblHistoryMove As tblHistoryMoveDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblHistoryMove = CType(Me.Table,tblHistoryMoveDataTable)
        End Sub
    End Class
    
    Public Class tblDeviceRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblDeviceRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tblDeviceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tblDeviceRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Public Class tblHistoryMoveRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblHistoryMoveRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tblHistoryMoveRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tblHistoryMoveRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
