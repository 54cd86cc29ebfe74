Option Strict Off
Option Explicit On

Partial Public Class ds_repo_SeleCertificateInput
    Private tabletblCertificate As tblCertificateDataTable
    
    Private tabletblDevice As tblDeviceDataTable
    
    Private tabletblSprPeople As tblSprPeopleDataTable
    
    Private tabletblSprPlace As tblSprPlaceDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property tblCertificate() As tblCertificateDataTable
        Get
            Return Me.tabletblCertificate
        End Get
    End Property
    
    Public ReadOnly Property tblDevice() As tblDeviceDataTable
        Get
            Return Me.tabletblDevice
        End Get
    End Property
    
    Public ReadOnly Property tblSprPeople() As tblSprPeopleDataTable
        Get
            Return Me.tabletblSprPeople
        End Get
    End Property
    
    Public ReadOnly Property tblSprPlace() As tblSprPlaceDataTable
        Get
            Return Me.tabletblSprPlace
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ds_repo_SeleCertificateInput"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_SeleCertificateInput.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblCertificate = New tblCertificateDataTable()
        MyBase.Tables.Add(Me.tabletblCertificate)
        Me.tabletblDevice = New tblDeviceDataTable()
        MyBase.Tables.Add(Me.tabletblDevice)
        Me.tabletblSprPeople = New tblSprPeopleDataTable()
        MyBase.Tables.Add(Me.tabletblSprPeople)
        Me.tabletblSprPlace = New tblSprPlaceDataTable()
        MyBase.Tables.Add(Me.tabletblSprPlace)
    End Sub
    
    Public Delegate Sub tblCertificateRowChangeEventHandler(ByVal sender As Object, ByVal e As tblCertificateRowChangeEvent)
    
    Public Delegate Sub tblDeviceRowChangeEventHandler(ByVal sender As Object, ByVal e As tblDeviceRowChangeEvent)
    
    Public Delegate Sub tblSprPeopleRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprPeopleRowChangeEvent)
    
    Public Delegate Sub tblSprPlaceRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprPlaceRowChangeEvent)
    
    Partial Public Class tblCertificateDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldKod As Global.System.Data.DataColumn
        
        Private columnfldDolDir As Global.System.Data.DataColumn
        
        Private columnfldRash As Global.System.Data.DataColumn
        
        Private columnfldNameOrg As Global.System.Data.DataColumn
        
        Private columnfldTime As Global.System.Data.DataColumn
        
        Private columnfldIn As Global.System.Data.DataColumn
        
        Private columnfldSn As Global.System.Data.DataColumn
        
        Private columnfldOrder As Global.System.Data.DataColumn
        
        Private columnfldName As Global.System.Data.DataColumn
        
        Private columnfldSupp As Global.System.Data.DataColumn
        
        Private columnfldShop As Global.System.Data.DataColumn
        
        Private columnfldBillDate As Global.System.Data.DataColumn
        
        Private columnfldBillNom As Global.System.Data.DataColumn
        
        Private columnfldGw As Global.System.Data.DataColumn
        
        Private columnfldDw As Global.System.Data.DataColumn
        
        Private columnfldNom As Global.System.Data.DataColumn
        
        Private columnfldPass As Global.System.Data.DataColumn
        
        Private columnfldHar As Global.System.Data.DataColumn
        
        Private columnfldCondition As Global.System.Data.DataColumn
        
        Private columnfldCompletion As Global.System.Data.DataColumn
        
        Private columnfldTest As Global.System.Data.DataColumn
        
        Private columnfldConclusion As Global.System.Data.DataColumn
        
        Private columnfldDocumentation As Global.System.Data.DataColumn
        
        Private columnfldKom1 As Global.System.Data.DataColumn
        
        Private columnfldKom2 As Global.System.Data.DataColumn
        
        Private columnfldKom3 As Global.System.Data.DataColumn
        
        Private columnfldKom4 As Global.System.Data.DataColumn
        
        Private columnfldKom5 As Global.System.Data.DataColumn
        
        Private columnfldFio1 As Global.System.Data.DataColumn
        
        Private columnfldFio2 As Global.System.Data.DataColumn
        
        Private columnfldFio3 As Global.System.Data.DataColumn
        
        Private columnfldFio4 As Global.System.Data.DataColumn
        
        Private columnfldFio5 As Global.System.Data.DataColumn
        
        Private columnfldFio6 As Global.System.Data.DataColumn
        
        Private columnfldBasis As Global.System.Data.DataColumn
        
        Private columnfldName1 As Global.System.Data.DataColumn
        
        Private columnfldOf As Global.System.Data.DataColumn
        
        Private columnfldKom6 As Global.System.Data.DataColumn
        
        Private columnfldFio7 As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblCertificate"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldKodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKod
            End Get
        End Property
        
        Public ReadOnly Property fldDolDirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDolDir
            End Get
        End Property
        
        Public ReadOnly Property fldRashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldRash
            End Get
        End Property
        
        Public ReadOnly Property fldNameOrgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameOrg
            End Get
        End Property
        
        Public ReadOnly Property fldTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldTime
            End Get
        End Property
        
        Public ReadOnly Property fldInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldIn
            End Get
        End Property
        
        Public ReadOnly Property fldSnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldSn
            End Get
        End Property
        
        Public ReadOnly Property fldOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldOrder
            End Get
        End Property
        
        Public ReadOnly Property fldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property
        
        Public ReadOnly Property fldSuppColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldSupp
            End Get
        End Property
        
        Public ReadOnly Property fldShopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldShop
            End Get
        End Property
        
        Public ReadOnly Property fldBillDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldBillDate
            End Get
        End Property
        
        Public ReadOnly Property fldBillNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldBillNom
            End Get
        End Property
        
        Public ReadOnly Property fldGwColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldGw
            End Get
        End Property
        
        Public ReadOnly Property fldDwColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDw
            End Get
        End Property
        
        Public ReadOnly Property fldNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNom
            End Get
        End Property
        
        Public ReadOnly Property fldPassColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPass
            End Get
        End Property
        
        Public ReadOnly Property fldHarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldHar
            End Get
        End Property
        
        Public ReadOnly Property fldConditionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldCondition
            End Get
        End Property
        
        Public ReadOnly Property fldCompletionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldCompletion
            End Get
        End Property
        
        Public ReadOnly Property fldTestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldTest
            End Get
        End Property
        
        Public ReadOnly Property fldConclusionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldConclusion
            End Get
        End Property
        
        Public ReadOnly Property fldDocumentationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDocumentation
            End Get
        End Property
        
        Public ReadOnly Property fldKom1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKom1
            End Get
        End Property
        
        Public ReadOnly Property fldKom2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKom2
            End Get
        End Property
        
        Public ReadOnly Property fldKom3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKom3
            End Get
        End Property
        
        Public ReadOnly Property fldKom4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKom4
            End Get
        End Property
        
        Public ReadOnly Property fldKom5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKom5
            End Get
        End Property
        
        Public ReadOnly Property fldFio1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldFio1
            End Get
        End Property
        
        Public ReadOnly Property fldFio2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldFio2
            End Get
        End Property
        
        Public ReadOnly Property fldFio3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldFio3
            End Get
        End Property
        
        Public ReadOnly Property fldFio4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldFio4
            End Get
        End Property
        
        Public ReadOnly Property fldFio5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldFio5
            End Get
        End Property
    End Class
    
    Partial Public Class tblDeviceDataTable
        Inherits Global.System.Data.DataTable
        
        Public ReadOnly Property fldNameTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameType
            End Get
        End Property
        
        Public ReadOnly Property fldNameModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameModel
            End Get
        End Property
        
        Public ReadOnly Property fldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldName
            End Get
        End Property
        
        Public ReadOnly Property fldKodDeviceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDevice
            End Get
        End Property
        
        Public ReadOnly Property fldKodPlaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPlace
            End Get
        End Property
        
        Public ReadOnly Property fldKodPeopleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPeople
            End Get
        End Property
        
        Public ReadOnly Property fldKodTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodType
            End Get
        End Property
        
        Public ReadOnly Property fldKodModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodModel
            End Get
        End Property
        
        Public ReadOnly Property fldKodSupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodSupplier
            End Get
        End Property
        
        Public ReadOnly Property fldSerNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldSerNom
            End Get
        End Property
        
        Public ReadOnly Property fldInvNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldInvNom
            End Get
        End Property
        
        Public ReadOnly Property fldWayBillNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldWayBillNom
            End Get
        End Property
        
        Public ReadOnly Property fldWayBillDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldWayBillDate
            End Get
        End Property
        
        Public ReadOnly Property fldBillNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldBillNom
            End Get
        End Property
        
        Public ReadOnly Property fldBillDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldBillDate
            End Get
        End Property
        
        Public ReadOnly Property fldPayNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPayNom
            End Get
        End Property
        
        Public ReadOnly Property fldPayDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPayDate
            End Get
        End Property
        
        Public ReadOnly Property fldGarNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldGarNom
            End Get
        End Property
        
        Public ReadOnly Property fldGarDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldGarDate
            End Get
        End Property
        
        Public ReadOnly Property fldGarPeriodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldGarPeriod
            End Get
        End Property
        
        Public ReadOnly Property fldGarToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldGarTo
            End Get
        End Property
        
        Public ReadOnly Property fldPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPrice
            End Get
        End Property
        
        Public ReadOnly Property fldKodStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodState
            End Get
        End Property
        
        Public ReadOnly Property fldKodDriverColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDriver
            End Get
        End Property
        
        Public ReadOnly Property fldMakeDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldMakeDate
            End Get
        End Property
        
        Public ReadOnly Property fldLiquidateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldLiquidate
            End Get
        End Property
        
        Public ReadOnly Property fldKodLiquidateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodLiquidate
            End Get
        End Property
        
        Public ReadOnly Property fldDatePlacingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDatePlacing
            End Get
        End Property
        
        Public ReadOnly Property fldFioPlacingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldFioPlacing
            End Get
        End Property
        
        Public ReadOnly Property fldKodPlacingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPlacing
            End Get
        End Property
        
        Public ReadOnly Property fldProfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldProf
            End Get
        End Property
        
        Public ReadOnly Property fldHistoryProfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldHistoryProf
            End Get
        End Property
        
        Public ReadOnly Property fldHistoryMoveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldHistoryMove
            End Get
        End Property
        
        Public ReadOnly Property fldKodDevice1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDevice1
            End Get
        End Property
        
        Public ReadOnly Property fldKodDepotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDepot
            End Get
        End Property
        
        Public ReadOnly Property fldOperatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldOperator
            End Get
        End Property
        
        Public ReadOnly Property fldNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNote
            End Get
        End Property
        
        Public ReadOnly Property fldDatePostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDatePost
            End Get
        End Property
        
        Public ReadOnly Property fldKomplColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKompl
            End Get
        End Property
        
        Public ReadOnly Property fldRasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldRas
            End Get
        End Property
        
        Public ReadOnly Property fldKodDeviceOldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodDeviceOld
            End Get
        End Property
        
        Public ReadOnly Property Expr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1
            End Get
        End Property
        
        Public ReadOnly Property Expr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr2
            End Get
        End Property
        
        Public ReadOnly Property Expr3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr3
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblDeviceRow
            Get
                Return CType(Me.Rows(index),tblDeviceRow)
            End Get
        End Property
        
        Public Event tblDeviceRowChanging As tblDeviceRowChangeEventHandler
        
        Public Event tblDeviceRowChanged As tblDeviceRowChangeEventHandler
        
        Public Event tblDeviceRowDeleting As tblDeviceRowChangeEventHandler
        
        Public Event tblDeviceRowDeleted As tblDeviceRowChangeEventHandler
        
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Friend Sub InitVars()
            Me.columnfldNameType = MyBase.Columns("fldNameType")
            Me.columnfldNameModel = MyBase.Columns("fldNameModel")
            Me.columnfldName = MyBase.Columns("fldName")
            Me.columnfldKodDevice = MyBase.Columns("fldKodDevice")
            Me.columnfldKodPlace = MyBase.Columns("fldKodPlace")
            Me.columnfldKodPeople = MyBase.Columns("fldKodPeople")
            Me.columnfldKodType = MyBase.Columns("fldKodType")
            Me.columnfldKodModel = MyBase.Columns("fldKodModel")
            Me.columnfldKodSupplier = MyBase.Columns("fldKodSupplier")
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
            Me.columnfldPrice = MyBase.Columns("fldPrice")
            Me.columnfldKodState = MyBase.Columns("fldKodState")
            Me.columnfldKodDriver = MyBase.Columns("fldKodDriver")
            Me.columnfldMakeDate = MyBase.Columns("fldMakeDate")
            Me.columnfldLiquidate = MyBase.Columns("fldLiquidate")
            Me.columnfldKodLiquidate = MyBase.Columns("fldKodLiquidate")
            Me.columnfldDatePlacing = MyBase.Columns("fldDatePlacing")
            Me.columnfldFioPlacing = MyBase.Columns("fldFioPlacing")
            Me.columnfldKodPlacing = MyBase.Columns("fldKodPlacing")
            Me.columnfldProf = MyBase.Columns("fldProf")
            Me.columnfldHistoryProf = MyBase.Columns("fldHistoryProf")
            Me.columnfldHistoryMove = MyBase.Columns("fldHistoryMove")
            Me.columnfldKodDevice1 = MyBase.Columns("fldKodDevice1")
            Me.columnfldKodDepot = MyBase.Columns("fldKodDepot")
            Me.columnfldOperator = MyBase.Columns("fldOperator")
            Me.columnfldNote = MyBase.Columns("fldNote")
            Me.columnfldDatePost = MyBase.Columns("fldDatePost")
            Me.columnfldKompl = MyBase.Columns("fldKompl")
            Me.columnfldRas = MyBase.Columns("fldRas")
            Me.columnfldKodDeviceOld = MyBase.Columns("fldKodDeviceOld")
            Me.columnExpr1 = MyBase.Columns("Expr1")
            Me.columnExpr2 = MyBase.Columns("Expr2")
            Me.columnExpr3 = MyBase.Columns("Expr3")
        End Sub
    End Class
    
    Partial Public Class tblCertificateRow
        Inherits Global.System.Data.DataRow
        
        Public Property fldBasis() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldBasisColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldBasis' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldBasisColumn) = value
            End Set
        End Property
        
        Public Property fldFio1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldFio1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldFio1' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldFio1Column) = value
            End Set
        End Property
        
        Public Property fldFio2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldFio2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldFio2' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldFio2Column) = value
            End Set
        End Property
        
        Public Property fldFio3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldFio3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldFio3' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldFio3Column) = value
            End Set
        End Property
        
        Public Property fldFio4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldFio4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldFio4' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldFio4Column) = value
            End Set
        End Property
        
        Public Property fldFio5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldFio5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldFio5' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldFio5Column) = value
            End Set
        End Property
        
        Public Property fldFio6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldFio6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldFio6' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldFio6Column) = value
            End Set
        End Property
        
        Public Property fldFio7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldFio7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldFio7' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldFio7Column) = value
            End Set
        End Property
        
        Public Property fldKom2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldKom2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKom2' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldKom2Column) = value
            End Set
        End Property
        
        Public Property fldKom3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldKom3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKom3' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldKom3Column) = value
            End Set
        End Property
        
        Public Property fldKom4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldKom4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKom4' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldKom4Column) = value
            End Set
        End Property
        
        Public Property fldKom5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldKom5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKom5' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldKom5Column) = value
            End Set
        End Property
        
        Public Property fldKom6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldKom6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldKom6' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldKom6Column) = value
            End Set
        End Property
        
        Public Property fldName1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldName1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldName1' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldName1Column) = value
            End Set
        End Property
        
        Public Property fldOf() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblCertificate.fldOfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldOf' in table 'tblCertificate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblCertificate.fldOfColumn) = value
            End Set
        End Property
    End Class
    
    Partial Public Class tblSprPlaceRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSprPlace As tblSprPlaceDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSprPlace = CType(Me.Table,tblSprPlaceDataTable)
        End Sub
        
        Public Property fldNameFirm() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPlace.fldNameFirmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameFirm' in table 'tblSprPlace' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPlace.fldNameFirmColumn) = value
            End Set
        End Property
        
        Public Property fldNameShop() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSprPlace.fldNameShopColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fldNameShop' in table 'tblSprPlace' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSprPlace.fldNameShopColumn) = value
            End Set
        End Property
    End Class
    
    Public Class tblCertificateRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblCertificateRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tblCertificateRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tblCertificateRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Public Class tblDeviceRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblDeviceRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tblDeviceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tblDeviceRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Public Class tblSprPeopleRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprPeopleRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tblSprPeopleRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tblSprPeopleRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Public Class tblSprPlaceRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprPlaceRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tblSprPlaceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tblSprPlaceRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
