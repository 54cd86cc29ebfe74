Option Strict Off
Option Explicit On

Public Class ds_repo_SeleDeviceUst
    Inherits Global.System.Data.DataSet
    
    Private table_Table As _TableDataTable
    
    Private tabletblSprDepot As tblSprDepotDataTable
    
    Private tabletblSprShop As tblSprShopDataTable
    
    Private tabletblSite As tblSiteDataTable
    
    Private tabletblDevice As tblDeviceDataTable
    
    Private tabletblSprType As tblSprTypeDataTable
    
    Private tabletblSprModel As tblSprModelDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property _Table() As _TableDataTable
        Get
            Return Me.table_Table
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
    
    Public ReadOnly Property tblDevice() As tblDeviceDataTable
        Get
            Return Me.tabletblDevice
        End Get
    End Property
    
    Public ReadOnly Property tblSprType() As tblSprTypeDataTable
        Get
            Return Me.tabletblSprType
        End Get
    End Property
    
    Public ReadOnly Property tblSprModel() As tblSprModelDataTable
        Get
            Return Me.tabletblSprModel
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ds_repo_SeleDeviceUst"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_SeleDeviceUst.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.table_Table = New _TableDataTable()
        MyBase.Tables.Add(Me.table_Table)
        Me.tabletblSprDepot = New tblSprDepotDataTable()
        MyBase.Tables.Add(Me.tabletblSprDepot)
        Me.tabletblSprShop = New tblSprShopDataTable()
        MyBase.Tables.Add(Me.tabletblSprShop)
        Me.tabletblSite = New tblSiteDataTable()
        MyBase.Tables.Add(Me.tabletblSite)
        Me.tabletblDevice = New tblDeviceDataTable()
        MyBase.Tables.Add(Me.tabletblDevice)
        Me.tabletblSprType = New tblSprTypeDataTable()
        MyBase.Tables.Add(Me.tabletblSprType)
        Me.tabletblSprModel = New tblSprModelDataTable()
        MyBase.Tables.Add(Me.tabletblSprModel)
    End Sub
    
    Public Class _TableDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldNameFirm As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Table"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldNameFirmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameFirm
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As _TableRow
            Get
                Return CType(Me.Rows(index),_TableRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldNameFirm = New Global.System.Data.DataColumn("fldNameFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameFirm)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _TableRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_TableRow)
        End Function
    End Class
    
    Public Class _TableRow
        Inherits Global.System.Data.DataRow
        
        Private table_Table As _TableDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table_Table = CType(Me.Table,_TableDataTable)
        End Sub
        
        Public Property fldNameFirm() As String
            Get
                Try 
                    Return CType(Me(Me.table_Table.fldNameFirmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameFirm' in table 'Table' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.table_Table.fldNameFirmColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblSprDepotDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldNameDepot As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprDepot"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldNameDepotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameDepot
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
            Me.columnfldNameDepot = New Global.System.Data.DataColumn("fldNameDepot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameDepot)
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
        
        Public Property fldNameDepot() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprDepot.fldNameDepotColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameDepot' in table 'tblSprDepot' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprDepot.fldNameDepotColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblSprShopDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldNameShop As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprShop"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldNameShopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameShop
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
            Me.columnfldNameShop = New Global.System.Data.DataColumn("fldNameShop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameShop)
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
        
        Public Property fldNameShop() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprShop.fldNameShopColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameShop' in table 'tblSprShop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprShop.fldNameShopColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblSiteDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldNameSite As Global.System.Data.DataColumn
        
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
    
    Public Class tblDeviceDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldFioPlacing As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDevice"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldFioPlacing = New Global.System.Data.DataColumn("fldFioPlacing", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFioPlacing)
        End Sub
    End Class
    
    Public Class tblSprTypeDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldNameType As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprType"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldNameType = New Global.System.Data.DataColumn("fldNameType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameType)
        End Sub
    End Class
    
    Public Class tblSprModelDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldNameModel As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprModel"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            Me.columnfldNameModel = New Global.System.Data.DataColumn("fldNameModel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameModel)
        End Sub
    End Class
End Class
