' Holds one in-memory table of four string columns, keyed by a unique, non-null fldKodDriver,
' inside a DataSet subclass with typed table, row and event-argument classes. The outer class
' builds the table in InitClass at construction. When deserialized, it rebuilds the table from a
' schema string or from XML, and InitVars then re-reads the cached table and column references by
' name. Rows are created through the table's NewRowFromBuilder, so each row is a tblSprDriverRow
' whose properties read and write through those cached column fields. Row change and delete
' notifications from DataTable are raised again as typed events carrying a
' tblSprDriverRowChangeEvent.
Option Strict Off
Option Explicit On

<System.Serializable(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.ComponentModel.ToolboxItem(True), _
 System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 System.Xml.Serialization.XmlRootAttribute("ds_SprDriver"), _
 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
Public Class ds_SprDriver
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the table named tblSprDriver in Tables. InitVars refreshes it after
    ''' cloning, deserializing or a removal, and it becomes Nothing if no table of that name exists.
    ''' </summary>
    Private tabletblSprDriver As tblSprDriverDataTable

    ''' <summary>
    ''' Starts as IncludeSchema and InitClass sets it again; it is a private field, so Clone copies
    ''' it to the new instance by hand.
    ''' </summary>
    Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        ' One handler watches both tables and relations, so removing either kind forces the cached
        ' table reference to be re-read.
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        ' In binary form the base has already restored the tables, and the typed table's own
        ' deserialization constructor has bound its columns. InitVars(False) therefore only
        ' re-reads the table field.
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' Otherwise the schema arrives as an XML string stored under the key XmlSchema.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)
        ' With IncludeSchema, the schema is read into a plain DataSet, its tblSprDriver table is
        ' wrapped in the typed table class, and the DataSet-level settings are copied over before
        ' merging.
        If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As DataSet = New DataSet()
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tblSprDriver")) Is Nothing) Then
                ' The copying constructor takes only the name, case, locale, namespace, prefix and
                ' capacity; the columns arrive through the Merge below.
                MyBase.Tables.Add(New tblSprDriverDataTable(ds.Tables("tblSprDriver")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add lets Merge create the columns in the empty typed table and
            ' add any other tables found in ds.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' Re-binds the cached table and its column fields now that Merge has created the
            ' columns.
            Me.InitVars()
        Else
            ' Otherwise the schema string is read directly into this instance, not through a
            ' temporary DataSet.
            Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded from info only after the schema is in place, because rows need their
        ' columns to exist.
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblSprDriver() As tblSprDriverDataTable
        Get
            Return Me.tabletblSprDriver
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.ComponentModel.BrowsableAttribute(True), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As System.Data.DataSet
        Dim cln As ds_SprDriver = CType(MyBase.Clone, ds_SprDriver)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset drops the table created by InitClass, so the one wrapped from ds does not
            ' clash by name when it is added.
            Me.Reset()
            Dim ds As DataSet = New DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblSprDriver")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprDriverDataTable(ds.Tables("tblSprDriver")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblSprDriver = CType(MyBase.Tables("tblSprDriver"), tblSprDriverDataTable)
        If (initTable = True) Then
            If (Not (Me.tabletblSprDriver) Is Nothing) Then
                Me.tabletblSprDriver.InitVars()
            End If
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "ds_SprDriver"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_SprDriver.xsd"
        ' A fixed culture is used for this DataSet's string comparisons, instead of the culture of
        ' the current thread.
        Me.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblSprDriver = New tblSprDriverDataTable()
        MyBase.Tables.Add(Me.tabletblSprDriver)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializetblSprDriver() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
        Dim ds As ds_SprDriver = New ds_SprDriver()
        Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function

    Public Delegate Sub tblSprDriverRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprDriverRowChangeEvent)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), System.Serializable(), System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class tblSprDriverDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' The column fields are set by InitClass on a fresh table, and by InitVars when the
        ''' columns came from a clone, a merge or deserialization.
        ''' </summary>
        Private columnfldKodDriver As DataColumn

        Private columnfldName As DataColumn

        Private columnfldOperator As DataColumn

        Private columnfldNote As DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "tblSprDriver"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by name through ToString, not by reference.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The base restores the columns and rows; InitVars then binds the column fields by
            ' name.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' These column accessors return cached fields, which stay Nothing until InitClass or
        ''' InitVars has run.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldKodDriverColumn() As DataColumn
            Get
                Return Me.columnfldKodDriver
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldNameColumn() As DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldOperatorColumn() As DataColumn
            Get
                Return Me.columnfldOperator
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldNoteColumn() As DataColumn
            Get
                Return Me.columnfldNote
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprDriverRow
            Get
                Return CType(Me.Rows(index), tblSprDriverRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of the base RowChanging, RowChanged, RowDeleting and RowDeleted
        ''' events, raised from the On overrides below after the base events.
        ''' </summary>
        Public Event tblSprDriverRowChanging As tblSprDriverRowChangeEventHandler

        Public Event tblSprDriverRowChanged As tblSprDriverRowChangeEventHandler

        Public Event tblSprDriverRowDeleting As tblSprDriverRowChangeEventHandler

        Public Event tblSprDriverRowDeleted As tblSprDriverRowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddtblSprDriverRow(ByVal row As tblSprDriverRow)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddtblSprDriverRow(ByVal fldKodDriver As String, ByVal fldName As String, ByVal fldOperator As String, ByVal fldNote As String) As tblSprDriverRow
            Dim rowtblSprDriverRow As tblSprDriverRow = CType(Me.NewRow, tblSprDriverRow)
            rowtblSprDriverRow.ItemArray = New Object() {fldKodDriver, fldName, fldOperator, fldNote}
            Me.Rows.Add(rowtblSprDriverRow)
            Return rowtblSprDriverRow
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByfldKodDriver(ByVal fldKodDriver As String) As tblSprDriverRow
            Return CType(Me.Rows.Find(New Object() {fldKodDriver}), tblSprDriverRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As DataTable
            Dim cln As tblSprDriverDataTable = CType(MyBase.Clone, tblSprDriverDataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As DataTable
            Return New tblSprDriverDataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnfldKodDriver = MyBase.Columns("fldKodDriver")
            Me.columnfldName = MyBase.Columns("fldName")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
            Me.columnfldNote = MyBase.Columns("fldNote")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnfldKodDriver = New DataColumn("fldKodDriver", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDriver)
            Me.columnfldName = New DataColumn("fldName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnfldOperator = New DataColumn("fldOperator", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New DataColumn("fldNote", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnfldKodDriver}, True))
            Me.columnfldKodDriver.AllowDBNull = False
            Me.columnfldKodDriver.Unique = True
            ' Every new row starts with the key "xxx" unless it is set, so adding two rows without
            ' setting fldKodDriver fails on the second Add. The other columns start as "?" rather
            ' than DBNull.
            Me.columnfldKodDriver.DefaultValue = "xxx"
            Me.columnfldName.DefaultValue = "?"
            Me.columnfldOperator.DefaultValue = "?"
            Me.columnfldNote.DefaultValue = "?"
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewtblSprDriverRow() As tblSprDriverRow
            Return CType(Me.NewRow, tblSprDriverRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New tblSprDriverRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblSprDriverRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblSprDriverRowChangedEvent) Is Nothing) Then
                RaiseEvent tblSprDriverRowChanged(Me, New tblSprDriverRowChangeEvent(CType(e.Row, tblSprDriverRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblSprDriverRowChangingEvent) Is Nothing) Then
                RaiseEvent tblSprDriverRowChanging(Me, New tblSprDriverRowChangeEvent(CType(e.Row, tblSprDriverRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblSprDriverRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblSprDriverRowDeleted(Me, New tblSprDriverRowChangeEvent(CType(e.Row, tblSprDriverRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblSprDriverRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblSprDriverRowDeleting(Me, New tblSprDriverRowChangeEvent(CType(e.Row, tblSprDriverRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemovetblSprDriverRow(ByVal row As tblSprDriverRow)
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_SprDriver = New ds_SprDriver()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 and MaxOccurs Decimal.MaxValue make the schema elements optional and
            ' unbounded, while the diffgram element below must appear at least once.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblSprDriverDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class tblSprDriverRow
        Inherits DataRow

        ''' <summary>
        ''' Set once from the owning table at construction, so every property below depends on that
        ''' table's column fields being bound.
        ''' </summary>
        Private tabletblSprDriver As tblSprDriverDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprDriver = CType(Me.Table, tblSprDriverDataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldKodDriver() As String
            Get
                Return CType(Me(Me.tabletblSprDriver.fldKodDriverColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblSprDriver.fldKodDriverColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldName() As String
            Get
                Try
                    Return CType(Me(Me.tabletblSprDriver.fldNameColumn), String)
                Catch e As System.InvalidCastException
                    Throw New StrongTypingException("The value for column 'fldName' in table 'tblSprDriver' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblSprDriver.fldNameColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldOperator() As String
            Get
                Try
                    Return CType(Me(Me.tabletblSprDriver.fldOperatorColumn), String)
                Catch e As System.InvalidCastException
                    Throw New StrongTypingException("The value for column 'fldOperator' in table 'tblSprDriver' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblSprDriver.fldOperatorColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldNote() As String
            Get
                Try
                    Return CType(Me(Me.tabletblSprDriver.fldNoteColumn), String)
                Catch e As System.InvalidCastException
                    Throw New StrongTypingException("The value for column 'fldNote' in table 'tblSprDriver' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblSprDriver.fldNoteColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSprDriver.fldNameColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldNameNull()
            Me(Me.tabletblSprDriver.fldNameColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblSprDriver.fldOperatorColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblSprDriver.fldOperatorColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblSprDriver.fldNoteColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldNoteNull()
            Me(Me.tabletblSprDriver.fldNoteColumn) = System.Convert.DBNull
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class tblSprDriverRowChangeEvent
        Inherits EventArgs

        Private eventRow As tblSprDriverRow

        Private eventAction As DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As tblSprDriverRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As tblSprDriverRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
