' Defines a strongly typed DataSet with one table, tblSite. The table has eleven columns, ten
' strings and one byte array, and is keyed by a unique, non-null fldKodSite string; the file also
' holds the typed row class and a row-event argument class. The outer dataset builds the table in
' InitClass and caches it in tabletblSite. Every path that rebuilds or reloads the schema must
' then call InitVars so the cached table and its cached column fields point at the live objects:
' binary or XML deserialization, XML reading, Clone, and table removal through SchemaChanged. The
' table class re-raises the base row events as typed events carrying a tblSiteRow. Each tblSiteRow
' reads and writes values through its owning table's cached columns, so those caches must be bound
' before any row property is used.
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
 Global.System.Xml.Serialization.XmlRootAttribute("ds_SiteSelect"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class ds_SiteSelect
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the tblSite entry in Tables, reassigned by every InitVars call; it is
    ''' Nothing whenever Tables holds no table by that name.
    ''' </summary>
    Private tabletblSite As tblSiteDataTable
    
    ''' <summary>
    ''' Backing field for the overridden SchemaSerializationMode property; it starts as
    ''' IncludeSchema, and Clone copies it explicitly because the base clone does not see this
    ''' private field.
    ''' </summary>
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
        ' Passing False stops the base constructor from building the schema itself, leaving that
        ' work to the branches below.
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            ' False skips rebinding the table's columns, because the table's own deserialization
            ' constructor has already bound them through its InitVars.
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' GetValue throws if the info has no XmlSchema entry, so every non-binary payload must
        ' carry one.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With an embedded schema, the schema is first loaded into a plain DataSet so that a typed
        ' tblSiteDataTable can be created for its tblSite table before the rest is merged in.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' If the incoming schema has no tblSite table, no typed table is added, and the
            ' InitVars call below leaves tabletblSite as Nothing.
            If (Not (ds.Tables("tblSite")) Is Nothing) Then
                ' The copy constructor takes only table-level settings, not columns; the columns
                ' arrive through the Merge below, which matches this table by name.
                MyBase.Tables.Add(New tblSiteDataTable(ds.Tables("tblSite")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add creates the columns on the typed table and adds any other
            ' tables or relations the schema describes; no rows exist yet at this point.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Binds tabletblSite and its column fields to the objects that exist only after the
            ' merge; reading a row property before this point would find Nothing columns.
            Me.InitVars
        Else
            ' For any mode other than IncludeSchema, the schema string is read directly into this
            ' instance, and no InitVars call follows on this path.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded only after the schema is in place, because rows need their columns to
        ' exist.
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Returns the cached field, which matches the live Tables collection only if InitVars has run
    ''' since the last schema change.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSite() As tblSiteDataTable
        Get
            Return Me.tabletblSite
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
        Dim cln As ds_SiteSelect = CType(MyBase.Clone,ds_SiteSelect)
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
            ' Reset clears the current tables and relations, so the merge below rebuilds this
            ' dataset from the incoming XML alone instead of adding to old contents.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' ReadXml reads both the schema and the rows here, so, unlike the deserialization
            ' constructor, the Merge below carries data as well as structure.
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblSite")) Is Nothing) Then
                MyBase.Tables.Add(New tblSiteDataTable(ds.Tables("tblSite")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' With preserveChanges False, the merged rows are taken as they are read;
            ' MissingSchemaAction.Add creates the columns on the typed table.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an embedded schema, the XML is read against the existing schema, and
            ' InitVars then rebinds the caches in case reading altered the tables.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream must be rewound after writing, or XmlSchema.Read would start at the end of
        ' the stream and find nothing.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' A missing tblSite entry yields Nothing, but a plain DataTable stored under that name
        ' would make this cast throw.
        Me.tabletblSite = CType(MyBase.Tables("tblSite"),tblSiteDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSite) Is Nothing) Then
                Me.tabletblSite.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_SiteSelect"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_SiteSelect.xsd"
        ' The fixed Russian culture governs string comparison and sorting, including key lookups
        ' on fldKodSite, for every table that does not set its own locale.
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        ' With constraints enforced, a duplicate or missing fldKodSite raises an exception when
        ' the row is added or edited, rather than later.
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblSite = New tblSiteDataTable()
        MyBase.Tables.Add(Me.tabletblSite)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSite() As Boolean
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
        Dim ds As ds_SiteSelect = New ds_SiteSelect()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four typed row events declared on tblSiteDataTable.
    ''' </summary>
    Public Delegate Sub tblSiteRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSiteRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblSiteDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column references: InitClass assigns them when the table builds its own columns,
        ''' and InitVars looks them up again by name after cloning or deserialization.
        ''' </summary>
        Private columnfldAdr As Global.System.Data.DataColumn
        
        Private columnfldEmail As Global.System.Data.DataColumn
        
        Private columnfldIconSite As Global.System.Data.DataColumn
        
        Private columnfldKodBoss As Global.System.Data.DataColumn
        
        Private columnfldKodFirm As Global.System.Data.DataColumn
        
        Private columnfldKodShop As Global.System.Data.DataColumn
        
        Private columnfldKodSite As Global.System.Data.DataColumn
        
        Private columnfldNameSite As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldPhone As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSite"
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
            ' Locales are compared by their name strings, so two cultures with the same name count
            ' as equal.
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
        
        ''' <summary>
        ''' Each column accessor returns its cached field, which stays Nothing until InitClass or
        ''' InitVars has assigned it.
        ''' </summary>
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
        Public ReadOnly Property fldIconSiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldIconSite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodBossColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodBoss
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodFirmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodFirm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodShopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodShop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodSiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodSite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameSiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameSite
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSiteRow
            Get
                Return CType(Me.Rows(index),tblSiteRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterparts of the base row events, raised from the On... overrides further down.
        ''' </summary>
        Public Event tblSiteRowChanging As tblSiteRowChangeEventHandler
        
        Public Event tblSiteRowChanged As tblSiteRowChangeEventHandler
        
        Public Event tblSiteRowDeleting As tblSiteRowChangeEventHandler
        
        Public Event tblSiteRowDeleted As tblSiteRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblSiteRow(ByVal row As tblSiteRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblSiteRow(ByVal fldAdr As String, ByVal fldEmail As String, ByVal fldIconSite() As Byte, ByVal fldKodBoss As String, ByVal fldKodFirm As String, ByVal fldKodShop As String, ByVal fldKodSite As String, ByVal fldNameSite As String, ByVal fldNote As String, ByVal fldOperator As String, ByVal fldPhone As String) As tblSiteRow
            Dim rowtblSiteRow As tblSiteRow = CType(Me.NewRow,tblSiteRow)
            Dim columnValuesArray() As Object = New Object() {fldAdr, fldEmail, fldIconSite, fldKodBoss, fldKodFirm, fldKodShop, fldKodSite, fldNameSite, fldNote, fldOperator, fldPhone}
            ' Setting ItemArray checks each value against its column type; Rows.Add then enforces
            ' the key rules, so a duplicate fldKodSite throws there and the row is not added.
            rowtblSiteRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSiteRow)
            Return rowtblSiteRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodSite(ByVal fldKodSite As String) As tblSiteRow
            Return CType(Me.Rows.Find(New Object() {fldKodSite}),tblSiteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSiteDataTable = CType(MyBase.Clone,tblSiteDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSiteDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldAdr = MyBase.Columns("fldAdr")
            Me.columnfldEmail = MyBase.Columns("fldEmail")
            Me.columnfldIconSite = MyBase.Columns("fldIconSite")
            Me.columnfldKodBoss = MyBase.Columns("fldKodBoss")
            Me.columnfldKodFirm = MyBase.Columns("fldKodFirm")
            Me.columnfldKodShop = MyBase.Columns("fldKodShop")
            Me.columnfldKodSite = MyBase.Columns("fldKodSite")
            Me.columnfldNameSite = MyBase.Columns("fldNameSite")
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
            ' The only binary column; the other ten hold strings.
            Me.columnfldIconSite = New Global.System.Data.DataColumn("fldIconSite", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldIconSite)
            Me.columnfldKodBoss = New Global.System.Data.DataColumn("fldKodBoss", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodBoss)
            Me.columnfldKodFirm = New Global.System.Data.DataColumn("fldKodFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodFirm)
            Me.columnfldKodShop = New Global.System.Data.DataColumn("fldKodShop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodShop)
            Me.columnfldKodSite = New Global.System.Data.DataColumn("fldKodSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodSite)
            Me.columnfldNameSite = New Global.System.Data.DataColumn("fldNameSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameSite)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldPhone = New Global.System.Data.DataColumn("fldPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPhone)
            ' The True flag marks Constraint1 as the primary key over fldKodSite, which
            ' FindByfldKodSite relies on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodSite}, true))
            ' Together with the constraint, these settings require every row in the table to have
            ' a present and distinct fldKodSite.
            Me.columnfldKodSite.AllowDBNull = false
            Me.columnfldKodSite.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblSiteRow() As tblSiteRow
            Return CType(Me.NewRow,tblSiteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSiteRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSiteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' tblSiteRowChangedEvent is the hidden delegate field Visual Basic creates for the
            ' event; checking it avoids creating the argument object when no one is listening.
            If (Not (Me.tblSiteRowChangedEvent) Is Nothing) Then
                RaiseEvent tblSiteRowChanged(Me, New tblSiteRowChangeEvent(CType(e.Row,tblSiteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblSiteRowChangingEvent) Is Nothing) Then
                RaiseEvent tblSiteRowChanging(Me, New tblSiteRowChangeEvent(CType(e.Row,tblSiteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblSiteRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblSiteRowDeleted(Me, New tblSiteRowChangeEvent(CType(e.Row,tblSiteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblSiteRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblSiteRowDeleting(Me, New tblSiteRowChangeEvent(CType(e.Row,tblSiteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblSiteRow(ByVal row As tblSiteRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_SiteSelect = New ds_SiteSelect()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs set to Decimal.MaxValue lets the schema part be absent or
            ' repeated.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' The diffgram part must appear at least once; its MaxOccurs keeps the default of 1.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblSiteDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSiteRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning typed table, captured once so every accessor can reach the cached columns
        ''' without casting Table each time.
        ''' </summary>
        Private tabletblSite As tblSiteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSite = CType(Me.Table,tblSiteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldAdr() As String
            Get
                ' A DBNull value makes the String cast throw InvalidCastException, which is
                ' rethrown as StrongTypingException; call IsfldAdrNull first when the column may
                ' be empty. The other nullable properties follow the same pattern.
                Try 
                    Return CType(Me(Me.tabletblSite.fldAdrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldAdr' in table 'tblSite' is DBNull.", e)
                End Try
            End Get
            Set
                ' The write goes through the row indexer, which raises the table's RowChanging and
                ' RowChanged events and, with them, the typed events.
                Me(Me.tabletblSite.fldAdrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSite.fldEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldEmail' in table 'tblSite' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSite.fldEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldIconSite() As Byte()
            Get
                Try 
                    ' The only getter that casts to Byte(); a DBNull value is reported the same
                    ' way as for the string columns.
                    Return CType(Me(Me.tabletblSite.fldIconSiteColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldIconSite' in table 'tblSite' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSite.fldIconSiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodBoss() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSite.fldKodBossColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodBoss' in table 'tblSite' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSite.fldKodBossColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodFirm() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSite.fldKodFirmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodFirm' in table 'tblSite' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSite.fldKodFirmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodShop() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSite.fldKodShopColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodShop' in table 'tblSite' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSite.fldKodShopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodSite() As String
            Get
                ' There is no DBNull wrapper because the column rejects nulls. On a detached row
                ' that has no key yet, however, this cast can still throw a plain
                ' InvalidCastException.
                Return CType(Me(Me.tabletblSite.fldKodSiteColumn),String)
            End Get
            Set
                ' On a row already in the table, assigning a value another row already holds fails
                ' the uniqueness check on fldKodSite.
                Me(Me.tabletblSite.fldKodSiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNameSite() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSite.fldNameSiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameSite' in table 'tblSite' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSite.fldNameSiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSite.fldNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNote' in table 'tblSite' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSite.fldNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSite.fldOperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblSite' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSite.fldOperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSite.fldPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldPhone' in table 'tblSite' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSite.fldPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldAdrNull() As Boolean
            ' Tests for DBNull without reading the value, so it never throws the
            ' StrongTypingException that the fldAdr getter would.
            Return Me.IsNull(Me.tabletblSite.fldAdrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldAdrNull()
            ' Stores DBNull directly, the way to empty a column whose typed getter cannot return a
            ' null. There is no such helper pair for fldKodSite, which must never be null.
            Me(Me.tabletblSite.fldAdrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldEmailNull() As Boolean
            Return Me.IsNull(Me.tabletblSite.fldEmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldEmailNull()
            Me(Me.tabletblSite.fldEmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldIconSiteNull() As Boolean
            ' Use this check before reading fldIconSite, since an empty icon column makes the
            ' getter throw.
            Return Me.IsNull(Me.tabletblSite.fldIconSiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldIconSiteNull()
            Me(Me.tabletblSite.fldIconSiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodBossNull() As Boolean
            Return Me.IsNull(Me.tabletblSite.fldKodBossColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodBossNull()
            Me(Me.tabletblSite.fldKodBossColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodFirmNull() As Boolean
            Return Me.IsNull(Me.tabletblSite.fldKodFirmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodFirmNull()
            Me(Me.tabletblSite.fldKodFirmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodShopNull() As Boolean
            Return Me.IsNull(Me.tabletblSite.fldKodShopColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodShopNull()
            Me(Me.tabletblSite.fldKodShopColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameSiteNull() As Boolean
            Return Me.IsNull(Me.tabletblSite.fldNameSiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameSiteNull()
            Me(Me.tabletblSite.fldNameSiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblSite.fldNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNoteNull()
            Me(Me.tabletblSite.fldNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblSite.fldOperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblSite.fldOperatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldPhoneNull() As Boolean
            Return Me.IsNull(Me.tabletblSite.fldPhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPhoneNull()
            Me(Me.tabletblSite.fldPhoneColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSiteRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row and action are captured once in the constructor and then exposed only through
        ''' read-only properties.
        ''' </summary>
        Private eventRow As tblSiteRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSiteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSiteRow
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
