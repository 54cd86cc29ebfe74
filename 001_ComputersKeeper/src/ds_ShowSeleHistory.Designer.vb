Option Strict Off
Option Explicit On

Public Class ds_ShowSeleHistory
    Inherits Global.System.Data.DataSet
    
    Private tabletblHistoryService As tblHistoryServiceDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property tblHistoryService() As tblHistoryServiceDataTable
        Get
            Return Me.tabletblHistoryService
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ds_ShowSeleHistory"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_ShowSeleHistory.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblHistoryService = New tblHistoryServiceDataTable()
        MyBase.Tables.Add(Me.tabletblHistoryService)
    End Sub
    
    Public Class tblHistoryServiceDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldKodHistory As Global.System.Data.DataColumn
        
        Private columnfldD1 As Global.System.Data.DataColumn
        
        Private columnfldD2 As Global.System.Data.DataColumn
        
        Private columnfldKodService As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldHar As Global.System.Data.DataColumn
        
        Private columnfldKodDevice As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblHistoryService"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldKodHistoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodHistory
            End Get
        End Property
        
        Public ReadOnly Property fldD1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldD1
            End Get
        End Property
        
        Public ReadOnly Property fldD2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldD2
            End Get
        End Property
        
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
        
        Public ReadOnly Property fldNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNote
            End Get
        End Property
        
        Public ReadOnly Property fldHarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldHar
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
            Me.columnfldKodHistory = New Global.System.Data.DataColumn("fldKodHistory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodHistory)
            Me.columnfldD1 = New Global.System.Data.DataColumn("fldD1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldD1)
            Me.columnfldD2 = New Global.System.Data.DataColumn("fldD2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldD2)
            Me.columnfldKodService = New Global.System.Data.DataColumn("fldKodService", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodService)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldHar = New Global.System.Data.DataColumn("fldHar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldHar)
            Me.columnfldKodDevice = New Global.System.Data.DataColumn("fldKodDevice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDevice)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodHistory}, true))
            Me.columnfldKodHistory.AllowDBNull = false
            Me.columnfldKodHistory.Unique = true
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
        
        Public Property fldKodHistory() As String
            Get
                Return CType(Me(Me.tabletblHistoryService.fldKodHistoryColumn),String)
            End Get
            Set
                Me(Me.tabletblHistoryService.fldKodHistoryColumn) = value
            End Set
        End Property
        
        Public Property fldD1() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblHistoryService.fldD1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldD1' in table 'tblHistoryService' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHistoryService.fldD1Column) = value
            End Set
        End Property
        
        Public Property fldD2() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblHistoryService.fldD2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldD2' in table 'tblHistoryService' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHistoryService.fldD2Column) = value
            End Set
        End Property
        
        Public Property fldKodService() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHistoryService.fldKodServiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodService' in table 'tblHistoryService' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHistoryService.fldKodServiceColumn) = value
            End Set
        End Property
        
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
        
        Public Property fldNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHistoryService.fldNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNote' in table 'tblHistoryService' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHistoryService.fldNoteColumn) = value
            End Set
        End Property
        
        Public Property fldHar() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHistoryService.fldHarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldHar' in table 'tblHistoryService' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHistoryService.fldHarColumn) = value
            End Set
        End Property
    End Class
End Class
