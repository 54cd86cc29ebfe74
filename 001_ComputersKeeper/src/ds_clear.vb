' Defines a typed DataSet with seventeen typed tables, each cached in a private field and exposed
' through a read-only property named after the table. Normal construction builds all tables
' through InitClass. The serialization constructor and ReadXmlSerializable rebuild only the tables
' whose names appear in the incoming schema or XML, then merge the data in. InitVars re-binds
' every cached field to the table of that name in Tables, so it must run after any path that adds,
' replaces or removes tables. SchemaChanged calls it whenever a table or relation is removed, so
' the fields do not keep pointing at detached tables.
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
 Global.System.Xml.Serialization.XmlRootAttribute("ds_clear"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ds_clear
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Each of the seventeen table fields caches a typed reference to the entry of the same name in
    ''' Tables. InitClass sets them on construction and InitVars re-reads them, and a field holds
    ''' Nothing when Tables has no table of that name.
    ''' </summary>
    Private tabletblDomain As tblDomainDataTable
    
    Private tabletblEdizm As tblEdizmDataTable
    
    Private tabletblModelOutlay As tblModelOutlayDataTable
    
    Private tabletblSprCorp As tblSprCorpDataTable
    
    Private tabletblSprDepot As tblSprDepotDataTable
    
    Private tabletblSprDop As tblSprDopDataTable
    
    Private tabletblSprDriver As tblSprDriverDataTable
    
    Private tabletblSprFirm As tblSprFirmDataTable
    
    Private tabletblSprLiquidate As tblSprLiquidateDataTable
    
    Private tabletblSprModel As tblSprModelDataTable
    
    Private tabletblSprPlacing As tblSprPlacingDataTable
    
    Private tabletblSprProgramms As tblSprProgrammsDataTable
    
    Private tabletblSprService As tblSprServiceDataTable
    
    Private tabletblSprState As tblSprStateDataTable
    
    Private tabletblSprSupplier As tblSprSupplierDataTable
    
    Private tabletblSprType As tblSprTypeDataTable
    
    Private tabletblTypeOutlay As tblTypeOutlayDataTable
    
    ''' <summary>
    ''' Backing field for the SchemaSerializationMode override; it starts as IncludeSchema and
    ''' InitClass sets the same value again. The base class cannot reach this private field, which
    ''' is why Clone copies it explicitly.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds the complete schema with all seventeen empty tables inside BeginInit and EndInit,
    ''' then hooks SchemaChanged on both the Tables and Relations collections. The handlers are
    ''' attached only after InitClass, so the table additions made there never reach SchemaChanged.
    ''' </summary>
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
    
    ''' <summary>
    ''' Deserialization constructor: it passes False to the base so the base builds no schema
    ''' itself, then takes one of three paths depending on how the payload was written.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' For a binary payload this constructor reads no schema or data of its own. It binds the
        ' typed fields to whatever Tables already holds, with InitVars(False) skipping each
        ' table's own InitVars, hooks the handlers and returns before GetSerializationData is
        ' reached.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The schema text is stored under the XmlSchema key and both remaining paths use it;
        ' GetValue raises a serialization exception if the entry is absent.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema the schema is first loaded into a scratch DataSet, so that each known
        ' table can be added here as its typed class. ExcludeSchema falls to the Else branch,
        ' which reads the schema straight into this instance.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' Each known name is checked separately. A schema holding, say, 3 of the 17 tables
            ' yields exactly 3 typed tables here, and InitVars later leaves the other 14 fields
            ' Nothing. Names not in this list are not added here but arrive as plain tables
            ' through the Merge below.
            If (Not (ds.Tables("tblDomain")) Is Nothing) Then
                MyBase.Tables.Add(New tblDomainDataTable(ds.Tables("tblDomain")))
            End If
            If (Not (ds.Tables("tblEdizm")) Is Nothing) Then
                MyBase.Tables.Add(New tblEdizmDataTable(ds.Tables("tblEdizm")))
            End If
            If (Not (ds.Tables("tblModelOutlay")) Is Nothing) Then
                MyBase.Tables.Add(New tblModelOutlayDataTable(ds.Tables("tblModelOutlay")))
            End If
            If (Not (ds.Tables("tblSprCorp")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprCorpDataTable(ds.Tables("tblSprCorp")))
            End If
            If (Not (ds.Tables("tblSprDepot")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprDepotDataTable(ds.Tables("tblSprDepot")))
            End If
            If (Not (ds.Tables("tblSprDop")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprDopDataTable(ds.Tables("tblSprDop")))
            End If
            If (Not (ds.Tables("tblSprDriver")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprDriverDataTable(ds.Tables("tblSprDriver")))
            End If
            If (Not (ds.Tables("tblSprFirm")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprFirmDataTable(ds.Tables("tblSprFirm")))
            End If
            If (Not (ds.Tables("tblSprLiquidate")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprLiquidateDataTable(ds.Tables("tblSprLiquidate")))
            End If
            If (Not (ds.Tables("tblSprModel")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprModelDataTable(ds.Tables("tblSprModel")))
            End If
            If (Not (ds.Tables("tblSprPlacing")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprPlacingDataTable(ds.Tables("tblSprPlacing")))
            End If
            If (Not (ds.Tables("tblSprProgramms")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprProgrammsDataTable(ds.Tables("tblSprProgramms")))
            End If
            If (Not (ds.Tables("tblSprService")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprServiceDataTable(ds.Tables("tblSprService")))
            End If
            If (Not (ds.Tables("tblSprState")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprStateDataTable(ds.Tables("tblSprState")))
            End If
            If (Not (ds.Tables("tblSprSupplier")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprSupplierDataTable(ds.Tables("tblSprSupplier")))
            End If
            If (Not (ds.Tables("tblSprType")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprTypeDataTable(ds.Tables("tblSprType")))
            End If
            If (Not (ds.Tables("tblTypeOutlay")) Is Nothing) Then
                MyBase.Tables.Add(New tblTypeOutlayDataTable(ds.Tables("tblTypeOutlay")))
            End If
            ' Data set level settings are copied from the scratch set before merging, so
            ' EnforceConstraints and CaseSensitive are already in place while its schema and
            ' contents are folded in.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' The typed tables must already be in Tables before this Merge. Merge matches tables
            ' by name, so they are the ones that receive the schema, and MissingSchemaAction.Add
            ' creates plain DataTables only for names not added above. InitVars never casts those
            ' plain tables.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Binds the fields to the typed tables just added and, through the parameterless
            ' overload, runs each table's own InitVars as well.
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded only after the schema is complete, so the incoming data has tables
        ' and columns to land in.
        Me.GetSerializationData(info, context)
        ' Same handler pair as the public constructor. Me.Relations resolves through the shadowing
        ' property to the same base collection that the public constructor uses.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Returns the cached field rather than looking the table up in Tables, so it reflects the last
    ''' InitClass or InitVars call. After a deserialization whose schema lacked this table, or after
    ''' the table was removed, it returns Nothing. Browsable(False) keeps it out of property grids.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblDomain() As tblDomainDataTable
        Get
            Return Me.tabletblDomain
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
    Public ReadOnly Property tblModelOutlay() As tblModelOutlayDataTable
        Get
            Return Me.tabletblModelOutlay
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSprCorp() As tblSprCorpDataTable
        Get
            Return Me.tabletblSprCorp
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSprDepot() As tblSprDepotDataTable
        Get
            Return Me.tabletblSprDepot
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
    Public ReadOnly Property tblSprDriver() As tblSprDriverDataTable
        Get
            Return Me.tabletblSprDriver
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
    Public ReadOnly Property tblSprLiquidate() As tblSprLiquidateDataTable
        Get
            Return Me.tabletblSprLiquidate
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSprModel() As tblSprModelDataTable
        Get
            Return Me.tabletblSprModel
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSprPlacing() As tblSprPlacingDataTable
        Get
            Return Me.tabletblSprPlacing
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSprProgramms() As tblSprProgrammsDataTable
        Get
            Return Me.tabletblSprProgramms
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSprService() As tblSprServiceDataTable
        Get
            Return Me.tabletblSprService
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSprState() As tblSprStateDataTable
        Get
            Return Me.tabletblSprState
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
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSprType() As tblSprTypeDataTable
        Get
            Return Me.tabletblSprType
        End Get
    End Property
    
    ''' <summary>
    ''' Like the other sixteen accessors, a Nothing result means that Tables held no table named
    ''' tblTypeOutlay when InitVars last ran.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblTypeOutlay() As tblTypeOutlayDataTable
        Get
            Return Me.tabletblTypeOutlay
        End Get
    End Property
    
    ''' <summary>
    ''' A plain field-backed override; setting it changes nothing about tables already present. With
    ''' ExcludeSchema the serialized payload omits the schema, and the reading side then takes the
    ''' Else branches that read the schema directly into this instance.
    ''' </summary>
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
    
    ''' <summary>
    ''' Shadows the base collection only to mark it Hidden for designer serialization. It returns
    ''' MyBase.Tables unchanged, so code using either reference sees the same tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Same pattern for relations: hidden from designer serialization, while the returned
    ''' collection is the base one and SchemaChanged stays attached to it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Overrides the base hook for building the derived schema. It repeats InitClass inside
    ''' BeginInit and EndInit but, unlike the public constructor, attaches no SchemaChanged
    ''' handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' MyBase.Clone returns an instance of this same class with the same schema and no rows. Its
    ''' fields are re-bound with InitVars so the typed properties point at the clone's own tables,
    ''' and the cast would fail if the base returned any other type.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ds_clear = CType(MyBase.Clone,ds_clear)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False here and in ShouldSerializeRelations tells designer serialization to skip
    ''' the Tables and Relations collections, so no designer persists them as code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Read side of XML serialization. DetermineSchemaSerializationMode inspects the reader to
    ''' decide whether the incoming XML carries its own schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the existing tables and relations first, so re-adding the typed tables
            ' below causes no duplicate-name error.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' The whole XML, schema and data together, goes into a scratch DataSet; the typed
            ' tables are created only afterwards, from what the scratch set holds.
            ds.ReadXml(reader)
            ' As in the deserialization constructor, each known table is added as its typed class
            ' only if the XML produced a table of that name.
            If (Not (ds.Tables("tblDomain")) Is Nothing) Then
                MyBase.Tables.Add(New tblDomainDataTable(ds.Tables("tblDomain")))
            End If
            If (Not (ds.Tables("tblEdizm")) Is Nothing) Then
                MyBase.Tables.Add(New tblEdizmDataTable(ds.Tables("tblEdizm")))
            End If
            If (Not (ds.Tables("tblModelOutlay")) Is Nothing) Then
                MyBase.Tables.Add(New tblModelOutlayDataTable(ds.Tables("tblModelOutlay")))
            End If
            If (Not (ds.Tables("tblSprCorp")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprCorpDataTable(ds.Tables("tblSprCorp")))
            End If
            If (Not (ds.Tables("tblSprDepot")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprDepotDataTable(ds.Tables("tblSprDepot")))
            End If
            If (Not (ds.Tables("tblSprDop")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprDopDataTable(ds.Tables("tblSprDop")))
            End If
            If (Not (ds.Tables("tblSprDriver")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprDriverDataTable(ds.Tables("tblSprDriver")))
            End If
            If (Not (ds.Tables("tblSprFirm")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprFirmDataTable(ds.Tables("tblSprFirm")))
            End If
            If (Not (ds.Tables("tblSprLiquidate")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprLiquidateDataTable(ds.Tables("tblSprLiquidate")))
            End If
            If (Not (ds.Tables("tblSprModel")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprModelDataTable(ds.Tables("tblSprModel")))
            End If
            If (Not (ds.Tables("tblSprPlacing")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprPlacingDataTable(ds.Tables("tblSprPlacing")))
            End If
            If (Not (ds.Tables("tblSprProgramms")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprProgrammsDataTable(ds.Tables("tblSprProgramms")))
            End If
            If (Not (ds.Tables("tblSprService")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprServiceDataTable(ds.Tables("tblSprService")))
            End If
            If (Not (ds.Tables("tblSprState")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprStateDataTable(ds.Tables("tblSprState")))
            End If
            If (Not (ds.Tables("tblSprSupplier")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprSupplierDataTable(ds.Tables("tblSprSupplier")))
            End If
            If (Not (ds.Tables("tblSprType")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprTypeDataTable(ds.Tables("tblSprType")))
            End If
            If (Not (ds.Tables("tblTypeOutlay")) Is Nothing) Then
                MyBase.Tables.Add(New tblTypeOutlayDataTable(ds.Tables("tblTypeOutlay")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge copies the rows into the typed tables matched by name with preserveChanges
            ' False; tables outside the known list are created as plain DataTables.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an embedded schema the XML is read straight into the tables this instance
            ' already has, and InitVars re-binds the fields afterwards.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Writes the current schema to an in-memory XSD and parses it back into an XmlSchema object;
    ''' GetTypedDataSetSchema relies on this to publish the schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream after writing; otherwise the reader would start at the end and find
        ' no schema to read.
        stream.Position = 0
        ' With a Nothing validation handler, a schema error raises an exception rather than being
        ' reported to a callback.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Convenience overload that also re-initializes each bound table. Clone, SchemaChanged and
    ''' both XML read paths use it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Re-reads all seventeen fields from Tables by name, in a fixed order. The Tables lookup
    ''' yields Nothing for an absent name, so the field becomes Nothing, while a table with a known
    ''' name that is not of the typed class makes the CType throw. When initTable is True, each
    ''' non-Nothing table's own InitVars is also called.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblDomain = CType(MyBase.Tables("tblDomain"),tblDomainDataTable)
        ' The test is made per table, so the binary deserialization path, which passes False,
        ' rebinds the fields without calling into the tables.
        If (initTable = true) Then
            If (Not (Me.tabletblDomain) Is Nothing) Then
                Me.tabletblDomain.InitVars
            End If
        End If
        Me.tabletblEdizm = CType(MyBase.Tables("tblEdizm"),tblEdizmDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblEdizm) Is Nothing) Then
                Me.tabletblEdizm.InitVars
            End If
        End If
        Me.tabletblModelOutlay = CType(MyBase.Tables("tblModelOutlay"),tblModelOutlayDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblModelOutlay) Is Nothing) Then
                Me.tabletblModelOutlay.InitVars
            End If
        End If
        Me.tabletblSprCorp = CType(MyBase.Tables("tblSprCorp"),tblSprCorpDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprCorp) Is Nothing) Then
                Me.tabletblSprCorp.InitVars
            End If
        End If
        Me.tabletblSprDepot = CType(MyBase.Tables("tblSprDepot"),tblSprDepotDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprDepot) Is Nothing) Then
                Me.tabletblSprDepot.InitVars
            End If
        End If
        Me.tabletblSprDop = CType(MyBase.Tables("tblSprDop"),tblSprDopDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprDop) Is Nothing) Then
                Me.tabletblSprDop.InitVars
            End If
        End If
        Me.tabletblSprDriver = CType(MyBase.Tables("tblSprDriver"),tblSprDriverDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprDriver) Is Nothing) Then
                Me.tabletblSprDriver.InitVars
            End If
        End If
        Me.tabletblSprFirm = CType(MyBase.Tables("tblSprFirm"),tblSprFirmDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprFirm) Is Nothing) Then
                Me.tabletblSprFirm.InitVars
            End If
        End If
        Me.tabletblSprLiquidate = CType(MyBase.Tables("tblSprLiquidate"),tblSprLiquidateDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprLiquidate) Is Nothing) Then
                Me.tabletblSprLiquidate.InitVars
            End If
        End If
        Me.tabletblSprModel = CType(MyBase.Tables("tblSprModel"),tblSprModelDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprModel) Is Nothing) Then
                Me.tabletblSprModel.InitVars
            End If
        End If
        Me.tabletblSprPlacing = CType(MyBase.Tables("tblSprPlacing"),tblSprPlacingDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprPlacing) Is Nothing) Then
                Me.tabletblSprPlacing.InitVars
            End If
        End If
        Me.tabletblSprProgramms = CType(MyBase.Tables("tblSprProgramms"),tblSprProgrammsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprProgramms) Is Nothing) Then
                Me.tabletblSprProgramms.InitVars
            End If
        End If
        Me.tabletblSprService = CType(MyBase.Tables("tblSprService"),tblSprServiceDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprService) Is Nothing) Then
                Me.tabletblSprService.InitVars
            End If
        End If
        Me.tabletblSprState = CType(MyBase.Tables("tblSprState"),tblSprStateDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprState) Is Nothing) Then
                Me.tabletblSprState.InitVars
            End If
        End If
        Me.tabletblSprSupplier = CType(MyBase.Tables("tblSprSupplier"),tblSprSupplierDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprSupplier) Is Nothing) Then
                Me.tabletblSprSupplier.InitVars
            End If
        End If
        Me.tabletblSprType = CType(MyBase.Tables("tblSprType"),tblSprTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprType) Is Nothing) Then
                Me.tabletblSprType.InitVars
            End If
        End If
        ' Each table name appears in this method, in InitClass and in both name-checked lists. A
        ' table handled in only some of them ends up either added but never bound, or bound but
        ' never added.
        Me.tabletblTypeOutlay = CType(MyBase.Tables("tblTypeOutlay"),tblTypeOutlayDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblTypeOutlay) Is Nothing) Then
                Me.tabletblTypeOutlay.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the fixed data set identity and settings, then creates all seventeen typed tables. The
    ''' order of the Add calls fixes each table's index in Tables, from tblDomain at 0 to
    ''' tblTypeOutlay at 16.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_clear"
        Me.Prefix = ""
        ' This namespace string is written into the XML and XSD, and GetTypedDataSetSchema places
        ' it on its xs:any element.
        Me.Namespace = "http://www.tempuri.org/ds_clear.xsd"
        ' A fixed culture is set rather than the current thread's, so string comparison, sorting
        ' and case rules in every table that inherits it behave the same on any machine.
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        ' Constraints are enforced from the start, so any unique or foreign key constraint defined
        ' on the tables rejects violating rows as they are added or changed.
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblDomain = New tblDomainDataTable()
        MyBase.Tables.Add(Me.tabletblDomain)
        Me.tabletblEdizm = New tblEdizmDataTable()
        MyBase.Tables.Add(Me.tabletblEdizm)
        Me.tabletblModelOutlay = New tblModelOutlayDataTable()
        MyBase.Tables.Add(Me.tabletblModelOutlay)
        Me.tabletblSprCorp = New tblSprCorpDataTable()
        MyBase.Tables.Add(Me.tabletblSprCorp)
        Me.tabletblSprDepot = New tblSprDepotDataTable()
        MyBase.Tables.Add(Me.tabletblSprDepot)
        Me.tabletblSprDop = New tblSprDopDataTable()
        MyBase.Tables.Add(Me.tabletblSprDop)
        Me.tabletblSprDriver = New tblSprDriverDataTable()
        MyBase.Tables.Add(Me.tabletblSprDriver)
        Me.tabletblSprFirm = New tblSprFirmDataTable()
        MyBase.Tables.Add(Me.tabletblSprFirm)
        Me.tabletblSprLiquidate = New tblSprLiquidateDataTable()
        MyBase.Tables.Add(Me.tabletblSprLiquidate)
        Me.tabletblSprModel = New tblSprModelDataTable()
        MyBase.Tables.Add(Me.tabletblSprModel)
        Me.tabletblSprPlacing = New tblSprPlacingDataTable()
        MyBase.Tables.Add(Me.tabletblSprPlacing)
        Me.tabletblSprProgramms = New tblSprProgrammsDataTable()
        MyBase.Tables.Add(Me.tabletblSprProgramms)
        Me.tabletblSprService = New tblSprServiceDataTable()
        MyBase.Tables.Add(Me.tabletblSprService)
        Me.tabletblSprState = New tblSprStateDataTable()
        MyBase.Tables.Add(Me.tabletblSprState)
        Me.tabletblSprSupplier = New tblSprSupplierDataTable()
        MyBase.Tables.Add(Me.tabletblSprSupplier)
        Me.tabletblSprType = New tblSprTypeDataTable()
        MyBase.Tables.Add(Me.tabletblSprType)
        Me.tabletblTypeOutlay = New tblTypeOutlayDataTable()
        MyBase.Tables.Add(Me.tabletblTypeOutlay)
    End Sub
    
    ''' <summary>
    ''' Each private ShouldSerialize function is found by name through the component model
    ''' convention for its matching table property. Returning False keeps designers from persisting
    ''' that property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblDomain() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblEdizm() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblModelOutlay() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprCorp() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprDepot() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprDop() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprDriver() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprFirm() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprLiquidate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprModel() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprPlacing() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprProgramms() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprService() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprState() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprSupplier() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprType() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblTypeOutlay() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Handles changes to both Tables and Relations but acts only on Remove, re-binding all fields
    ''' so a removed table's property returns Nothing. Adds and refreshes are ignored, so a table
    ''' added later under a known name stays unbound until another call runs InitVars.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Named by the XmlSchemaProviderAttribute on the class, so XmlSerializer calls it to describe
    ''' the type. It adds a throwaway instance's full schema to the set and returns a complex type
    ''' whose only content is an xs:any restricted to the data set's namespace.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' An instance is needed because the schema comes from an instance method. Its constructor
        ' builds all seventeen tables, so the published schema lists every table whatever data a
        ' real instance holds.
        Dim ds As ds_clear = New ds_clear()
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
    Partial Public Class tblDomainDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Sets the table name before InitClass runs within BeginInit and EndInit.
        ''' ds_clear.InitVars and the name checks in both read paths locate this table by that exact
        ''' name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDomain"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Typed counterparts of the row change events: Changing, Changed, Deleting and Deleted all
        ''' share the tblDomainRowChangeEventHandler delegate type, so one handler signature serves
        ''' all four.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event tblDomainRowChanging As tblDomainRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event tblDomainRowChanged As tblDomainRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event tblDomainRowDeleting As tblDomainRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event tblDomainRowDeleted As tblDomainRowChangeEventHandler
        
    End Class
    
End Class
