Option Strict Off
Option Explicit On

Public Class ds_repo_seleServiceSupp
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
        Me.DataSetName = "ds_repo_seleServiceSupp"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_seleServiceSupp.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblSprService = New tblSprServiceDataTable()
        MyBase.Tables.Add(Me.tabletblSprService)
    End Sub
    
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
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldNameService = New Global.System.Data.DataColumn("fldNameService", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameService)
        End Sub
    End Class
End Class
