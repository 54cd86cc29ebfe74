Option Strict Off
Option Explicit On

Public Class ds_ShowHistory
    Inherits Global.System.Data.DataSet
    
    Private tabletblHistoryService As tblHistoryServiceDataTable
    
    Private tabletblSprService As tblSprServiceDataTable
    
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
    
    Public ReadOnly Property tblSprService() As tblSprServiceDataTable
        Get
            Return Me.tabletblSprService
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ds_ShowHistory"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_ShowHistory.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblHistoryService = New tblHistoryServiceDataTable()
        MyBase.Tables.Add(Me.tabletblHistoryService)
        Me.tabletblSprService = New tblSprServiceDataTable()
        MyBase.Tables.Add(Me.tabletblSprService)
    End Sub
    
    Public Class tblHistoryServiceDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldKodHistory As Global.System.Data.DataColumn
        
        Private columnfldD1 As Global.System.Data.DataColumn
        
        Private columnfldD2 As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldKodService As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldHar As Global.System.Data.DataColumn
        
        Private columnfldKodDevice As Global.System.Data.DataColumn
        
        Private columnfldNameService As Global.System.Data.DataColumn
        
        Private columnExpr1 As Global.System.Data.DataColumn
        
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
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldKodService = New Global.System.Data.DataColumn("fldKodService", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodService)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldHar = New Global.System.Data.DataColumn("fldHar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldHar)
            Me.columnfldKodDevice = New Global.System.Data.DataColumn("fldKodDevice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDevice)
            Me.columnfldNameService = New Global.System.Data.DataColumn("fldNameService", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameService)
            Me.columnExpr1 = New Global.System.Data.DataColumn("Expr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr1)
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
                Try 
                    Return CType(Me(Me.tabletblHistoryService.fldKodHistoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodHistory' in table 'tblHistoryService' is DBNull.", e)
                End Try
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
        
        Public Property fldNameService() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHistoryService.fldNameServiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameService' in table 'tblHistoryService' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHistoryService.fldNameServiceColumn) = value
            End Set
        End Property
    End Class
    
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
            Me.columnfldKodService = New Global.System.Data.DataColumn("fldKodService", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodService)
            Me.columnfldNameService = New Global.System.Data.DataColumn("fldNameService", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameService)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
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
                Try 
                    Return CType(Me(Me.tabletblSprService.fldKodServiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodService' in table 'tblSprService' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprService.fldKodServiceColumn) = value
            End Set
        End Property
        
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
