Option Strict Off
Option Explicit On

Public Class Ds_repo_SeleCostsOutlay
    Inherits Global.System.Data.DataSet
    
    Private tabletblSprFirm As tblSprFirmDataTable
    
    Private tabletblSprDop As tblSprDopDataTable
    
    Private tabletblTypeOutlay As tblTypeOutlayDataTable
    
    Private tabletblModelOutlay As tblModelOutlayDataTable
    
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
    
    Public ReadOnly Property tblSprDop() As tblSprDopDataTable
        Get
            Return Me.tabletblSprDop
        End Get
    End Property
    
    Public ReadOnly Property tblTypeOutlay() As tblTypeOutlayDataTable
        Get
            Return Me.tabletblTypeOutlay
        End Get
    End Property
    
    Public ReadOnly Property tblModelOutlay() As tblModelOutlayDataTable
        Get
            Return Me.tabletblModelOutlay
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "Ds_repo_SeleCostsOutlay"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/Ds_repo_SeleCostsOutlay.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblSprFirm = New tblSprFirmDataTable()
        MyBase.Tables.Add(Me.tabletblSprFirm)
        Me.tabletblSprDop = New tblSprDopDataTable()
        MyBase.Tables.Add(Me.tabletblSprDop)
        Me.tabletblTypeOutlay = New tblTypeOutlayDataTable()
        MyBase.Tables.Add(Me.tabletblTypeOutlay)
        Me.tabletblModelOutlay = New tblModelOutlayDataTable()
        MyBase.Tables.Add(Me.tabletblModelOutlay)
    End Sub
    
    Public Class tblSprFirmDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnfldKodFirm As Global.System.Data.DataColumn
        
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
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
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
    
    Public Class tblTypeOutlayDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldNameTypeOutlay As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblTypeOutlay"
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
            Me.columnfldNameTypeOutlay = New Global.System.Data.DataColumn("fldNameTypeOutlay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameTypeOutlay)
        End Sub
    End Class
    
    Public Class tblModelOutlayDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldNameModelOutlay As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblModelOutlay"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            Me.columnfldNameModelOutlay = New Global.System.Data.DataColumn("fldNameModelOutlay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameModelOutlay)
        End Sub
    End Class
End Class
