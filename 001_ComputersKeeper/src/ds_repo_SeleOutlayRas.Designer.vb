Option Strict Off
Option Explicit On

Public Class ds_repo_SeleOutlayRas
    Inherits Global.System.Data.DataSet
    
    Private tabletblTypeOutlay As tblTypeOutlayDataTable
    
    Private tabletblModelOutlay As tblModelOutlayDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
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
        Me.DataSetName = "ds_repo_SeleOutlayRas"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_SeleOutlayRas.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblTypeOutlay = New tblTypeOutlayDataTable()
        MyBase.Tables.Add(Me.tabletblTypeOutlay)
        Me.tabletblModelOutlay = New tblModelOutlayDataTable()
        MyBase.Tables.Add(Me.tabletblModelOutlay)
    End Sub
    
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
