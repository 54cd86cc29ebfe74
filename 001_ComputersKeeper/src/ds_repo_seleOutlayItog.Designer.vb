Option Strict Off
Option Explicit On

Public Class ds_repo_seleOutlayItog
    Inherits Global.System.Data.DataSet
    
    Private tabletblModelOutlay As tblModelOutlayDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property tblModelOutlay() As tblModelOutlayDataTable
        Get
            Return Me.tabletblModelOutlay
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ds_repo_seleOutlayItog"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_seleOutlayItog.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblModelOutlay = New tblModelOutlayDataTable()
        MyBase.Tables.Add(Me.tabletblModelOutlay)
    End Sub
    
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
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldNameModelOutlay = New Global.System.Data.DataColumn("fldNameModelOutlay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameModelOutlay)
        End Sub
    End Class
End Class
