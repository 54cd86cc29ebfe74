Option Strict Off
Option Explicit On

Partial Public Class ds_repo_harDevice
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblDeviceRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDevice = CType(Me.Table,tblDeviceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldNameType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNameTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldNameType' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNameTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldNameModel() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNameModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldNameModel' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNameModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldNameSupplier() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNameSupplierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldNameSupplier' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNameSupplierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldNameCorp() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNameCorpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldNameCorp' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNameCorpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldNameLiquidate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNameLiquidateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldNameLiquidate' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNameLiquidateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldNamePlacing() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNamePlacingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldNamePlacing' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNamePlacingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldIcoType() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldIcoTypeColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldIcoType' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldIcoTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldIcoModel() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldIcoModelColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldIcoModel' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldIcoModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldKodDevice() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodDeviceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldKodDevice' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodDeviceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldKodPlace() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodPlaceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldKodPlace' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodPlaceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldKodPeople() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodPeopleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldKodPeople' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodPeopleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldKodType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldKodType' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldKodModel() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldKodModel' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldKodSupplier() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodSupplierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldKodSupplier' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodSupplierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldSerNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldSerNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldSerNom' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldSerNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldInvNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldInvNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldInvNom' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldInvNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldWayBillNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldWayBillNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldWayBillNom' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldWayBillNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldWayBillDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldWayBillDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldWayBillDate' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldWayBillDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldBillNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldBillNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldBillNom' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldBillNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldBillDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldBillDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldBillDate' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldBillDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldPayNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldPayNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldPayNom' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldPayNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldPayDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldPayDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldPayDate' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldPayDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldGarNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldGarNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldGarNom' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldGarNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldGarDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldGarDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldGarDate' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldGarDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldGarPeriod() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldGarPeriodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldGarPeriod' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldGarPeriodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldGarTo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldGarToColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldGarTo' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldGarToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldPrice' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldKodState() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldKodState' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldKodDriver() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodDriverColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldKodDriver' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodDriverColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldMakeDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldMakeDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldMakeDate' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldMakeDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldLiquidate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldLiquidateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldLiquidate' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldLiquidateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldKodLiquidate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodLiquidateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldKodLiquidate' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodLiquidateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldDatePlacing() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldDatePlacingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldDatePlacing' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldDatePlacingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldFioPlacing() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldFioPlacingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldFioPlacing' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldFioPlacingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldKodPlacing() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodPlacingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldKodPlacing' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodPlacingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldProf() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldProfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldProf' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldProfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fldHistoryProf() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldHistoryProfColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Значение для столбца 'fldHistoryProf' в таблице 'tblDevice' равно DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldHistoryProfColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
