Option Strict Off
Option Explicit On

Partial Public Class ds_repo_deviceInv
    Private tabletblSprSupplier As tblSprSupplierDataTable
    
    Private tabletblDevice As tblDeviceDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property tblSprSupplier() As tblSprSupplierDataTable
        Get
            Return Me.tabletblSprSupplier
        End Get
    End Property
    
    Public ReadOnly Property tblDevice() As tblDeviceDataTable
        Get
            Return Me.tabletblDevice
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ds_repo_deviceInv"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_deviceInv.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblSprSupplier = New tblSprSupplierDataTable()
        MyBase.Tables.Add(Me.tabletblSprSupplier)
        Me.tabletblDevice = New tblDeviceDataTable()
        MyBase.Tables.Add(Me.tabletblDevice)
    End Sub
    
    Public Delegate Sub tblSprSupplierRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprSupplierRowChangeEvent)
    
    Public Delegate Sub tblDeviceRowChangeEventHandler(ByVal sender As Object, ByVal e As tblDeviceRowChangeEvent)
    
    Partial Public Class tblSprSupplierDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldKodPlace As Global.System.Data.DataColumn
        
        Private columnfldSerNom As Global.System.Data.DataColumn
        
        Private columnfldInvNom As Global.System.Data.DataColumn
        
        Private columnfldBillNom As Global.System.Data.DataColumn
        
        Private columnfldBillDate As Global.System.Data.DataColumn
        
        Private columnfldPrice As Global.System.Data.DataColumn
        
        Private columnfldDatePlacing As Global.System.Data.DataColumn
        
        Private columnfldFioPlacing As Global.System.Data.DataColumn
        
        Private columnfldDatePost As Global.System.Data.DataColumn
        
        Private columnfldNameState As Global.System.Data.DataColumn
        
        Private columnfldNameSupplier As Global.System.Data.DataColumn
        
        Private columnfldNameModel As Global.System.Data.DataColumn
        
        Private columnfldNameType As Global.System.Data.DataColumn
        
        Private columnfldKodP As Global.System.Data.DataColumn
        
        Private columnfldNamePlace As Global.System.Data.DataColumn
        
        Private columnfldNetName As Global.System.Data.DataColumn
        
        Private columnfldHar As Global.System.Data.DataColumn
        
        Private columnfldAdr As Global.System.Data.DataColumn
        
        Private columnfldNameFirm As Global.System.Data.DataColumn
        
        Private columnfldNameShop As Global.System.Data.DataColumn
        
        Private columnfldNameSite As Global.System.Data.DataColumn
        
        Private columnfldNameDepot As Global.System.Data.DataColumn
        
        Private columnfldKodFirm As Global.System.Data.DataColumn
        
        Private columnfldKodShop As Global.System.Data.DataColumn
        
        Private columnfldKodSite As Global.System.Data.DataColumn
        
        Private columnfldKodPeople As Global.System.Data.DataColumn
        
        Private columnfldKodDevice As Global.System.Data.DataColumn
        
        Private columnfldKodDepot As Global.System.Data.DataColumn
        
        Private columnfldKodModel As Global.System.Data.DataColumn
        
        Private columnExpr1 As Global.System.Data.DataColumn
        
        Private columnfldKodState As Global.System.Data.DataColumn
        
        Private columnfldKodSupplier As Global.System.Data.DataColumn
        
        Private columnfldKodType As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprSupplier"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldKodPlaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPlace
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
        
        Public ReadOnly Property fldPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPrice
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
        
        Public ReadOnly Property fldDatePostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDatePost
            End Get
        End Property
        
        Public ReadOnly Property fldNameStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameState
            End Get
        End Property
        
        Public ReadOnly Property fldNameSupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameSupplier
            End Get
        End Property
        
        Public ReadOnly Property fldNameModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameModel
            End Get
        End Property
        
        Public ReadOnly Property fldNameTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameType
            End Get
        End Property
        
        Public ReadOnly Property fldKodPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodP
            End Get
        End Property
        
        Public ReadOnly Property fldNamePlaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNamePlace
            End Get
        End Property
        
        Public ReadOnly Property fldNetNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNetName
            End Get
        End Property
        
        Public ReadOnly Property fldHarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldHar
            End Get
        End Property
        
        Public ReadOnly Property fldAdrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldAdr
            End Get
        End Property
        
        Public ReadOnly Property fldNameFirmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameFirm
            End Get
        End Property
        
        Public ReadOnly Property fldNameShopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameShop
            End Get
        End Property
        
        Public ReadOnly Property fldNameSiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameSite
            End Get
        End Property
        
        Public ReadOnly Property fldNameDepotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameDepot
            End Get
        End Property
        
        Public ReadOnly Property fldKodFirmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodFirm
            End Get
        End Property
        
        Public ReadOnly Property fldKodShopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodShop
            End Get
        End Property
        
        Public ReadOnly Property fldKodSiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodSite
            End Get
        End Property
        
        Public ReadOnly Property fldKodPeopleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPeople
            End Get
        End Property
        
        Public ReadOnly Property fldKodDeviceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDevice
            End Get
        End Property
        
        Public ReadOnly Property fldKodDepotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDepot
            End Get
        End Property
        
        Public ReadOnly Property fldKodModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodModel
            End Get
        End Property
        
        Public ReadOnly Property Expr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1
            End Get
        End Property
        
        Public ReadOnly Property fldKodStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodState
            End Get
        End Property
        
        Public ReadOnly Property fldKodSupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodSupplier
            End Get
        End Property
        
        Public ReadOnly Property fldKodTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodType
            End Get
        End Property
        
        Public Event tblSprSupplierRowChanging As tblSprSupplierRowChangeEventHandler
        
        Public Event tblSprSupplierRowChanged As tblSprSupplierRowChangeEventHandler
        
        Public Event tblSprSupplierRowDeleting As tblSprSupplierRowChangeEventHandler
        
        Public Event tblSprSupplierRowDeleted As tblSprSupplierRowChangeEventHandler
    End Class
    
    Partial Public Class tblDeviceRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblDevice As tblDeviceDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDevice = CType(Me.Table,tblDeviceDataTable)
        End Sub
    End Class
    
    Public Class tblSprSupplierRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprSupplierRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tblSprSupplierRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tblSprSupplierRow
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
End Class
