' Declares the state and construction of a class derived from Computers_Keeper.parent. It holds
' two mirrored sets of data adapters, one over an OLE DB connection and one over a SQL Server
' connection, plus fixed-size string arrays, a shared DataSet and two image lists. The constructor
' runs the designer's InitializeComponent before init_comp, so init_comp runs after the designer
' setup. Dispose frees the designer container only when disposing is true, then always passes to
' the base class.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class repo_SeleCostsAll
    Inherits Computers_Keeper.parent


    ''' <summary>
    ''' Russian message texts: s1 reads as a caution title and s2 says nothing was found for the
    ''' query.
    ''' </summary>
    Dim s1 As String = "Внимание ..."
    Dim s2 As String = "По Вашему запросу ничего не найдено."
    ''' <summary>
    ''' In Russian, s means "All" and ss means "Do not include in query".
    ''' </summary>
    Dim s As String = "Все"
    Dim ss As String = "Не включать в запрос"
    Dim ImageDevice As New ImageList()
    Dim ImageOutlay As New ImageList()

    '------------------Access------------------
    Dim odc As OleDbConnection
    ''' <summary>
    ''' Each OLE DB adapter here has a SqlDataAdapter below with the same name plus "SQL", so the
    ''' two groups mirror each other name for name.
    ''' </summary>
    Dim sdaGrFirm As OleDbDataAdapter
    Dim sdaGrDepot As OleDbDataAdapter
    Dim sdaPayer As OleDbDataAdapter
    Dim sdaFirm As OleDbDataAdapter
    Dim sdaDepot As OleDbDataAdapter
    Dim sdaShop As OleDbDataAdapter
    Dim sdaSite As OleDbDataAdapter

    Dim sdaDop As OleDbDataAdapter
    Dim sdaType As OleDbDataAdapter
    Dim sdaModel As OleDbDataAdapter
    Dim sdaDevice As OleDbDataAdapter
    Dim sdaPeople As OleDbDataAdapter

    Dim sdaTypeOutlay As OleDbDataAdapter
    Dim sdaModelOutlay As OleDbDataAdapter


    Dim sdaAll As OleDbDataAdapter
    Dim sdaAllO As OleDbDataAdapter

    Dim sdaUser As OleDbDataAdapter
    '----------------'-Access-'----------------
    '********************SQL********************
    Dim odc1 As SqlConnection
    Dim sdaSQLGrFirm As SqlDataAdapter
    Dim sdaSQLGrDepot As SqlDataAdapter
    Dim sdaSQLPayer As SqlDataAdapter
    Dim sdaSQLFirm As SqlDataAdapter
    Dim sdaSQLDepot As SqlDataAdapter
    Dim sdaSQLShop As SqlDataAdapter
    Dim sdaSQLSite As SqlDataAdapter

    Dim sdaSQLDop As SqlDataAdapter
    Dim sdaSQLType As SqlDataAdapter
    Dim sdaSQLModel As SqlDataAdapter
    Dim sdaSQLDevice As SqlDataAdapter
    Dim sdaSQLPeople As SqlDataAdapter

    Dim sdaSQLTypeOutlay As SqlDataAdapter
    Dim sdaSQLModelOutlay As SqlDataAdapter


    Dim sdaSQLAll As SqlDataAdapter
    Dim sdaSQLAllO As SqlDataAdapter

    Dim sdaSQLUser As SqlDataAdapter
    '----------------'-SQL-'----------------

    Dim arr_Payer(200000) As String

    ''' <summary>
    ''' VB array bounds are upper indexes, so arrShop(1000000) allocates 1,000,001 slots, indexes 0
    ''' to 1,000,000.
    ''' </summary>
    Dim arrFirm(100000) As String
    Dim arrShop(1000000) As String
    Dim arrSite(1000000) As String
    Dim arrDepot(1000000) As String
    Dim arrDop(100000) As String

    ''' <summary>
    ''' Created with the instance, so ds is never Nothing.
    ''' </summary>
    Dim ds As New DataSet()
    Dim sAdd As String = ""
    Dim sAdd1 As String = ""

#Region " Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        init_comp()
        'Add any initialization after the InitializeComponent() call

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The check skips components when it is still Nothing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether or not disposing is true, so the base class can release its own resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region



End Class
