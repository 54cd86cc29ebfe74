Option Strict Off
Option Explicit On

Public Class ds_repo_seleProg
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
        Me.DataSetName = "ds_repo_seleProg"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_seleProg.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblSprPlace = New tblSprPlaceDataTable()
        MyBase.Tables.Add(Me.tabletblSprPlace)
    End Sub
    
    Public Class tblSprPlaceDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprPlace"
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
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
        End Sub
    End Class
End Class
