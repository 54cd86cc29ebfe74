Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ds_HistoryMovePlace"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class ds_HistoryMovePlace
    Inherits Global.System.Data.DataSet

    Private tabletblHistoryMove As tblHistoryMoveDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tblHistoryMove")) Is Nothing) Then
                MyBase.Tables.Add(New tblHistoryMoveDataTable(ds.Tables("tblHistoryMove")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblHistoryMove() As tblHistoryMoveDataTable
        Get
            Return Me.tabletblHistoryMove
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ds_HistoryMovePlace = CType(MyBase.Clone, ds_HistoryMovePlace)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblHistoryMove")) Is Nothing) Then
                MyBase.Tables.Add(New tblHistoryMoveDataTable(ds.Tables("tblHistoryMove")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblHistoryMove = CType(MyBase.Tables("tblHistoryMove"), tblHistoryMoveDataTable)
        If (initTable = True) Then
            If (Not (Me.tabletblHistoryMove) Is Nothing) Then
                Me.tabletblHistoryMove.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "ds_HistoryMovePlace"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_HistoryMovePlace.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblHistoryMove = New tblHistoryMoveDataTable()
        MyBase.Tables.Add(Me.tabletblHistoryMove)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializetblHistoryMove() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As ds_HistoryMovePlace = New ds_HistoryMovePlace()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function

    Public Delegate Sub tblHistoryMoveRowChangeEventHandler(ByVal sender As Object, ByVal e As tblHistoryMoveRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class tblHistoryMoveDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnfldKodMove As Global.System.Data.DataColumn

        Private columnfldKodDepot As Global.System.Data.DataColumn

        Private columnfldKodPeople As Global.System.Data.DataColumn

        Private columnfldKodPlace As Global.System.Data.DataColumn

        Private columnfldKodFirm As Global.System.Data.DataColumn

        Private columnfldKodShop As Global.System.Data.DataColumn

        Private columnfldKodSite As Global.System.Data.DataColumn

        Private columnfldDatePlacing As Global.System.Data.DataColumn

        Private columnfldKodState As Global.System.Data.DataColumn

        Private columnfldFioPlacing As Global.System.Data.DataColumn

        Private columnfldKodPlacing As Global.System.Data.DataColumn

        Private columnfldKodDevice As Global.System.Data.DataColumn

        Private columnfldOperator As Global.System.Data.DataColumn

        Private columnfldNote As Global.System.Data.DataColumn

        Private columnfldTypeMove As Global.System.Data.DataColumn

        Private columnfldKodDevice1 As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "tblHistoryMove"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldKodMoveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodMove
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldKodDepotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDepot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldKodPeopleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPeople
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldKodPlaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPlace
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldKodFirmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodFirm
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldKodShopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodShop
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldKodSiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodSite
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldDatePlacingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDatePlacing
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldKodStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodState
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldFioPlacingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldFioPlacing
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldKodPlacingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPlacing
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldKodDeviceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDevice
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldOperatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldOperator
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNote
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldTypeMoveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldTypeMove
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fldKodDevice1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDevice1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblHistoryMoveRow
            Get
                Return CType(Me.Rows(index), tblHistoryMoveRow)
            End Get
        End Property

        Public Event tblHistoryMoveRowChanging As tblHistoryMoveRowChangeEventHandler

        Public Event tblHistoryMoveRowChanged As tblHistoryMoveRowChangeEventHandler

        Public Event tblHistoryMoveRowDeleting As tblHistoryMoveRowChangeEventHandler

        Public Event tblHistoryMoveRowDeleted As tblHistoryMoveRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddtblHistoryMoveRow(ByVal row As tblHistoryMoveRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddtblHistoryMoveRow(ByVal fldKodMove As String, ByVal fldKodDepot As String, ByVal fldKodPeople As String, ByVal fldKodPlace As String, ByVal fldKodFirm As String, ByVal fldKodShop As String, ByVal fldKodSite As String, ByVal fldDatePlacing As String, ByVal fldKodState As String, ByVal fldFioPlacing As String, ByVal fldKodPlacing As String, ByVal fldKodDevice As String, ByVal fldOperator As String, ByVal fldNote As String, ByVal fldTypeMove As Integer, ByVal fldKodDevice1 As String) As tblHistoryMoveRow
            Dim rowtblHistoryMoveRow As tblHistoryMoveRow = CType(Me.NewRow, tblHistoryMoveRow)
            Dim columnValuesArray() As Object = New Object() {fldKodMove, fldKodDepot, fldKodPeople, fldKodPlace, fldKodFirm, fldKodShop, fldKodSite, fldDatePlacing, fldKodState, fldFioPlacing, fldKodPlacing, fldKodDevice, fldOperator, fldNote, fldTypeMove, fldKodDevice1}
            rowtblHistoryMoveRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblHistoryMoveRow)
            Return rowtblHistoryMoveRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByfldKodMove(ByVal fldKodMove As String) As tblHistoryMoveRow
            Return CType(Me.Rows.Find(New Object() {fldKodMove}), tblHistoryMoveRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblHistoryMoveDataTable = CType(MyBase.Clone, tblHistoryMoveDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblHistoryMoveDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnfldKodMove = MyBase.Columns("fldKodMove")
            Me.columnfldKodDepot = MyBase.Columns("fldKodDepot")
            Me.columnfldKodPeople = MyBase.Columns("fldKodPeople")
            Me.columnfldKodPlace = MyBase.Columns("fldKodPlace")
            Me.columnfldKodFirm = MyBase.Columns("fldKodFirm")
            Me.columnfldKodShop = MyBase.Columns("fldKodShop")
            Me.columnfldKodSite = MyBase.Columns("fldKodSite")
            Me.columnfldDatePlacing = MyBase.Columns("fldDatePlacing")
            Me.columnfldKodState = MyBase.Columns("fldKodState")
            Me.columnfldFioPlacing = MyBase.Columns("fldFioPlacing")
            Me.columnfldKodPlacing = MyBase.Columns("fldKodPlacing")
            Me.columnfldKodDevice = MyBase.Columns("fldKodDevice")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldTypeMove = MyBase.Columns("fldTypeMove")
            Me.columnfldKodDevice1 = MyBase.Columns("fldKodDevice1")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnfldKodMove = New Global.System.Data.DataColumn("fldKodMove", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodMove)
            Me.columnfldKodDepot = New Global.System.Data.DataColumn("fldKodDepot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDepot)
            Me.columnfldKodPeople = New Global.System.Data.DataColumn("fldKodPeople", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPeople)
            Me.columnfldKodPlace = New Global.System.Data.DataColumn("fldKodPlace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPlace)
            Me.columnfldKodFirm = New Global.System.Data.DataColumn("fldKodFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodFirm)
            Me.columnfldKodShop = New Global.System.Data.DataColumn("fldKodShop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodShop)
            Me.columnfldKodSite = New Global.System.Data.DataColumn("fldKodSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodSite)
            Me.columnfldDatePlacing = New Global.System.Data.DataColumn("fldDatePlacing", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDatePlacing)
            Me.columnfldKodState = New Global.System.Data.DataColumn("fldKodState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodState)
            Me.columnfldFioPlacing = New Global.System.Data.DataColumn("fldFioPlacing", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFioPlacing)
            Me.columnfldKodPlacing = New Global.System.Data.DataColumn("fldKodPlacing", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPlacing)
            Me.columnfldKodDevice = New Global.System.Data.DataColumn("fldKodDevice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDevice)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldTypeMove = New Global.System.Data.DataColumn("fldTypeMove", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldTypeMove)
            Me.columnfldKodDevice1 = New Global.System.Data.DataColumn("fldKodDevice1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDevice1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodMove}, True))
            Me.columnfldKodMove.AllowDBNull = False
            Me.columnfldKodMove.Unique = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewtblHistoryMoveRow() As tblHistoryMoveRow
            Return CType(Me.NewRow, tblHistoryMoveRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblHistoryMoveRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblHistoryMoveRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblHistoryMoveRowChangedEvent) Is Nothing) Then
                RaiseEvent tblHistoryMoveRowChanged(Me, New tblHistoryMoveRowChangeEvent(CType(e.Row, tblHistoryMoveRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblHistoryMoveRowChangingEvent) Is Nothing) Then
                RaiseEvent tblHistoryMoveRowChanging(Me, New tblHistoryMoveRowChangeEvent(CType(e.Row, tblHistoryMoveRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblHistoryMoveRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblHistoryMoveRowDeleted(Me, New tblHistoryMoveRowChangeEvent(CType(e.Row, tblHistoryMoveRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblHistoryMoveRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblHistoryMoveRowDeleting(Me, New tblHistoryMoveRowChangeEvent(CType(e.Row, tblHistoryMoveRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemovetblHistoryMoveRow(ByVal row As tblHistoryMoveRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_HistoryMovePlace = New ds_HistoryMovePlace()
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
            attribute2.FixedValue = "tblHistoryMoveDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class tblHistoryMoveRow
        Inherits Global.System.Data.DataRow

        Private tabletblHistoryMove As tblHistoryMoveDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblHistoryMove = CType(Me.Table, tblHistoryMoveDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldKodMove() As String
            Get
                Return CType(Me(Me.tabletblHistoryMove.fldKodMoveColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldKodMoveColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldKodDepot() As String
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldKodDepotColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodDepot' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldKodDepotColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldKodPeople() As String
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldKodPeopleColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodPeople' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldKodPeopleColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldKodPlace() As String
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldKodPlaceColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodPlace' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldKodPlaceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldKodFirm() As String
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldKodFirmColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodFirm' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldKodFirmColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldKodShop() As String
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldKodShopColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodShop' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldKodShopColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldKodSite() As String
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldKodSiteColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodSite' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldKodSiteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldDatePlacing() As String
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldDatePlacingColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldDatePlacing' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldDatePlacingColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldKodState() As String
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldKodStateColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodState' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldKodStateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldFioPlacing() As String
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldFioPlacingColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldFioPlacing' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldFioPlacingColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldKodPlacing() As String
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldKodPlacingColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodPlacing' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldKodPlacingColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldKodDevice() As String
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldKodDeviceColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodDevice' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldKodDeviceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldOperator() As String
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldOperatorColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldOperatorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldNote() As String
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldNoteColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNote' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldNoteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldTypeMove() As Integer
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldTypeMoveColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldTypeMove' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tabletblHistoryMove.fldTypeMoveColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fldKodDevice1() As String
            Get
                Try
                    Return CType(Me(Me.tabletblHistoryMove.fldKodDevice1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodDevice1' in table 'tblHistoryMove' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblHistoryMove.fldKodDevice1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldKodDepotNull() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldKodDepotColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldKodDepotNull()
            Me(Me.tabletblHistoryMove.fldKodDepotColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldKodPeopleNull() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldKodPeopleColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldKodPeopleNull()
            Me(Me.tabletblHistoryMove.fldKodPeopleColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldKodPlaceNull() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldKodPlaceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldKodPlaceNull()
            Me(Me.tabletblHistoryMove.fldKodPlaceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldKodFirmNull() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldKodFirmColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldKodFirmNull()
            Me(Me.tabletblHistoryMove.fldKodFirmColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldKodShopNull() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldKodShopColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldKodShopNull()
            Me(Me.tabletblHistoryMove.fldKodShopColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldKodSiteNull() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldKodSiteColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldKodSiteNull()
            Me(Me.tabletblHistoryMove.fldKodSiteColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldDatePlacingNull() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldDatePlacingColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldDatePlacingNull()
            Me(Me.tabletblHistoryMove.fldDatePlacingColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldKodStateNull() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldKodStateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldKodStateNull()
            Me(Me.tabletblHistoryMove.fldKodStateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldFioPlacingNull() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldFioPlacingColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldFioPlacingNull()
            Me(Me.tabletblHistoryMove.fldFioPlacingColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldKodPlacingNull() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldKodPlacingColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldKodPlacingNull()
            Me(Me.tabletblHistoryMove.fldKodPlacingColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldKodDeviceNull() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldKodDeviceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldKodDeviceNull()
            Me(Me.tabletblHistoryMove.fldKodDeviceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldOperatorColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblHistoryMove.fldOperatorColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldNoteColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldNoteNull()
            Me(Me.tabletblHistoryMove.fldNoteColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldTypeMoveNull() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldTypeMoveColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldTypeMoveNull()
            Me(Me.tabletblHistoryMove.fldTypeMoveColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfldKodDevice1Null() As Boolean
            Return Me.IsNull(Me.tabletblHistoryMove.fldKodDevice1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfldKodDevice1Null()
            Me(Me.tabletblHistoryMove.fldKodDevice1Column) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class tblHistoryMoveRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tblHistoryMoveRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As tblHistoryMoveRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As tblHistoryMoveRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
