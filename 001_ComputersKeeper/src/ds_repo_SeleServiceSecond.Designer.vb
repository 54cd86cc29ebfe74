Option Strict Off
Option Explicit On

Public Class ds_repo_SeleServiceSecond
    Inherits Global.System.Data.DataSet
    
    Private tabletblSprFirm As tblSprFirmDataTable
    
    Private tabletblSprDepot As tblSprDepotDataTable
    
    Private tabletblSprShop As tblSprShopDataTable
    
    Private tabletblSite As tblSiteDataTable
    
    Private tabletblSprPlace As tblSprPlaceDataTable
    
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
    
    Private Sub InitClass()
        Me.DataSetName = "ds_repo_SeleServiceSecond"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_SeleServiceSecond.xsd"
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
    End Sub
    
    Public Class tblSprFirmDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldKodFirm As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnfldAdr As Global.System.Data.DataColumn
        
        Private columnfldPhone As Global.System.Data.DataColumn
        
        Private columnfldEmail As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldIconFirm As Global.System.Data.DataColumn
        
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
            Me.columnfldKodFirm = New Global.System.Data.DataColumn("fldKodFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodFirm)
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnfldAdr = New Global.System.Data.DataColumn("fldAdr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldAdr)
            Me.columnfldPhone = New Global.System.Data.DataColumn("fldPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPhone)
            Me.columnfldEmail = New Global.System.Data.DataColumn("fldEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldEmail)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldIconFirm = New Global.System.Data.DataColumn("fldIconFirm", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldIconFirm)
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
        
        Private columnfldKodDepot As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnfldAdr As Global.System.Data.DataColumn
        
        Private columnfldFio As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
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
            Me.columnfldKodDepot = New Global.System.Data.DataColumn("fldKodDepot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDepot)
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnfldAdr = New Global.System.Data.DataColumn("fldAdr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldAdr)
            Me.columnfldFio = New Global.System.Data.DataColumn("fldFio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFio)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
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
        
        Private columnfldAdr As Global.System.Data.DataColumn
        
        Private columnfldEmail As Global.System.Data.DataColumn
        
        Private columnfldIcoShop As Global.System.Data.DataColumn
        
        Private columnfldKodFirm As Global.System.Data.DataColumn
        
        Private columnfldKodShop As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldPhone As Global.System.Data.DataColumn
        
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
            Me.columnfldAdr = New Global.System.Data.DataColumn("fldAdr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldAdr)
            Me.columnfldEmail = New Global.System.Data.DataColumn("fldEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldEmail)
            Me.columnfldIcoShop = New Global.System.Data.DataColumn("fldIcoShop", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldIcoShop)
            Me.columnfldKodFirm = New Global.System.Data.DataColumn("fldKodFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodFirm)
            Me.columnfldKodShop = New Global.System.Data.DataColumn("fldKodShop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodShop)
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldPhone = New Global.System.Data.DataColumn("fldPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPhone)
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
        
        Private columnfldKodSite As Global.System.Data.DataColumn
        
        Private columnfldNameSite As Global.System.Data.DataColumn
        
        Private columnfldAdr As Global.System.Data.DataColumn
        
        Private columnfldPhone As Global.System.Data.DataColumn
        
        Private columnfldEmail As Global.System.Data.DataColumn
        
        Private columnfldKodBoss As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldIconSite As Global.System.Data.DataColumn
        
        Private columnfldKodFirm As Global.System.Data.DataColumn
        
        Private columnfldKodShop As Global.System.Data.DataColumn
        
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
            Me.columnfldKodSite = New Global.System.Data.DataColumn("fldKodSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodSite)
            Me.columnfldNameSite = New Global.System.Data.DataColumn("fldNameSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameSite)
            Me.columnfldAdr = New Global.System.Data.DataColumn("fldAdr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldAdr)
            Me.columnfldPhone = New Global.System.Data.DataColumn("fldPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPhone)
            Me.columnfldEmail = New Global.System.Data.DataColumn("fldEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldEmail)
            Me.columnfldKodBoss = New Global.System.Data.DataColumn("fldKodBoss", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodBoss)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldIconSite = New Global.System.Data.DataColumn("fldIconSite", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldIconSite)
            Me.columnfldKodFirm = New Global.System.Data.DataColumn("fldKodFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodFirm)
            Me.columnfldKodShop = New Global.System.Data.DataColumn("fldKodShop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodShop)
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
        
        Private columnfldKodPlace As Global.System.Data.DataColumn
        
        Private columnfldKodFirm As Global.System.Data.DataColumn
        
        Private columnfldKodShop As Global.System.Data.DataColumn
        
        Private columnfldKodSite As Global.System.Data.DataColumn
        
        Private columnfldKodPeople As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnfldNetName As Global.System.Data.DataColumn
        
        Private columnfldKodDomain As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldIconPlace As Global.System.Data.DataColumn
        
        Private columnfldHar As Global.System.Data.DataColumn
        
        Private columnfldAdr As Global.System.Data.DataColumn
        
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
            Me.columnfldKodPlace = New Global.System.Data.DataColumn("fldKodPlace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPlace)
            Me.columnfldKodFirm = New Global.System.Data.DataColumn("fldKodFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodFirm)
            Me.columnfldKodShop = New Global.System.Data.DataColumn("fldKodShop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodShop)
            Me.columnfldKodSite = New Global.System.Data.DataColumn("fldKodSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodSite)
            Me.columnfldKodPeople = New Global.System.Data.DataColumn("fldKodPeople", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPeople)
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnfldNetName = New Global.System.Data.DataColumn("fldNetName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNetName)
            Me.columnfldKodDomain = New Global.System.Data.DataColumn("fldKodDomain", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDomain)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldIconPlace = New Global.System.Data.DataColumn("fldIconPlace", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldIconPlace)
            Me.columnfldHar = New Global.System.Data.DataColumn("fldHar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldHar)
            Me.columnfldAdr = New Global.System.Data.DataColumn("fldAdr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldAdr)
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
        
        Private columnfldKodFirm As Global.System.Data.DataColumn
        
        Private columnfldKodShop As Global.System.Data.DataColumn
        
        Private columnfldKodSite As Global.System.Data.DataColumn
        
        Private columnfldKodPeople As Global.System.Data.DataColumn
        
        Private columnfldFio As Global.System.Data.DataColumn
        
        Private columnfldTn As Global.System.Data.DataColumn
        
        Private columnfldAdr As Global.System.Data.DataColumn
        
        Private columnfldNetName As Global.System.Data.DataColumn
        
        Private columnfldPhone As Global.System.Data.DataColumn
        
        Private columnfldKodDomain As Global.System.Data.DataColumn
        
        Private columnfldIco As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldDol As Global.System.Data.DataColumn
        
        Private columnfldKodPlace As Global.System.Data.DataColumn
        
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
            Me.columnfldKodFirm = New Global.System.Data.DataColumn("fldKodFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodFirm)
            Me.columnfldKodShop = New Global.System.Data.DataColumn("fldKodShop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodShop)
            Me.columnfldKodSite = New Global.System.Data.DataColumn("fldKodSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodSite)
            Me.columnfldKodPeople = New Global.System.Data.DataColumn("fldKodPeople", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPeople)
            Me.columnfldFio = New Global.System.Data.DataColumn("fldFio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFio)
            Me.columnfldTn = New Global.System.Data.DataColumn("fldTn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldTn)
            Me.columnfldAdr = New Global.System.Data.DataColumn("fldAdr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldAdr)
            Me.columnfldNetName = New Global.System.Data.DataColumn("fldNetName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNetName)
            Me.columnfldPhone = New Global.System.Data.DataColumn("fldPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPhone)
            Me.columnfldKodDomain = New Global.System.Data.DataColumn("fldKodDomain", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDomain)
            Me.columnfldIco = New Global.System.Data.DataColumn("fldIco", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldIco)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldDol = New Global.System.Data.DataColumn("fldDol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDol)
            Me.columnfldKodPlace = New Global.System.Data.DataColumn("fldKodPlace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPlace)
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
