'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ds_Test_Outlay"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class ds_Test_Outlay
    Inherits Global.System.Data.DataSet
    
    Private tabletblArrivalOutlay As tblArrivalOutlayDataTable
    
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
        Dim cln As ds_Test_Outlay = CType(MyBase.Clone,ds_Test_Outlay)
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
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_Test_Outlay"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_Test_Outlay.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblArrivalOutlay = New tblArrivalOutlayDataTable()
        MyBase.Tables.Add(Me.tabletblArrivalOutlay)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblArrivalOutlay() As Boolean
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
        Dim ds As ds_Test_Outlay = New ds_Test_Outlay()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblArrivalOutlayDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfldKodArrivalOutlay As Global.System.Data.DataColumn
        
        Private columnfldKodTypeOutlay As Global.System.Data.DataColumn
        
        Private columnfldKodModelOutlay As Global.System.Data.DataColumn
        
        Private columnfldKodSupplier As Global.System.Data.DataColumn
        
        Private columnfldBillNom As Global.System.Data.DataColumn
        
        Private columnfldBillDate As Global.System.Data.DataColumn
        
        Private columnfldPayNom As Global.System.Data.DataColumn
        
        Private columnfldPayDate As Global.System.Data.DataColumn
        
        Private columnfldWayBillNom As Global.System.Data.DataColumn
        
        Private columnfldWayBillDate As Global.System.Data.DataColumn
        
        Private columnfldPrice As Global.System.Data.DataColumn
        
        Private columnfldKodEdizm As Global.System.Data.DataColumn
        
        Private columnfldQuantity As Global.System.Data.DataColumn
        
        Private columnfldSum As Global.System.Data.DataColumn
        
        Private columnfldDate As Global.System.Data.DataColumn
        
        Private columnfldKodDepot As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldRest As Global.System.Data.DataColumn
        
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
        Public ReadOnly Property fldKodArrivalOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodArrivalOutlay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodTypeOutlayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodTypeOutlay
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
        Public ReadOnly Property fldPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodEdizmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodEdizm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldQuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldQuantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldSumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldSum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDate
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
        Public ReadOnly Property fldRestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldRest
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
        Public Overloads Function AddtblArrivalOutlayRow(ByVal fldKodArrivalOutlay As String, ByVal fldKodTypeOutlay As String, ByVal fldKodModelOutlay As String, ByVal fldKodSupplier As String, ByVal fldBillNom As String, ByVal fldBillDate As String, ByVal fldPayNom As String, ByVal fldPayDate As String, ByVal fldWayBillNom As String, ByVal fldWayBillDate As String, ByVal fldPrice As Double, ByVal fldKodEdizm As String, ByVal fldQuantity As Double, ByVal fldSum As Double, ByVal fldDate As Date, ByVal fldKodDepot As String, ByVal fldOperator As String, ByVal fldNote As String, ByVal fldRest As Double) As tblArrivalOutlayRow
            Dim rowtblArrivalOutlayRow As tblArrivalOutlayRow = CType(Me.NewRow,tblArrivalOutlayRow)
            Dim columnValuesArray() As Object = New Object() {fldKodArrivalOutlay, fldKodTypeOutlay, fldKodModelOutlay, fldKodSupplier, fldBillNom, fldBillDate, fldPayNom, fldPayDate, fldWayBillNom, fldWayBillDate, fldPrice, fldKodEdizm, fldQuantity, fldSum, fldDate, fldKodDepot, fldOperator, fldNote, fldRest}
            rowtblArrivalOutlayRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblArrivalOutlayRow)
            Return rowtblArrivalOutlayRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodArrivalOutlay(ByVal fldKodArrivalOutlay As String) As tblArrivalOutlayRow
            Return CType(Me.Rows.Find(New Object() {fldKodArrivalOutlay}),tblArrivalOutlayRow)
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
            Me.columnfldKodArrivalOutlay = MyBase.Columns("fldKodArrivalOutlay")
            Me.columnfldKodTypeOutlay = MyBase.Columns("fldKodTypeOutlay")
            Me.columnfldKodModelOutlay = MyBase.Columns("fldKodModelOutlay")
            Me.columnfldKodSupplier = MyBase.Columns("fldKodSupplier")
            Me.columnfldBillNom = MyBase.Columns("fldBillNom")
            Me.columnfldBillDate = MyBase.Columns("fldBillDate")
            Me.columnfldPayNom = MyBase.Columns("fldPayNom")
            Me.columnfldPayDate = MyBase.Columns("fldPayDate")
            Me.columnfldWayBillNom = MyBase.Columns("fldWayBillNom")
            Me.columnfldWayBillDate = MyBase.Columns("fldWayBillDate")
            Me.columnfldPrice = MyBase.Columns("fldPrice")
            Me.columnfldKodEdizm = MyBase.Columns("fldKodEdizm")
            Me.columnfldQuantity = MyBase.Columns("fldQuantity")
            Me.columnfldSum = MyBase.Columns("fldSum")
            Me.columnfldDate = MyBase.Columns("fldDate")
            Me.columnfldKodDepot = MyBase.Columns("fldKodDepot")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldRest = MyBase.Columns("fldRest")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldKodArrivalOutlay = New Global.System.Data.DataColumn("fldKodArrivalOutlay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodArrivalOutlay)
            Me.columnfldKodTypeOutlay = New Global.System.Data.DataColumn("fldKodTypeOutlay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodTypeOutlay)
            Me.columnfldKodModelOutlay = New Global.System.Data.DataColumn("fldKodModelOutlay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodModelOutlay)
            Me.columnfldKodSupplier = New Global.System.Data.DataColumn("fldKodSupplier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodSupplier)
            Me.columnfldBillNom = New Global.System.Data.DataColumn("fldBillNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBillNom)
            Me.columnfldBillDate = New Global.System.Data.DataColumn("fldBillDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBillDate)
            Me.columnfldPayNom = New Global.System.Data.DataColumn("fldPayNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPayNom)
            Me.columnfldPayDate = New Global.System.Data.DataColumn("fldPayDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPayDate)
            Me.columnfldWayBillNom = New Global.System.Data.DataColumn("fldWayBillNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldWayBillNom)
            Me.columnfldWayBillDate = New Global.System.Data.DataColumn("fldWayBillDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldWayBillDate)
            Me.columnfldPrice = New Global.System.Data.DataColumn("fldPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPrice)
            Me.columnfldKodEdizm = New Global.System.Data.DataColumn("fldKodEdizm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodEdizm)
            Me.columnfldQuantity = New Global.System.Data.DataColumn("fldQuantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldQuantity)
            Me.columnfldSum = New Global.System.Data.DataColumn("fldSum", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldSum)
            Me.columnfldDate = New Global.System.Data.DataColumn("fldDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDate)
            Me.columnfldKodDepot = New Global.System.Data.DataColumn("fldKodDepot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDepot)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldRest = New Global.System.Data.DataColumn("fldRest", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldRest)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodArrivalOutlay}, true))
            Me.columnfldKodArrivalOutlay.AllowDBNull = false
            Me.columnfldKodArrivalOutlay.Unique = true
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
            If (Not (Me.tblArrivalOutlayRowChangedEvent) Is Nothing) Then
                RaiseEvent tblArrivalOutlayRowChanged(Me, New tblArrivalOutlayRowChangeEvent(CType(e.Row,tblArrivalOutlayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblArrivalOutlayRowChangingEvent) Is Nothing) Then
                RaiseEvent tblArrivalOutlayRowChanging(Me, New tblArrivalOutlayRowChangeEvent(CType(e.Row,tblArrivalOutlayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblArrivalOutlayRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblArrivalOutlayRowDeleted(Me, New tblArrivalOutlayRowChangeEvent(CType(e.Row,tblArrivalOutlayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblArrivalOutlayRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblArrivalOutlayRowDeleting(Me, New tblArrivalOutlayRowChangeEvent(CType(e.Row,tblArrivalOutlayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblArrivalOutlayRow(ByVal row As tblArrivalOutlayRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_Test_Outlay = New ds_Test_Outlay()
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
        Public Property fldKodArrivalOutlay() As String
            Get
                Return CType(Me(Me.tabletblArrivalOutlay.fldKodArrivalOutlayColumn),String)
            End Get
            Set
                Me(Me.tabletblArrivalOutlay.fldKodArrivalOutlayColumn) = value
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
        Public Property fldKodModelOutlay() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblArrivalOutlay.fldKodModelOutlayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodModelOutlay' in table 'tblArrivalOutlay' is DBNull."& _ 
                            "", e)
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
        Public Function IsfldKodTypeOutlayNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldKodTypeOutlayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodTypeOutlayNull()
            Me(Me.tabletblArrivalOutlay.fldKodTypeOutlayColumn) = Global.System.Convert.DBNull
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
        Public Function IsfldBillNomNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldBillNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldBillNomNull()
            Me(Me.tabletblArrivalOutlay.fldBillNomColumn) = Global.System.Convert.DBNull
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
        Public Function IsfldPayNomNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldPayNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPayNomNull()
            Me(Me.tabletblArrivalOutlay.fldPayNomColumn) = Global.System.Convert.DBNull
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
        Public Function IsfldWayBillNomNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldWayBillNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldWayBillNomNull()
            Me(Me.tabletblArrivalOutlay.fldWayBillNomColumn) = Global.System.Convert.DBNull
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
        Public Function IsfldPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPriceNull()
            Me(Me.tabletblArrivalOutlay.fldPriceColumn) = Global.System.Convert.DBNull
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
        Public Function IsfldQuantityNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldQuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldQuantityNull()
            Me(Me.tabletblArrivalOutlay.fldQuantityColumn) = Global.System.Convert.DBNull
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
        Public Function IsfldDateNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldDateNull()
            Me(Me.tabletblArrivalOutlay.fldDateColumn) = Global.System.Convert.DBNull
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
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldOperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblArrivalOutlay.fldOperatorColumn) = Global.System.Convert.DBNull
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
        Public Function IsfldRestNull() As Boolean
            Return Me.IsNull(Me.tabletblArrivalOutlay.fldRestColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldRestNull()
            Me(Me.tabletblArrivalOutlay.fldRestColumn) = Global.System.Convert.DBNull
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
End Class
