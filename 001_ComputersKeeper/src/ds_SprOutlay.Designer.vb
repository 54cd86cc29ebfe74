'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ds_SprOutlay"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class ds_SprOutlay
    Inherits Global.System.Data.DataSet
    
    Private tabletblEdizm As tblEdizmDataTable
    
    Private tabletblModelOutlay As tblModelOutlayDataTable
    
    Private tabletblSprCorp As tblSprCorpDataTable
    
    Private tabletblTypeOutlay As tblTypeOutlayDataTable
    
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
            If (Not (ds.Tables("tblEdizm")) Is Nothing) Then
                MyBase.Tables.Add(New tblEdizmDataTable(ds.Tables("tblEdizm")))
            End If
            If (Not (ds.Tables("tblModelOutlay")) Is Nothing) Then
                MyBase.Tables.Add(New tblModelOutlayDataTable(ds.Tables("tblModelOutlay")))
            End If
            If (Not (ds.Tables("tblSprCorp")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprCorpDataTable(ds.Tables("tblSprCorp")))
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
    Public ReadOnly Property tblTypeOutlay() As tblTypeOutlayDataTable
        Get
            Return Me.tabletblTypeOutlay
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
        Dim cln As ds_SprOutlay = CType(MyBase.Clone,ds_SprOutlay)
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
            If (Not (ds.Tables("tblEdizm")) Is Nothing) Then
                MyBase.Tables.Add(New tblEdizmDataTable(ds.Tables("tblEdizm")))
            End If
            If (Not (ds.Tables("tblModelOutlay")) Is Nothing) Then
                MyBase.Tables.Add(New tblModelOutlayDataTable(ds.Tables("tblModelOutlay")))
            End If
            If (Not (ds.Tables("tblSprCorp")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprCorpDataTable(ds.Tables("tblSprCorp")))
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
        Me.tabletblTypeOutlay = CType(MyBase.Tables("tblTypeOutlay"),tblTypeOutlayDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblTypeOutlay) Is Nothing) Then
                Me.tabletblTypeOutlay.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_SprOutlay"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_SprOutlay.xsd"
        Me.Locale = CType(New Global.System.Globalization.CultureInfo("ru-RU"),Global.System.Globalization.CultureInfo)
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblEdizm = New tblEdizmDataTable()
        MyBase.Tables.Add(Me.tabletblEdizm)
        Me.tabletblModelOutlay = New tblModelOutlayDataTable()
        MyBase.Tables.Add(Me.tabletblModelOutlay)
        Me.tabletblSprCorp = New tblSprCorpDataTable()
        MyBase.Tables.Add(Me.tabletblSprCorp)
        Me.tabletblTypeOutlay = New tblTypeOutlayDataTable()
        MyBase.Tables.Add(Me.tabletblTypeOutlay)
    End Sub
    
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
    Private Function ShouldSerializetblTypeOutlay() As Boolean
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
        Dim ds As ds_SprOutlay = New ds_SprOutlay()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub tblEdizmRowChangeEventHandler(ByVal sender As Object, ByVal e As tblEdizmRowChangeEvent)
    
    Public Delegate Sub tblModelOutlayRowChangeEventHandler(ByVal sender As Object, ByVal e As tblModelOutlayRowChangeEvent)
    
    Public Delegate Sub tblSprCorpRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprCorpRowChangeEvent)
    
    Public Delegate Sub tblTypeOutlayRowChangeEventHandler(ByVal sender As Object, ByVal e As tblTypeOutlayRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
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
            rowtblEdizmRow.ItemArray = New Object() {fldKodEdizm, fldName, fldNote, fldOperator}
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
            Me.columnfldKodEdizm = New Global.System.Data.DataColumn("fldKodEdizm", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodEdizm)
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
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
            If (Not (Me.tblEdizmRowChangedEvent) Is Nothing) Then
                RaiseEvent tblEdizmRowChanged(Me, New tblEdizmRowChangeEvent(CType(e.Row,tblEdizmRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblEdizmRowChangingEvent) Is Nothing) Then
                RaiseEvent tblEdizmRowChanging(Me, New tblEdizmRowChangeEvent(CType(e.Row,tblEdizmRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblEdizmRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblEdizmRowDeleted(Me, New tblEdizmRowChangeEvent(CType(e.Row,tblEdizmRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblEdizmRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblEdizmRowDeleting(Me, New tblEdizmRowChangeEvent(CType(e.Row,tblEdizmRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblEdizmRow(ByVal row As tblEdizmRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_SprOutlay = New ds_SprOutlay()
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
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblModelOutlayDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfldIcoModelOutlay As Global.System.Data.DataColumn
        
        Private columnfldKodCorp As Global.System.Data.DataColumn
        
        Private columnfldKodEdizm As Global.System.Data.DataColumn
        
        Private columnfldKodModelOutlay As Global.System.Data.DataColumn
        
        Private columnfldKodTypeOutlay As Global.System.Data.DataColumn
        
        Private columnfldNameModelOutlay As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblModelOutlay"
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
        Public ReadOnly Property fldIcoModelOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldIcoModelOutlay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodCorpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodCorp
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
        Public ReadOnly Property fldKodTypeOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodTypeOutlay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameModelOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameModelOutlay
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblModelOutlayRow
            Get
                Return CType(Me.Rows(index),tblModelOutlayRow)
            End Get
        End Property
        
        Public Event tblModelOutlayRowChanging As tblModelOutlayRowChangeEventHandler
        
        Public Event tblModelOutlayRowChanged As tblModelOutlayRowChangeEventHandler
        
        Public Event tblModelOutlayRowDeleting As tblModelOutlayRowChangeEventHandler
        
        Public Event tblModelOutlayRowDeleted As tblModelOutlayRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblModelOutlayRow(ByVal row As tblModelOutlayRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblModelOutlayRow(ByVal fldIcoModelOutlay() As Byte, ByVal fldKodCorp As String, ByVal fldKodEdizm As String, ByVal fldKodModelOutlay As String, ByVal fldKodTypeOutlay As String, ByVal fldNameModelOutlay As String, ByVal fldNote As String, ByVal fldOperator As String) As tblModelOutlayRow
            Dim rowtblModelOutlayRow As tblModelOutlayRow = CType(Me.NewRow,tblModelOutlayRow)
            rowtblModelOutlayRow.ItemArray = New Object() {fldIcoModelOutlay, fldKodCorp, fldKodEdizm, fldKodModelOutlay, fldKodTypeOutlay, fldNameModelOutlay, fldNote, fldOperator}
            Me.Rows.Add(rowtblModelOutlayRow)
            Return rowtblModelOutlayRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodModelOutlay(ByVal fldKodModelOutlay As String) As tblModelOutlayRow
            Return CType(Me.Rows.Find(New Object() {fldKodModelOutlay}),tblModelOutlayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblModelOutlayDataTable = CType(MyBase.Clone,tblModelOutlayDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblModelOutlayDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldIcoModelOutlay = MyBase.Columns("fldIcoModelOutlay")
            Me.columnfldKodCorp = MyBase.Columns("fldKodCorp")
            Me.columnfldKodEdizm = MyBase.Columns("fldKodEdizm")
            Me.columnfldKodModelOutlay = MyBase.Columns("fldKodModelOutlay")
            Me.columnfldKodTypeOutlay = MyBase.Columns("fldKodTypeOutlay")
            Me.columnfldNameModelOutlay = MyBase.Columns("fldNameModelOutlay")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldIcoModelOutlay = New Global.System.Data.DataColumn("fldIcoModelOutlay", GetType(System.Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldIcoModelOutlay)
            Me.columnfldKodCorp = New Global.System.Data.DataColumn("fldKodCorp", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodCorp)
            Me.columnfldKodEdizm = New Global.System.Data.DataColumn("fldKodEdizm", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodEdizm)
            Me.columnfldKodModelOutlay = New Global.System.Data.DataColumn("fldKodModelOutlay", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodModelOutlay)
            Me.columnfldKodTypeOutlay = New Global.System.Data.DataColumn("fldKodTypeOutlay", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodTypeOutlay)
            Me.columnfldNameModelOutlay = New Global.System.Data.DataColumn("fldNameModelOutlay", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameModelOutlay)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodModelOutlay}, true))
            Me.columnfldKodCorp.DefaultValue = "xxx"
            Me.columnfldKodEdizm.DefaultValue = "xxx"
            Me.columnfldKodModelOutlay.AllowDBNull = false
            Me.columnfldKodModelOutlay.Unique = true
            Me.columnfldKodModelOutlay.DefaultValue = "xxx"
            Me.columnfldKodTypeOutlay.DefaultValue = "xxx"
            Me.columnfldNameModelOutlay.DefaultValue = "?"
            Me.columnfldNote.DefaultValue = "?"
            Me.columnfldOperator.DefaultValue = "?"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblModelOutlayRow() As tblModelOutlayRow
            Return CType(Me.NewRow,tblModelOutlayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblModelOutlayRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblModelOutlayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblModelOutlayRowChangedEvent) Is Nothing) Then
                RaiseEvent tblModelOutlayRowChanged(Me, New tblModelOutlayRowChangeEvent(CType(e.Row,tblModelOutlayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblModelOutlayRowChangingEvent) Is Nothing) Then
                RaiseEvent tblModelOutlayRowChanging(Me, New tblModelOutlayRowChangeEvent(CType(e.Row,tblModelOutlayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblModelOutlayRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblModelOutlayRowDeleted(Me, New tblModelOutlayRowChangeEvent(CType(e.Row,tblModelOutlayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblModelOutlayRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblModelOutlayRowDeleting(Me, New tblModelOutlayRowChangeEvent(CType(e.Row,tblModelOutlayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblModelOutlayRow(ByVal row As tblModelOutlayRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_SprOutlay = New ds_SprOutlay()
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
            attribute2.FixedValue = "tblModelOutlayDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprCorpDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfldKodCorp As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldWww As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprCorp"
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
        Public ReadOnly Property fldKodCorpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodCorp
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
        Public ReadOnly Property fldWwwColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldWww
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprCorpRow
            Get
                Return CType(Me.Rows(index),tblSprCorpRow)
            End Get
        End Property
        
        Public Event tblSprCorpRowChanging As tblSprCorpRowChangeEventHandler
        
        Public Event tblSprCorpRowChanged As tblSprCorpRowChangeEventHandler
        
        Public Event tblSprCorpRowDeleting As tblSprCorpRowChangeEventHandler
        
        Public Event tblSprCorpRowDeleted As tblSprCorpRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblSprCorpRow(ByVal row As tblSprCorpRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblSprCorpRow(ByVal fldKodCorp As String, ByVal fldName As String, ByVal fldNote As String, ByVal fldOperator As String, ByVal fldWww As String) As tblSprCorpRow
            Dim rowtblSprCorpRow As tblSprCorpRow = CType(Me.NewRow,tblSprCorpRow)
            rowtblSprCorpRow.ItemArray = New Object() {fldKodCorp, fldName, fldNote, fldOperator, fldWww}
            Me.Rows.Add(rowtblSprCorpRow)
            Return rowtblSprCorpRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodCorp(ByVal fldKodCorp As String) As tblSprCorpRow
            Return CType(Me.Rows.Find(New Object() {fldKodCorp}),tblSprCorpRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSprCorpDataTable = CType(MyBase.Clone,tblSprCorpDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSprCorpDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldKodCorp = MyBase.Columns("fldKodCorp")
            Me.columnfldName = MyBase.Columns("fldName")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
            Me.columnfldWww = MyBase.Columns("fldWww")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldKodCorp = New Global.System.Data.DataColumn("fldKodCorp", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodCorp)
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldWww = New Global.System.Data.DataColumn("fldWww", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldWww)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodCorp}, true))
            Me.columnfldKodCorp.AllowDBNull = false
            Me.columnfldKodCorp.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblSprCorpRow() As tblSprCorpRow
            Return CType(Me.NewRow,tblSprCorpRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprCorpRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprCorpRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblSprCorpRowChangedEvent) Is Nothing) Then
                RaiseEvent tblSprCorpRowChanged(Me, New tblSprCorpRowChangeEvent(CType(e.Row,tblSprCorpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblSprCorpRowChangingEvent) Is Nothing) Then
                RaiseEvent tblSprCorpRowChanging(Me, New tblSprCorpRowChangeEvent(CType(e.Row,tblSprCorpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblSprCorpRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblSprCorpRowDeleted(Me, New tblSprCorpRowChangeEvent(CType(e.Row,tblSprCorpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblSprCorpRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblSprCorpRowDeleting(Me, New tblSprCorpRowChangeEvent(CType(e.Row,tblSprCorpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblSprCorpRow(ByVal row As tblSprCorpRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_SprOutlay = New ds_SprOutlay()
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
            attribute2.FixedValue = "tblSprCorpDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblTypeOutlayDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfldIcoTypeOutlay As Global.System.Data.DataColumn
        
        Private columnfldKodTypeOutlay As Global.System.Data.DataColumn
        
        Private columnfldNameTypeOutlay As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblTypeOutlay"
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
        Public ReadOnly Property fldIcoTypeOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldIcoTypeOutlay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodTypeOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodTypeOutlay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameTypeOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameTypeOutlay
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblTypeOutlayRow
            Get
                Return CType(Me.Rows(index),tblTypeOutlayRow)
            End Get
        End Property
        
        Public Event tblTypeOutlayRowChanging As tblTypeOutlayRowChangeEventHandler
        
        Public Event tblTypeOutlayRowChanged As tblTypeOutlayRowChangeEventHandler
        
        Public Event tblTypeOutlayRowDeleting As tblTypeOutlayRowChangeEventHandler
        
        Public Event tblTypeOutlayRowDeleted As tblTypeOutlayRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblTypeOutlayRow(ByVal row As tblTypeOutlayRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblTypeOutlayRow(ByVal fldIcoTypeOutlay() As Byte, ByVal fldKodTypeOutlay As String, ByVal fldNameTypeOutlay As String, ByVal fldNote As String, ByVal fldOperator As String) As tblTypeOutlayRow
            Dim rowtblTypeOutlayRow As tblTypeOutlayRow = CType(Me.NewRow,tblTypeOutlayRow)
            rowtblTypeOutlayRow.ItemArray = New Object() {fldIcoTypeOutlay, fldKodTypeOutlay, fldNameTypeOutlay, fldNote, fldOperator}
            Me.Rows.Add(rowtblTypeOutlayRow)
            Return rowtblTypeOutlayRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodTypeOutlay(ByVal fldKodTypeOutlay As String) As tblTypeOutlayRow
            Return CType(Me.Rows.Find(New Object() {fldKodTypeOutlay}),tblTypeOutlayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblTypeOutlayDataTable = CType(MyBase.Clone,tblTypeOutlayDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblTypeOutlayDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldIcoTypeOutlay = MyBase.Columns("fldIcoTypeOutlay")
            Me.columnfldKodTypeOutlay = MyBase.Columns("fldKodTypeOutlay")
            Me.columnfldNameTypeOutlay = MyBase.Columns("fldNameTypeOutlay")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldIcoTypeOutlay = New Global.System.Data.DataColumn("fldIcoTypeOutlay", GetType(System.Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldIcoTypeOutlay)
            Me.columnfldKodTypeOutlay = New Global.System.Data.DataColumn("fldKodTypeOutlay", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodTypeOutlay)
            Me.columnfldNameTypeOutlay = New Global.System.Data.DataColumn("fldNameTypeOutlay", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameTypeOutlay)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodTypeOutlay}, true))
            Me.columnfldKodTypeOutlay.AllowDBNull = false
            Me.columnfldKodTypeOutlay.Unique = true
            Me.columnfldKodTypeOutlay.DefaultValue = "xxx"
            Me.columnfldNameTypeOutlay.DefaultValue = "?"
            Me.columnfldNote.DefaultValue = "?"
            Me.columnfldOperator.DefaultValue = "?"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblTypeOutlayRow() As tblTypeOutlayRow
            Return CType(Me.NewRow,tblTypeOutlayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblTypeOutlayRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblTypeOutlayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblTypeOutlayRowChangedEvent) Is Nothing) Then
                RaiseEvent tblTypeOutlayRowChanged(Me, New tblTypeOutlayRowChangeEvent(CType(e.Row,tblTypeOutlayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblTypeOutlayRowChangingEvent) Is Nothing) Then
                RaiseEvent tblTypeOutlayRowChanging(Me, New tblTypeOutlayRowChangeEvent(CType(e.Row,tblTypeOutlayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblTypeOutlayRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblTypeOutlayRowDeleted(Me, New tblTypeOutlayRowChangeEvent(CType(e.Row,tblTypeOutlayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblTypeOutlayRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblTypeOutlayRowDeleting(Me, New tblTypeOutlayRowChangeEvent(CType(e.Row,tblTypeOutlayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblTypeOutlayRow(ByVal row As tblTypeOutlayRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_SprOutlay = New ds_SprOutlay()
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
            attribute2.FixedValue = "tblTypeOutlayDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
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
    Public Class tblModelOutlayRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblModelOutlay As tblModelOutlayDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblModelOutlay = CType(Me.Table,tblModelOutlayDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldIcoModelOutlay() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabletblModelOutlay.fldIcoModelOutlayColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldIcoModelOutlay' in table 'tblModelOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblModelOutlay.fldIcoModelOutlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodCorp() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblModelOutlay.fldKodCorpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodCorp' in table 'tblModelOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblModelOutlay.fldKodCorpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodEdizm() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblModelOutlay.fldKodEdizmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodEdizm' in table 'tblModelOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblModelOutlay.fldKodEdizmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodModelOutlay() As String
            Get
                Return CType(Me(Me.tabletblModelOutlay.fldKodModelOutlayColumn),String)
            End Get
            Set
                Me(Me.tabletblModelOutlay.fldKodModelOutlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodTypeOutlay() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblModelOutlay.fldKodTypeOutlayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodTypeOutlay' in table 'tblModelOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblModelOutlay.fldKodTypeOutlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNameModelOutlay() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblModelOutlay.fldNameModelOutlayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameModelOutlay' in table 'tblModelOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblModelOutlay.fldNameModelOutlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblModelOutlay.fldNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNote' in table 'tblModelOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblModelOutlay.fldNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblModelOutlay.fldOperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblModelOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblModelOutlay.fldOperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldIcoModelOutlayNull() As Boolean
            Return Me.IsNull(Me.tabletblModelOutlay.fldIcoModelOutlayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldIcoModelOutlayNull()
            Me(Me.tabletblModelOutlay.fldIcoModelOutlayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodCorpNull() As Boolean
            Return Me.IsNull(Me.tabletblModelOutlay.fldKodCorpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodCorpNull()
            Me(Me.tabletblModelOutlay.fldKodCorpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodEdizmNull() As Boolean
            Return Me.IsNull(Me.tabletblModelOutlay.fldKodEdizmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodEdizmNull()
            Me(Me.tabletblModelOutlay.fldKodEdizmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodTypeOutlayNull() As Boolean
            Return Me.IsNull(Me.tabletblModelOutlay.fldKodTypeOutlayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodTypeOutlayNull()
            Me(Me.tabletblModelOutlay.fldKodTypeOutlayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameModelOutlayNull() As Boolean
            Return Me.IsNull(Me.tabletblModelOutlay.fldNameModelOutlayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameModelOutlayNull()
            Me(Me.tabletblModelOutlay.fldNameModelOutlayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblModelOutlay.fldNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNoteNull()
            Me(Me.tabletblModelOutlay.fldNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblModelOutlay.fldOperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblModelOutlay.fldOperatorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprCorpRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprCorp As tblSprCorpDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprCorp = CType(Me.Table,tblSprCorpDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodCorp() As String
            Get
                Return CType(Me(Me.tabletblSprCorp.fldKodCorpColumn),String)
            End Get
            Set
                Me(Me.tabletblSprCorp.fldKodCorpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprCorp.fldNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldName' in table 'tblSprCorp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprCorp.fldNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprCorp.fldNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNote' in table 'tblSprCorp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprCorp.fldNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprCorp.fldOperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblSprCorp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprCorp.fldOperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldWww() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprCorp.fldWwwColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldWww' in table 'tblSprCorp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprCorp.fldWwwColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSprCorp.fldNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameNull()
            Me(Me.tabletblSprCorp.fldNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblSprCorp.fldNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNoteNull()
            Me(Me.tabletblSprCorp.fldNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblSprCorp.fldOperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblSprCorp.fldOperatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldWwwNull() As Boolean
            Return Me.IsNull(Me.tabletblSprCorp.fldWwwColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldWwwNull()
            Me(Me.tabletblSprCorp.fldWwwColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblTypeOutlayRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblTypeOutlay As tblTypeOutlayDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblTypeOutlay = CType(Me.Table,tblTypeOutlayDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldIcoTypeOutlay() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabletblTypeOutlay.fldIcoTypeOutlayColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldIcoTypeOutlay' in table 'tblTypeOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTypeOutlay.fldIcoTypeOutlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodTypeOutlay() As String
            Get
                Return CType(Me(Me.tabletblTypeOutlay.fldKodTypeOutlayColumn),String)
            End Get
            Set
                Me(Me.tabletblTypeOutlay.fldKodTypeOutlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNameTypeOutlay() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTypeOutlay.fldNameTypeOutlayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameTypeOutlay' in table 'tblTypeOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTypeOutlay.fldNameTypeOutlayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTypeOutlay.fldNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNote' in table 'tblTypeOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTypeOutlay.fldNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTypeOutlay.fldOperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblTypeOutlay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTypeOutlay.fldOperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldIcoTypeOutlayNull() As Boolean
            Return Me.IsNull(Me.tabletblTypeOutlay.fldIcoTypeOutlayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldIcoTypeOutlayNull()
            Me(Me.tabletblTypeOutlay.fldIcoTypeOutlayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNameTypeOutlayNull() As Boolean
            Return Me.IsNull(Me.tabletblTypeOutlay.fldNameTypeOutlayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNameTypeOutlayNull()
            Me(Me.tabletblTypeOutlay.fldNameTypeOutlayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblTypeOutlay.fldNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNoteNull()
            Me(Me.tabletblTypeOutlay.fldNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblTypeOutlay.fldOperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblTypeOutlay.fldOperatorColumn) = Global.System.Convert.DBNull
        End Sub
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
    Public Class tblModelOutlayRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblModelOutlayRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblModelOutlayRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblModelOutlayRow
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
    Public Class tblSprCorpRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprCorpRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprCorpRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprCorpRow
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
    Public Class tblTypeOutlayRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblTypeOutlayRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblTypeOutlayRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblTypeOutlayRow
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
