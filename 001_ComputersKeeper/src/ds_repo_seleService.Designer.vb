Option Strict Off
Option Explicit On

Public Class ds_repo_seleService
    Inherits Global.System.Data.DataSet
    
    Private tabletblSprFirm As tblSprFirmDataTable
    
    Private tabletblSprDepot As tblSprDepotDataTable
    
    Private tabletblSprShop As tblSprShopDataTable
    
    Private tabletblSite As tblSiteDataTable
    
    Private tabletblSprPlace As tblSprPlaceDataTable
    
    Private tabletblSprPeople As tblSprPeopleDataTable
    
    Private tabletblSprSupplier As tblSprSupplierDataTable
    
    Private tabletblSprType As tblSprTypeDataTable
    
    Private tabletblDevice As tblDeviceDataTable
    
    Private tabletblHistoryService As tblHistoryServiceDataTable
    
    Private tabletblSprService As tblSprServiceDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property tblSprFirm() As tblSprFirmDataTable
        Get
            Return Me.tabletblSprFirm
        End Get
    End Property
    
    Public ReadOnly Property tblSprDepot() As tblSprDepotDataTable
        Get
            Return Me.tabletblSprDepot
        End Get
    End Property
    
    Public ReadOnly Property tblSprShop() As tblSprShopDataTable
        Get
            Return Me.tabletblSprShop
        End Get
    End Property
    
    Public ReadOnly Property tblSite() As tblSiteDataTable
        Get
            Return Me.tabletblSite
        End Get
    End Property
    
    Public ReadOnly Property tblSprPlace() As tblSprPlaceDataTable
        Get
            Return Me.tabletblSprPlace
        End Get
    End Property
    
    Public ReadOnly Property tblSprPeople() As tblSprPeopleDataTable
        Get
            Return Me.tabletblSprPeople
        End Get
    End Property
    
    Public ReadOnly Property tblSprSupplier() As tblSprSupplierDataTable
        Get
            Return Me.tabletblSprSupplier
        End Get
    End Property
    
    Public ReadOnly Property tblSprType() As tblSprTypeDataTable
        Get
            Return Me.tabletblSprType
        End Get
    End Property
    
    Public ReadOnly Property tblDevice() As tblDeviceDataTable
        Get
            Return Me.tabletblDevice
        End Get
    End Property
    
    Public ReadOnly Property tblHistoryService() As tblHistoryServiceDataTable
        Get
            Return Me.tabletblHistoryService
        End Get
    End Property
    
    Public ReadOnly Property tblSprService() As tblSprServiceDataTable
        Get
            Return Me.tabletblSprService
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ds_repo_seleService"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_seleService.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblSprFirm = New tblSprFirmDataTable()
        MyBase.Tables.Add(Me.tabletblSprFirm)
        Me.tabletblSprDepot = New tblSprDepotDataTable()
        MyBase.Tables.Add(Me.tabletblSprDepot)
        Me.tabletblSprShop = New tblSprShopDataTable()
        MyBase.Tables.Add(Me.tabletblSprShop)
        Me.tabletblSite = New tblSiteDataTable()
        MyBase.Tables.Add(Me.tabletblSite)
        Me.tabletblSprPlace = New tblSprPlaceDataTable()
        MyBase.Tables.Add(Me.tabletblSprPlace)
        Me.tabletblSprPeople = New tblSprPeopleDataTable()
        MyBase.Tables.Add(Me.tabletblSprPeople)
        Me.tabletblSprSupplier = New tblSprSupplierDataTable()
        MyBase.Tables.Add(Me.tabletblSprSupplier)
        Me.tabletblSprType = New tblSprTypeDataTable()
        MyBase.Tables.Add(Me.tabletblSprType)
        Me.tabletblDevice = New tblDeviceDataTable()
        MyBase.Tables.Add(Me.tabletblDevice)
        Me.tabletblHistoryService = New tblHistoryServiceDataTable()
        MyBase.Tables.Add(Me.tabletblHistoryService)
        Me.tabletblSprService = New tblSprServiceDataTable()
        MyBase.Tables.Add(Me.tabletblSprService)
    End Sub
    
    Public Class tblSprFirmDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnk As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprFirm"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprFirmRow
            Get
                Return CType(Me.Rows(index),tblSprFirmRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnk = New Global.System.Data.DataColumn("k", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprFirmRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprFirmRow)
        End Function
    End Class
    
    Public Class tblSprFirmRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprFirm As tblSprFirmDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprFirm = CType(Me.Table,tblSprFirmDataTable)
        End Sub
        
        Public Property fldName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprFirm.fldNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldName' in table 'tblSprFirm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprFirm.fldNameColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblSprDepotDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnk As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprDepot"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprDepotRow
            Get
                Return CType(Me.Rows(index),tblSprDepotRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnk = New Global.System.Data.DataColumn("k", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprDepotRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprDepotRow)
        End Function
    End Class
    
    Public Class tblSprDepotRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprDepot As tblSprDepotDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprDepot = CType(Me.Table,tblSprDepotDataTable)
        End Sub
        
        Public Property fldName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprDepot.fldNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldName' in table 'tblSprDepot' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprDepot.fldNameColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblSprShopDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnk As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprShop"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprShopRow
            Get
                Return CType(Me.Rows(index),tblSprShopRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnk = New Global.System.Data.DataColumn("k", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprShopRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprShopRow)
        End Function
    End Class
    
    Public Class tblSprShopRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprShop As tblSprShopDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprShop = CType(Me.Table,tblSprShopDataTable)
        End Sub
        
        Public Property fldName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprShop.fldNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldName' in table 'tblSprShop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprShop.fldNameColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblSiteDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldNameSite As Global.System.Data.DataColumn
        
        Private columnk As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSite"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldNameSiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameSite
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSiteRow
            Get
                Return CType(Me.Rows(index),tblSiteRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldNameSite = New Global.System.Data.DataColumn("fldNameSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameSite)
            Me.columnk = New Global.System.Data.DataColumn("k", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSiteRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSiteRow)
        End Function
    End Class
    
    Public Class tblSiteRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSite As tblSiteDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSite = CType(Me.Table,tblSiteDataTable)
        End Sub
        
        Public Property fldNameSite() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSite.fldNameSiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameSite' in table 'tblSite' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSite.fldNameSiteColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblSprPlaceDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnk As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprPlace"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprPlaceRow
            Get
                Return CType(Me.Rows(index),tblSprPlaceRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnk = New Global.System.Data.DataColumn("k", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprPlaceRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprPlaceRow)
        End Function
    End Class
    
    Public Class tblSprPlaceRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprPlace As tblSprPlaceDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprPlace = CType(Me.Table,tblSprPlaceDataTable)
        End Sub
        
        Public Property fldName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPlace.fldNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldName' in table 'tblSprPlace' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPlace.fldNameColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblSprPeopleDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldFio As Global.System.Data.DataColumn
        
        Private columnk As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprPeople"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldFioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldFio
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprPeopleRow
            Get
                Return CType(Me.Rows(index),tblSprPeopleRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldFio = New Global.System.Data.DataColumn("fldFio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFio)
            Me.columnk = New Global.System.Data.DataColumn("k", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprPeopleRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprPeopleRow)
        End Function
    End Class
    
    Public Class tblSprPeopleRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprPeople As tblSprPeopleDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprPeople = CType(Me.Table,tblSprPeopleDataTable)
        End Sub
        
        Public Property fldFio() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldFioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldFio' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldFioColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblSprSupplierDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnk As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprSupplier"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprSupplierRow
            Get
                Return CType(Me.Rows(index),tblSprSupplierRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnk = New Global.System.Data.DataColumn("k", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk)
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprSupplierRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprSupplierRow)
        End Function
    End Class
    
    Public Class tblSprSupplierRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprSupplier As tblSprSupplierDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprSupplier = CType(Me.Table,tblSprSupplierDataTable)
        End Sub
        
        Public Property fldName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprSupplier.fldNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldName' in table 'tblSprSupplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprSupplier.fldNameColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblSprTypeDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnk As Global.System.Data.DataColumn
        
        Private columnfldNameType As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprType"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldNameTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameType
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprTypeRow
            Get
                Return CType(Me.Rows(index),tblSprTypeRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnk = New Global.System.Data.DataColumn("k", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk)
            Me.columnfldNameType = New Global.System.Data.DataColumn("fldNameType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameType)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprTypeRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprTypeRow)
        End Function
    End Class
    
    Public Class tblSprTypeRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprType As tblSprTypeDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprType = CType(Me.Table,tblSprTypeDataTable)
        End Sub
        
        Public Property fldNameType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprType.fldNameTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameType' in table 'tblSprType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprType.fldNameTypeColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblDeviceDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnNameType As Global.System.Data.DataColumn
        
        Private columnNameModel As Global.System.Data.DataColumn
        
        Private columnInvNom As Global.System.Data.DataColumn
        
        Private columnSerNom As Global.System.Data.DataColumn
        
        Private columnfldKodDevice As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDevice"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property NameTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameType
            End Get
        End Property
        
        Public ReadOnly Property NameModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameModel
            End Get
        End Property
        
        Public ReadOnly Property InvNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvNom
            End Get
        End Property
        
        Public ReadOnly Property SerNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerNom
            End Get
        End Property
        
        Public ReadOnly Property fldKodDeviceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDevice
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblDeviceRow
            Get
                Return CType(Me.Rows(index),tblDeviceRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnNameType = New Global.System.Data.DataColumn("NameType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameType)
            Me.columnNameModel = New Global.System.Data.DataColumn("NameModel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameModel)
            Me.columnInvNom = New Global.System.Data.DataColumn("InvNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvNom)
            Me.columnSerNom = New Global.System.Data.DataColumn("SerNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerNom)
            Me.columnfldKodDevice = New Global.System.Data.DataColumn("fldKodDevice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDevice)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDeviceRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDeviceRow)
        End Function
    End Class
    
    Public Class tblDeviceRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblDevice As tblDeviceDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDevice = CType(Me.Table,tblDeviceDataTable)
        End Sub
        
        Public Property NameType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.NameTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameType' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.NameTypeColumn) = value
            End Set
        End Property
        
        Public Property NameModel() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.NameModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameModel' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.NameModelColumn) = value
            End Set
        End Property
        
        Public Property InvNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.InvNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvNom' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.InvNomColumn) = value
            End Set
        End Property
        
        Public Property SerNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.SerNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerNom' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.SerNomColumn) = value
            End Set
        End Property
        
        Public Property fldKodDevice() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodDeviceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodDevice' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodDeviceColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblHistoryServiceDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnk As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblHistoryService"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldOperatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldOperator
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblHistoryServiceRow
            Get
                Return CType(Me.Rows(index),tblHistoryServiceRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnk = New Global.System.Data.DataColumn("k", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnk)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblHistoryServiceRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblHistoryServiceRow)
        End Function
    End Class
    
    Public Class tblHistoryServiceRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblHistoryService As tblHistoryServiceDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblHistoryService = CType(Me.Table,tblHistoryServiceDataTable)
        End Sub
        
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHistoryService.fldOperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblHistoryService' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHistoryService.fldOperatorColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblSprServiceDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldNameService As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprService"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldNameServiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameService
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprServiceRow
            Get
                Return CType(Me.Rows(index),tblSprServiceRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldNameService = New Global.System.Data.DataColumn("fldNameService", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameService)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprServiceRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprServiceRow)
        End Function
    End Class
    
    Public Class tblSprServiceRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprService As tblSprServiceDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprService = CType(Me.Table,tblSprServiceDataTable)
        End Sub
        
        Public Property fldNameService() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprService.fldNameServiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameService' in table 'tblSprService' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprService.fldNameServiceColumn) = value
            End Set
        End Property
    End Class
End Class
