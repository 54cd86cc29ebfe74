Option Strict Off
Option Explicit On

Partial Public Class ds_ShowDevicePlace
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblDeviceRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldWayBillNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldWayBillNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldWayBillNom' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldWayBillNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldWayBillDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldWayBillDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldWayBillDate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldWayBillDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldBillNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldBillNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldBillNom' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldBillNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldBillDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldBillDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldBillDate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldBillDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPayNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldPayNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldPayNom' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldPayNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPayDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldPayDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldPayDate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldPayDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldGarNom() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldGarNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldGarNom' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldGarNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldGarDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldGarDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldGarDate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldGarDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldGarPeriod() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldGarPeriodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldGarPeriod' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldGarPeriodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldGarTo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldGarToColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldGarTo' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldGarToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldPrice' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodState() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodState' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodDriver() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodDriverColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodDriver' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodDriverColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldMakeDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldMakeDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldMakeDate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldMakeDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldLiquidate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldLiquidateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldLiquidate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldLiquidateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodLiquidate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodLiquidateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodLiquidate' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodLiquidateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldFioPlacing() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldFioPlacingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldFioPlacing' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldFioPlacingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldDatePlacing() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldDatePlacingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldDatePlacing' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldDatePlacingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodPlacing() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodPlacingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodPlacing' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodPlacingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldProf() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldProfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldProf' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldProfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldHistoryProf() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldHistoryProfColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldHistoryProf' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldHistoryProfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldHistoryMove() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldHistoryMoveColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldHistoryMove' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldHistoryMoveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodDevice1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodDevice1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodDevice1' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodDevice1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKodDepot() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKodDepotColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKodDepot' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKodDepotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldOperator() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldOperatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOperator' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldOperatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNote' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldDatePost() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldDatePostColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldDatePost' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldDatePostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldKompl() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldKomplColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKompl' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldKomplColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldRas() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldRasColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldRas' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldRasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNameType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNameTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameType' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNameTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldIcoType() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldIcoTypeColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldIcoType' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldIcoTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldNameModel() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldNameModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameModel' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldNameModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fldIcoModel() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.fldIcoModelColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldIcoModel' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.fldIcoModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Expr1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.Expr1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr1' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.Expr1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Expr2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDevice.Expr2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr2' in table 'tblDevice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDevice.Expr2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodDeviceNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodDeviceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodDeviceNull()
            Me(Me.tabletblDevice.fldKodDeviceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodPlaceNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodPlaceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodPlaceNull()
            Me(Me.tabletblDevice.fldKodPlaceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodPeopleNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodPeopleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodPeopleNull()
            Me(Me.tabletblDevice.fldKodPeopleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodTypeNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodTypeNull()
            Me(Me.tabletblDevice.fldKodTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodModelNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodModelNull()
            Me(Me.tabletblDevice.fldKodModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldKodSupplierNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldKodSupplierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldKodSupplierNull()
            Me(Me.tabletblDevice.fldKodSupplierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldSerNomNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldSerNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldSerNomNull()
            Me(Me.tabletblDevice.fldSerNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldInvNomNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldInvNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldInvNomNull()
            Me(Me.tabletblDevice.fldInvNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldWayBillNomNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldWayBillNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldWayBillNomNull()
            Me(Me.tabletblDevice.fldWayBillNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldWayBillDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldWayBillDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldWayBillDateNull()
            Me(Me.tabletblDevice.fldWayBillDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldBillNomNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldBillNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldBillNomNull()
            Me(Me.tabletblDevice.fldBillNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldBillDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldBillDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldBillDateNull()
            Me(Me.tabletblDevice.fldBillDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldPayNomNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldPayNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPayNomNull()
            Me(Me.tabletblDevice.fldPayNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldPayDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldPayDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldPayDateNull()
            Me(Me.tabletblDevice.fldPayDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldGarNomNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldGarNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldGarNomNull()
            Me(Me.tabletblDevice.fldGarNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldGarDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldGarDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfldGarDateNull()
            Me(Me.tabletblDevice.fldGarDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfldGarPeriodNull() As Boolean
            Return Me.IsNull(Me.tabletblDevice.fldGarPeriodColumn)
        End Function
        
    End Class
    
End Class
