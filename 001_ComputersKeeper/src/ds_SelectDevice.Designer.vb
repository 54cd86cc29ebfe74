<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 System.Serializable(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.ComponentModel.ToolboxItem(true),  _
 System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 System.Xml.Serialization.XmlRootAttribute("ds_SelectDevice"),  _
 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class ds_SelectDevice
    Inherits System.Data.DataSet
    
    Private tabletblDevice As tblDeviceDataTable
    
    Private tabletblSprCorp As tblSprCorpDataTable
    
    Private tabletblSprModel As tblSprModelDataTable
    
    Private tabletblSprType As tblSprTypeDataTable
    
    Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As System.Data.DataSet = New System.Data.DataSet
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tblDevice")) Is Nothing) Then
                MyBase.Tables.Add(New tblDeviceDataTable(ds.Tables("tblDevice")))
            End If
            If (Not (ds.Tables("tblSprCorp")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprCorpDataTable(ds.Tables("tblSprCorp")))
            End If
            If (Not (ds.Tables("tblSprModel")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprModelDataTable(ds.Tables("tblSprModel")))
            End If
            If (Not (ds.Tables("tblSprType")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprTypeDataTable(ds.Tables("tblSprType")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblDevice() As tblDeviceDataTable
        Get
            Return Me.tabletblDevice
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSprCorp() As tblSprCorpDataTable
        Get
            Return Me.tabletblSprCorp
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSprModel() As tblSprModelDataTable
        Get
            Return Me.tabletblSprModel
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSprType() As tblSprTypeDataTable
        Get
            Return Me.tabletblSprType
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.BrowsableAttribute(true),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As System.Data.DataSet
        Dim cln As ds_SelectDevice = CType(MyBase.Clone,ds_SelectDevice)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As System.Data.DataSet = New System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblDevice")) Is Nothing) Then
                MyBase.Tables.Add(New tblDeviceDataTable(ds.Tables("tblDevice")))
            End If
            If (Not (ds.Tables("tblSprCorp")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprCorpDataTable(ds.Tables("tblSprCorp")))
            End If
            If (Not (ds.Tables("tblSprModel")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprModelDataTable(ds.Tables("tblSprModel")))
            End If
            If (Not (ds.Tables("tblSprType")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprTypeDataTable(ds.Tables("tblSprType")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream
        Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblDevice = CType(MyBase.Tables("tblDevice"),tblDeviceDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDevice) Is Nothing) Then
                Me.tabletblDevice.InitVars
            End If
        End If
        Me.tabletblSprCorp = CType(MyBase.Tables("tblSprCorp"),tblSprCorpDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprCorp) Is Nothing) Then
                Me.tabletblSprCorp.InitVars
            End If
        End If
        Me.tabletblSprModel = CType(MyBase.Tables("tblSprModel"),tblSprModelDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprModel) Is Nothing) Then
                Me.tabletblSprModel.InitVars
            End If
        End If
        Me.tabletblSprType = CType(MyBase.Tables("tblSprType"),tblSprTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprType) Is Nothing) Then
                Me.tabletblSprType.InitVars
            End If
        End If
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_SelectDevice"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_SelectDevice.xsd"
        Me.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblDevice = New tblDeviceDataTable
        MyBase.Tables.Add(Me.tabletblDevice)
        Me.tabletblSprCorp = New tblSprCorpDataTable
        MyBase.Tables.Add(Me.tabletblSprCorp)
        Me.tabletblSprModel = New tblSprModelDataTable
        MyBase.Tables.Add(Me.tabletblSprModel)
        Me.tabletblSprType = New tblSprTypeDataTable
        MyBase.Tables.Add(Me.tabletblSprType)
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblDevice() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprCorp() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprModel() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprType() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
        Dim ds As ds_SelectDevice = New ds_SelectDevice
        Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub tblDeviceRowChangeEventHandler(ByVal sender As Object, ByVal e As tblDeviceRowChangeEvent)
    
    Public Delegate Sub tblSprCorpRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprCorpRowChangeEvent)
    
    Public Delegate Sub tblSprModelRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprModelRowChangeEvent)
    
    Public Delegate Sub tblSprTypeRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprTypeRowChangeEvent)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblDeviceDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable
        
        Private columnfldKodDevice As System.Data.DataColumn
        
        Private columnfldKodPlace As System.Data.DataColumn
        
        Private columnfldKodPeople As System.Data.DataColumn
        
        Private columnfldKodType As System.Data.DataColumn
        
        Private columnfldKodModel As System.Data.DataColumn
        
        Private columnfldSerNom As System.Data.DataColumn
        
        Private columnfldKodSupplier As System.Data.DataColumn
        
        Private columnfldInvNom As System.Data.DataColumn
        
        Private columnfldWayBillNom As System.Data.DataColumn
        
        Private columnfldWayBillDate As System.Data.DataColumn
        
        Private columnfldBillNom As System.Data.DataColumn
        
        Private columnfldBillDate As System.Data.DataColumn
        
        Private columnfldPayNom As System.Data.DataColumn
        
        Private columnfldPayDate As System.Data.DataColumn
        
        Private columnfldGarNom As System.Data.DataColumn
        
        Private columnfldGarDate As System.Data.DataColumn
        
        Private columnfldGarPeriod As System.Data.DataColumn
        
        Private columnfldGarTo As System.Data.DataColumn
        
        Private columnfldPrice As System.Data.DataColumn
        
        Private columnfldKodState As System.Data.DataColumn
        
        Private columnfldKodDriver As System.Data.DataColumn
        
        Private columnfldMakeDate As System.Data.DataColumn
        
        Private columnfldLiquidate As System.Data.DataColumn
        
        Private columnfldKodLiquidate As System.Data.DataColumn
        
        Private columnfldDatePlacing As System.Data.DataColumn
        
        Private columnfldFioPlacing As System.Data.DataColumn
        
        Private columnfldKodPlacing As System.Data.DataColumn
        
        Private columnfldProf As System.Data.DataColumn
        
        Private columnfldHistoryProf As System.Data.DataColumn
        
        Private columnfldHistoryMove As System.Data.DataColumn
        
        Private columnfldKodDevice1 As System.Data.DataColumn
        
        Private columnfldKodDepot As System.Data.DataColumn
        
        Private columnfldOperator As System.Data.DataColumn
        
        Private columnfldNote As System.Data.DataColumn
        
        Private columnfldDatePost As System.Data.DataColumn
        
        Private columnfldKompl As System.Data.DataColumn
        
        Private columnfldRas As System.Data.DataColumn
        
        Private columnfldKodDeviceOld As System.Data.DataColumn
        
        Private columnfldCourseU As System.Data.DataColumn
        
        Private columnfldKodAdd As System.Data.DataColumn
        
        Private columnfldKodPayer As System.Data.DataColumn
        
        Private columnfldPriceU As System.Data.DataColumn
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDevice"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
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
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodDeviceColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodDevice
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodPlaceColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodPlace
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodPeopleColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodPeople
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodTypeColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodType
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodModelColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodModel
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldSerNomColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldSerNom
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodSupplierColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodSupplier
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldInvNomColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldInvNom
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldWayBillNomColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldWayBillNom
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldWayBillDateColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldWayBillDate
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldBillNomColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldBillNom
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldBillDateColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldBillDate
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldPayNomColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldPayNom
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldPayDateColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldPayDate
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldGarNomColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldGarNom
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldGarDateColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldGarDate
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldGarPeriodColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldGarPeriod
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldGarToColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldGarTo
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldPriceColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldPrice
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodStateColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodState
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodDriverColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodDriver
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldMakeDateColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldMakeDate
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldLiquidateColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldLiquidate
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodLiquidateColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodLiquidate
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldDatePlacingColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldDatePlacing
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldFioPlacingColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldFioPlacing
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodPlacingColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodPlacing
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldProfColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldProf
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldHistoryProfColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldHistoryProf
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldHistoryMoveColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldHistoryMove
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodDevice1Column() As System.Data.DataColumn
            Get
                Return Me.columnfldKodDevice1
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodDepotColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodDepot
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldOperatorColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldOperator
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNoteColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldNote
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldDatePostColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldDatePost
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKomplColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKompl
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldRasColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldRas
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodDeviceOldColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodDeviceOld
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldCourseUColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldCourseU
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodAddColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodAdd
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodPayerColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodPayer
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldPriceUColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldPriceU
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblDeviceRow
            Get
                Return CType(Me.Rows(index),tblDeviceRow)
            End Get
        End Property
        
        Public Event tblDeviceRowChanging As tblDeviceRowChangeEventHandler
        
        Public Event tblDeviceRowChanged As tblDeviceRowChangeEventHandler
        
        Public Event tblDeviceRowDeleting As tblDeviceRowChangeEventHandler
        
        Public Event tblDeviceRowDeleted As tblDeviceRowChangeEventHandler
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblDeviceRow(ByVal row As tblDeviceRow)
            Me.Rows.Add(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblDeviceRow( _
                    ByVal fldKodDevice As String,  _
                    ByVal fldKodPlace As String,  _
                    ByVal fldKodPeople As String,  _
                    ByVal fldKodType As String,  _
                    ByVal fldKodModel As String,  _
                    ByVal fldSerNom As String,  _
                    ByVal fldKodSupplier As String,  _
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
                    ByVal fldDatePlacing As Date,  _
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
                    ByVal fldKodDeviceOld As String,  _
                    ByVal fldCourseU As Double,  _
                    ByVal fldKodAdd As String,  _
                    ByVal fldKodPayer As String,  _
                    ByVal fldPriceU As Double) As tblDeviceRow
            Dim rowtblDeviceRow As tblDeviceRow = CType(Me.NewRow,tblDeviceRow)
            Dim columnValuesArray() As Object = New Object() {fldKodDevice, fldKodPlace, fldKodPeople, fldKodType, fldKodModel, fldSerNom, fldKodSupplier, fldInvNom, fldWayBillNom, fldWayBillDate, fldBillNom, fldBillDate, fldPayNom, fldPayDate, fldGarNom, fldGarDate, fldGarPeriod, fldGarTo, fldPrice, fldKodState, fldKodDriver, fldMakeDate, fldLiquidate, fldKodLiquidate, fldDatePlacing, fldFioPlacing, fldKodPlacing, fldProf, fldHistoryProf, fldHistoryMove, fldKodDevice1, fldKodDepot, fldOperator, fldNote, fldDatePost, fldKompl, fldRas, fldKodDeviceOld, fldCourseU, fldKodAdd, fldKodPayer, fldPriceU}
            rowtblDeviceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblDeviceRow)
            Return rowtblDeviceRow
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodDevice(ByVal fldKodDevice As String) As tblDeviceRow
            Return CType(Me.Rows.Find(New Object() {fldKodDevice}),tblDeviceRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblDeviceDataTable = CType(MyBase.Clone,tblDeviceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblDeviceDataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldKodDevice = MyBase.Columns("fldKodDevice")
            Me.columnfldKodPlace = MyBase.Columns("fldKodPlace")
            Me.columnfldKodPeople = MyBase.Columns("fldKodPeople")
            Me.columnfldKodType = MyBase.Columns("fldKodType")
            Me.columnfldKodModel = MyBase.Columns("fldKodModel")
            Me.columnfldSerNom = MyBase.Columns("fldSerNom")
            Me.columnfldKodSupplier = MyBase.Columns("fldKodSupplier")
            Me.columnfldInvNom = MyBase.Columns("fldInvNom")
            Me.columnfldWayBillNom = MyBase.Columns("fldWayBillNom")
            Me.columnfldWayBillDate = MyBase.Columns("fldWayBillDate")
            Me.columnfldBillNom = MyBase.Columns("fldBillNom")
            Me.columnfldBillDate = MyBase.Columns("fldBillDate")
            Me.columnfldPayNom = MyBase.Columns("fldPayNom")
            Me.columnfldPayDate = MyBase.Columns("fldPayDate")
            Me.columnfldGarNom = MyBase.Columns("fldGarNom")
            Me.columnfldGarDate = MyBase.Columns("fldGarDate")
            Me.columnfldGarPeriod = MyBase.Columns("fldGarPeriod")
            Me.columnfldGarTo = MyBase.Columns("fldGarTo")
            Me.columnfldPrice = MyBase.Columns("fldPrice")
            Me.columnfldKodState = MyBase.Columns("fldKodState")
            Me.columnfldKodDriver = MyBase.Columns("fldKodDriver")
            Me.columnfldMakeDate = MyBase.Columns("fldMakeDate")
            Me.columnfldLiquidate = MyBase.Columns("fldLiquidate")
            Me.columnfldKodLiquidate = MyBase.Columns("fldKodLiquidate")
            Me.columnfldDatePlacing = MyBase.Columns("fldDatePlacing")
            Me.columnfldFioPlacing = MyBase.Columns("fldFioPlacing")
            Me.columnfldKodPlacing = MyBase.Columns("fldKodPlacing")
            Me.columnfldProf = MyBase.Columns("fldProf")
            Me.columnfldHistoryProf = MyBase.Columns("fldHistoryProf")
            Me.columnfldHistoryMove = MyBase.Columns("fldHistoryMove")
            Me.columnfldKodDevice1 = MyBase.Columns("fldKodDevice1")
            Me.columnfldKodDepot = MyBase.Columns("fldKodDepot")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldDatePost = MyBase.Columns("fldDatePost")
            Me.columnfldKompl = MyBase.Columns("fldKompl")
            Me.columnfldRas = MyBase.Columns("fldRas")
            Me.columnfldKodDeviceOld = MyBase.Columns("fldKodDeviceOld")
            Me.columnfldCourseU = MyBase.Columns("fldCourseU")
            Me.columnfldKodAdd = MyBase.Columns("fldKodAdd")
            Me.columnfldKodPayer = MyBase.Columns("fldKodPayer")
            Me.columnfldPriceU = MyBase.Columns("fldPriceU")
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldKodDevice = New System.Data.DataColumn("fldKodDevice", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDevice)
            Me.columnfldKodPlace = New System.Data.DataColumn("fldKodPlace", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPlace)
            Me.columnfldKodPeople = New System.Data.DataColumn("fldKodPeople", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPeople)
            Me.columnfldKodType = New System.Data.DataColumn("fldKodType", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodType)
            Me.columnfldKodModel = New System.Data.DataColumn("fldKodModel", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodModel)
            Me.columnfldSerNom = New System.Data.DataColumn("fldSerNom", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldSerNom)
            Me.columnfldKodSupplier = New System.Data.DataColumn("fldKodSupplier", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodSupplier)
            Me.columnfldInvNom = New System.Data.DataColumn("fldInvNom", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldInvNom)
            Me.columnfldWayBillNom = New System.Data.DataColumn("fldWayBillNom", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldWayBillNom)
            Me.columnfldWayBillDate = New System.Data.DataColumn("fldWayBillDate", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldWayBillDate)
            Me.columnfldBillNom = New System.Data.DataColumn("fldBillNom", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBillNom)
            Me.columnfldBillDate = New System.Data.DataColumn("fldBillDate", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBillDate)
            Me.columnfldPayNom = New System.Data.DataColumn("fldPayNom", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPayNom)
            Me.columnfldPayDate = New System.Data.DataColumn("fldPayDate", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPayDate)
            Me.columnfldGarNom = New System.Data.DataColumn("fldGarNom", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldGarNom)
            Me.columnfldGarDate = New System.Data.DataColumn("fldGarDate", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldGarDate)
            Me.columnfldGarPeriod = New System.Data.DataColumn("fldGarPeriod", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldGarPeriod)
            Me.columnfldGarTo = New System.Data.DataColumn("fldGarTo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldGarTo)
            Me.columnfldPrice = New System.Data.DataColumn("fldPrice", GetType(System.Double), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPrice)
            Me.columnfldKodState = New System.Data.DataColumn("fldKodState", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodState)
            Me.columnfldKodDriver = New System.Data.DataColumn("fldKodDriver", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDriver)
            Me.columnfldMakeDate = New System.Data.DataColumn("fldMakeDate", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldMakeDate)
            Me.columnfldLiquidate = New System.Data.DataColumn("fldLiquidate", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldLiquidate)
            Me.columnfldKodLiquidate = New System.Data.DataColumn("fldKodLiquidate", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodLiquidate)
            Me.columnfldDatePlacing = New System.Data.DataColumn("fldDatePlacing", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDatePlacing)
            Me.columnfldFioPlacing = New System.Data.DataColumn("fldFioPlacing", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFioPlacing)
            Me.columnfldKodPlacing = New System.Data.DataColumn("fldKodPlacing", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPlacing)
            Me.columnfldProf = New System.Data.DataColumn("fldProf", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldProf)
            Me.columnfldHistoryProf = New System.Data.DataColumn("fldHistoryProf", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldHistoryProf)
            Me.columnfldHistoryMove = New System.Data.DataColumn("fldHistoryMove", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldHistoryMove)
            Me.columnfldKodDevice1 = New System.Data.DataColumn("fldKodDevice1", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDevice1)
            Me.columnfldKodDepot = New System.Data.DataColumn("fldKodDepot", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDepot)
            Me.columnfldOperator = New System.Data.DataColumn("fldOperator", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New System.Data.DataColumn("fldNote", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldDatePost = New System.Data.DataColumn("fldDatePost", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDatePost)
            Me.columnfldKompl = New System.Data.DataColumn("fldKompl", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKompl)
            Me.columnfldRas = New System.Data.DataColumn("fldRas", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldRas)
            Me.columnfldKodDeviceOld = New System.Data.DataColumn("fldKodDeviceOld", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDeviceOld)
            Me.columnfldCourseU = New System.Data.DataColumn("fldCourseU", GetType(System.Double), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldCourseU)
            Me.columnfldKodAdd = New System.Data.DataColumn("fldKodAdd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodAdd)
            Me.columnfldKodPayer = New System.Data.DataColumn("fldKodPayer", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPayer)
            Me.columnfldPriceU = New System.Data.DataColumn("fldPriceU", GetType(System.Double), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPriceU)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnfldKodDevice}, true))
            Me.columnfldKodDevice.AllowDBNull = false
            Me.columnfldKodDevice.Unique = true
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblDeviceRow() As tblDeviceRow
            Return CType(Me.NewRow,tblDeviceRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblDeviceRow(builder)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblDeviceRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblDeviceRowChanged(Me, New tblDeviceRowChangeEvent(CType(e.Row,tblDeviceRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblDeviceRowChanging(Me, New tblDeviceRowChangeEvent(CType(e.Row,tblDeviceRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblDeviceRowDeleted(Me, New tblDeviceRowChangeEvent(CType(e.Row,tblDeviceRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblDeviceRowDeleting(Me, New tblDeviceRowChangeEvent(CType(e.Row,tblDeviceRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblDeviceRow(ByVal row As tblDeviceRow)
            Me.Rows.Remove(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
            Dim ds As ds_SelectDevice = New ds_SelectDevice
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblDeviceDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblSprCorpDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable
        
        Private columnfldName As System.Data.DataColumn
        
        Private columnfldKodCorp As System.Data.DataColumn
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprCorp"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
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
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodCorpColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodCorp
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprCorpRow
            Get
                Return CType(Me.Rows(index),tblSprCorpRow)
            End Get
        End Property
        
        Public Event tblSprCorpRowChanging As tblSprCorpRowChangeEventHandler
        
        Public Event tblSprCorpRowChanged As tblSprCorpRowChangeEventHandler
        
        Public Event tblSprCorpRowDeleting As tblSprCorpRowChangeEventHandler
        
        Public Event tblSprCorpRowDeleted As tblSprCorpRowChangeEventHandler
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblSprCorpRow(ByVal row As tblSprCorpRow)
            Me.Rows.Add(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblSprCorpRow(ByVal fldName As String, ByVal fldKodCorp As String) As tblSprCorpRow
            Dim rowtblSprCorpRow As tblSprCorpRow = CType(Me.NewRow,tblSprCorpRow)
            Dim columnValuesArray() As Object = New Object() {fldName, fldKodCorp}
            rowtblSprCorpRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSprCorpRow)
            Return rowtblSprCorpRow
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodCorp(ByVal fldKodCorp As String) As tblSprCorpRow
            Return CType(Me.Rows.Find(New Object() {fldKodCorp}),tblSprCorpRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblSprCorpDataTable = CType(MyBase.Clone,tblSprCorpDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblSprCorpDataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldName = MyBase.Columns("fldName")
            Me.columnfldKodCorp = MyBase.Columns("fldKodCorp")
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldName = New System.Data.DataColumn("fldName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnfldKodCorp = New System.Data.DataColumn("fldKodCorp", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodCorp)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnfldKodCorp}, true))
            Me.columnfldKodCorp.AllowDBNull = false
            Me.columnfldKodCorp.Unique = true
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblSprCorpRow() As tblSprCorpRow
            Return CType(Me.NewRow,tblSprCorpRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblSprCorpRow(builder)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblSprCorpRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblSprCorpRowChanged(Me, New tblSprCorpRowChangeEvent(CType(e.Row,tblSprCorpRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblSprCorpRowChanging(Me, New tblSprCorpRowChangeEvent(CType(e.Row,tblSprCorpRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblSprCorpRowDeleted(Me, New tblSprCorpRowChangeEvent(CType(e.Row,tblSprCorpRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblSprCorpRowDeleting(Me, New tblSprCorpRowChangeEvent(CType(e.Row,tblSprCorpRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblSprCorpRow(ByVal row As tblSprCorpRow)
            Me.Rows.Remove(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
            Dim ds As ds_SelectDevice = New ds_SelectDevice
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblSprCorpDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblSprModelDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable
        
        Private columnfldNameModel As System.Data.DataColumn
        
        Private columnfldKodModel As System.Data.DataColumn
        
        Private columnfldKodCorp As System.Data.DataColumn
        
        Private columnfldKodType As System.Data.DataColumn
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprModel"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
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
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameModelColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldNameModel
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodModelColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodModel
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodCorpColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodCorp
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodTypeColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodType
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprModelRow
            Get
                Return CType(Me.Rows(index),tblSprModelRow)
            End Get
        End Property
        
        Public Event tblSprModelRowChanging As tblSprModelRowChangeEventHandler
        
        Public Event tblSprModelRowChanged As tblSprModelRowChangeEventHandler
        
        Public Event tblSprModelRowDeleting As tblSprModelRowChangeEventHandler
        
        Public Event tblSprModelRowDeleted As tblSprModelRowChangeEventHandler
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblSprModelRow(ByVal row As tblSprModelRow)
            Me.Rows.Add(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblSprModelRow(ByVal fldNameModel As String, ByVal fldKodModel As String, ByVal fldKodCorp As String, ByVal fldKodType As String) As tblSprModelRow
            Dim rowtblSprModelRow As tblSprModelRow = CType(Me.NewRow,tblSprModelRow)
            Dim columnValuesArray() As Object = New Object() {fldNameModel, fldKodModel, fldKodCorp, fldKodType}
            rowtblSprModelRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSprModelRow)
            Return rowtblSprModelRow
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodModel(ByVal fldKodModel As String) As tblSprModelRow
            Return CType(Me.Rows.Find(New Object() {fldKodModel}),tblSprModelRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblSprModelDataTable = CType(MyBase.Clone,tblSprModelDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblSprModelDataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldNameModel = MyBase.Columns("fldNameModel")
            Me.columnfldKodModel = MyBase.Columns("fldKodModel")
            Me.columnfldKodCorp = MyBase.Columns("fldKodCorp")
            Me.columnfldKodType = MyBase.Columns("fldKodType")
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldNameModel = New System.Data.DataColumn("fldNameModel", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameModel)
            Me.columnfldKodModel = New System.Data.DataColumn("fldKodModel", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodModel)
            Me.columnfldKodCorp = New System.Data.DataColumn("fldKodCorp", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodCorp)
            Me.columnfldKodType = New System.Data.DataColumn("fldKodType", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodType)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnfldKodModel}, true))
            Me.columnfldKodModel.AllowDBNull = false
            Me.columnfldKodModel.Unique = true
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblSprModelRow() As tblSprModelRow
            Return CType(Me.NewRow,tblSprModelRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblSprModelRow(builder)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblSprModelRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblSprModelRowChanged(Me, New tblSprModelRowChangeEvent(CType(e.Row,tblSprModelRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblSprModelRowChanging(Me, New tblSprModelRowChangeEvent(CType(e.Row,tblSprModelRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblSprModelRowDeleted(Me, New tblSprModelRowChangeEvent(CType(e.Row,tblSprModelRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblSprModelRowDeleting(Me, New tblSprModelRowChangeEvent(CType(e.Row,tblSprModelRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblSprModelRow(ByVal row As tblSprModelRow)
            Me.Rows.Remove(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
            Dim ds As ds_SelectDevice = New ds_SelectDevice
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblSprModelDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblSprTypeDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable
        
        Private columnfldKodType As System.Data.DataColumn
        
        Private columnfldNameType As System.Data.DataColumn
        
        Private columnfldOperator As System.Data.DataColumn
        
        Private columnfldIcoType As System.Data.DataColumn
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprType"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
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
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodTypeColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldKodType
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameTypeColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldNameType
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldOperatorColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldOperator
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldIcoTypeColumn() As System.Data.DataColumn
            Get
                Return Me.columnfldIcoType
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprTypeRow
            Get
                Return CType(Me.Rows(index),tblSprTypeRow)
            End Get
        End Property
        
        Public Event tblSprTypeRowChanging As tblSprTypeRowChangeEventHandler
        
        Public Event tblSprTypeRowChanged As tblSprTypeRowChangeEventHandler
        
        Public Event tblSprTypeRowDeleting As tblSprTypeRowChangeEventHandler
        
        Public Event tblSprTypeRowDeleted As tblSprTypeRowChangeEventHandler
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblSprTypeRow(ByVal row As tblSprTypeRow)
            Me.Rows.Add(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblSprTypeRow(ByVal fldKodType As String, ByVal fldNameType As String, ByVal fldOperator As String, ByVal fldIcoType() As Byte) As tblSprTypeRow
            Dim rowtblSprTypeRow As tblSprTypeRow = CType(Me.NewRow,tblSprTypeRow)
            Dim columnValuesArray() As Object = New Object() {fldKodType, fldNameType, fldOperator, fldIcoType}
            rowtblSprTypeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSprTypeRow)
            Return rowtblSprTypeRow
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodType(ByVal fldKodType As String) As tblSprTypeRow
            Return CType(Me.Rows.Find(New Object() {fldKodType}),tblSprTypeRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblSprTypeDataTable = CType(MyBase.Clone,tblSprTypeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblSprTypeDataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldKodType = MyBase.Columns("fldKodType")
            Me.columnfldNameType = MyBase.Columns("fldNameType")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
            Me.columnfldIcoType = MyBase.Columns("fldIcoType")
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldKodType = New System.Data.DataColumn("fldKodType", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodType)
            Me.columnfldNameType = New System.Data.DataColumn("fldNameType", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameType)
            Me.columnfldOperator = New System.Data.DataColumn("fldOperator", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldIcoType = New System.Data.DataColumn("fldIcoType", GetType(System.Byte()), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldIcoType)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnfldKodType}, true))
            Me.columnfldKodType.AllowDBNull = false
            Me.columnfldKodType.Unique = true
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblSprTypeRow() As tblSprTypeRow
            Return CType(Me.NewRow,tblSprTypeRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblSprTypeRow(builder)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblSprTypeRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblSprTypeRowChanged(Me, New tblSprTypeRowChangeEvent(CType(e.Row,tblSprTypeRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblSprTypeRowChanging(Me, New tblSprTypeRowChangeEvent(CType(e.Row,tblSprTypeRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblSprTypeRowDeleted(Me, New tblSprTypeRowChangeEvent(CType(e.Row,tblSprTypeRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblSprTypeRowDeleting(Me, New tblSprTypeRowChangeEvent(CType(e.Row,tblSprTypeRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblSprTypeRow(ByVal row As tblSprTypeRow)
            Me.Rows.Remove(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
            Dim ds As ds_SelectDevice = New ds_SelectDevice
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblSprTypeDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblDeviceRow
        Inherits System.Data.DataRow
        
        Private tabletblDevice As tblDeviceDataTable
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDevice = CType(Me.Table,tblDeviceDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodDevice() As String
            Get
                Return CType(Me(Me.tabletblDevice.fldKodDeviceColumn),String)
            End Get
            Set
                Me(Me.tabletblDevice.fldKodDeviceColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodPlace() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodPlaceColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodPlace' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodPlaceColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodPeople() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodPeopleColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodPeople' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodPeopleColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodTypeColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodType' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodTypeColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodModel() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodModelColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodModel' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodModelColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldSerNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldSerNomColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldSerNom' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldSerNomColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodSupplier() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodSupplierColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodSupplier' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodSupplierColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldInvNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldInvNomColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldInvNom' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldInvNomColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldWayBillNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldWayBillNomColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldWayBillNom' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldWayBillNomColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldWayBillDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldWayBillDateColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldWayBillDate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldWayBillDateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldBillNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldBillNomColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldBillNom' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldBillNomColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldBillDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldBillDateColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldBillDate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldBillDateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPayNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldPayNomColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldPayNom' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldPayNomColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPayDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldPayDateColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldPayDate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldPayDateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldGarNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldGarNomColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldGarNom' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldGarNomColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldGarDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldGarDateColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldGarDate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldGarDateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldGarPeriod() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldGarPeriodColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldGarPeriod' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldGarPeriodColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldGarTo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldGarToColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldGarTo' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldGarToColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldPriceColumn),Double)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldPrice' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldPriceColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodState() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodStateColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodState' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodStateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodDriver() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodDriverColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodDriver' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodDriverColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldMakeDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldMakeDateColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldMakeDate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldMakeDateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldLiquidate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldLiquidateColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldLiquidate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldLiquidateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodLiquidate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodLiquidateColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodLiquidate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodLiquidateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldDatePlacing() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldDatePlacingColumn),Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldDatePlacing' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldDatePlacingColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldFioPlacing() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldFioPlacingColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldFioPlacing' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldFioPlacingColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodPlacing() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodPlacingColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodPlacing' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodPlacingColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldProf() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldProfColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldProf' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldProfColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldHistoryProf() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldHistoryProfColumn),Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldHistoryProf' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldHistoryProfColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldHistoryMove() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldHistoryMoveColumn),Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldHistoryMove' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldHistoryMoveColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodDevice1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodDevice1Column),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodDevice1' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodDevice1Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodDepot() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodDepotColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodDepot' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodDepotColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldOperatorColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldOperatorColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNoteColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldNote' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNoteColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldDatePost() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldDatePostColumn),Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldDatePost' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldDatePostColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKompl() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKomplColumn),Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKompl' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKomplColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldRas() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldRasColumn),Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldRas' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldRasColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodDeviceOld() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodDeviceOldColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodDeviceOld' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodDeviceOldColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldCourseU() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldCourseUColumn),Double)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldCourseU' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldCourseUColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodAdd() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodAddColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodAdd' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodAddColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodPayer() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodPayerColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodPayer' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodPayerColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPriceU() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldPriceUColumn),Double)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldPriceU' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldPriceUColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodPlaceNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodPlaceColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodPlaceNull()
            Me(Me.tabletblDevice.fldKodPlaceColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodPeopleNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodPeopleColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodPeopleNull()
            Me(Me.tabletblDevice.fldKodPeopleColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodTypeNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodTypeColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodTypeNull()
            Me(Me.tabletblDevice.fldKodTypeColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodModelNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodModelColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodModelNull()
            Me(Me.tabletblDevice.fldKodModelColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldSerNomNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldSerNomColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldSerNomNull()
            Me(Me.tabletblDevice.fldSerNomColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodSupplierNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodSupplierColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodSupplierNull()
            Me(Me.tabletblDevice.fldKodSupplierColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldInvNomNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldInvNomColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldInvNomNull()
            Me(Me.tabletblDevice.fldInvNomColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldWayBillNomNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldWayBillNomColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldWayBillNomNull()
            Me(Me.tabletblDevice.fldWayBillNomColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldWayBillDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldWayBillDateColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldWayBillDateNull()
            Me(Me.tabletblDevice.fldWayBillDateColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldBillNomNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldBillNomColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldBillNomNull()
            Me(Me.tabletblDevice.fldBillNomColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldBillDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldBillDateColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldBillDateNull()
            Me(Me.tabletblDevice.fldBillDateColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldPayNomNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldPayNomColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPayNomNull()
            Me(Me.tabletblDevice.fldPayNomColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldPayDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldPayDateColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPayDateNull()
            Me(Me.tabletblDevice.fldPayDateColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldGarNomNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldGarNomColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldGarNomNull()
            Me(Me.tabletblDevice.fldGarNomColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldGarDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldGarDateColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldGarDateNull()
            Me(Me.tabletblDevice.fldGarDateColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldGarPeriodNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldGarPeriodColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldGarPeriodNull()
            Me(Me.tabletblDevice.fldGarPeriodColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldGarToNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldGarToColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldGarToNull()
            Me(Me.tabletblDevice.fldGarToColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldPriceColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPriceNull()
            Me(Me.tabletblDevice.fldPriceColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodStateNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodStateColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodStateNull()
            Me(Me.tabletblDevice.fldKodStateColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodDriverNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodDriverColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodDriverNull()
            Me(Me.tabletblDevice.fldKodDriverColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldMakeDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldMakeDateColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldMakeDateNull()
            Me(Me.tabletblDevice.fldMakeDateColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldLiquidateNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldLiquidateColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldLiquidateNull()
            Me(Me.tabletblDevice.fldLiquidateColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodLiquidateNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodLiquidateColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodLiquidateNull()
            Me(Me.tabletblDevice.fldKodLiquidateColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldDatePlacingNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldDatePlacingColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldDatePlacingNull()
            Me(Me.tabletblDevice.fldDatePlacingColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldFioPlacingNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldFioPlacingColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldFioPlacingNull()
            Me(Me.tabletblDevice.fldFioPlacingColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodPlacingNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodPlacingColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodPlacingNull()
            Me(Me.tabletblDevice.fldKodPlacingColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldProfNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldProfColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldProfNull()
            Me(Me.tabletblDevice.fldProfColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldHistoryProfNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldHistoryProfColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldHistoryProfNull()
            Me(Me.tabletblDevice.fldHistoryProfColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldHistoryMoveNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldHistoryMoveColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldHistoryMoveNull()
            Me(Me.tabletblDevice.fldHistoryMoveColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodDevice1Null() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodDevice1Column)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodDevice1Null()
            Me(Me.tabletblDevice.fldKodDevice1Column) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodDepotNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodDepotColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodDepotNull()
            Me(Me.tabletblDevice.fldKodDepotColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldOperatorColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblDevice.fldOperatorColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldNoteColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNoteNull()
            Me(Me.tabletblDevice.fldNoteColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldDatePostNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldDatePostColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldDatePostNull()
            Me(Me.tabletblDevice.fldDatePostColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKomplNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKomplColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKomplNull()
            Me(Me.tabletblDevice.fldKomplColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldRasNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldRasColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldRasNull()
            Me(Me.tabletblDevice.fldRasColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodDeviceOldNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodDeviceOldColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodDeviceOldNull()
            Me(Me.tabletblDevice.fldKodDeviceOldColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldCourseUNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldCourseUColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldCourseUNull()
            Me(Me.tabletblDevice.fldCourseUColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodAddNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodAddColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodAddNull()
            Me(Me.tabletblDevice.fldKodAddColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodPayerNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodPayerColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodPayerNull()
            Me(Me.tabletblDevice.fldKodPayerColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldPriceUNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldPriceUColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPriceUNull()
            Me(Me.tabletblDevice.fldPriceUColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprCorpRow
        Inherits System.Data.DataRow
        
        Private tabletblSprCorp As tblSprCorpDataTable
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprCorp = CType(Me.Table,tblSprCorpDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprCorp.fldNameColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldName' in table 'tblSprCorp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprCorp.fldNameColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodCorp() As String
            Get
                Return CType(Me(Me.tabletblSprCorp.fldKodCorpColumn),String)
            End Get
            Set
                Me(Me.tabletblSprCorp.fldKodCorpColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSprCorp.fldNameColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameNull()
            Me(Me.tabletblSprCorp.fldNameColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprModelRow
        Inherits System.Data.DataRow
        
        Private tabletblSprModel As tblSprModelDataTable
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprModel = CType(Me.Table,tblSprModelDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNameModel() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprModel.fldNameModelColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldNameModel' in table 'tblSprModel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprModel.fldNameModelColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodModel() As String
            Get
                Return CType(Me(Me.tabletblSprModel.fldKodModelColumn),String)
            End Get
            Set
                Me(Me.tabletblSprModel.fldKodModelColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodCorp() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprModel.fldKodCorpColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodCorp' in table 'tblSprModel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprModel.fldKodCorpColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprModel.fldKodTypeColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldKodType' in table 'tblSprModel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprModel.fldKodTypeColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameModelNull() As Boolean
            Return Me.IsNull(Me.tabletblSprModel.fldNameModelColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameModelNull()
            Me(Me.tabletblSprModel.fldNameModelColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodCorpNull() As Boolean
            Return Me.IsNull(Me.tabletblSprModel.fldKodCorpColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodCorpNull()
            Me(Me.tabletblSprModel.fldKodCorpColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodTypeNull() As Boolean
            Return Me.IsNull(Me.tabletblSprModel.fldKodTypeColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodTypeNull()
            Me(Me.tabletblSprModel.fldKodTypeColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprTypeRow
        Inherits System.Data.DataRow
        
        Private tabletblSprType As tblSprTypeDataTable
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprType = CType(Me.Table,tblSprTypeDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodType() As String
            Get
                Return CType(Me(Me.tabletblSprType.fldKodTypeColumn),String)
            End Get
            Set
                Me(Me.tabletblSprType.fldKodTypeColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNameType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprType.fldNameTypeColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldNameType' in table 'tblSprType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprType.fldNameTypeColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprType.fldOperatorColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblSprType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprType.fldOperatorColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldIcoType() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabletblSprType.fldIcoTypeColumn),Byte())
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'fldIcoType' in table 'tblSprType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprType.fldIcoTypeColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameTypeNull() As Boolean
            Return Me.IsNull(Me.tabletblSprType.fldNameTypeColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameTypeNull()
            Me(Me.tabletblSprType.fldNameTypeColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblSprType.fldOperatorColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblSprType.fldOperatorColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldIcoTypeNull() As Boolean
            Return Me.IsNull(Me.tabletblSprType.fldIcoTypeColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldIcoTypeNull()
            Me(Me.tabletblSprType.fldIcoTypeColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblDeviceRowChangeEvent
        Inherits System.EventArgs
        
        Private eventRow As tblDeviceRow
        
        Private eventAction As System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblDeviceRow, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblDeviceRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprCorpRowChangeEvent
        Inherits System.EventArgs
        
        Private eventRow As tblSprCorpRow
        
        Private eventAction As System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprCorpRow, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprCorpRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprModelRowChangeEvent
        Inherits System.EventArgs
        
        Private eventRow As tblSprModelRow
        
        Private eventAction As System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprModelRow, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprModelRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprTypeRowChangeEvent
        Inherits System.EventArgs
        
        Private eventRow As tblSprTypeRow
        
        Private eventAction As System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprTypeRow, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprTypeRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
