Option Strict Off
Option Explicit On

Public Class ds_repo_seleProgPeople
    Inherits Global.System.Data.DataSet
    
    Private tabletblSprPlace As tblSprPlaceDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property tblSprPlace() As tblSprPlaceDataTable
        Get
            Return Me.tabletblSprPlace
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ds_repo_seleProgPeople"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_seleProgPeople.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblSprPlace = New tblSprPlaceDataTable()
        MyBase.Tables.Add(Me.tabletblSprPlace)
    End Sub
    
    Public Class tblSprPlaceDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldFio As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprPlace"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprPlaceRow
            Get
                Return CType(Me.Rows(index),tblSprPlaceRow)
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldFio = New Global.System.Data.DataColumn("fldFio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFio)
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
        
        Public Property fldFio() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPlace.fldFioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldFio' in table 'tblSprPlace' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPlace.fldFioColumn) = value
            End Set
        End Property
    End Class
End Class
