'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ds_PeopleSelect1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class ds_PeopleSelect1
    Inherits Global.System.Data.DataSet
    
    Private tabletblSprPeople As tblSprPeopleDataTable
    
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
            If (Not (ds.Tables("tblSprPeople")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprPeopleDataTable(ds.Tables("tblSprPeople")))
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
    Public ReadOnly Property tblSprPeople() As tblSprPeopleDataTable
        Get
            Return Me.tabletblSprPeople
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
        Dim cln As ds_PeopleSelect1 = CType(MyBase.Clone,ds_PeopleSelect1)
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
            If (Not (ds.Tables("tblSprPeople")) Is Nothing) Then
                MyBase.Tables.Add(New tblSprPeopleDataTable(ds.Tables("tblSprPeople")))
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
        Me.tabletblSprPeople = CType(MyBase.Tables("tblSprPeople"),tblSprPeopleDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSprPeople) Is Nothing) Then
                Me.tabletblSprPeople.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_PeopleSelect1"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_PeopleSelect1.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblSprPeople = New tblSprPeopleDataTable()
        MyBase.Tables.Add(Me.tabletblSprPeople)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSprPeople() As Boolean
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
        Dim ds As ds_PeopleSelect1 = New ds_PeopleSelect1()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub tblSprPeopleRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprPeopleRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprPeopleDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfldAdr As Global.System.Data.DataColumn
        
        Private columnfldDol As Global.System.Data.DataColumn
        
        Private columnfldFio As Global.System.Data.DataColumn
        
        Private columnfldIco As Global.System.Data.DataColumn
        
        Private columnfldKodDomain As Global.System.Data.DataColumn
        
        Private columnfldKodFirm As Global.System.Data.DataColumn
        
        Private columnfldKodPeople As Global.System.Data.DataColumn
        
        Private columnfldKodPlace As Global.System.Data.DataColumn
        
        Private columnfldKodShop As Global.System.Data.DataColumn
        
        Private columnfldKodSite As Global.System.Data.DataColumn
        
        Private columnfldNetName As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldPhone As Global.System.Data.DataColumn
        
        Private columnfldTn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprPeople"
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
        Public ReadOnly Property fldDolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldFioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldFio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldIcoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldIco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodDomainColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDomain
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodFirmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodFirm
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
        Public ReadOnly Property fldNetNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNetName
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldTnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldTn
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprPeopleRow
            Get
                Return CType(Me.Rows(index),tblSprPeopleRow)
            End Get
        End Property
        
        Public Event tblSprPeopleRowChanging As tblSprPeopleRowChangeEventHandler
        
        Public Event tblSprPeopleRowChanged As tblSprPeopleRowChangeEventHandler
        
        Public Event tblSprPeopleRowDeleting As tblSprPeopleRowChangeEventHandler
        
        Public Event tblSprPeopleRowDeleted As tblSprPeopleRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblSprPeopleRow(ByVal row As tblSprPeopleRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblSprPeopleRow(ByVal fldAdr As String, ByVal fldDol As String, ByVal fldFio As String, ByVal fldIco() As Byte, ByVal fldKodDomain As String, ByVal fldKodFirm As String, ByVal fldKodPeople As String, ByVal fldKodPlace As String, ByVal fldKodShop As String, ByVal fldKodSite As String, ByVal fldNetName As String, ByVal fldNote As String, ByVal fldOperator As String, ByVal fldPhone As String, ByVal fldTn As String) As tblSprPeopleRow
            Dim rowtblSprPeopleRow As tblSprPeopleRow = CType(Me.NewRow,tblSprPeopleRow)
            Dim columnValuesArray() As Object = New Object() {fldAdr, fldDol, fldFio, fldIco, fldKodDomain, fldKodFirm, fldKodPeople, fldKodPlace, fldKodShop, fldKodSite, fldNetName, fldNote, fldOperator, fldPhone, fldTn}
            rowtblSprPeopleRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSprPeopleRow)
            Return rowtblSprPeopleRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodPeople(ByVal fldKodPeople As String) As tblSprPeopleRow
            Return CType(Me.Rows.Find(New Object() {fldKodPeople}),tblSprPeopleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSprPeopleDataTable = CType(MyBase.Clone,tblSprPeopleDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSprPeopleDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldAdr = MyBase.Columns("fldAdr")
            Me.columnfldDol = MyBase.Columns("fldDol")
            Me.columnfldFio = MyBase.Columns("fldFio")
            Me.columnfldIco = MyBase.Columns("fldIco")
            Me.columnfldKodDomain = MyBase.Columns("fldKodDomain")
            Me.columnfldKodFirm = MyBase.Columns("fldKodFirm")
            Me.columnfldKodPeople = MyBase.Columns("fldKodPeople")
            Me.columnfldKodPlace = MyBase.Columns("fldKodPlace")
            Me.columnfldKodShop = MyBase.Columns("fldKodShop")
            Me.columnfldKodSite = MyBase.Columns("fldKodSite")
            Me.columnfldNetName = MyBase.Columns("fldNetName")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
            Me.columnfldPhone = MyBase.Columns("fldPhone")
            Me.columnfldTn = MyBase.Columns("fldTn")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldAdr = New Global.System.Data.DataColumn("fldAdr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldAdr)
            Me.columnfldDol = New Global.System.Data.DataColumn("fldDol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDol)
            Me.columnfldFio = New Global.System.Data.DataColumn("fldFio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFio)
            Me.columnfldIco = New Global.System.Data.DataColumn("fldIco", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldIco)
            Me.columnfldKodDomain = New Global.System.Data.DataColumn("fldKodDomain", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDomain)
            Me.columnfldKodFirm = New Global.System.Data.DataColumn("fldKodFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodFirm)
            Me.columnfldKodPeople = New Global.System.Data.DataColumn("fldKodPeople", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPeople)
            Me.columnfldKodPlace = New Global.System.Data.DataColumn("fldKodPlace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPlace)
            Me.columnfldKodShop = New Global.System.Data.DataColumn("fldKodShop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodShop)
            Me.columnfldKodSite = New Global.System.Data.DataColumn("fldKodSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodSite)
            Me.columnfldNetName = New Global.System.Data.DataColumn("fldNetName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNetName)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldPhone = New Global.System.Data.DataColumn("fldPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPhone)
            Me.columnfldTn = New Global.System.Data.DataColumn("fldTn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldTn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodPeople}, true))
            Me.columnfldKodPeople.AllowDBNull = false
            Me.columnfldKodPeople.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblSprPeopleRow() As tblSprPeopleRow
            Return CType(Me.NewRow,tblSprPeopleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprPeopleRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprPeopleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblSprPeopleRowChanged(Me, New tblSprPeopleRowChangeEvent(CType(e.Row,tblSprPeopleRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblSprPeopleRowChanging(Me, New tblSprPeopleRowChangeEvent(CType(e.Row,tblSprPeopleRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblSprPeopleRowDeleted(Me, New tblSprPeopleRowChangeEvent(CType(e.Row,tblSprPeopleRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblSprPeopleRowDeleting(Me, New tblSprPeopleRowChangeEvent(CType(e.Row,tblSprPeopleRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblSprPeopleRow(ByVal row As tblSprPeopleRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_PeopleSelect1 = New ds_PeopleSelect1()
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
            attribute2.FixedValue = "tblSprPeopleDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprPeopleRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprPeople As tblSprPeopleDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprPeople = CType(Me.Table,tblSprPeopleDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldAdr() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldAdrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldAdr' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldAdrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldDol() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldDolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldDol' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldDolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldFio() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldFioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldFio' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldFioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldIco() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldIcoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldIco' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldIcoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodDomain() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldKodDomainColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodDomain' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldKodDomainColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodFirm() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldKodFirmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodFirm' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldKodFirmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodPeople() As String
            Get
                Return CType(Me(Me.tabletblSprPeople.fldKodPeopleColumn),String)
            End Get
            Set
                Me(Me.tabletblSprPeople.fldKodPeopleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodPlace() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldKodPlaceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodPlace' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldKodPlaceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodShop() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldKodShopColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodShop' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldKodShopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodSite() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldKodSiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodSite' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldKodSiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNetName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldNetNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNetName' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldNetNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNote' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldOperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldOperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldPhone' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldTn() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPeople.fldTnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldTn' in table 'tblSprPeople' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPeople.fldTnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldAdrNull() As Boolean
            Return Me.IsNull(Me.tabletblSprPeople.fldAdrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldAdrNull()
            Me(Me.tabletblSprPeople.fldAdrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldDolNull() As Boolean
            Return Me.IsNull(Me.tabletblSprPeople.fldDolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldDolNull()
            Me(Me.tabletblSprPeople.fldDolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldFioNull() As Boolean
            Return Me.IsNull(Me.tabletblSprPeople.fldFioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldFioNull()
            Me(Me.tabletblSprPeople.fldFioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldIcoNull() As Boolean
            Return Me.IsNull(Me.tabletblSprPeople.fldIcoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldIcoNull()
            Me(Me.tabletblSprPeople.fldIcoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodDomainNull() As Boolean
            Return Me.IsNull(Me.tabletblSprPeople.fldKodDomainColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodDomainNull()
            Me(Me.tabletblSprPeople.fldKodDomainColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodFirmNull() As Boolean
            Return Me.IsNull(Me.tabletblSprPeople.fldKodFirmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodFirmNull()
            Me(Me.tabletblSprPeople.fldKodFirmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodPlaceNull() As Boolean
            Return Me.IsNull(Me.tabletblSprPeople.fldKodPlaceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodPlaceNull()
            Me(Me.tabletblSprPeople.fldKodPlaceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodShopNull() As Boolean
            Return Me.IsNull(Me.tabletblSprPeople.fldKodShopColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodShopNull()
            Me(Me.tabletblSprPeople.fldKodShopColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodSiteNull() As Boolean
            Return Me.IsNull(Me.tabletblSprPeople.fldKodSiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodSiteNull()
            Me(Me.tabletblSprPeople.fldKodSiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNetNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSprPeople.fldNetNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNetNameNull()
            Me(Me.tabletblSprPeople.fldNetNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblSprPeople.fldNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldNoteNull()
            Me(Me.tabletblSprPeople.fldNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldOperatorNull() As Boolean
            Return Me.IsNull(Me.tabletblSprPeople.fldOperatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldOperatorNull()
            Me(Me.tabletblSprPeople.fldOperatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldPhoneNull() As Boolean
            Return Me.IsNull(Me.tabletblSprPeople.fldPhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPhoneNull()
            Me(Me.tabletblSprPeople.fldPhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldTnNull() As Boolean
            Return Me.IsNull(Me.tabletblSprPeople.fldTnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldTnNull()
            Me(Me.tabletblSprPeople.fldTnColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprPeopleRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprPeopleRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprPeopleRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprPeopleRow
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
