Option Strict Off
Option Explicit On

Partial Public Class ds_repo_service_ALL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblDeviceDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDeviceRowChanged As tblDeviceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDeviceRowDeleting As tblDeviceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDeviceRowDeleted As tblDeviceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblDeviceRow(ByVal row As tblDeviceRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblDeviceRow( _
                    ByVal fldD1 As Date,  _
                    ByVal fldD2 As Date,  _
                    ByVal fldKodService As String,  _
                    ByVal fldOperator As String,  _
                    ByVal fldNote As String,  _
                    ByVal fldHar As String,  _
                    ByVal fldNameType As String,  _
                    ByVal fldNameService As String,  _
                    ByVal fldNameSite As String,  _
                    ByVal fldNameShop As String,  _
                    ByVal fldNameSupplier As String,  _
                    ByVal fldNameFirm As String,  _
                    ByVal fldNameModel As String,  _
                    ByVal fldSerNom As String,  _
                    ByVal fldInvNom As String,  _
                    ByVal fldWayBillNom As String,  _
                    ByVal fldWayBillDate As String,  _
                    ByVal fldBillNom As String,  _
                    ByVal fldBillDate As String,  _
                    ByVal fldPayNom As String,  _
                    ByVal fldPayDate As String,  _
                    ByVal fldGarNom As String,  _
                    ByVal fldGarDate As String,  _
                    ByVal fldGarPeriod As String,  _
                    ByVal fldGarTo As String,  _
                    ByVal fldKodDevice As String,  _
                    ByVal fldFio As String,  _
                    ByVal fldDol As String,  _
                    ByVal fldAdr As String,  _
                    ByVal fldKodPeople As String,  _
                    ByVal fldKodPlace As String,  _
                    ByVal fldKodHistory As String,  _
                    ByVal fldKodSite As String,  _
                    ByVal fldKodFirm As String,  _
                    ByVal fldKodModel As String,  _
                    ByVal Expr1 As String,  _
                    ByVal Expr2 As String,  _
                    ByVal fldKodShop As String,  _
                    ByVal fldKodSupplier As String,  _
                    ByVal fldKodType As String) As tblDeviceRow
            Dim rowtblDeviceRow As tblDeviceRow = CType(Me.NewRow,tblDeviceRow)
            Dim columnValuesArray() As Object = New Object() {fldD1, fldD2, fldKodService, fldOperator, fldNote, fldHar, fldNameType, fldNameService, fldNameSite, fldNameShop, fldNameSupplier, fldNameFirm, fldNameModel, fldSerNom, fldInvNom, fldWayBillNom, fldWayBillDate, fldBillNom, fldBillDate, fldPayNom, fldPayDate, fldGarNom, fldGarDate, fldGarPeriod, fldGarTo, fldKodDevice, fldFio, fldDol, fldAdr, fldKodPeople, fldKodPlace, fldKodHistory, fldKodSite, fldKodFirm, fldKodModel, Expr1, Expr2, fldKodShop, fldKodSupplier, fldKodType}
            rowtblDeviceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblDeviceRow)
            Return rowtblDeviceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblDeviceDataTable = CType(MyBase.Clone,tblDeviceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblDeviceDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnfldD1 = MyBase.Columns("fldD1")
            Me.columnfldD2 = MyBase.Columns("fldD2")
            Me.columnfldKodService = MyBase.Columns("fldKodService")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldHar = MyBase.Columns("fldHar")
            Me.columnfldNameType = MyBase.Columns("fldNameType")
            Me.columnfldNameService = MyBase.Columns("fldNameService")
            Me.columnfldNameSite = MyBase.Columns("fldNameSite")
            Me.columnfldNameShop = MyBase.Columns("fldNameShop")
            Me.columnfldNameSupplier = MyBase.Columns("fldNameSupplier")
            Me.columnfldNameFirm = MyBase.Columns("fldNameFirm")
            Me.columnfldNameModel = MyBase.Columns("fldNameModel")
            Me.columnfldSerNom = MyBase.Columns("fldSerNom")
            Me.columnfldInvNom = MyBase.Columns("fldInvNom")
            Me.columnfldWayBillNom = MyBase.Columns("fldWayBillNom")
            Me.columnfldWayBillDate = MyBase.Columns("fldWayBillDate")
            Me.columnfldBillNom = MyBase.Columns("fldBillNom")
            Me.columnfldBillDate = MyBase.Columns("fldBillDate")
            Me.columnfldPayNom = MyBase.Columns("fldPayNom")
            Me.columnfldPayDate = MyBase.Columns("fldPayDate")
            Me.columnfldGarNom = MyBase.Columns("fldGarNom")
            Me.columnfldGarDate = MyBase.Columns("fldGarDate")
            Me.columnfldGarPeriod = MyBase.Columns("fldGarPeriod")
            Me.columnfldGarTo = MyBase.Columns("fldGarTo")
            Me.columnfldKodDevice = MyBase.Columns("fldKodDevice")
            Me.columnfldFio = MyBase.Columns("fldFio")
            Me.columnfldDol = MyBase.Columns("fldDol")
            Me.columnfldAdr = MyBase.Columns("fldAdr")
            Me.columnfldKodPeople = MyBase.Columns("fldKodPeople")
            Me.columnfldKodPlace = MyBase.Columns("fldKodPlace")
            Me.columnfldKodHistory = MyBase.Columns("fldKodHistory")
            Me.columnfldKodSite = MyBase.Columns("fldKodSite")
            Me.columnfldKodFirm = MyBase.Columns("fldKodFirm")
            Me.columnfldKodModel = MyBase.Columns("fldKodModel")
            Me.columnExpr1 = MyBase.Columns("Expr1")
            Me.columnExpr2 = MyBase.Columns("Expr2")
            Me.columnfldKodShop = MyBase.Columns("fldKodShop")
            Me.columnfldKodSupplier = MyBase.Columns("fldKodSupplier")
            Me.columnfldKodType = MyBase.Columns("fldKodType")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnfldD1 = New Global.System.Data.DataColumn("fldD1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldD1)
            Me.columnfldD2 = New Global.System.Data.DataColumn("fldD2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldD2)
            Me.columnfldKodService = New Global.System.Data.DataColumn("fldKodService", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodService)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldHar = New Global.System.Data.DataColumn("fldHar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldHar)
            Me.columnfldNameType = New Global.System.Data.DataColumn("fldNameType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameType)
            Me.columnfldNameService = New Global.System.Data.DataColumn("fldNameService", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameService)
            Me.columnfldNameSite = New Global.System.Data.DataColumn("fldNameSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameSite)
            Me.columnfldNameShop = New Global.System.Data.DataColumn("fldNameShop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameShop)
            Me.columnfldNameSupplier = New Global.System.Data.DataColumn("fldNameSupplier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameSupplier)
            Me.columnfldNameFirm = New Global.System.Data.DataColumn("fldNameFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameFirm)
            Me.columnfldNameModel = New Global.System.Data.DataColumn("fldNameModel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameModel)
            Me.columnfldSerNom = New Global.System.Data.DataColumn("fldSerNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldSerNom)
            Me.columnfldInvNom = New Global.System.Data.DataColumn("fldInvNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldInvNom)
            Me.columnfldWayBillNom = New Global.System.Data.DataColumn("fldWayBillNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldWayBillNom)
            Me.columnfldWayBillDate = New Global.System.Data.DataColumn("fldWayBillDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldWayBillDate)
            Me.columnfldBillNom = New Global.System.Data.DataColumn("fldBillNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBillNom)
            Me.columnfldBillDate = New Global.System.Data.DataColumn("fldBillDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBillDate)
            Me.columnfldPayNom = New Global.System.Data.DataColumn("fldPayNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPayNom)
            Me.columnfldPayDate = New Global.System.Data.DataColumn("fldPayDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPayDate)
            Me.columnfldGarNom = New Global.System.Data.DataColumn("fldGarNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldGarNom)
            Me.columnfldGarDate = New Global.System.Data.DataColumn("fldGarDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldGarDate)
            Me.columnfldGarPeriod = New Global.System.Data.DataColumn("fldGarPeriod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldGarPeriod)
            Me.columnfldGarTo = New Global.System.Data.DataColumn("fldGarTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldGarTo)
            Me.columnfldKodDevice = New Global.System.Data.DataColumn("fldKodDevice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodDevice)
            Me.columnfldFio = New Global.System.Data.DataColumn("fldFio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFio)
            Me.columnfldDol = New Global.System.Data.DataColumn("fldDol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDol)
            Me.columnfldAdr = New Global.System.Data.DataColumn("fldAdr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldAdr)
            Me.columnfldKodPeople = New Global.System.Data.DataColumn("fldKodPeople", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPeople)
            Me.columnfldKodPlace = New Global.System.Data.DataColumn("fldKodPlace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPlace)
            Me.columnfldKodHistory = New Global.System.Data.DataColumn("fldKodHistory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodHistory)
            Me.columnfldKodSite = New Global.System.Data.DataColumn("fldKodSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodSite)
            Me.columnfldKodFirm = New Global.System.Data.DataColumn("fldKodFirm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodFirm)
            Me.columnfldKodModel = New Global.System.Data.DataColumn("fldKodModel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodModel)
            Me.columnExpr1 = New Global.System.Data.DataColumn("Expr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr1)
            Me.columnExpr2 = New Global.System.Data.DataColumn("Expr2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr2)
            Me.columnfldKodShop = New Global.System.Data.DataColumn("fldKodShop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodShop)
            Me.columnfldKodSupplier = New Global.System.Data.DataColumn("fldKodSupplier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodSupplier)
            Me.columnfldKodType = New Global.System.Data.DataColumn("fldKodType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodType)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblDeviceRow() As tblDeviceRow
            Return CType(Me.NewRow,tblDeviceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDeviceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDeviceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblDeviceRowChanged(Me, New tblDeviceRowChangeEvent(CType(e.Row,tblDeviceRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblDeviceRowChanging(Me, New tblDeviceRowChangeEvent(CType(e.Row,tblDeviceRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblDeviceRowDeleted(Me, New tblDeviceRowChangeEvent(CType(e.Row,tblDeviceRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblDeviceRowDeleting(Me, New tblDeviceRowChangeEvent(CType(e.Row,tblDeviceRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblDeviceRow(ByVal row As tblDeviceRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_repo_service_ALL = New ds_repo_service_ALL()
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
            attribute2.FixedValue = "tblDeviceDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblSprServiceDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfldD1 As Global.System.Data.DataColumn
        
        Private columnfldD2 As Global.System.Data.DataColumn
        
        Private columnfldKodService As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldHar As Global.System.Data.DataColumn
        
        Private columnfldNameType As Global.System.Data.DataColumn
        
        Private columnfldNameService As Global.System.Data.DataColumn
        
        Private columnfldNameSite As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnfldNameShop As Global.System.Data.DataColumn
        
        Private columnfldNameSupplier As Global.System.Data.DataColumn
        
        Private columnfldNameFirm As Global.System.Data.DataColumn
        
        Private columnfldKodPeople As Global.System.Data.DataColumn
        
        Private columnfldNetName As Global.System.Data.DataColumn
        
        Private columnfldNameDomain As Global.System.Data.DataColumn
        
        Private columnfldHarPlace As Global.System.Data.DataColumn
        
        Private columnfldAdr As Global.System.Data.DataColumn
        
        Private columnfldNameModel As Global.System.Data.DataColumn
        
        Private columnfldSerNom As Global.System.Data.DataColumn
        
        Private columnfldInvNom As Global.System.Data.DataColumn
        
        Private columnfldWayBillNom As Global.System.Data.DataColumn
        
        Private columnfldWayBillDate As Global.System.Data.DataColumn
        
        Private columnfldBillNom As Global.System.Data.DataColumn
        
        Private columnfldBillDate As Global.System.Data.DataColumn
        
        Private columnfldPayNom As Global.System.Data.DataColumn
        
        Private columnfldPayDate As Global.System.Data.DataColumn
        
        Private columnfldGarNom As Global.System.Data.DataColumn
        
        Private columnfldGarDate As Global.System.Data.DataColumn
        
        Private columnfldGarPeriod As Global.System.Data.DataColumn
        
        Private columnfldGarTo As Global.System.Data.DataColumn
        
        Private columnfldKodDevice As Global.System.Data.DataColumn
        
        Private columnfldKodPlace As Global.System.Data.DataColumn
        
        Private columnKod As Global.System.Data.DataColumn
        
        Private columnfldFio As Global.System.Data.DataColumn
        
        Private columnfldNameDepot As Global.System.Data.DataColumn
        
        Private columnfldAdrDepot As Global.System.Data.DataColumn
        
        Private columnfldKodDepot As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSprService"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldD1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldD1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldD2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldD2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldKodServiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodService
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldOperatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldOperator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldHarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldHar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldNameTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldNameServiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameService
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldNameSiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameSite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldNameShopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameShop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldNameSupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameSupplier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldNameFirmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameFirm
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSprServiceRowChanging As tblSprServiceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSprServiceRowChanged As tblSprServiceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSprServiceRowDeleting As tblSprServiceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSprServiceRowDeleted As tblSprServiceRowChangeEventHandler
        
    End Class
    
End Class
