Option Strict Off
Option Explicit On

Public Class ds_seleDeviceAllAll
    Inherits Global.System.Data.DataSet
    
    Private tabletblDevice As tblDeviceDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property tblDevice() As tblDeviceDataTable
        Get
            Return Me.tabletblDevice
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ds_seleDeviceAllAll"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_seleDeviceAllAll.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblDevice = New tblDeviceDataTable()
        MyBase.Tables.Add(Me.tabletblDevice)
    End Sub
    
    Public Class tblDeviceDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldSerNom As Global.System.Data.DataColumn
        
        Private columnfldKodDevice As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDevice"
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
            Me.columnfldSerNom = New Global.System.Data.DataColumn("fldSerNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldSerNom)
            Me.columnfldKodDevice = New Global.System.Data.DataColumn("fldKodDevice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDevice)
        End Sub
    End Class
End Class
