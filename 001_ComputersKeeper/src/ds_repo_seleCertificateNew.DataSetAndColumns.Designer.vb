Option Strict Off
Option Explicit On

Partial Public Class ds_repo_seleCertificateNew
    Private tabletblCertificate1 As tblCertificate1DataTable
    
    Private tabletblDevice As tblDeviceDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property tblCertificate1() As tblCertificate1DataTable
        Get
            Return Me.tabletblCertificate1
        End Get
    End Property
    
    Public ReadOnly Property tblDevice() As tblDeviceDataTable
        Get
            Return Me.tabletblDevice
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ds_repo_seleCertificateNew"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_seleCertificateNew.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblCertificate1 = New tblCertificate1DataTable()
        MyBase.Tables.Add(Me.tabletblCertificate1)
        Me.tabletblDevice = New tblDeviceDataTable()
        MyBase.Tables.Add(Me.tabletblDevice)
    End Sub
    
    Public Delegate Sub tblCertificate1RowChangeEventHandler(ByVal sender As Object, ByVal e As tblCertificate1RowChangeEvent)
    
    Public Delegate Sub tblDeviceRowChangeEventHandler(ByVal sender As Object, ByVal e As tblDeviceRowChangeEvent)
    
    Partial Public Class tblCertificate1DataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldAdr1 As Global.System.Data.DataColumn
        
        Private columnfldAdr2 As Global.System.Data.DataColumn
        
        Private columnfldBank11 As Global.System.Data.DataColumn
        
        Private columnfldBank12 As Global.System.Data.DataColumn
        
        Private columnfldBank21 As Global.System.Data.DataColumn
        
        Private columnfldBank22 As Global.System.Data.DataColumn
        
        Private columnfldC1 As Global.System.Data.DataColumn
        
        Private columnfldC2 As Global.System.Data.DataColumn
        
        Private columnfldDol1 As Global.System.Data.DataColumn
        
        Private columnfldDol2 As Global.System.Data.DataColumn
        
        Private columnfldDol3 As Global.System.Data.DataColumn
        
        Private columnfldDol4 As Global.System.Data.DataColumn
        
        Private columnfldDol5 As Global.System.Data.DataColumn
        
        Private columnfldDolDir As Global.System.Data.DataColumn
        
        Private columnfldDolDir1 As Global.System.Data.DataColumn
        
        Private columnfldDor As Global.System.Data.DataColumn
        
        Private columnfldDp As Global.System.Data.DataColumn
        
        Private columnfldFio1 As Global.System.Data.DataColumn
        
        Private columnfldFio2 As Global.System.Data.DataColumn
        
        Private columnfldFio3 As Global.System.Data.DataColumn
        
        Private columnfldFio4 As Global.System.Data.DataColumn
        
        Private columnfldFio5 As Global.System.Data.DataColumn
        
        Private columnfldFio6 As Global.System.Data.DataColumn
        
        Private columnfldHar1 As Global.System.Data.DataColumn
        
        Private columnfldHar2 As Global.System.Data.DataColumn
        
        Private columnfldIn As Global.System.Data.DataColumn
        
        Private columnfldK As Global.System.Data.DataColumn
        
        Private columnfldM As Global.System.Data.DataColumn
        
        Private columnfldN1 As Global.System.Data.DataColumn
        
        Private columnfldN2 As Global.System.Data.DataColumn
        
        Private columnfldNameOrg1 As Global.System.Data.DataColumn
        
        Private columnfldNameOrg2 As Global.System.Data.DataColumn
        
        Private columnfldNp As Global.System.Data.DataColumn
        
        Private columnfldOkfo As Global.System.Data.DataColumn
        
        Private columnfldOsn1 As Global.System.Data.DataColumn
        
        Private columnfldOsn2 As Global.System.Data.DataColumn
        
        Private columnfldPrice As Global.System.Data.DataColumn
        
        Private columnfldRash As Global.System.Data.DataColumn
        
        Private columnfldRash1 As Global.System.Data.DataColumn
        
        Private columnfldSn As Global.System.Data.DataColumn
        
        Private columnfldTd As Global.System.Data.DataColumn
        
        Private columnfldTel1 As Global.System.Data.DataColumn
        
        Private columnfldTel2 As Global.System.Data.DataColumn
        
        Private columnfldTu As Global.System.Data.DataColumn
        
        Private columnfldY As Global.System.Data.DataColumn
        
        Private columnfldZ1 As Global.System.Data.DataColumn
        
        Private columnfldZ2 As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblCertificate1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property fldAdr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldAdr1
            End Get
        End Property
        
        Public ReadOnly Property fldAdr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldAdr2
            End Get
        End Property
        
        Public ReadOnly Property fldBank11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldBank11
            End Get
        End Property
        
        Public ReadOnly Property fldBank12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldBank12
            End Get
        End Property
        
        Public ReadOnly Property fldBank21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldBank21
            End Get
        End Property
        
        Public ReadOnly Property fldBank22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldBank22
            End Get
        End Property
        
        Public ReadOnly Property fldC1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldC1
            End Get
        End Property
        
        Public ReadOnly Property fldC2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldC2
            End Get
        End Property
        
        Public ReadOnly Property fldDol1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDol1
            End Get
        End Property
        
        Public ReadOnly Property fldDol2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDol2
            End Get
        End Property
        
        Public ReadOnly Property fldDol3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDol3
            End Get
        End Property
        
        Public ReadOnly Property fldDol4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDol4
            End Get
        End Property
        
        Public ReadOnly Property fldDol5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDol5
            End Get
        End Property
        
        Public ReadOnly Property fldDolDirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDolDir
            End Get
        End Property
        
        Public ReadOnly Property fldDolDir1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDolDir1
            End Get
        End Property
        
        Public ReadOnly Property fldDorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDor
            End Get
        End Property
        
        Public ReadOnly Property fldDpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldDp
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
        
        Public ReadOnly Property fldFio6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldFio6
            End Get
        End Property
        
        Public ReadOnly Property fldHar1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldHar1
            End Get
        End Property
        
        Public ReadOnly Property fldHar2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldHar2
            End Get
        End Property
        
        Public ReadOnly Property fldInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldIn
            End Get
        End Property
        
        Public ReadOnly Property fldKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldK
            End Get
        End Property
        
        Public ReadOnly Property fldMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldM
            End Get
        End Property
        
        Public ReadOnly Property fldN1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldN1
            End Get
        End Property
        
        Public ReadOnly Property fldN2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldN2
            End Get
        End Property
        
        Public ReadOnly Property fldNameOrg1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameOrg1
            End Get
        End Property
        
        Public ReadOnly Property fldNameOrg2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNameOrg2
            End Get
        End Property
        
        Public ReadOnly Property fldNpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldNp
            End Get
        End Property
        
        Public ReadOnly Property fldOkfoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldOkfo
            End Get
        End Property
        
        Public ReadOnly Property fldOsn1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldOsn1
            End Get
        End Property
        
        Public ReadOnly Property fldOsn2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldOsn2
            End Get
        End Property
        
        Public ReadOnly Property fldPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPrice
            End Get
        End Property
        
        Public ReadOnly Property fldRashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldRash
            End Get
        End Property
        
        Public ReadOnly Property fldRash1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldRash1
            End Get
        End Property
        
        Public ReadOnly Property fldSnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldSn
            End Get
        End Property
        
        Public ReadOnly Property fldTdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldTd
            End Get
        End Property
        
        Public ReadOnly Property fldTel1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldTel1
            End Get
        End Property
        
        Public ReadOnly Property fldTel2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldTel2
            End Get
        End Property
        
        Public ReadOnly Property fldTuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldTu
            End Get
        End Property
    End Class
    
    Partial Public Class tblDeviceDataTable
        Inherits Global.System.Data.DataTable
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDevice"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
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
        
        Public ReadOnly Property fldCourseUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldCourseU
            End Get
        End Property
        
        Public ReadOnly Property fldPriceUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldPriceU
            End Get
        End Property
        
        Public ReadOnly Property fldKodPayerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfldKodPayer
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
            Me.columnfldCourseU = MyBase.Columns("fldCourseU")
            Me.columnfldPriceU = MyBase.Columns("fldPriceU")
            Me.columnfldKodPayer = MyBase.Columns("fldKodPayer")
            Me.columnfldKodAdd = MyBase.Columns("fldKodAdd")
            Me.columnExpr1 = MyBase.Columns("Expr1")
            Me.columnExpr2 = MyBase.Columns("Expr2")
            Me.columnExpr3 = MyBase.Columns("Expr3")
        End Sub
    End Class
    
    Partial Public Class tblDeviceRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDevice = CType(Me.Table,tblDeviceDataTable)
        End Sub
        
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
    End Class
    
    Public Class tblCertificate1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblCertificate1Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tblCertificate1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tblCertificate1Row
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
End Class
