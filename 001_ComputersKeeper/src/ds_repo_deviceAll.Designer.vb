Option Strict Off
Option Explicit On

Public Class ds_repo_deviceAll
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
        Me.DataSetName = "ds_repo_deviceAll"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_deviceAll.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblDevice = New tblDeviceDataTable()
        MyBase.Tables.Add(Me.tabletblDevice)
    End Sub
    
    Public Class tblDeviceDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldNameModel As Global.System.Data.DataColumn
        
        Private columnfldNameType As Global.System.Data.DataColumn
        
        Private columnkol As Global.System.Data.DataColumn
        
        Private columnfldBillNom As Global.System.Data.DataColumn
        
        Private columnfldBillDate As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnfldPrice As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDevice"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            Me.columnfldNameModel = New Global.System.Data.DataColumn("fldNameModel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameModel)
            Me.columnfldNameType = New Global.System.Data.DataColumn("fldNameType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameType)
            Me.columnkol = New Global.System.Data.DataColumn("kol", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkol)
            Me.columnfldBillNom = New Global.System.Data.DataColumn("fldBillNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBillNom)
            Me.columnfldBillDate = New Global.System.Data.DataColumn("fldBillDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBillDate)
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnfldPrice = New Global.System.Data.DataColumn("fldPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPrice)
        End Sub
    End Class
End Class
