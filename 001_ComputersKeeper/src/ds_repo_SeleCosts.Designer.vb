Option Strict Off
Option Explicit On

Public Class ds_repo_SeleCosts
    Inherits Global.System.Data.DataSet
    
    Private tabletblSprFirm As tblSprFirmDataTable
    
    Private table_Table As _TableDataTable
    
    Private tabletblSprDepot As tblSprDepotDataTable
    
    Private tabletblSprShop As tblSprShopDataTable
    
    Private tabletblSite As tblSiteDataTable
    
    Private tabletblSprDop As tblSprDopDataTable
    
    Private tabletblSprType As tblSprTypeDataTable
    
    Private tabletblSprModel As tblSprModelDataTable
    
    Private tabletblDevice As tblDeviceDataTable
    
    Private tabletblSprPeople As tblSprPeopleDataTable
    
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
    
    Public ReadOnly Property tblSprDop() As tblSprDopDataTable
        Get
            Return Me.tabletblSprDop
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
    
    Public ReadOnly Property tblDevice() As tblDeviceDataTable
        Get
            Return Me.tabletblDevice
        End Get
    End Property
    
    Public ReadOnly Property tblSprPeople() As tblSprPeopleDataTable
        Get
            Return Me.tabletblSprPeople
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ds_repo_SeleCosts"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_SeleCosts.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblSprFirm = New tblSprFirmDataTable()
        MyBase.Tables.Add(Me.tabletblSprFirm)
        Me.table_Table = New _TableDataTable()
        MyBase.Tables.Add(Me.table_Table)
        Me.tabletblSprDepot = New tblSprDepotDataTable()
        MyBase.Tables.Add(Me.tabletblSprDepot)
        Me.tabletblSprShop = New tblSprShopDataTable()
        MyBase.Tables.Add(Me.tabletblSprShop)
        Me.tabletblSite = New tblSiteDataTable()
        MyBase.Tables.Add(Me.tabletblSite)
        Me.tabletblSprDop = New tblSprDopDataTable()
        MyBase.Tables.Add(Me.tabletblSprDop)
        Me.tabletblSprType = New tblSprTypeDataTable()
        MyBase.Tables.Add(Me.tabletblSprType)
        Me.tabletblSprModel = New tblSprModelDataTable()
        MyBase.Tables.Add(Me.tabletblSprModel)
        Me.tabletblDevice = New tblDeviceDataTable()
        MyBase.Tables.Add(Me.tabletblDevice)
        Me.tabletblSprPeople = New tblSprPeopleDataTable()
        MyBase.Tables.Add(Me.tabletblSprPeople)
    End Sub
    
    Public Class tblSprFirmDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldNameFirm As Global.System.Data.DataColumn
        
        Private columnfldKodFirm As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprFirm"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldNameFirmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameFirm
            End Get
        End Property
        
        Public ReadOnly Property fldKodFirmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodFirm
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
            Me.columnfldNameFirm = New Global.System.Data.DataColumn("fldNameFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameFirm)
            Me.columnfldKodFirm = New Global.System.Data.DataColumn("fldKodFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodFirm)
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
        
        Public Property fldNameFirm() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprFirm.fldNameFirmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameFirm' in table 'tblSprFirm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprFirm.fldNameFirmColumn) = value
            End Set
        End Property
        
        Public Property fldKodFirm() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprFirm.fldKodFirmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodFirm' in table 'tblSprFirm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprFirm.fldKodFirmColumn) = value
            End Set
        End Property
    End Class
    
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
    
    Public Class tblSprDopDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldNameDop As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprDop"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldNameDopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameDop
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprDopRow
            Get
                Return CType(Me.Rows(index),tblSprDopRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldNameDop = New Global.System.Data.DataColumn("fldNameDop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameDop)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprDopRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprDopRow)
        End Function
    End Class
    
    Public Class tblSprDopRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprDop As tblSprDopDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprDop = CType(Me.Table,tblSprDopDataTable)
        End Sub
        
        Public Property fldNameDop() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprDop.fldNameDopColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameDop' in table 'tblSprDop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprDop.fldNameDopColumn) = value
            End Set
        End Property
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
    
    Public Class tblDeviceDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldCourseU As Global.System.Data.DataColumn
        
        Private columnfldPayDate As Global.System.Data.DataColumn
        
        Private columnfldPrice As Global.System.Data.DataColumn
        
        Private columnfldPriceU As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnKod As Global.System.Data.DataColumn
        
        Private columnfldFio As Global.System.Data.DataColumn
        
        Private columnfldNameDepot As Global.System.Data.DataColumn
        
        Private columnfldNameFirm As Global.System.Data.DataColumn
        
        Private columnfldNameModel As Global.System.Data.DataColumn
        
        Private columnfldNameShop As Global.System.Data.DataColumn
        
        Private columnfldNameSite As Global.System.Data.DataColumn
        
        Private columnfldNameType As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDevice"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldCourseUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldCourseU
            End Get
        End Property
        
        Public ReadOnly Property fldPayDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPayDate
            End Get
        End Property
        
        Public ReadOnly Property fldPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPrice
            End Get
        End Property
        
        Public ReadOnly Property fldPriceUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPriceU
            End Get
        End Property
        
        Public ReadOnly Property KodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKod
            End Get
        End Property
        
        Public ReadOnly Property fldFioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldFio
            End Get
        End Property
        
        Public ReadOnly Property fldNameDepotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameDepot
            End Get
        End Property
        
        Public ReadOnly Property fldNameFirmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameFirm
            End Get
        End Property
        
        Public ReadOnly Property fldNameModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameModel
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblDeviceRow
            Get
                Return CType(Me.Rows(index),tblDeviceRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldCourseU = New Global.System.Data.DataColumn("fldCourseU", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldCourseU)
            Me.columnfldPayDate = New Global.System.Data.DataColumn("fldPayDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPayDate)
            Me.columnfldPrice = New Global.System.Data.DataColumn("fldPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPrice)
            Me.columnfldPriceU = New Global.System.Data.DataColumn("fldPriceU", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPriceU)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnKod = New Global.System.Data.DataColumn("Kod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKod)
            Me.columnfldFio = New Global.System.Data.DataColumn("fldFio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFio)
            Me.columnfldNameDepot = New Global.System.Data.DataColumn("fldNameDepot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameDepot)
            Me.columnfldNameFirm = New Global.System.Data.DataColumn("fldNameFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameFirm)
            Me.columnfldNameModel = New Global.System.Data.DataColumn("fldNameModel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameModel)
            Me.columnfldNameShop = New Global.System.Data.DataColumn("fldNameShop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameShop)
            Me.columnfldNameSite = New Global.System.Data.DataColumn("fldNameSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameSite)
            Me.columnfldNameType = New Global.System.Data.DataColumn("fldNameType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameType)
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
        
        Public Property fldCourseU() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldCourseUColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldCourseU' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldCourseUColumn) = value
            End Set
        End Property
        
        Public Property fldPayDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldPayDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldPayDate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldPayDateColumn) = value
            End Set
        End Property
        
        Public Property fldPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldPrice' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldPriceColumn) = value
            End Set
        End Property
        
        Public Property fldPriceU() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldPriceUColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldPriceU' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldPriceUColumn) = value
            End Set
        End Property
        
        Public Property Kod() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.KodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Kod' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.KodColumn) = value
            End Set
        End Property
        
        Public Property fldFio() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldFioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldFio' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldFioColumn) = value
            End Set
        End Property
        
        Public Property fldNameDepot() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNameDepotColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameDepot' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNameDepotColumn) = value
            End Set
        End Property
        
        Public Property fldNameFirm() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNameFirmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameFirm' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNameFirmColumn) = value
            End Set
        End Property
        
        Public Property fldNameModel() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNameModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameModel' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNameModelColumn) = value
            End Set
        End Property
        
        Public Property fldNameShop() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNameShopColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameShop' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNameShopColumn) = value
            End Set
        End Property
        
        Public Property fldNameSite() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNameSiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameSite' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNameSiteColumn) = value
            End Set
        End Property
        
        Public Property fldNameType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNameTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameType' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNameTypeColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblSprPeopleDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldFio As Global.System.Data.DataColumn
        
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
End Class
