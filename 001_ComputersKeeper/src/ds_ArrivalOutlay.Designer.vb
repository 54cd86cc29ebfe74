'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ds_ArrivalOutlay"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class ds_ArrivalOutlay
    Inherits Global.System.Data.DataSet
    
    Private tabletblArrivalOutlay As tblArrivalOutlayDataTable
    
    Private tabletblEdizm As tblEdizmDataTable
    
    Private tabletblSprDop As tblSprDopDataTable
    
    Private tabletblSprFirm As tblSprFirmDataTable
    
    Private tabletblSprSupplier As tblSprSupplierDataTable
    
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
            If (Not (ds.Tables("tblArrivalOutlay")) Is Nothing) Then
                MyBase.Tables.Add(New tblArrivalOutlayDataTable(ds.Tables("tblArrivalOutlay")))
            End If
            If (Not (ds.Tables("tblEdizm")) Is Nothing) Then
                MyBase.Tables.Add(New tblEdizmDataTable(ds.Tables("tblEdizm")))
            End If
            If (Not (ds.Tables("tblSprDop")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprDopDataTable(ds.Tables("tblSprDop")))
            End If
            If (Not (ds.Tables("tblSprFirm")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprFirmDataTable(ds.Tables("tblSprFirm")))
            End If
            If (Not (ds.Tables("tblSprSupplier")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprSupplierDataTable(ds.Tables("tblSprSupplier")))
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
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblArrivalOutlay() As tblArrivalOutlayDataTable
        Get
            Return Me.tabletblArrivalOutlay
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblEdizm() As tblEdizmDataTable
        Get
            Return Me.tabletblEdizm
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSprDop() As tblSprDopDataTable
        Get
            Return Me.tabletblSprDop
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSprFirm() As tblSprFirmDataTable
        Get
            Return Me.tabletblSprFirm
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSprSupplier() As tblSprSupplierDataTable
        Get
            Return Me.tabletblSprSupplier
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
        Dim cln As ds_ArrivalOutlay = CType(MyBase.Clone,ds_ArrivalOutlay)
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
            If (Not (ds.Tables("tblArrivalOutlay")) Is Nothing) Then
                MyBase.Tables.Add(New tblArrivalOutlayDataTable(ds.Tables("tblArrivalOutlay")))
            End If
            If (Not (ds.Tables("tblEdizm")) Is Nothing) Then
                MyBase.Tables.Add(New tblEdizmDataTable(ds.Tables("tblEdizm")))
            End If
            If (Not (ds.Tables("tblSprDop")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprDopDataTable(ds.Tables("tblSprDop")))
            End If
            If (Not (ds.Tables("tblSprFirm")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprFirmDataTable(ds.Tables("tblSprFirm")))
            End If
            If (Not (ds.Tables("tblSprSupplier")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprSupplierDataTable(ds.Tables("tblSprSupplier")))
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
        Me.tabletblArrivalOutlay = CType(MyBase.Tables("tblArrivalOutlay"),tblArrivalOutlayDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblArrivalOutlay) Is Nothing) Then
                Me.tabletblArrivalOutlay.InitVars
            End If
        End If
        Me.tabletblEdizm = CType(MyBase.Tables("tblEdizm"),tblEdizmDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblEdizm) Is Nothing) Then
                Me.tabletblEdizm.InitVars
            End If
        End If
        Me.tabletblSprDop = CType(MyBase.Tables("tblSprDop"),tblSprDopDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprDop) Is Nothing) Then
                Me.tabletblSprDop.InitVars
            End If
        End If
        Me.tabletblSprFirm = CType(MyBase.Tables("tblSprFirm"),tblSprFirmDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprFirm) Is Nothing) Then
                Me.tabletblSprFirm.InitVars
            End If
        End If
        Me.tabletblSprSupplier = CType(MyBase.Tables("tblSprSupplier"),tblSprSupplierDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprSupplier) Is Nothing) Then
                Me.tabletblSprSupplier.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_ArrivalOutlay"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_ArrivalOutlay.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblArrivalOutlay = New tblArrivalOutlayDataTable()
        MyBase.Tables.Add(Me.tabletblArrivalOutlay)
        Me.tabletblEdizm = New tblEdizmDataTable()
        MyBase.Tables.Add(Me.tabletblEdizm)
        Me.tabletblSprDop = New tblSprDopDataTable()
        MyBase.Tables.Add(Me.tabletblSprDop)
        Me.tabletblSprFirm = New tblSprFirmDataTable()
        MyBase.Tables.Add(Me.tabletblSprFirm)
        Me.tabletblSprSupplier = New tblSprSupplierDataTable()
        MyBase.Tables.Add(Me.tabletblSprSupplier)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblArrivalOutlay() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblEdizm() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprDop() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprFirm() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprSupplier() As Boolean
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
        Dim ds As ds_ArrivalOutlay = New ds_ArrivalOutlay()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub tblArrivalOutlayRowChangeEventHandler(ByVal sender As Object, ByVal e As tblArrivalOutlayRowChangeEvent)
    
    Public Delegate Sub tblEdizmRowChangeEventHandler(ByVal sender As Object, ByVal e As tblEdizmRowChangeEvent)
    
    Public Delegate Sub tblSprDopRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprDopRowChangeEvent)
    
    Public Delegate Sub tblSprFirmRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprFirmRowChangeEvent)
    
    Public Delegate Sub tblSprSupplierRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprSupplierRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblArrivalOutlayDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfldPayNom As Global.System.Data.DataColumn
        
        Private columnfldPrice As Global.System.Data.DataColumn
        
        Private columnfldBillDate As Global.System.Data.DataColumn
        
        Private columnfldBillNom As Global.System.Data.DataColumn
        
        Private columnfldDate As Global.System.Data.DataColumn
        
        Private columnfldKodArrivalOutlay As Global.System.Data.DataColumn
        
        Private columnfldKodDepot As Global.System.Data.DataColumn
        
        Private columnfldKodEdizm As Global.System.Data.DataColumn
        
        Private columnfldKodModelOutlay As Global.System.Data.DataColumn
        
        Private columnfldKodSupplier As Global.System.Data.DataColumn
        
        Private columnfldKodTypeOutlay As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldPayDate As Global.System.Data.DataColumn
        
        Private columnfldQuantity As Global.System.Data.DataColumn
        
        Private columnfldRest As Global.System.Data.DataColumn
        
        Private columnfldSum As Global.System.Data.DataColumn
        
        Private columnfldWayBillDate As Global.System.Data.DataColumn
        
        Private columnfldWayBillNom As Global.System.Data.DataColumn
        
        Private columnfldIcoModelOutlay As Global.System.Data.DataColumn
        
        Private columnfldNameModelOutlay As Global.System.Data.DataColumn
        
        Private columnfldIcoTypeOutlay As Global.System.Data.DataColumn
        
        Private columnfldNameTypeOutlay As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnExpr1 As Global.System.Data.DataColumn
        
        Private columnfldCourseU As Global.System.Data.DataColumn
        
        Private columnfldPriceU As Global.System.Data.DataColumn
        
        Private columnfldKodPayer As Global.System.Data.DataColumn
        
        Private columnfldKodAdd As Global.System.Data.DataColumn
        
        Private columnfldNameFirm As Global.System.Data.DataColumn
        
        Private columnfldNameDop As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblArrivalOutlay"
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
        Public ReadOnly Property fldPayNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPayNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldBillDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldBillDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldBillNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldBillNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodArrivalOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodArrivalOutlay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodDepotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDepot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodEdizmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodEdizm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodModelOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodModelOutlay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodSupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodSupplier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodTypeOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodTypeOutlay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldOperatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldOperator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldPayDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPayDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldQuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldQuantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldRestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldRest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldSumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldSum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldWayBillDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldWayBillDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldWayBillNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldWayBillNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldIcoModelOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldIcoModelOutlay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameModelOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameModelOutlay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldIcoTypeOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldIcoTypeOutlay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameTypeOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameTypeOutlay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Expr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldCourseUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldCourseU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldPriceUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPriceU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodPayerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPayer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodAddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodAdd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameFirmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameFirm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameDopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameDop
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblArrivalOutlayRow
            Get
                Return CType(Me.Rows(index),tblArrivalOutlayRow)
            End Get
        End Property
        
        Public Event tblArrivalOutlayRowChanging As tblArrivalOutlayRowChangeEventHandler
        
        Public Event tblArrivalOutlayRowChanged As tblArrivalOutlayRowChangeEventHandler
        
        Public Event tblArrivalOutlayRowDeleting As tblArrivalOutlayRowChangeEventHandler
        
        Public Event tblArrivalOutlayRowDeleted As tblArrivalOutlayRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblArrivalOutlayRow(ByVal row As tblArrivalOutlayRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblArrivalOutlayRow( _
                    ByVal fldPayNom As String,  _
                    ByVal fldPrice As Double,  _
                    ByVal fldBillDate As String,  _
                    ByVal fldBillNom As String,  _
                    ByVal fldDate As Date,  _
                    ByVal fldKodArrivalOutlay As String,  _
                    ByVal fldKodDepot As String,  _
                    ByVal fldKodEdizm As String,  _
                    ByVal fldKodModelOutlay As String,  _
                    ByVal fldKodSupplier As String,  _
                    ByVal fldKodTypeOutlay As String,  _
                    ByVal fldNote As String,  _
                    ByVal fldOperator As String,  _
                    ByVal fldPayDate As String,  _
                    ByVal fldQuantity As Double,  _
                    ByVal fldRest As Double,  _
                    ByVal fldSum As Double,  _
                    ByVal fldWayBillDate As String,  _
                    ByVal fldWayBillNom As String,  _
                    ByVal fldIcoModelOutlay() As Byte,  _
                    ByVal fldNameModelOutlay As String,  _
                    ByVal fldIcoTypeOutlay() As Byte,  _
                    ByVal fldNameTypeOutlay As String,  _
                    ByVal fldName As String,  _
                    ByVal Expr1 As String,  _
                    ByVal fldCourseU As Double,  _
                    ByVal fldPriceU As Double,  _
                    ByVal fldKodPayer As String,  _
                    ByVal fldKodAdd As String,  _
                    ByVal fldNameFirm As String,  _
                    ByVal fldNameDop As String) As tblArrivalOutlayRow
            Dim rowtblArrivalOutlayRow As tblArrivalOutlayRow = CType(Me.NewRow,tblArrivalOutlayRow)
            Dim columnValuesArray() As Object = New Object() {fldPayNom, fldPrice, fldBillDate, fldBillNom, fldDate, fldKodArrivalOutlay, fldKodDepot, fldKodEdizm, fldKodModelOutlay, fldKodSupplier, fldKodTypeOutlay, fldNote, fldOperator, fldPayDate, fldQuantity, fldRest, fldSum, fldWayBillDate, fldWayBillNom, fldIcoModelOutlay, fldNameModelOutlay, fldIcoTypeOutlay, fldNameTypeOutlay, fldName, Expr1, fldCourseU, fldPriceU, fldKodPayer, fldKodAdd, fldNameFirm, fldNameDop}
            rowtblArrivalOutlayRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblArrivalOutlayRow)
            Return rowtblArrivalOutlayRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblArrivalOutlayDataTable = CType(MyBase.Clone,tblArrivalOutlayDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblArrivalOutlayDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldPayNom = MyBase.Columns("fldPayNom")
            Me.columnfldPrice = MyBase.Columns("fldPrice")
            Me.columnfldBillDate = MyBase.Columns("fldBillDate")
            Me.columnfldBillNom = MyBase.Columns("fldBillNom")
            Me.columnfldDate = MyBase.Columns("fldDate")
            Me.columnfldKodArrivalOutlay = MyBase.Columns("fldKodArrivalOutlay")
            Me.columnfldKodDepot = MyBase.Columns("fldKodDepot")
            Me.columnfldKodEdizm = MyBase.Columns("fldKodEdizm")
            Me.columnfldKodModelOutlay = MyBase.Columns("fldKodModelOutlay")
            Me.columnfldKodSupplier = MyBase.Columns("fldKodSupplier")
            Me.columnfldKodTypeOutlay = MyBase.Columns("fldKodTypeOutlay")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
            Me.columnfldPayDate = MyBase.Columns("fldPayDate")
            Me.columnfldQuantity = MyBase.Columns("fldQuantity")
            Me.columnfldRest = MyBase.Columns("fldRest")
            Me.columnfldSum = MyBase.Columns("fldSum")
            Me.columnfldWayBillDate = MyBase.Columns("fldWayBillDate")
            Me.columnfldWayBillNom = MyBase.Columns("fldWayBillNom")
            Me.columnfldIcoModelOutlay = MyBase.Columns("fldIcoModelOutlay")
            Me.columnfldNameModelOutlay = MyBase.Columns("fldNameModelOutlay")
            Me.columnfldIcoTypeOutlay = MyBase.Columns("fldIcoTypeOutlay")
            Me.columnfldNameTypeOutlay = MyBase.Columns("fldNameTypeOutlay")
            Me.columnfldName = MyBase.Columns("fldName")
            Me.columnExpr1 = MyBase.Columns("Expr1")
            Me.columnfldCourseU = MyBase.Columns("fldCourseU")
            Me.columnfldPriceU = MyBase.Columns("fldPriceU")
            Me.columnfldKodPayer = MyBase.Columns("fldKodPayer")
            Me.columnfldKodAdd = MyBase.Columns("fldKodAdd")
            Me.columnfldNameFirm = MyBase.Columns("fldNameFirm")
            Me.columnfldNameDop = MyBase.Columns("fldNameDop")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldPayNom = New Global.System.Data.DataColumn("fldPayNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPayNom)
            Me.columnfldPrice = New Global.System.Data.DataColumn("fldPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPrice)
            Me.columnfldBillDate = New Global.System.Data.DataColumn("fldBillDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBillDate)
            Me.columnfldBillNom = New Global.System.Data.DataColumn("fldBillNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBillNom)
            Me.columnfldDate = New Global.System.Data.DataColumn("fldDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDate)
            Me.columnfldKodArrivalOutlay = New Global.System.Data.DataColumn("fldKodArrivalOutlay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodArrivalOutlay)
            Me.columnfldKodDepot = New Global.System.Data.DataColumn("fldKodDepot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDepot)
            Me.columnfldKodEdizm = New Global.System.Data.DataColumn("fldKodEdizm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodEdizm)
            Me.columnfldKodModelOutlay = New Global.System.Data.DataColumn("fldKodModelOutlay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodModelOutlay)
            Me.columnfldKodSupplier = New Global.System.Data.DataColumn("fldKodSupplier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodSupplier)
            Me.columnfldKodTypeOutlay = New Global.System.Data.DataColumn("fldKodTypeOutlay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodTypeOutlay)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldPayDate = New Global.System.Data.DataColumn("fldPayDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPayDate)
            Me.columnfldQuantity = New Global.System.Data.DataColumn("fldQuantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldQuantity)
            Me.columnfldRest = New Global.System.Data.DataColumn("fldRest", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldRest)
            Me.columnfldSum = New Global.System.Data.DataColumn("fldSum", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldSum)
            Me.columnfldWayBillDate = New Global.System.Data.DataColumn("fldWayBillDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldWayBillDate)
            Me.columnfldWayBillNom = New Global.System.Data.DataColumn("fldWayBillNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldWayBillNom)
            Me.columnfldIcoModelOutlay = New Global.System.Data.DataColumn("fldIcoModelOutlay", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldIcoModelOutlay)
            Me.columnfldNameModelOutlay = New Global.System.Data.DataColumn("fldNameModelOutlay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameModelOutlay)
            Me.columnfldIcoTypeOutlay = New Global.System.Data.DataColumn("fldIcoTypeOutlay", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldIcoTypeOutlay)
            Me.columnfldNameTypeOutlay = New Global.System.Data.DataColumn("fldNameTypeOutlay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameTypeOutlay)
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnExpr1 = New Global.System.Data.DataColumn("Expr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr1)
            Me.columnfldCourseU = New Global.System.Data.DataColumn("fldCourseU", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldCourseU)
            Me.columnfldPriceU = New Global.System.Data.DataColumn("fldPriceU", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPriceU)
            Me.columnfldKodPayer = New Global.System.Data.DataColumn("fldKodPayer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPayer)
            Me.columnfldKodAdd = New Global.System.Data.DataColumn("fldKodAdd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodAdd)
            Me.columnfldNameFirm = New Global.System.Data.DataColumn("fldNameFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameFirm)
            Me.columnfldNameDop = New Global.System.Data.DataColumn("fldNameDop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameDop)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblArrivalOutlayRow() As tblArrivalOutlayRow
            Return CType(Me.NewRow,tblArrivalOutlayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblArrivalOutlayRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblArrivalOutlayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblArrivalOutlayRowChanged(Me, New tblArrivalOutlayRowChangeEvent(CType(e.Row,tblArrivalOutlayRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblArrivalOutlayRowChanging(Me, New tblArrivalOutlayRowChangeEvent(CType(e.Row,tblArrivalOutlayRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblArrivalOutlayRowDeleted(Me, New tblArrivalOutlayRowChangeEvent(CType(e.Row,tblArrivalOutlayRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblArrivalOutlayRowDeleting(Me, New tblArrivalOutlayRowChangeEvent(CType(e.Row,tblArrivalOutlayRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblArrivalOutlayRow(ByVal row As tblArrivalOutlayRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_ArrivalOutlay = New ds_ArrivalOutlay()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblArrivalOutlayDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblEdizmDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfldKodEdizm As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblEdizm"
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
        Public ReadOnly Property fldKodEdizmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodEdizm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldOperatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldOperator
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblEdizmRow
            Get
                Return CType(Me.Rows(index),tblEdizmRow)
            End Get
        End Property
        
        Public Event tblEdizmRowChanging As tblEdizmRowChangeEventHandler
        
        Public Event tblEdizmRowChanged As tblEdizmRowChangeEventHandler
        
        Public Event tblEdizmRowDeleting As tblEdizmRowChangeEventHandler
        
        Public Event tblEdizmRowDeleted As tblEdizmRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblEdizmRow(ByVal row As tblEdizmRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblEdizmRow(ByVal fldKodEdizm As String, ByVal fldName As String, ByVal fldNote As String, ByVal fldOperator As String) As tblEdizmRow
            Dim rowtblEdizmRow As tblEdizmRow = CType(Me.NewRow,tblEdizmRow)
            Dim columnValuesArray() As Object = New Object() {fldKodEdizm, fldName, fldNote, fldOperator}
            rowtblEdizmRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblEdizmRow)
            Return rowtblEdizmRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodEdizm(ByVal fldKodEdizm As String) As tblEdizmRow
            Return CType(Me.Rows.Find(New Object() {fldKodEdizm}),tblEdizmRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblEdizmDataTable = CType(MyBase.Clone,tblEdizmDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblEdizmDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldKodEdizm = MyBase.Columns("fldKodEdizm")
            Me.columnfldName = MyBase.Columns("fldName")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldKodEdizm = New Global.System.Data.DataColumn("fldKodEdizm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodEdizm)
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodEdizm}, true))
            Me.columnfldKodEdizm.AllowDBNull = false
            Me.columnfldKodEdizm.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblEdizmRow() As tblEdizmRow
            Return CType(Me.NewRow,tblEdizmRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblEdizmRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblEdizmRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblEdizmRowChanged(Me, New tblEdizmRowChangeEvent(CType(e.Row,tblEdizmRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblEdizmRowChanging(Me, New tblEdizmRowChangeEvent(CType(e.Row,tblEdizmRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblEdizmRowDeleted(Me, New tblEdizmRowChangeEvent(CType(e.Row,tblEdizmRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblEdizmRowDeleting(Me, New tblEdizmRowChangeEvent(CType(e.Row,tblEdizmRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblEdizmRow(ByVal row As tblEdizmRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_ArrivalOutlay = New ds_ArrivalOutlay()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblEdizmDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblSprDopDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfldKodAdd As Global.System.Data.DataColumn
        
        Private columnfldNameDop As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprDop"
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
        Public ReadOnly Property fldKodAddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodAdd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameDopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameDop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldOperatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldOperator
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprDopRow
            Get
                Return CType(Me.Rows(index),tblSprDopRow)
            End Get
        End Property
        
        Public Event tblSprDopRowChanging As tblSprDopRowChangeEventHandler
        
        Public Event tblSprDopRowChanged As tblSprDopRowChangeEventHandler
        
        Public Event tblSprDopRowDeleting As tblSprDopRowChangeEventHandler
        
        Public Event tblSprDopRowDeleted As tblSprDopRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblSprDopRow(ByVal row As tblSprDopRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblSprDopRow(ByVal fldKodAdd As String, ByVal fldNameDop As String, ByVal fldNote As String, ByVal fldOperator As String) As tblSprDopRow
            Dim rowtblSprDopRow As tblSprDopRow = CType(Me.NewRow,tblSprDopRow)
            Dim columnValuesArray() As Object = New Object() {fldKodAdd, fldNameDop, fldNote, fldOperator}
            rowtblSprDopRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSprDopRow)
            Return rowtblSprDopRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodAdd(ByVal fldKodAdd As String) As tblSprDopRow
            Return CType(Me.Rows.Find(New Object() {fldKodAdd}),tblSprDopRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSprDopDataTable = CType(MyBase.Clone,tblSprDopDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSprDopDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldKodAdd = MyBase.Columns("fldKodAdd")
            Me.columnfldNameDop = MyBase.Columns("fldNameDop")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldKodAdd = New Global.System.Data.DataColumn("fldKodAdd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodAdd)
            Me.columnfldNameDop = New Global.System.Data.DataColumn("fldNameDop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameDop)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodAdd}, true))
            Me.columnfldKodAdd.AllowDBNull = false
            Me.columnfldKodAdd.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblSprDopRow() As tblSprDopRow
            Return CType(Me.NewRow,tblSprDopRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprDopRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprDopRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblSprDopRowChanged(Me, New tblSprDopRowChangeEvent(CType(e.Row,tblSprDopRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblSprDopRowChanging(Me, New tblSprDopRowChangeEvent(CType(e.Row,tblSprDopRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblSprDopRowDeleted(Me, New tblSprDopRowChangeEvent(CType(e.Row,tblSprDopRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblSprDopRowDeleting(Me, New tblSprDopRowChangeEvent(CType(e.Row,tblSprDopRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblSprDopRow(ByVal row As tblSprDopRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_ArrivalOutlay = New ds_ArrivalOutlay()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblSprDopDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblSprFirmDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfldAdr As Global.System.Data.DataColumn
        
        Private columnfldEmail As Global.System.Data.DataColumn
        
        Private columnfldIconFirm As Global.System.Data.DataColumn
        
        Private columnfldKodFirm As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldPhone As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprFirm"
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
        Public ReadOnly Property fldAdrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldAdr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldIconFirmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldIconFirm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodFirmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodFirm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldOperatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldOperator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPhone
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprFirmRow
            Get
                Return CType(Me.Rows(index),tblSprFirmRow)
            End Get
        End Property
        
        Public Event tblSprFirmRowChanging As tblSprFirmRowChangeEventHandler
        
        Public Event tblSprFirmRowChanged As tblSprFirmRowChangeEventHandler
        
        Public Event tblSprFirmRowDeleting As tblSprFirmRowChangeEventHandler
        
        Public Event tblSprFirmRowDeleted As tblSprFirmRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblSprFirmRow(ByVal row As tblSprFirmRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblSprFirmRow( _
                    ByVal fldAdr As String,  _
                    ByVal fldEmail As String,  _
                    ByVal fldIconFirm() As Byte,  _
                    ByVal fldKodFirm As String,  _
                    ByVal fldName As String,  _
                    ByVal fldNote As String,  _
                    ByVal fldOperator As String,  _
                    ByVal fldPhone As String) As tblSprFirmRow
            Dim rowtblSprFirmRow As tblSprFirmRow = CType(Me.NewRow,tblSprFirmRow)
            Dim columnValuesArray() As Object = New Object() {fldAdr, fldEmail, fldIconFirm, fldKodFirm, fldName, fldNote, fldOperator, fldPhone}
            rowtblSprFirmRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSprFirmRow)
            Return rowtblSprFirmRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodFirm(ByVal fldKodFirm As String) As tblSprFirmRow
            Return CType(Me.Rows.Find(New Object() {fldKodFirm}),tblSprFirmRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSprFirmDataTable = CType(MyBase.Clone,tblSprFirmDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSprFirmDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldAdr = MyBase.Columns("fldAdr")
            Me.columnfldEmail = MyBase.Columns("fldEmail")
            Me.columnfldIconFirm = MyBase.Columns("fldIconFirm")
            Me.columnfldKodFirm = MyBase.Columns("fldKodFirm")
            Me.columnfldName = MyBase.Columns("fldName")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
            Me.columnfldPhone = MyBase.Columns("fldPhone")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldAdr = New Global.System.Data.DataColumn("fldAdr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldAdr)
            Me.columnfldEmail = New Global.System.Data.DataColumn("fldEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldEmail)
            Me.columnfldIconFirm = New Global.System.Data.DataColumn("fldIconFirm", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldIconFirm)
            Me.columnfldKodFirm = New Global.System.Data.DataColumn("fldKodFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodFirm)
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldPhone = New Global.System.Data.DataColumn("fldPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPhone)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodFirm}, true))
            Me.columnfldKodFirm.AllowDBNull = false
            Me.columnfldKodFirm.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblSprFirmRow() As tblSprFirmRow
            Return CType(Me.NewRow,tblSprFirmRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprFirmRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprFirmRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblSprFirmRowChanged(Me, New tblSprFirmRowChangeEvent(CType(e.Row,tblSprFirmRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblSprFirmRowChanging(Me, New tblSprFirmRowChangeEvent(CType(e.Row,tblSprFirmRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblSprFirmRowDeleted(Me, New tblSprFirmRowChangeEvent(CType(e.Row,tblSprFirmRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblSprFirmRowDeleting(Me, New tblSprFirmRowChangeEvent(CType(e.Row,tblSprFirmRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblSprFirmRow(ByVal row As tblSprFirmRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_ArrivalOutlay = New ds_ArrivalOutlay()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblSprFirmDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblSprSupplierDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfldAdr As Global.System.Data.DataColumn
        
        Private columnfldKodSupplier As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldPhone As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprSupplier"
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
        Public ReadOnly Property fldAdrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldAdr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodSupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodSupplier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldOperatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldOperator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPhone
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprSupplierRow
            Get
                Return CType(Me.Rows(index),tblSprSupplierRow)
            End Get
        End Property
        
        Public Event tblSprSupplierRowChanging As tblSprSupplierRowChangeEventHandler
        
        Public Event tblSprSupplierRowChanged As tblSprSupplierRowChangeEventHandler
        
        Public Event tblSprSupplierRowDeleting As tblSprSupplierRowChangeEventHandler
        
        Public Event tblSprSupplierRowDeleted As tblSprSupplierRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblSprSupplierRow(ByVal row As tblSprSupplierRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblSprSupplierRow(ByVal fldAdr As String, ByVal fldKodSupplier As String, ByVal fldName As String, ByVal fldNote As String, ByVal fldOperator As String, ByVal fldPhone As String) As tblSprSupplierRow
            Dim rowtblSprSupplierRow As tblSprSupplierRow = CType(Me.NewRow,tblSprSupplierRow)
            Dim columnValuesArray() As Object = New Object() {fldAdr, fldKodSupplier, fldName, fldNote, fldOperator, fldPhone}
            rowtblSprSupplierRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSprSupplierRow)
            Return rowtblSprSupplierRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodSupplier(ByVal fldKodSupplier As String) As tblSprSupplierRow
            Return CType(Me.Rows.Find(New Object() {fldKodSupplier}),tblSprSupplierRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSprSupplierDataTable = CType(MyBase.Clone,tblSprSupplierDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSprSupplierDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldAdr = MyBase.Columns("fldAdr")
            Me.columnfldKodSupplier = MyBase.Columns("fldKodSupplier")
            Me.columnfldName = MyBase.Columns("fldName")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
            Me.columnfldPhone = MyBase.Columns("fldPhone")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldAdr = New Global.System.Data.DataColumn("fldAdr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldAdr)
            Me.columnfldKodSupplier = New Global.System.Data.DataColumn("fldKodSupplier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodSupplier)
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldPhone = New Global.System.Data.DataColumn("fldPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPhone)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodSupplier}, true))
            Me.columnfldKodSupplier.AllowDBNull = false
            Me.columnfldKodSupplier.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblSprSupplierRow() As tblSprSupplierRow
            Return CType(Me.NewRow,tblSprSupplierRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprSupplierRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprSupplierRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblSprSupplierRowChanged(Me, New tblSprSupplierRowChangeEvent(CType(e.Row,tblSprSupplierRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblSprSupplierRowChanging(Me, New tblSprSupplierRowChangeEvent(CType(e.Row,tblSprSupplierRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblSprSupplierRowDeleted(Me, New tblSprSupplierRowChangeEvent(CType(e.Row,tblSprSupplierRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblSprSupplierRowDeleting(Me, New tblSprSupplierRowChangeEvent(CType(e.Row,tblSprSupplierRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblSprSupplierRow(ByVal row As tblSprSupplierRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_ArrivalOutlay = New ds_ArrivalOutlay()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblSprSupplierDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblArrivalOutlayRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblArrivalOutlay As tblArrivalOutlayDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblArrivalOutlay = CType(Me.Table,tblArrivalOutlayDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPayNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldPayNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldPayNom' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldPayNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldPrice' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldBillDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldBillDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldBillDate' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldBillDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldBillNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldBillNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldBillNom' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldBillNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldDate' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodArrivalOutlay() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldKodArrivalOutlayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodArrivalOutlay' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldKodArrivalOutlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodDepot() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldKodDepotColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodDepot' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldKodDepotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodEdizm() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldKodEdizmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodEdizm' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldKodEdizmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodModelOutlay() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldKodModelOutlayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodModelOutlay' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldKodModelOutlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodSupplier() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldKodSupplierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodSupplier' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldKodSupplierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodTypeOutlay() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldKodTypeOutlayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodTypeOutlay' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldKodTypeOutlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNote' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldOperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldOperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPayDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldPayDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldPayDate' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldPayDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldQuantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldQuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldQuantity' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldQuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldRest() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldRestColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldRest' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldRestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldSum() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldSumColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldSum' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldSumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldWayBillDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldWayBillDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldWayBillDate' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldWayBillDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldWayBillNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldWayBillNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldWayBillNom' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldWayBillNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldIcoModelOutlay() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldIcoModelOutlayColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldIcoModelOutlay' in table 'tblArrivalOutlay' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldIcoModelOutlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNameModelOutlay() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldNameModelOutlayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameModelOutlay' in table 'tblArrivalOutlay' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldNameModelOutlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldIcoTypeOutlay() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldIcoTypeOutlayColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldIcoTypeOutlay' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldIcoTypeOutlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNameTypeOutlay() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldNameTypeOutlayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameTypeOutlay' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldNameTypeOutlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldName' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Expr1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.Expr1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr1' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.Expr1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldCourseU() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldCourseUColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldCourseU' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldCourseUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPriceU() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldPriceUColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldPriceU' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldPriceUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodPayer() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldKodPayerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodPayer' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldKodPayerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodAdd() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldKodAddColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodAdd' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldKodAddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNameFirm() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldNameFirmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameFirm' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldNameFirmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNameDop() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldNameDopColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameDop' in table 'tblArrivalOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldNameDopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldPayNomNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldPayNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPayNomNull()
            Me(Me.tabletblArrivalOutlay.fldPayNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPriceNull()
            Me(Me.tabletblArrivalOutlay.fldPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldBillDateNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldBillDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldBillDateNull()
            Me(Me.tabletblArrivalOutlay.fldBillDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldBillNomNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldBillNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldBillNomNull()
            Me(Me.tabletblArrivalOutlay.fldBillNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldDateNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldDateNull()
            Me(Me.tabletblArrivalOutlay.fldDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodArrivalOutlayNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldKodArrivalOutlayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodArrivalOutlayNull()
            Me(Me.tabletblArrivalOutlay.fldKodArrivalOutlayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodDepotNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldKodDepotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodDepotNull()
            Me(Me.tabletblArrivalOutlay.fldKodDepotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodEdizmNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldKodEdizmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodEdizmNull()
            Me(Me.tabletblArrivalOutlay.fldKodEdizmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodModelOutlayNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldKodModelOutlayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodModelOutlayNull()
            Me(Me.tabletblArrivalOutlay.fldKodModelOutlayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodSupplierNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldKodSupplierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodSupplierNull()
            Me(Me.tabletblArrivalOutlay.fldKodSupplierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodTypeOutlayNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldKodTypeOutlayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodTypeOutlayNull()
            Me(Me.tabletblArrivalOutlay.fldKodTypeOutlayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNoteNull()
            Me(Me.tabletblArrivalOutlay.fldNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldOperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblArrivalOutlay.fldOperatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldPayDateNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldPayDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPayDateNull()
            Me(Me.tabletblArrivalOutlay.fldPayDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldQuantityNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldQuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldQuantityNull()
            Me(Me.tabletblArrivalOutlay.fldQuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldRestNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldRestColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldRestNull()
            Me(Me.tabletblArrivalOutlay.fldRestColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldSumNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldSumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldSumNull()
            Me(Me.tabletblArrivalOutlay.fldSumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldWayBillDateNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldWayBillDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldWayBillDateNull()
            Me(Me.tabletblArrivalOutlay.fldWayBillDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldWayBillNomNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldWayBillNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldWayBillNomNull()
            Me(Me.tabletblArrivalOutlay.fldWayBillNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldIcoModelOutlayNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldIcoModelOutlayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldIcoModelOutlayNull()
            Me(Me.tabletblArrivalOutlay.fldIcoModelOutlayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameModelOutlayNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldNameModelOutlayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameModelOutlayNull()
            Me(Me.tabletblArrivalOutlay.fldNameModelOutlayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldIcoTypeOutlayNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldIcoTypeOutlayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldIcoTypeOutlayNull()
            Me(Me.tabletblArrivalOutlay.fldIcoTypeOutlayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameTypeOutlayNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldNameTypeOutlayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameTypeOutlayNull()
            Me(Me.tabletblArrivalOutlay.fldNameTypeOutlayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameNull()
            Me(Me.tabletblArrivalOutlay.fldNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpr1Null() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.Expr1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpr1Null()
            Me(Me.tabletblArrivalOutlay.Expr1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldCourseUNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldCourseUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldCourseUNull()
            Me(Me.tabletblArrivalOutlay.fldCourseUColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldPriceUNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldPriceUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPriceUNull()
            Me(Me.tabletblArrivalOutlay.fldPriceUColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodPayerNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldKodPayerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodPayerNull()
            Me(Me.tabletblArrivalOutlay.fldKodPayerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodAddNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldKodAddColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodAddNull()
            Me(Me.tabletblArrivalOutlay.fldKodAddColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameFirmNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldNameFirmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameFirmNull()
            Me(Me.tabletblArrivalOutlay.fldNameFirmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameDopNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldNameDopColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameDopNull()
            Me(Me.tabletblArrivalOutlay.fldNameDopColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblEdizmRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblEdizm As tblEdizmDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblEdizm = CType(Me.Table,tblEdizmDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodEdizm() As String
            Get
                Return CType(Me(Me.tabletblEdizm.fldKodEdizmColumn),String)
            End Get
            Set
                Me(Me.tabletblEdizm.fldKodEdizmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblEdizm.fldNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldName' in table 'tblEdizm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblEdizm.fldNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblEdizm.fldNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNote' in table 'tblEdizm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblEdizm.fldNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblEdizm.fldOperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblEdizm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblEdizm.fldOperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameNull() As Boolean
            Return Me.IsNull(Me.tabletblEdizm.fldNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameNull()
            Me(Me.tabletblEdizm.fldNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblEdizm.fldNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNoteNull()
            Me(Me.tabletblEdizm.fldNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblEdizm.fldOperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblEdizm.fldOperatorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprDopRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprDop As tblSprDopDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprDop = CType(Me.Table,tblSprDopDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodAdd() As String
            Get
                Return CType(Me(Me.tabletblSprDop.fldKodAddColumn),String)
            End Get
            Set
                Me(Me.tabletblSprDop.fldKodAddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNameDop() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprDop.fldNameDopColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameDop' in table 'tblSprDop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprDop.fldNameDopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprDop.fldNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNote' in table 'tblSprDop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprDop.fldNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprDop.fldOperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblSprDop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprDop.fldOperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameDopNull() As Boolean
            Return Me.IsNull(Me.tabletblSprDop.fldNameDopColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameDopNull()
            Me(Me.tabletblSprDop.fldNameDopColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblSprDop.fldNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNoteNull()
            Me(Me.tabletblSprDop.fldNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblSprDop.fldOperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblSprDop.fldOperatorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprFirmRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprFirm As tblSprFirmDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprFirm = CType(Me.Table,tblSprFirmDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldAdr() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprFirm.fldAdrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldAdr' in table 'tblSprFirm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprFirm.fldAdrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprFirm.fldEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldEmail' in table 'tblSprFirm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprFirm.fldEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldIconFirm() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabletblSprFirm.fldIconFirmColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldIconFirm' in table 'tblSprFirm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprFirm.fldIconFirmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodFirm() As String
            Get
                Return CType(Me(Me.tabletblSprFirm.fldKodFirmColumn),String)
            End Get
            Set
                Me(Me.tabletblSprFirm.fldKodFirmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprFirm.fldNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldName' in table 'tblSprFirm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprFirm.fldNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprFirm.fldNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNote' in table 'tblSprFirm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprFirm.fldNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprFirm.fldOperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblSprFirm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprFirm.fldOperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprFirm.fldPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldPhone' in table 'tblSprFirm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprFirm.fldPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldAdrNull() As Boolean
            Return Me.IsNull(Me.tabletblSprFirm.fldAdrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldAdrNull()
            Me(Me.tabletblSprFirm.fldAdrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldEmailNull() As Boolean
            Return Me.IsNull(Me.tabletblSprFirm.fldEmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldEmailNull()
            Me(Me.tabletblSprFirm.fldEmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldIconFirmNull() As Boolean
            Return Me.IsNull(Me.tabletblSprFirm.fldIconFirmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldIconFirmNull()
            Me(Me.tabletblSprFirm.fldIconFirmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSprFirm.fldNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameNull()
            Me(Me.tabletblSprFirm.fldNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblSprFirm.fldNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNoteNull()
            Me(Me.tabletblSprFirm.fldNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblSprFirm.fldOperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblSprFirm.fldOperatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldPhoneNull() As Boolean
            Return Me.IsNull(Me.tabletblSprFirm.fldPhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPhoneNull()
            Me(Me.tabletblSprFirm.fldPhoneColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprSupplierRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprSupplier As tblSprSupplierDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprSupplier = CType(Me.Table,tblSprSupplierDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldAdr() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprSupplier.fldAdrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldAdr' in table 'tblSprSupplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprSupplier.fldAdrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodSupplier() As String
            Get
                Return CType(Me(Me.tabletblSprSupplier.fldKodSupplierColumn),String)
            End Get
            Set
                Me(Me.tabletblSprSupplier.fldKodSupplierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprSupplier.fldNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldName' in table 'tblSprSupplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprSupplier.fldNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprSupplier.fldNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNote' in table 'tblSprSupplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprSupplier.fldNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprSupplier.fldOperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblSprSupplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprSupplier.fldOperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprSupplier.fldPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldPhone' in table 'tblSprSupplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprSupplier.fldPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldAdrNull() As Boolean
            Return Me.IsNull(Me.tabletblSprSupplier.fldAdrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldAdrNull()
            Me(Me.tabletblSprSupplier.fldAdrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSprSupplier.fldNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameNull()
            Me(Me.tabletblSprSupplier.fldNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblSprSupplier.fldNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNoteNull()
            Me(Me.tabletblSprSupplier.fldNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblSprSupplier.fldOperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblSprSupplier.fldOperatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldPhoneNull() As Boolean
            Return Me.IsNull(Me.tabletblSprSupplier.fldPhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPhoneNull()
            Me(Me.tabletblSprSupplier.fldPhoneColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblArrivalOutlayRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblArrivalOutlayRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblArrivalOutlayRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblArrivalOutlayRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblEdizmRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblEdizmRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblEdizmRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblEdizmRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprDopRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprDopRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprDopRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprDopRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprFirmRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprFirmRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprFirmRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprFirmRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprSupplierRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprSupplierRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprSupplierRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprSupplierRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
