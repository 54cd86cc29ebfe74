' Defines a typed ADO.NET DataSet with a device table of 34 typed columns and a row class for the
' supplier table whose getters turn DBNull into a typed exception. InitClass creates the device
' columns in a fixed order and keeps each one in a field. InitVars points those fields at columns
' found by name, which Clone relies on. Rows are made through NewRowFromBuilder, so the casts to
' tblDeviceRow in the indexer, the add method and the event overrides succeed. Each base row event
' is re-raised as a typed event after the base handlers run. GetTypedTableSchema adds the
' DataSet's schema to an XmlSchemaSet unless a matching copy is already there.
Partial Public Class ds_repo_deviceInv
    Inherits Global.System.Data.DataSet

    Partial Public Class tblDeviceDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Returns the DataColumn stored in a field by InitClass or InitVars, so callers can index
        ''' rows without a lookup by name. The field is Nothing until one of those methods has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property fldKodDeviceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDevice
            End Get
        End Property

        ''' <summary>
        ''' Same pattern as the other column properties: it hands back the field that InitClass or
        ''' InitVars set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property fldKodDepotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDepot
            End Get
        End Property

        ''' <summary>
        ''' Returns the model code column; like the other code columns it is typed as String, not as
        ''' a number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property fldKodModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodModel
            End Get
        End Property

        ''' <summary>
        ''' Expr1 is an ordinary String column placed between fldKodModel and fldKodState; InitClass
        ''' and InitVars use that name exactly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Expr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1
            End Get
        End Property

        ''' <summary>
        ''' Returns the state code column, the 31st column in InitClass order (index 30 in
        ''' ItemArray).
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property fldKodStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodState
            End Get
        End Property

        ''' <summary>
        ''' Returns the supplier code column; it holds a String value, separate from
        ''' fldNameSupplier.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property fldKodSupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodSupplier
            End Get
        End Property

        ''' <summary>
        ''' Returns the type code column, the next-to-last column in InitClass order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property fldKodTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodType
            End Get
        End Property

        ''' <summary>
        ''' fldKodDevice1 is a separate column from fldKodDevice, so writing one leaves the other
        ''' unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property fldKodDevice1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDevice1
            End Get
        End Property

        ''' <summary>
        ''' Reads Rows.Count each time it is called. Rows marked Deleted but not yet accepted are
        ''' still counted. Browsable(False) hides it from designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at a zero-based position. The cast works because NewRowFromBuilder makes
        ''' every row this table creates a tblDeviceRow. An index outside 0 to Count-1 makes the
        ''' DataRowCollection throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblDeviceRow
            Get
                Return CType(Me.Rows(index), tblDeviceRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed versions of the DataTable row events. They are raised only from the OnRow*
        ''' overrides below, each after the matching base event.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event tblDeviceRowChanging As tblDeviceRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event tblDeviceRowChanged As tblDeviceRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event tblDeviceRowDeleting As tblDeviceRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event tblDeviceRowDeleted As tblDeviceRowChangeEventHandler

        ''' <summary>
        ''' Adds a row that already exists, normally one from NewtblDeviceRow. DataRowCollection.Add
        ''' rejects a row that already belongs to a table or was made by a different table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddtblDeviceRow(ByVal row As tblDeviceRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Builds, fills and attaches a row in one call. The 34 parameters follow the column order
        ''' that InitClass creates, because the values are assigned by position.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddtblDeviceRow( _
                    ByVal fldKodPlace As String, _
                    ByVal fldSerNom As String, _
                    ByVal fldInvNom As String, _
                    ByVal fldBillNom As String, _
                    ByVal fldBillDate As String, _
                    ByVal fldPrice As Double, _
                    ByVal fldDatePlacing As String, _
                    ByVal fldFioPlacing As String, _
                    ByVal fldDatePost As Date, _
                    ByVal fldNameState As String, _
                    ByVal fldNameSupplier As String, _
                    ByVal fldNameModel As String, _
                    ByVal fldNameType As String, _
                    ByVal fldKodP As String, _
                    ByVal fldNamePlace As String, _
                    ByVal fldNetName As String, _
                    ByVal fldHar As String, _
                    ByVal fldAdr As String, _
                    ByVal fldNameFirm As String, _
                    ByVal fldNameShop As String, _
                    ByVal fldNameSite As String, _
                    ByVal fldNameDepot As String, _
                    ByVal fldKodFirm As String, _
                    ByVal fldKodShop As String, _
                    ByVal fldKodSite As String, _
                    ByVal fldKodPeople As String, _
                    ByVal fldKodDevice As String, _
                    ByVal fldKodDepot As String, _
                    ByVal fldKodModel As String, _
                    ByVal Expr1 As String, _
                    ByVal fldKodState As String, _
                    ByVal fldKodSupplier As String, _
                    ByVal fldKodType As String, _
                    ByVal fldKodDevice1 As String) As tblDeviceRow
            ' NewRow goes through NewRowFromBuilder, so this cast to tblDeviceRow succeeds. The
            ' new row is still detached here.
            Dim rowtblDeviceRow As tblDeviceRow = CType(Me.NewRow, tblDeviceRow)
            ' The array order must match the column order in InitClass. For example, fldPrice is
            ' the sixth element and fills the sixth column, which is Double. fldDatePost is the
            ' ninth and fills the Date column. If the columns are reordered without updating this
            ' array, values land in the wrong columns or fail conversion.
            Dim columnValuesArray() As Object = New Object() {fldKodPlace, fldSerNom, fldInvNom, fldBillNom, fldBillDate, fldPrice, fldDatePlacing, fldFioPlacing, fldDatePost, fldNameState, fldNameSupplier, fldNameModel, fldNameType, fldKodP, fldNamePlace, fldNetName, fldHar, fldAdr, fldNameFirm, fldNameShop, fldNameSite, fldNameDepot, fldKodFirm, fldKodShop, fldKodSite, fldKodPeople, fldKodDevice, fldKodDepot, fldKodModel, Expr1, fldKodState, fldKodSupplier, fldKodType, fldKodDevice1}
            ' Setting ItemArray fills the columns by position.
            rowtblDeviceRow.ItemArray = columnValuesArray
            ' Adding raises RowChanging and RowChanged with the Add action, so the typed events
            ' fire here. It also checks constraints on the table.
            Me.Rows.Add(rowtblDeviceRow)
            Return rowtblDeviceRow
        End Function

        ''' <summary>
        ''' Enumerates Rows directly. Each item comes back as Object, so a For Each loop must cast
        ''' it to tblDeviceRow to use the typed members.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone copies the schema into a new instance made by CreateInstance. InitVars
        ''' then rebinds the column fields by name to the clone's own columns, so the clone's typed
        ''' column properties do not return the source table's columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' This cast holds only because CreateInstance returns a tblDeviceDataTable.
            Dim cln As tblDeviceDataTable = CType(MyBase.Clone, tblDeviceDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' DataTable calls this when it needs a new instance of the same kind, for example in
        ''' Clone. That keeps copies typed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblDeviceDataTable()
        End Function

        ''' <summary>
        ''' Looks up each column by name in the table's existing collection and stores it in its
        ''' field. A name that is not in the collection leaves the field as Nothing, so these
        ''' strings must stay identical to those in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnfldKodPlace = MyBase.Columns("fldKodPlace")
            Me.columnfldSerNom = MyBase.Columns("fldSerNom")
            Me.columnfldInvNom = MyBase.Columns("fldInvNom")
            Me.columnfldBillNom = MyBase.Columns("fldBillNom")
            Me.columnfldBillDate = MyBase.Columns("fldBillDate")
            Me.columnfldPrice = MyBase.Columns("fldPrice")
            Me.columnfldDatePlacing = MyBase.Columns("fldDatePlacing")
            Me.columnfldFioPlacing = MyBase.Columns("fldFioPlacing")
            Me.columnfldDatePost = MyBase.Columns("fldDatePost")
            Me.columnfldNameState = MyBase.Columns("fldNameState")
            Me.columnfldNameSupplier = MyBase.Columns("fldNameSupplier")
            Me.columnfldNameModel = MyBase.Columns("fldNameModel")
            Me.columnfldNameType = MyBase.Columns("fldNameType")
            Me.columnfldKodP = MyBase.Columns("fldKodP")
            Me.columnfldNamePlace = MyBase.Columns("fldNamePlace")
            Me.columnfldNetName = MyBase.Columns("fldNetName")
            Me.columnfldHar = MyBase.Columns("fldHar")
            Me.columnfldAdr = MyBase.Columns("fldAdr")
            Me.columnfldNameFirm = MyBase.Columns("fldNameFirm")
            Me.columnfldNameShop = MyBase.Columns("fldNameShop")
            Me.columnfldNameSite = MyBase.Columns("fldNameSite")
            Me.columnfldNameDepot = MyBase.Columns("fldNameDepot")
            Me.columnfldKodFirm = MyBase.Columns("fldKodFirm")
            Me.columnfldKodShop = MyBase.Columns("fldKodShop")
            Me.columnfldKodSite = MyBase.Columns("fldKodSite")
            Me.columnfldKodPeople = MyBase.Columns("fldKodPeople")
            Me.columnfldKodDevice = MyBase.Columns("fldKodDevice")
            Me.columnfldKodDepot = MyBase.Columns("fldKodDepot")
            Me.columnfldKodModel = MyBase.Columns("fldKodModel")
            Me.columnExpr1 = MyBase.Columns("Expr1")
            Me.columnfldKodState = MyBase.Columns("fldKodState")
            Me.columnfldKodSupplier = MyBase.Columns("fldKodSupplier")
            Me.columnfldKodType = MyBase.Columns("fldKodType")
            Me.columnfldKodDevice1 = MyBase.Columns("fldKodDevice1")
        End Sub

        ''' <summary>
        ''' Creates the 34 columns and adds them in this order. The order sets the ItemArray
        ''' positions that the positional AddtblDeviceRow depends on. Each column has no expression
        ''' and maps to an XML element.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnfldKodPlace = New Global.System.Data.DataColumn("fldKodPlace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPlace)
            Me.columnfldSerNom = New Global.System.Data.DataColumn("fldSerNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldSerNom)
            Me.columnfldInvNom = New Global.System.Data.DataColumn("fldInvNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldInvNom)
            Me.columnfldBillNom = New Global.System.Data.DataColumn("fldBillNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBillNom)
            Me.columnfldBillDate = New Global.System.Data.DataColumn("fldBillDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBillDate)
            ' fldPrice is one of only two columns that are not String. Values assigned to it must
            ' convert to Double.
            Me.columnfldPrice = New Global.System.Data.DataColumn("fldPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPrice)
            Me.columnfldDatePlacing = New Global.System.Data.DataColumn("fldDatePlacing", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDatePlacing)
            Me.columnfldFioPlacing = New Global.System.Data.DataColumn("fldFioPlacing", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFioPlacing)
            ' fldDatePost is typed as Date. fldBillDate and fldDatePlacing, by contrast, are
            ' stored as plain strings.
            Me.columnfldDatePost = New Global.System.Data.DataColumn("fldDatePost", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDatePost)
            Me.columnfldNameState = New Global.System.Data.DataColumn("fldNameState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameState)
            Me.columnfldNameSupplier = New Global.System.Data.DataColumn("fldNameSupplier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameSupplier)
            Me.columnfldNameModel = New Global.System.Data.DataColumn("fldNameModel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameModel)
            Me.columnfldNameType = New Global.System.Data.DataColumn("fldNameType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameType)
            Me.columnfldKodP = New Global.System.Data.DataColumn("fldKodP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodP)
            Me.columnfldNamePlace = New Global.System.Data.DataColumn("fldNamePlace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNamePlace)
            Me.columnfldNetName = New Global.System.Data.DataColumn("fldNetName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNetName)
            Me.columnfldHar = New Global.System.Data.DataColumn("fldHar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldHar)
            Me.columnfldAdr = New Global.System.Data.DataColumn("fldAdr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldAdr)
            Me.columnfldNameFirm = New Global.System.Data.DataColumn("fldNameFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameFirm)
            Me.columnfldNameShop = New Global.System.Data.DataColumn("fldNameShop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameShop)
            Me.columnfldNameSite = New Global.System.Data.DataColumn("fldNameSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameSite)
            Me.columnfldNameDepot = New Global.System.Data.DataColumn("fldNameDepot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameDepot)
            Me.columnfldKodFirm = New Global.System.Data.DataColumn("fldKodFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodFirm)
            Me.columnfldKodShop = New Global.System.Data.DataColumn("fldKodShop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodShop)
            Me.columnfldKodSite = New Global.System.Data.DataColumn("fldKodSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodSite)
            Me.columnfldKodPeople = New Global.System.Data.DataColumn("fldKodPeople", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPeople)
            Me.columnfldKodDevice = New Global.System.Data.DataColumn("fldKodDevice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDevice)
            Me.columnfldKodDepot = New Global.System.Data.DataColumn("fldKodDepot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDepot)
            Me.columnfldKodModel = New Global.System.Data.DataColumn("fldKodModel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodModel)
            Me.columnExpr1 = New Global.System.Data.DataColumn("Expr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr1)
            Me.columnfldKodState = New Global.System.Data.DataColumn("fldKodState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodState)
            Me.columnfldKodSupplier = New Global.System.Data.DataColumn("fldKodSupplier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodSupplier)
            Me.columnfldKodType = New Global.System.Data.DataColumn("fldKodType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodType)
            Me.columnfldKodDevice1 = New Global.System.Data.DataColumn("fldKodDevice1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDevice1)
            ' Marked read-only after all columns are added. Assigning fldNameDepot on a row
            ' already in the table then raises ReadOnlyException.
            Me.columnfldNameDepot.ReadOnly = True
        End Sub

        ''' <summary>
        ''' Returns a detached row with this table's schema. It joins Rows only when passed to
        ''' AddtblDeviceRow or Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewtblDeviceRow() As tblDeviceRow
            Return CType(Me.NewRow, tblDeviceRow)
        End Function

        ''' <summary>
        ''' DataTable calls this hook for every row it builds, so every row this table creates is a
        ''' tblDeviceRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDeviceRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base DataTable which row class this table uses.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDeviceRow)
        End Function

        ''' <summary>
        ''' The base handlers run first, then the typed event with the same row and action, such as
        ''' Add, Change or Commit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblDeviceRowChanged(Me, New tblDeviceRowChangeEvent(CType(e.Row, tblDeviceRow), e.Action))
        End Sub

        ''' <summary>
        ''' Same order as OnRowChanged: base RowChanging handlers run first, then the typed Changing
        ''' event sees the row before the change is committed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblDeviceRowChanging(Me, New tblDeviceRowChangeEvent(CType(e.Row, tblDeviceRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after deletion. The row is then in the Deleted state, and reading its current
        ''' values throws DeletedRowInaccessibleException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblDeviceRowDeleted(Me, New tblDeviceRowChangeEvent(CType(e.Row, tblDeviceRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised before deletion, while the row's values can still be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblDeviceRowDeleting(Me, New tblDeviceRowChangeEvent(CType(e.Row, tblDeviceRow), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove detaches the row at once, unlike calling Delete on the row. So no pending
        ''' delete is left for a data adapter to send.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemovetblDeviceRow(ByVal row As tblDeviceRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Describes the table for XML serialization. The type is a sequence of wildcard elements
        ''' and two fixed attributes. The DataSet's full schema is also registered in xs, once per
        ''' matching content.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh DataSet is created here only to read its Namespace and serializable schema.
            Dim ds As ds_repo_deviceInv = New ds_repo_deviceInv()
            ' The first wildcard allows zero to unbounded elements from the XML Schema namespace,
            ' validated laxly.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard requires at least one element from the DataSet diffgram
            ' namespace. Its MaxOccurs stays at the default of one.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The fixed namespace and tableTypeName attributes tell a consumer which DataSet
            ' namespace and table class this type maps to.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblDeviceDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' This schema is what gets compared with existing entries and, if no match is found,
            ' added to xs.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A comparison is needed only when xs already holds schemas for the same target
            ' namespace. Otherwise control goes straight to adding.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The DataSet schema is written to s1 once. Each candidate is written to s2 on
                    ' its own pass of the loop.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        ' s2 is reused for every candidate, so it is truncated before each write.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Only candidates whose serialized length equals s1's length are compared
                        ' byte by byte. Both streams are rewound first.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Reads one byte from each stream per pass. The loop stops once s1
                            ' reaches its end or right after the first pair of bytes that differ.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Reaching the end of s1 counts as a match. The method then returns
                            ' without adding dsSchema again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' The Finally closes both streams on every exit, including the early Return
                    ' inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or no stored schema matched. The DataSet
            ' schema is then added, and the complex type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    Partial Public Class tblSprSupplierRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Stores the owning table, cast to tblSprSupplierDataTable, so each accessor indexes the
        ''' row with that table's column objects. The cast fails if the builder belongs to a table
        ''' of another class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprSupplier = CType(Me.Table, tblSprSupplierDataTable)
        End Sub

        ''' <summary>
        ''' The getter casts the stored value to String. A DBNull value cannot be cast, so the
        ''' InvalidCastException is rethrown as a StrongTypingException whose message names the
        ''' column and table. The setter writes the value through the row indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property fldKodPlace() As String
            Get
                Try
                    ' Goes through the row's default indexer with the column object rather than
                    ' its name, which avoids a lookup by name.
                    Return CType(Me(Me.tabletblSprSupplier.fldKodPlaceColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldKodPlace' в таблице 'tblSprSupplier' равно DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblSprSupplier.fldKodPlaceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same DBNull-to-StrongTypingException pattern as fldKodPlace, for the serial number
        ''' column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property fldSerNom() As String
            Get
                Try
                    Return CType(Me(Me.tabletblSprSupplier.fldSerNomColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldSerNom' в таблице 'tblSprSupplier' равно DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblSprSupplier.fldSerNomColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same pattern for fldInvNom. An unset value surfaces as StrongTypingException, not as
        ''' Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property fldInvNom() As String
            Get
                Try
                    Return CType(Me(Me.tabletblSprSupplier.fldInvNomColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldInvNom' в таблице 'tblSprSupplier' равно DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblSprSupplier.fldInvNomColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same pattern for fldBillNom.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property fldBillNom() As String
            Get
                Try
                    Return CType(Me(Me.tabletblSprSupplier.fldBillNomColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldBillNom' в таблице 'tblSprSupplier' равно DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblSprSupplier.fldBillNomColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' fldBillDate is read and written as a String, so no date parsing happens in this
        ''' accessor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property fldBillDate() As String
            Get
                Try
                    Return CType(Me(Me.tabletblSprSupplier.fldBillDateColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldBillDate' в таблице 'tblSprSupplier' равно DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblSprSupplier.fldBillDateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Returns a Double. For example, a stored 1250.5 comes back as 1250.5, while DBNull raises
        ''' StrongTypingException. The setter boxes the Double into the row through the column's
        ''' indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property fldPrice() As Double
            Get
                Try
                    Return CType(Me(Me.tabletblSprSupplier.fldPriceColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldPrice' в таблице 'tblSprSupplier' равно DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tabletblSprSupplier.fldPriceColumn) = value
            End Set
        End Property

    End Class

End Class
