Option Strict Off
Option Explicit On

Partial Public Class ds_repo_seleCertificateNew
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblCertificate1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldFio1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldFio1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldFio1' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldFio1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldFio2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldFio2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldFio2' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldFio2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldFio3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldFio3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldFio3' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldFio3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldFio4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldFio4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldFio4' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldFio4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldFio5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldFio5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldFio5' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldFio5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldFio6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldFio6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldFio6' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldFio6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldHar1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldHar1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldHar1' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldHar1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldHar2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldHar2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldHar2' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldHar2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldIn() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldInColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldIn' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldK() As String
            Get
                Return CType(Me(Me.tabletblCertificate1.fldKColumn),String)
            End Get
            Set
                Me(Me.tabletblCertificate1.fldKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldM() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldM' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldN1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldN1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldN1' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldN1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldN2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldN2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldN2' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldN2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldNameOrg1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldNameOrg1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldNameOrg1' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldNameOrg1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldNameOrg2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldNameOrg2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldNameOrg2' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldNameOrg2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldNp() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldNpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldNp' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldNpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldOkfo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldOkfoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldOkfo' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldOkfoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldOsn1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldOsn1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldOsn1' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldOsn1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldOsn2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldOsn2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldOsn2' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldOsn2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldPrice() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldPriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldPrice' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldRash() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldRashColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldRash' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldRashColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldRash1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldRash1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldRash1' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldRash1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldSn() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldSnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldSn' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldSnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldTd() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldTdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldTd' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldTdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldTel1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldTel1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldTel1' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldTel1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldTel2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldTel2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldTel2' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldTel2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldTu() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldTuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldTu' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldTuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldY' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldZ1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldZ1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldZ1' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldZ1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldZ2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate1.fldZ2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldZ2' в таблице 'tblCertificate1' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate1.fldZ2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsfldAdr1Null() As Boolean
            Return Me.IsNull(Me.tabletblCertificate1.fldAdr1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetfldAdr1Null()
            Me(Me.tabletblCertificate1.fldAdr1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsfldAdr2Null() As Boolean
            Return Me.IsNull(Me.tabletblCertificate1.fldAdr2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetfldAdr2Null()
            Me(Me.tabletblCertificate1.fldAdr2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsfldBank11Null() As Boolean
            Return Me.IsNull(Me.tabletblCertificate1.fldBank11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetfldBank11Null()
            Me(Me.tabletblCertificate1.fldBank11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsfldBank12Null() As Boolean
            Return Me.IsNull(Me.tabletblCertificate1.fldBank12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetfldBank12Null()
            Me(Me.tabletblCertificate1.fldBank12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsfldBank21Null() As Boolean
            Return Me.IsNull(Me.tabletblCertificate1.fldBank21Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetfldBank21Null()
            Me(Me.tabletblCertificate1.fldBank21Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsfldBank22Null() As Boolean
            Return Me.IsNull(Me.tabletblCertificate1.fldBank22Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetfldBank22Null()
            Me(Me.tabletblCertificate1.fldBank22Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsfldC1Null() As Boolean
            Return Me.IsNull(Me.tabletblCertificate1.fldC1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetfldC1Null()
            Me(Me.tabletblCertificate1.fldC1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsfldC2Null() As Boolean
            Return Me.IsNull(Me.tabletblCertificate1.fldC2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetfldC2Null()
            Me(Me.tabletblCertificate1.fldC2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsfldDol1Null() As Boolean
            Return Me.IsNull(Me.tabletblCertificate1.fldDol1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetfldDol1Null()
            Me(Me.tabletblCertificate1.fldDol1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsfldDol2Null() As Boolean
            Return Me.IsNull(Me.tabletblCertificate1.fldDol2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetfldDol2Null()
            Me(Me.tabletblCertificate1.fldDol2Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
