' Holds part of the ds_arrival DataSet as three typed in-memory tables: tblSprDepot, tblSprDop and
' tblSprDriver. Each table is made of string columns, and its first column is kept as a unique,
' non-null primary key. The parameterless constructors shown set the table name and run InitClass
' to build the columns and the key. InitVars only rebinds the private column fields to columns
' that already exist, for example after cloning or deserialization. The base DataTable routes
' NewRow to NewRowFromBuilder, so the rows it makes are the table's typed row class; base row
' events are re-raised as typed events, and the shared GetTypedTableSchema describes each table
' type for XML.
Option Strict Off
Option Explicit On

Partial Public Class ds_arrival
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSprDepotDataTable
        Inherits Global.System.Data.DataTable
        
        ''' <summary>
        ''' The base Clone builds the copy by calling CreateInstance, so the cast to
        ''' tblSprDepotDataTable holds. InitVars then looks the columns up by name on the copy, so
        ''' the fields match the columns the copy actually holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSprDepotDataTable = CType(MyBase.Clone,tblSprDepotDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base class calls this when it needs a fresh table of this type, as Clone does.
        ''' Returning the typed class keeps the copies typed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSprDepotDataTable()
        End Function
        
        ''' <summary>
        ''' Binds each column field by looking its name up in Columns. A name that is not present
        ''' gives Nothing, so these names must match the ones InitClass uses.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldKodDepot = MyBase.Columns("fldKodDepot")
            Me.columnfldName = MyBase.Columns("fldName")
            Me.columnfldAdr = MyBase.Columns("fldAdr")
            Me.columnfldFio = MyBase.Columns("fldFio")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
            Me.columnfldNote = MyBase.Columns("fldNote")
        End Sub
        
        ''' <summary>
        ''' Adds the six string columns in this order, and that order is the position of each value
        ''' in a row's ItemArray. It then makes fldKodDepot the primary key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldKodDepot = New Global.System.Data.DataColumn("fldKodDepot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDepot)
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnfldAdr = New Global.System.Data.DataColumn("fldAdr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldAdr)
            Me.columnfldFio = New Global.System.Data.DataColumn("fldFio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFio)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            ' The True argument marks this unique constraint as the primary key, which Rows.Find
            ' depends on. Adding a second row with an existing fldKodDepot throws a
            ' ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodDepot}, true))
            ' A row whose fldKodDepot is null or DBNull cannot be added to the table; the attempt
            ' throws NoNullAllowedException.
            Me.columnfldKodDepot.AllowDBNull = false
            Me.columnfldKodDepot.Unique = true
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with this table's columns. It is not in Rows, and a key lookup
        ''' will not see it, until it is passed to Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblSprDepotRow() As tblSprDepotRow
            Return CType(Me.NewRow,tblSprDepotRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow calls this hook, so rows from NewRow are tblSprDepotRow instances and
        ''' the CType casts in this class succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprDepotRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports tblSprDepotRow as the row class, matching what NewRowFromBuilder creates.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprDepotRow)
        End Function
        
        ''' <summary>
        ''' The base handling runs first. The typed event is raised only when a handler is attached,
        ''' and it passes the row cast to tblSprDepotRow together with the base action, such as Add
        ''' or Change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblSprDepotRowChangedEvent) Is Nothing) Then
                RaiseEvent tblSprDepotRowChanged(Me, New tblSprDepotRowChangeEvent(CType(e.Row,tblSprDepotRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern as OnRowChanged, but for the notice sent before a change is
        ''' applied.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblSprDepotRowChangingEvent) Is Nothing) Then
                RaiseEvent tblSprDepotRowChanging(Me, New tblSprDepotRowChangeEvent(CType(e.Row,tblSprDepotRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' By the time this runs the row is in the Deleted state, so a handler that reads its
        ''' current values gets DeletedRowInaccessibleException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblSprDepotRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblSprDepotRowDeleted(Me, New tblSprDepotRowChangeEvent(CType(e.Row,tblSprDepotRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before the row is marked deleted, so handlers can still read its values here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblSprDepotRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblSprDepotRowDeleting(Me, New tblSprDepotRowChangeEvent(CType(e.Row,tblSprDepotRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove acts like Delete followed by AcceptChanges. The row leaves the table at
        ''' once, and no deleted row stays behind for a later update to send.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblSprDepotRow(ByVal row As tblSprDepotRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' The XmlSchemaProviderAttribute names this hook. It adds the whole ds_arrival schema to
        ''' xs, then describes this table as a sequence of schema elements followed by one diffgram
        ''' element, both validated laxly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A new ds_arrival is built on every call only to read its schema and namespace.
            ' Adding to xs is a side effect that the caller sees.
            Dim ds As ds_arrival = New ds_arrival()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue allows zero or more schema elements;
            ' Decimal.MaxValue is how XmlSchemaAny expresses unbounded.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs is 1 and MaxOccurs keeps its default of 1, so exactly one diffgram element
            ' is expected.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            ' Fixed attributes let a reader check the namespace and the table class name that the
            ' XML was written for.
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblSprDepotDataTable"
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
    Partial Public Class tblSprDopDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' InitClass sets these fields at construction, and InitVars sets them again after cloning
        ''' or deserialization; the getters below only return them.
        ''' </summary>
        Private columnfldKodAdd As Global.System.Data.DataColumn
        
        Private columnfldNameDop As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The table name is set before InitClass runs. BeginInit and EndInit bracket the column
        ''' and constraint setup so it is applied as one initialization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprDop"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from another table but creates no columns. The column fields
        ''' stay Nothing until InitVars runs on a table that has them. table.DataSet must not be
        ''' Nothing, because the comparisons below read it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only where the source differs from
            ' its DataSet, so settings it merely inherited stay inherited. Locale is compared by
            ' culture name, for example "en-US" against "de-DE".
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied whether or not they differ.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base constructor restores columns and rows from the serialized data. InitVars must
        ''' follow so the fields point at those restored columns.
        ''' </summary>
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
        
        ''' <summary>
        ''' Counts every entry in Rows, including rows marked deleted but not yet accepted.
        ''' Browsable(false) hides it from property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the row at index to tblSprDopRow. An index outside 0 to Count-1 makes Rows throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprDopRow
            Get
                Return CType(Me.Rows(index),tblSprDopRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These are the typed counterparts of the base row events. The On* overrides below raise
        ''' them with the row already cast to tblSprDopRow.
        ''' </summary>
        Public Event tblSprDopRowChanging As tblSprDopRowChangeEventHandler
        
        Public Event tblSprDopRowChanged As tblSprDopRowChangeEventHandler
        
        Public Event tblSprDopRowDeleting As tblSprDopRowChangeEventHandler
        
        Public Event tblSprDopRowDeleted As tblSprDopRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row made by NewtblSprDopRow. Adding a row that belongs to another table, or one
        ''' whose key is null or already present, throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblSprDopRow(ByVal row As tblSprDopRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and adds a row in one call. The values go in by position, so the parameter order
        ''' must match the column order in InitClass: fldKodAdd, fldNameDop, fldNote, fldOperator.
        ''' For example, AddtblSprDopRow("A1", "n", "x", "op") stores "x" in fldNote and "op" in
        ''' fldOperator, and FindByfldKodAdd("A1") then returns that row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblSprDopRow(ByVal fldKodAdd As String, ByVal fldNameDop As String, ByVal fldNote As String, ByVal fldOperator As String) As tblSprDopRow
            Dim rowtblSprDopRow As tblSprDopRow = CType(Me.NewRow,tblSprDopRow)
            Dim columnValuesArray() As Object = New Object() {fldKodAdd, fldNameDop, fldNote, fldOperator}
            rowtblSprDopRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSprDopRow)
            Return rowtblSprDopRow
        End Function
        
        ''' <summary>
        ''' Searches through the primary key set up in InitClass and returns Nothing when no row has
        ''' that fldKodAdd.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodAdd(ByVal fldKodAdd As String) As tblSprDopRow
            Return CType(Me.Rows.Find(New Object() {fldKodAdd}),tblSprDopRow)
        End Function
        
        ''' <summary>
        ''' Enumerates the underlying Rows collection, so For Each yields tblSprDopRow objects typed
        ''' as Object, and deleted rows are included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' Copies the schema through the base Clone, which calls CreateInstance, then resolves the
        ''' four column fields by name on the copy.
        ''' </summary>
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
        
        ''' <summary>
        ''' Must stay in step with the names in InitClass. A missing name leaves its field Nothing,
        ''' and the matching column property then returns Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldKodAdd = MyBase.Columns("fldKodAdd")
            Me.columnfldNameDop = MyBase.Columns("fldNameDop")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
        End Sub
        
        ''' <summary>
        ''' The column order here fixes the ItemArray positions that AddtblSprDopRow fills.
        ''' </summary>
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
            ' The True flag makes fldKodAdd the primary key. Without it FindByfldKodAdd has no key
            ' to search, and Rows.Find throws.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodAdd}, true))
            Me.columnfldKodAdd.AllowDBNull = false
            Me.columnfldKodAdd.Unique = true
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row; it becomes part of the table only through AddtblSprDopRow
        ''' or Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblSprDopRow() As tblSprDopRow
            Return CType(Me.NewRow,tblSprDopRow)
        End Function
        
        ''' <summary>
        ''' Makes NewRow produce tblSprDopRow instances, which the casts in this class rely on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprDopRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprDopRow)
        End Function
        
        ''' <summary>
        ''' The base logic runs first, then the typed event is raised only if something has
        ''' subscribed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblSprDopRowChangedEvent) Is Nothing) Then
                RaiseEvent tblSprDopRowChanged(Me, New tblSprDopRowChangeEvent(CType(e.Row,tblSprDopRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern as OnRowChanged, raised before the change is applied.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblSprDopRowChangingEvent) Is Nothing) Then
                RaiseEvent tblSprDopRowChanging(Me, New tblSprDopRowChangeEvent(CType(e.Row,tblSprDopRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' The row passed here is already deleted, so its current values cannot be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblSprDopRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblSprDopRowDeleted(Me, New tblSprDopRowChangeEvent(CType(e.Row,tblSprDopRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised while the row's values are still readable, before it is marked deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblSprDopRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblSprDopRowDeleting(Me, New tblSprDopRowChangeEvent(CType(e.Row,tblSprDopRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row outright instead of marking it deleted, so it drops out of Rows and
        ''' Count at once.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblSprDopRow(ByVal row As tblSprDopRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the same schema shape as the tblSprDepot version; only the fixed tableTypeName
        ''' differs, naming tblSprDopDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_arrival = New ds_arrival()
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
    Partial Public Class tblSprDriverDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' InitClass fills these fields in the parameterless constructor, and InitVars fills them
        ''' after deserialization or cloning.
        ''' </summary>
        Private columnfldKodDriver As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Sets the table name first, then builds the columns and key inside BeginInit and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprDriver"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Creates no columns and copies only settings that differ from the source table's DataSet,
        ''' plus Prefix and MinimumCapacity unconditionally. A source with no DataSet fails on the
        ''' first comparison.
        ''' </summary>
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
        
        ''' <summary>
        ''' Columns come back from the serialized data through the base constructor, and InitVars
        ''' must then rebind the fields to them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldKodDriverColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDriver
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldName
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
        
        ''' <summary>
        ''' Includes rows marked deleted but not yet accepted, because it reads Rows.Count directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the row at the given position cast to tblSprDriverRow; an out-of-range index
        ''' throws from Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSprDriverRow
            Get
                Return CType(Me.Rows(index),tblSprDriverRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Subscribers to these events receive the row as tblSprDriverRow along with the base
        ''' action.
        ''' </summary>
        Public Event tblSprDriverRowChanging As tblSprDriverRowChangeEventHandler
        
        Public Event tblSprDriverRowChanged As tblSprDriverRowChangeEventHandler
        
        Public Event tblSprDriverRowDeleting As tblSprDriverRowChangeEventHandler
        
        Public Event tblSprDriverRowDeleted As tblSprDriverRowChangeEventHandler
        
        ''' <summary>
        ''' The row must come from this table's NewtblSprDriverRow, have a non-null fldKodDriver,
        ''' and not repeat an existing key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblSprDriverRow(ByVal row As tblSprDriverRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Values go in by position in this table's column order: fldKodDriver, fldName,
        ''' fldOperator, fldNote. That order differs from tblSprDop, where fldNote comes before
        ''' fldOperator. For example, AddtblSprDriverRow("D1", "n", "op", "x") stores "op" in
        ''' fldOperator and "x" in fldNote.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblSprDriverRow(ByVal fldKodDriver As String, ByVal fldName As String, ByVal fldOperator As String, ByVal fldNote As String) As tblSprDriverRow
            Dim rowtblSprDriverRow As tblSprDriverRow = CType(Me.NewRow,tblSprDriverRow)
            Dim columnValuesArray() As Object = New Object() {fldKodDriver, fldName, fldOperator, fldNote}
            rowtblSprDriverRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSprDriverRow)
            Return rowtblSprDriverRow
        End Function
        
        ''' <summary>
        ''' Uses the fldKodDriver primary key from InitClass and returns Nothing when no row
        ''' matches.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfldKodDriver(ByVal fldKodDriver As String) As tblSprDriverRow
            Return CType(Me.Rows.Find(New Object() {fldKodDriver}),tblSprDriverRow)
        End Function
        
        ''' <summary>
        ''' For Each over the table walks Rows directly, deleted rows included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone goes through CreateInstance, so the cast holds; InitVars then binds the
        ''' copy's fields to the copy's columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSprDriverDataTable = CType(MyBase.Clone,tblSprDriverDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Returns the typed table so that base operations which create new tables keep this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSprDriverDataTable()
        End Function
        
        ''' <summary>
        ''' The names looked up here must match InitClass, or the affected field is left Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfldKodDriver = MyBase.Columns("fldKodDriver")
            Me.columnfldName = MyBase.Columns("fldName")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
            Me.columnfldNote = MyBase.Columns("fldNote")
        End Sub
        
        ''' <summary>
        ''' The column order here is the ItemArray order used by AddtblSprDriverRow, and
        ''' fldKodDriver becomes the key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfldKodDriver = New Global.System.Data.DataColumn("fldKodDriver", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDriver)
            Me.columnfldName = New Global.System.Data.DataColumn("fldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldName)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            ' True makes this constraint the primary key that FindByfldKodDriver searches; a
            ' duplicate fldKodDriver throws ConstraintException on add.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldKodDriver}, true))
            Me.columnfldKodDriver.AllowDBNull = false
            Me.columnfldKodDriver.Unique = true
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row that Find cannot see until it is added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblSprDriverRow() As tblSprDriverRow
            Return CType(Me.NewRow,tblSprDriverRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow calls this, so rows from this table are tblSprDriverRow instances.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSprDriverRow(builder)
        End Function
        
        ''' <summary>
        ''' Names tblSprDriverRow as the row class, matching NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSprDriverRow)
        End Function
        
        ''' <summary>
        ''' The base handling runs first; the typed event fires only when a handler is attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblSprDriverRowChangedEvent) Is Nothing) Then
                RaiseEvent tblSprDriverRowChanged(Me, New tblSprDriverRowChangeEvent(CType(e.Row,tblSprDriverRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern as OnRowChanged, but raised before the change is applied.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblSprDriverRowChangingEvent) Is Nothing) Then
                RaiseEvent tblSprDriverRowChanging(Me, New tblSprDriverRowChangeEvent(CType(e.Row,tblSprDriverRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
