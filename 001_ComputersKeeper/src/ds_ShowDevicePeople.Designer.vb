Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ds_ShowDevicePeople"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ds_ShowDevicePeople
    Inherits Global.System.Data.DataSet
    
    Private tabletblDevice As tblDeviceDataTable
    
    Private tabletblSite As tblSiteDataTable
    
    Private tabletblSprFirm As tblSprFirmDataTable
    
    Private tabletblSprPeople As tblSprPeopleDataTable
    
    Private tabletblSprShop As tblSprShopDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tblDevice")) Is Nothing) Then
                MyBase.Tables.Add(New tblDeviceDataTable(ds.Tables("tblDevice")))
            End If
            If (Not (ds.Tables("tblSite")) Is Nothing) Then
                MyBase.Tables.Add(New tblSiteDataTable(ds.Tables("tblSite")))
            End If
            If (Not (ds.Tables("tblSprFirm")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprFirmDataTable(ds.Tables("tblSprFirm")))
            End If
            If (Not (ds.Tables("tblSprPeople")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprPeopleDataTable(ds.Tables("tblSprPeople")))
            End If
            If (Not (ds.Tables("tblSprShop")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprShopDataTable(ds.Tables("tblSprShop")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property tblDevice() As tblDeviceDataTable
        Get
            Return Me.tabletblDevice
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property tblSite() As tblSiteDataTable
        Get
            Return Me.tabletblSite
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property tblSprFirm() As tblSprFirmDataTable
        Get
            Return Me.tabletblSprFirm
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property tblSprPeople() As tblSprPeopleDataTable
        Get
            Return Me.tabletblSprPeople
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property tblSprShop() As tblSprShopDataTable
        Get
            Return Me.tabletblSprShop
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ds_ShowDevicePeople = CType(MyBase.Clone,ds_ShowDevicePeople)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblDevice")) Is Nothing) Then
                MyBase.Tables.Add(New tblDeviceDataTable(ds.Tables("tblDevice")))
            End If
            If (Not (ds.Tables("tblSite")) Is Nothing) Then
                MyBase.Tables.Add(New tblSiteDataTable(ds.Tables("tblSite")))
            End If
            If (Not (ds.Tables("tblSprFirm")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprFirmDataTable(ds.Tables("tblSprFirm")))
            End If
            If (Not (ds.Tables("tblSprPeople")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprPeopleDataTable(ds.Tables("tblSprPeople")))
            End If
            If (Not (ds.Tables("tblSprShop")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprShopDataTable(ds.Tables("tblSprShop")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblDevice = CType(MyBase.Tables("tblDevice"),tblDeviceDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDevice) Is Nothing) Then
                Me.tabletblDevice.InitVars
            End If
        End If
        Me.tabletblSite = CType(MyBase.Tables("tblSite"),tblSiteDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSite) Is Nothing) Then
                Me.tabletblSite.InitVars
            End If
        End If
        Me.tabletblSprFirm = CType(MyBase.Tables("tblSprFirm"),tblSprFirmDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprFirm) Is Nothing) Then
                Me.tabletblSprFirm.InitVars
            End If
        End If
        Me.tabletblSprPeople = CType(MyBase.Tables("tblSprPeople"),tblSprPeopleDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprPeople) Is Nothing) Then
                Me.tabletblSprPeople.InitVars
            End If
        End If
        Me.tabletblSprShop = CType(MyBase.Tables("tblSprShop"),tblSprShopDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprShop) Is Nothing) Then
                Me.tabletblSprShop.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_ShowDevicePeople"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_ShowDevicePeople.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblDevice = New tblDeviceDataTable()
        MyBase.Tables.Add(Me.tabletblDevice)
        Me.tabletblSite = New tblSiteDataTable()
        MyBase.Tables.Add(Me.tabletblSite)
        Me.tabletblSprFirm = New tblSprFirmDataTable()
        MyBase.Tables.Add(Me.tabletblSprFirm)
        Me.tabletblSprPeople = New tblSprPeopleDataTable()
        MyBase.Tables.Add(Me.tabletblSprPeople)
        Me.tabletblSprShop = New tblSprShopDataTable()
        MyBase.Tables.Add(Me.tabletblSprShop)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblDevice() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSite() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprFirm() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprPeople() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprShop() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As ds_ShowDevicePeople = New ds_ShowDevicePeople()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblDeviceDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfldKodDevice As Global.System.Data.DataColumn
        
        Private columnfldKodPeople As Global.System.Data.DataColumn
        
        Private columnfldKodPlace As Global.System.Data.DataColumn
        
        Private columnfldKodType As Global.System.Data.DataColumn
        
        Private columnfldKodModel As Global.System.Data.DataColumn
        
        Private columnfldKodSupplier As Global.System.Data.DataColumn
        
        Private columnfldSerNom As Global.System.Data.DataColumn
        
        Private columnfldInvNom As Global.System.Data.DataColumn
        
        Private columnfldWayBillNom As Global.System.Data.DataColumn
        
        Private columnfldWayBillDate As Global.System.Data.DataColumn
        
        Private columnfldBillNom As Global.System.Data.DataColumn
        
        Private columnfldBillDate As Global.System.Data.DataColumn
        
        Private columnfldPayNom As Global.System.Data.DataColumn
        
        Private columnfldPayDate As Global.System.Data.DataColumn
        
        Private columnfldGarNom As Global.System.Data.DataColumn
        
        Private columnfldGarDate As Global.System.Data.DataColumn
        
        Private columnfldGarPeriod As Global.System.Data.DataColumn
        
        Private columnfldGarTo As Global.System.Data.DataColumn
        
        Private columnfldPrice As Global.System.Data.DataColumn
        
        Private columnfldKodState As Global.System.Data.DataColumn
        
        Private columnfldKodDriver As Global.System.Data.DataColumn
        
        Private columnfldMakeDate As Global.System.Data.DataColumn
        
        Private columnfldLiquidate As Global.System.Data.DataColumn
        
        Private columnfldKodLiquidate As Global.System.Data.DataColumn
        
        Private columnfldDatePlacing As Global.System.Data.DataColumn
        
        Private columnfldFioPlacing As Global.System.Data.DataColumn
        
        Private columnfldKodPlacing As Global.System.Data.DataColumn
        
        Private columnfldProf As Global.System.Data.DataColumn
        
        Private columnfldHistoryProf As Global.System.Data.DataColumn
        
        Private columnfldHistoryMove As Global.System.Data.DataColumn
        
        Private columnfldKodDevice1 As Global.System.Data.DataColumn
        
        Private columnfldKodDepot As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldDatePost As Global.System.Data.DataColumn
        
        Private columnfldKompl As Global.System.Data.DataColumn
        
        Private columnfldRas As Global.System.Data.DataColumn
        
        Private columnfldNameModel As Global.System.Data.DataColumn
        
        Private columnfldIcoModel As Global.System.Data.DataColumn
        
        Private columnfldNameType As Global.System.Data.DataColumn
        
        Private columnfldIcoType As Global.System.Data.DataColumn
        
        Private columnExpr1 As Global.System.Data.DataColumn
        
        Private columnExpr2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDevice"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodDeviceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDevice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodPeopleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPeople
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodPlaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPlace
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodModel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodSupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodSupplier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldSerNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldSerNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldInvNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldInvNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldWayBillNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldWayBillNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldWayBillDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldWayBillDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldBillNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldBillNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldBillDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldBillDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldPayNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPayNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldPayDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPayDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldGarNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldGarNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldGarDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldGarDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldGarPeriodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldGarPeriod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldGarToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldGarTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodDriverColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDriver
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldMakeDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldMakeDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldLiquidateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldLiquidate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodLiquidateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodLiquidate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldDatePlacingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDatePlacing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldFioPlacingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldFioPlacing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodPlacingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPlacing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldProfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldProf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldHistoryProfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldHistoryProf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldHistoryMoveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldHistoryMove
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodDevice1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDevice1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodDepotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDepot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldOperatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldOperator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldDatePostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDatePost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKomplColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKompl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldRasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldRas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameModel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldIcoModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldIcoModel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldIcoTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldIcoType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Expr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Expr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblDeviceRow
            Get
                Return CType(Me.Rows(index),tblDeviceRow)
            End Get
        End Property
        
        Public Event tblDeviceRowChanging As tblDeviceRowChangeEventHandler
        
        Public Event tblDeviceRowChanged As tblDeviceRowChangeEventHandler
        
        Public Event tblDeviceRowDeleting As tblDeviceRowChangeEventHandler
        
        Public Event tblDeviceRowDeleted As tblDeviceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblDeviceRow(ByVal row As tblDeviceRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblDeviceRow( _
                    ByVal fldKodDevice As String,  _
                    ByVal fldKodPeople As String,  _
                    ByVal fldKodPlace As String,  _
                    ByVal fldKodType As String,  _
                    ByVal fldKodModel As String,  _
                    ByVal fldKodSupplier As String,  _
                    ByVal fldSerNom As String,  _
                    ByVal fldInvNom As String,  _
                    ByVal fldWayBillNom As String,  _
                    ByVal fldWayBillDate As String,  _
                    ByVal fldBillNom As String,  _
                    ByVal fldBillDate As String,  _
                    ByVal fldPayNom As String,  _
                    ByVal fldPayDate As String,  _
                    ByVal fldGarNom As String,  _
                    ByVal fldGarDate As String,  _
                    ByVal fldGarPeriod As String,  _
                    ByVal fldGarTo As String,  _
                    ByVal fldPrice As Double,  _
                    ByVal fldKodState As String,  _
                    ByVal fldKodDriver As String,  _
                    ByVal fldMakeDate As String,  _
                    ByVal fldLiquidate As String,  _
                    ByVal fldKodLiquidate As String,  _
                    ByVal fldDatePlacing As String,  _
                    ByVal fldFioPlacing As String,  _
                    ByVal fldKodPlacing As String,  _
                    ByVal fldProf As String,  _
                    ByVal fldHistoryProf As Boolean,  _
                    ByVal fldHistoryMove As Boolean,  _
                    ByVal fldKodDevice1 As String,  _
                    ByVal fldKodDepot As String,  _
                    ByVal fldOperator As String,  _
                    ByVal fldNote As String,  _
                    ByVal fldDatePost As Date,  _
                    ByVal fldKompl As Boolean,  _
                    ByVal fldRas As Boolean,  _
                    ByVal fldNameModel As String,  _
                    ByVal fldIcoModel() As Byte,  _
                    ByVal fldNameType As String,  _
                    ByVal fldIcoType() As Byte,  _
                    ByVal Expr1 As String,  _
                    ByVal Expr2 As String) As tblDeviceRow
            Dim rowtblDeviceRow As tblDeviceRow = CType(Me.NewRow,tblDeviceRow)
            Dim columnValuesArray() As Object = New Object() {fldKodDevice, fldKodPeople, fldKodPlace, fldKodType, fldKodModel, fldKodSupplier, fldSerNom, fldInvNom, fldWayBillNom, fldWayBillDate, fldBillNom, fldBillDate, fldPayNom, fldPayDate, fldGarNom, fldGarDate, fldGarPeriod, fldGarTo, fldPrice, fldKodState, fldKodDriver, fldMakeDate, fldLiquidate, fldKodLiquidate, fldDatePlacing, fldFioPlacing, fldKodPlacing, fldProf, fldHistoryProf, fldHistoryMove, fldKodDevice1, fldKodDepot, fldOperator, fldNote, fldDatePost, fldKompl, fldRas, fldNameModel, fldIcoModel, fldNameType, fldIcoType, Expr1, Expr2}
            rowtblDeviceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblDeviceRow)
            Return rowtblDeviceRow
        End Function
    End Class
    
End Class
