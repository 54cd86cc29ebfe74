Option Strict Off
Option Explicit On

Public Class ds_SprService
    Inherits Global.System.Data.DataSet
    
    Private tabletblSprService As tblSprServiceDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property tblSprService() As tblSprServiceDataTable
        Get
            Return Me.tabletblSprService
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ds_SprService"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_SprService.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblSprService = New tblSprServiceDataTable()
        MyBase.Tables.Add(Me.tabletblSprService)
    End Sub
    
    Public Class tblSprServiceDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldKodService As Global.System.Data.DataColumn
        
        Private columnfldNameService As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprService"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldKodServiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodService
            End Get
        End Property
        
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprServiceRow
            Get
                Return CType(Me.Rows(index),tblSprServiceRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldKodService = New Global.System.Data.DataColumn("fldKodService", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodService)
            Me.columnfldNameService = New Global.System.Data.DataColumn("fldNameService", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameService)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodService}, true))
            Me.columnfldKodService.AllowDBNull = false
            Me.columnfldKodService.Unique = true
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
        
        Public Property fldKodService() As String
            Get
                Return CType(Me(Me.tabletblSprService.fldKodServiceColumn),String)
            End Get
            Set
                Me(Me.tabletblSprService.fldKodServiceColumn) = value
            End Set
        End Property
        
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprService.fldOperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblSprService' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprService.fldOperatorColumn) = value
            End Set
        End Property
    End Class
End Class
