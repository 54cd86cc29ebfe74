Option Strict Off
Option Explicit On

Partial Public Class ds_repo_seleCertificateNew
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblCertificate1DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldZ1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldZ1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fldZ2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldZ2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblCertificate1Row
            Get
                Return CType(Me.Rows(index),tblCertificate1Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblCertificate1RowChanging As tblCertificate1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblCertificate1RowChanged As tblCertificate1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblCertificate1RowDeleting As tblCertificate1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblCertificate1RowDeleted As tblCertificate1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblCertificate1Row(ByVal row As tblCertificate1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblCertificate1Row( _
                    ByVal fldAdr1 As String,  _
                    ByVal fldAdr2 As String,  _
                    ByVal fldBank11 As String,  _
                    ByVal fldBank12 As String,  _
                    ByVal fldBank21 As String,  _
                    ByVal fldBank22 As String,  _
                    ByVal fldC1 As String,  _
                    ByVal fldC2 As String,  _
                    ByVal fldDol1 As String,  _
                    ByVal fldDol2 As String,  _
                    ByVal fldDol3 As String,  _
                    ByVal fldDol4 As String,  _
                    ByVal fldDol5 As String,  _
                    ByVal fldDolDir As String,  _
                    ByVal fldDolDir1 As String,  _
                    ByVal fldDor As String,  _
                    ByVal fldDp As String,  _
                    ByVal fldFio1 As String,  _
                    ByVal fldFio2 As String,  _
                    ByVal fldFio3 As String,  _
                    ByVal fldFio4 As String,  _
                    ByVal fldFio5 As String,  _
                    ByVal fldFio6 As String,  _
                    ByVal fldHar1 As String,  _
                    ByVal fldHar2 As String,  _
                    ByVal fldIn As String,  _
                    ByVal fldK As String,  _
                    ByVal fldM As String,  _
                    ByVal fldN1 As String,  _
                    ByVal fldN2 As String,  _
                    ByVal fldNameOrg1 As String,  _
                    ByVal fldNameOrg2 As String,  _
                    ByVal fldNp As String,  _
                    ByVal fldOkfo As String,  _
                    ByVal fldOsn1 As String,  _
                    ByVal fldOsn2 As String,  _
                    ByVal fldPrice As String,  _
                    ByVal fldRash As String,  _
                    ByVal fldRash1 As String,  _
                    ByVal fldSn As String,  _
                    ByVal fldTd As String,  _
                    ByVal fldTel1 As String,  _
                    ByVal fldTel2 As String,  _
                    ByVal fldTu As String,  _
                    ByVal fldY As String,  _
                    ByVal fldZ1 As String,  _
                    ByVal fldZ2 As String) As tblCertificate1Row
            Dim rowtblCertificate1Row As tblCertificate1Row = CType(Me.NewRow,tblCertificate1Row)
            Dim columnValuesArray() As Object = New Object() {fldAdr1, fldAdr2, fldBank11, fldBank12, fldBank21, fldBank22, fldC1, fldC2, fldDol1, fldDol2, fldDol3, fldDol4, fldDol5, fldDolDir, fldDolDir1, fldDor, fldDp, fldFio1, fldFio2, fldFio3, fldFio4, fldFio5, fldFio6, fldHar1, fldHar2, fldIn, fldK, fldM, fldN1, fldN2, fldNameOrg1, fldNameOrg2, fldNp, fldOkfo, fldOsn1, fldOsn2, fldPrice, fldRash, fldRash1, fldSn, fldTd, fldTel1, fldTel2, fldTu, fldY, fldZ1, fldZ2}
            rowtblCertificate1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblCertificate1Row)
            Return rowtblCertificate1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByfldK(ByVal fldK As String) As tblCertificate1Row
            Return CType(Me.Rows.Find(New Object() {fldK}),tblCertificate1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblCertificate1DataTable = CType(MyBase.Clone,tblCertificate1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblCertificate1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnfldAdr1 = MyBase.Columns("fldAdr1")
            Me.columnfldAdr2 = MyBase.Columns("fldAdr2")
            Me.columnfldBank11 = MyBase.Columns("fldBank11")
            Me.columnfldBank12 = MyBase.Columns("fldBank12")
            Me.columnfldBank21 = MyBase.Columns("fldBank21")
            Me.columnfldBank22 = MyBase.Columns("fldBank22")
            Me.columnfldC1 = MyBase.Columns("fldC1")
            Me.columnfldC2 = MyBase.Columns("fldC2")
            Me.columnfldDol1 = MyBase.Columns("fldDol1")
            Me.columnfldDol2 = MyBase.Columns("fldDol2")
            Me.columnfldDol3 = MyBase.Columns("fldDol3")
            Me.columnfldDol4 = MyBase.Columns("fldDol4")
            Me.columnfldDol5 = MyBase.Columns("fldDol5")
            Me.columnfldDolDir = MyBase.Columns("fldDolDir")
            Me.columnfldDolDir1 = MyBase.Columns("fldDolDir1")
            Me.columnfldDor = MyBase.Columns("fldDor")
            Me.columnfldDp = MyBase.Columns("fldDp")
            Me.columnfldFio1 = MyBase.Columns("fldFio1")
            Me.columnfldFio2 = MyBase.Columns("fldFio2")
            Me.columnfldFio3 = MyBase.Columns("fldFio3")
            Me.columnfldFio4 = MyBase.Columns("fldFio4")
            Me.columnfldFio5 = MyBase.Columns("fldFio5")
            Me.columnfldFio6 = MyBase.Columns("fldFio6")
            Me.columnfldHar1 = MyBase.Columns("fldHar1")
            Me.columnfldHar2 = MyBase.Columns("fldHar2")
            Me.columnfldIn = MyBase.Columns("fldIn")
            Me.columnfldK = MyBase.Columns("fldK")
            Me.columnfldM = MyBase.Columns("fldM")
            Me.columnfldN1 = MyBase.Columns("fldN1")
            Me.columnfldN2 = MyBase.Columns("fldN2")
            Me.columnfldNameOrg1 = MyBase.Columns("fldNameOrg1")
            Me.columnfldNameOrg2 = MyBase.Columns("fldNameOrg2")
            Me.columnfldNp = MyBase.Columns("fldNp")
            Me.columnfldOkfo = MyBase.Columns("fldOkfo")
            Me.columnfldOsn1 = MyBase.Columns("fldOsn1")
            Me.columnfldOsn2 = MyBase.Columns("fldOsn2")
            Me.columnfldPrice = MyBase.Columns("fldPrice")
            Me.columnfldRash = MyBase.Columns("fldRash")
            Me.columnfldRash1 = MyBase.Columns("fldRash1")
            Me.columnfldSn = MyBase.Columns("fldSn")
            Me.columnfldTd = MyBase.Columns("fldTd")
            Me.columnfldTel1 = MyBase.Columns("fldTel1")
            Me.columnfldTel2 = MyBase.Columns("fldTel2")
            Me.columnfldTu = MyBase.Columns("fldTu")
            Me.columnfldY = MyBase.Columns("fldY")
            Me.columnfldZ1 = MyBase.Columns("fldZ1")
            Me.columnfldZ2 = MyBase.Columns("fldZ2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnfldAdr1 = New Global.System.Data.DataColumn("fldAdr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldAdr1)
            Me.columnfldAdr2 = New Global.System.Data.DataColumn("fldAdr2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldAdr2)
            Me.columnfldBank11 = New Global.System.Data.DataColumn("fldBank11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBank11)
            Me.columnfldBank12 = New Global.System.Data.DataColumn("fldBank12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBank12)
            Me.columnfldBank21 = New Global.System.Data.DataColumn("fldBank21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBank21)
            Me.columnfldBank22 = New Global.System.Data.DataColumn("fldBank22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldBank22)
            Me.columnfldC1 = New Global.System.Data.DataColumn("fldC1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldC1)
            Me.columnfldC2 = New Global.System.Data.DataColumn("fldC2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldC2)
            Me.columnfldDol1 = New Global.System.Data.DataColumn("fldDol1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDol1)
            Me.columnfldDol2 = New Global.System.Data.DataColumn("fldDol2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDol2)
            Me.columnfldDol3 = New Global.System.Data.DataColumn("fldDol3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDol3)
            Me.columnfldDol4 = New Global.System.Data.DataColumn("fldDol4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDol4)
            Me.columnfldDol5 = New Global.System.Data.DataColumn("fldDol5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDol5)
            Me.columnfldDolDir = New Global.System.Data.DataColumn("fldDolDir", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDolDir)
            Me.columnfldDolDir1 = New Global.System.Data.DataColumn("fldDolDir1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDolDir1)
            Me.columnfldDor = New Global.System.Data.DataColumn("fldDor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDor)
            Me.columnfldDp = New Global.System.Data.DataColumn("fldDp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDp)
            Me.columnfldFio1 = New Global.System.Data.DataColumn("fldFio1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFio1)
            Me.columnfldFio2 = New Global.System.Data.DataColumn("fldFio2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFio2)
            Me.columnfldFio3 = New Global.System.Data.DataColumn("fldFio3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFio3)
            Me.columnfldFio4 = New Global.System.Data.DataColumn("fldFio4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFio4)
            Me.columnfldFio5 = New Global.System.Data.DataColumn("fldFio5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFio5)
            Me.columnfldFio6 = New Global.System.Data.DataColumn("fldFio6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldFio6)
            Me.columnfldHar1 = New Global.System.Data.DataColumn("fldHar1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldHar1)
            Me.columnfldHar2 = New Global.System.Data.DataColumn("fldHar2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldHar2)
            Me.columnfldIn = New Global.System.Data.DataColumn("fldIn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldIn)
            Me.columnfldK = New Global.System.Data.DataColumn("fldK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldK)
            Me.columnfldM = New Global.System.Data.DataColumn("fldM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldM)
            Me.columnfldN1 = New Global.System.Data.DataColumn("fldN1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldN1)
            Me.columnfldN2 = New Global.System.Data.DataColumn("fldN2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldN2)
            Me.columnfldNameOrg1 = New Global.System.Data.DataColumn("fldNameOrg1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameOrg1)
            Me.columnfldNameOrg2 = New Global.System.Data.DataColumn("fldNameOrg2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNameOrg2)
            Me.columnfldNp = New Global.System.Data.DataColumn("fldNp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNp)
            Me.columnfldOkfo = New Global.System.Data.DataColumn("fldOkfo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOkfo)
            Me.columnfldOsn1 = New Global.System.Data.DataColumn("fldOsn1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOsn1)
            Me.columnfldOsn2 = New Global.System.Data.DataColumn("fldOsn2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOsn2)
            Me.columnfldPrice = New Global.System.Data.DataColumn("fldPrice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldPrice)
            Me.columnfldRash = New Global.System.Data.DataColumn("fldRash", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldRash)
            Me.columnfldRash1 = New Global.System.Data.DataColumn("fldRash1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldRash1)
            Me.columnfldSn = New Global.System.Data.DataColumn("fldSn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldSn)
            Me.columnfldTd = New Global.System.Data.DataColumn("fldTd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldTd)
            Me.columnfldTel1 = New Global.System.Data.DataColumn("fldTel1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldTel1)
            Me.columnfldTel2 = New Global.System.Data.DataColumn("fldTel2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldTel2)
            Me.columnfldTu = New Global.System.Data.DataColumn("fldTu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldTu)
            Me.columnfldY = New Global.System.Data.DataColumn("fldY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldY)
            Me.columnfldZ1 = New Global.System.Data.DataColumn("fldZ1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldZ1)
            Me.columnfldZ2 = New Global.System.Data.DataColumn("fldZ2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldZ2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfldK}, true))
            Me.columnfldK.AllowDBNull = false
            Me.columnfldK.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblCertificate1Row() As tblCertificate1Row
            Return CType(Me.NewRow,tblCertificate1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblCertificate1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblCertificate1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblCertificate1RowChangedEvent) Is Nothing) Then
                RaiseEvent tblCertificate1RowChanged(Me, New tblCertificate1RowChangeEvent(CType(e.Row,tblCertificate1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblCertificate1RowChangingEvent) Is Nothing) Then
                RaiseEvent tblCertificate1RowChanging(Me, New tblCertificate1RowChangeEvent(CType(e.Row,tblCertificate1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblCertificate1RowDeletedEvent) Is Nothing) Then
                RaiseEvent tblCertificate1RowDeleted(Me, New tblCertificate1RowChangeEvent(CType(e.Row,tblCertificate1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblCertificate1RowDeletingEvent) Is Nothing) Then
                RaiseEvent tblCertificate1RowDeleting(Me, New tblCertificate1RowChangeEvent(CType(e.Row,tblCertificate1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblCertificate1Row(ByVal row As tblCertificate1Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_repo_seleCertificateNew = New ds_repo_seleCertificateNew()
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
            attribute2.FixedValue = "tblCertificate1DataTable"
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
    Partial Public Class tblDeviceDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfldNameType As Global.System.Data.DataColumn
        
        Private columnfldNameModel As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnfldKodDevice As Global.System.Data.DataColumn
        
        Private columnfldKodPlace As Global.System.Data.DataColumn
        
        Private columnfldKodPeople As Global.System.Data.DataColumn
        
        Private columnfldKodType As Global.System.Data.DataColumn
        
        Private columnfldKodModel As Global.System.Data.DataColumn
        
        Private columnfldKodSupplier As Global.System.Data.DataColumn
        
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
        
        Private columnfldPrice As Global.System.Data.DataColumn
        
        Private columnfldKodState As Global.System.Data.DataColumn
        
        Private columnfldKodDriver As Global.System.Data.DataColumn
        
        Private columnfldMakeDate As Global.System.Data.DataColumn
        
        Private columnfldLiquidate As Global.System.Data.DataColumn
        
        Private columnfldKodLiquidate As Global.System.Data.DataColumn
        
        Private columnfldDatePlacing As Global.System.Data.DataColumn
        
        Private columnfldFioPlacing As Global.System.Data.DataColumn
        
        Private columnfldKodPlacing As Global.System.Data.DataColumn
        
        Private columnfldProf As Global.System.Data.DataColumn
        
        Private columnfldHistoryProf As Global.System.Data.DataColumn
        
        Private columnfldHistoryMove As Global.System.Data.DataColumn
        
        Private columnfldKodDevice1 As Global.System.Data.DataColumn
        
        Private columnfldKodDepot As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldDatePost As Global.System.Data.DataColumn
        
        Private columnfldKompl As Global.System.Data.DataColumn
        
        Private columnfldRas As Global.System.Data.DataColumn
        
        Private columnfldKodDeviceOld As Global.System.Data.DataColumn
        
        Private columnfldCourseU As Global.System.Data.DataColumn
        
        Private columnfldPriceU As Global.System.Data.DataColumn
        
        Private columnfldKodPayer As Global.System.Data.DataColumn
        
        Private columnfldKodAdd As Global.System.Data.DataColumn
        
        Private columnExpr1 As Global.System.Data.DataColumn
        
        Private columnExpr2 As Global.System.Data.DataColumn
        
        Private columnExpr3 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDeviceRowChanging As tblDeviceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDeviceRowChanged As tblDeviceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDeviceRowDeleting As tblDeviceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDeviceRowDeleted As tblDeviceRowChangeEventHandler
        
    End Class
    
End Class
