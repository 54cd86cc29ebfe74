Imports System.Data.OleDb

Partial Public Class repo_SeleCosts
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' s and ss hold Russian option texts meaning "All" and "Do not include in the query".
    ''' </summary>
    Private s As String = "Все"
    Private ss As String = "Не включать в запрос"
    ''' <summary>
    ''' s1 and s2 hold Russian message texts meaning "Attention ..." and "Nothing was found for your
    ''' request."
    ''' </summary>
    Private s1 As String = "Внимание ..."
    Private s2 As String = "По Вашему запросу ничего не найдено."
    ''' <summary>
    ''' Declared without a size, so it stays Nothing until an array is assigned, and reading Length
    ''' or an element before then throws NullReferenceException.
    ''' </summary>
    Private drarray() As DataRow
    ''' <summary>
    ''' Each bound is an upper index, so this array holds 200001 slots (0 to 200000). It is
    ''' allocated when the form is built, whatever the row count.
    ''' </summary>
    Private arr_Payer(200000) As String
    ''' <summary>
    ''' s3 through s12 are Russian captions, in order: name, payment date, payer, amount, exchange
    ''' rate on the payment date, amount in currency, department, employee, addition and note.
    ''' </summary>
    Private s3 As String = "Наименование"
    Private s4 As String = "Дата оплаты"
    Private s5 As String = "Плательщик"
    Private s6 As String = "Сумма"
    Private s7 As String = "Курс на дату оплаты"
    Private s8 As String = "Сумма в валюте"
    Private s9 As String = "Отдел"
    Private s10 As String = "Сотрудник"
    Private s11 As String = "Дополнение"
    Private s12 As String = "Примечание"
    ''' <summary>
    ''' Russian text meaning "Excel not found."
    ''' </summary>
    Private s20 As String = "Excel не найден."
    ''' <summary>
    ''' arrFirm and arrDop each have upper bound 100000, giving 100001 slots (0 to 100000), so an
    ''' index of 100001 or more raises IndexOutOfRangeException.
    ''' </summary>
    Private arrFirm(100000) As String
    ''' <summary>
    ''' arrShop, arrSite and arrDepot each hold 1000001 slots. With arr_Payer, arrFirm and arrDop
    ''' the six arrays total 3400006 references, about 27 MB on a 64-bit process before any text is
    ''' stored.
    ''' </summary>
    Private arrShop(1000000) As String
    Private arrSite(1000000) As String
    Private arrDepot(1000000) As String
    Private arrDop(100000) As String

    ''' <summary>
    ''' The SqlClient connection, adapters and builders below match the OleDb designer members by
    ''' name (sdaPayer and sdaSQLPayer, sdaFirm and sdaSQLFirm, and so on), so the form declares one
    ''' set of data objects for each provider.
    ''' </summary>
    Private odc1 As SqlClient.SqlConnection
    ''' <summary>
    ''' Ten SqlClient adapters are declared here, the same count as the builders cb1 to cb10 that
    ''' follow.
    ''' </summary>
    Private sdaSQLPayer As SqlClient.SqlDataAdapter
    Private sdaSQLFirm As SqlClient.SqlDataAdapter
    Private sdaSQLDepot As SqlClient.SqlDataAdapter
    Private sdaSQLShop As SqlClient.SqlDataAdapter
    Private sdaSQLSite As SqlClient.SqlDataAdapter
    Private sdaSQLDop As SqlClient.SqlDataAdapter
    Private sdaSQLType As SqlClient.SqlDataAdapter
    Private sdaSQLModel As SqlClient.SqlDataAdapter
    Private sdaSQLDevice As SqlClient.SqlDataAdapter
    Private sdaSQLPeople As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Once attached to an adapter, a SqlCommandBuilder generates insert, update and delete
    ''' commands from that adapter's select command. The select must return a primary key or unique
    ''' column, or update and delete cannot be generated.
    ''' </summary>
    Private cb1 As SqlClient.SqlCommandBuilder
    Private cb2 As SqlClient.SqlCommandBuilder
    Private cb3 As SqlClient.SqlCommandBuilder
    Private cb4 As SqlClient.SqlCommandBuilder
    Private cb5 As SqlClient.SqlCommandBuilder
    Private cb6 As SqlClient.SqlCommandBuilder
    Private cb7 As SqlClient.SqlCommandBuilder
    Private cb8 As SqlClient.SqlCommandBuilder
    Private cb9 As SqlClient.SqlCommandBuilder
    Private cb10 As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' Created by a field initializer, so it already exists when InitializeComponent runs and is
    ''' built outside the designer's component set.
    ''' </summary>
    Private iml1 As New ImageList
    ''' <summary>
    ''' The Gr adapters and builders cover firm and depot data through OleDb. They pair with dsGr,
    ''' which is created with the form, so it is empty but never Nothing before anything fills it.
    ''' </summary>
    Private sdaGrFirm As OleDbDataAdapter
    Private sdaGrDepot As OleDbDataAdapter
    Private cmGrFirm As OleDbCommandBuilder
    Private cmGrDepot As OleDbCommandBuilder
    Private dsGr As New DataSet
    ''' <summary>
    ''' Holds a single row and is Nothing until a row is assigned.
    ''' </summary>
    Private drGr As DataRow

    ''' <summary>
    ''' SqlClient counterparts of sdaGrFirm, sdaGrDepot and their OleDb builders.
    ''' </summary>
    Private sdaSQLGrFirm As SqlClient.SqlDataAdapter
    Private sdaSQLGrDepot As SqlClient.SqlDataAdapter
    Private cmSQLGrFirm As SqlClient.SqlCommandBuilder
    Private cmSQLGrDepot As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' Starts empty, so concatenating it into a query adds nothing until it is assigned.
    ''' </summary>
    Private sAdd As String = ""
    ''' <summary>
    ''' Also starts empty, so concatenating it adds nothing, as with sAdd, until it is assigned.
    ''' </summary>
    Private sAdd1 As String = ""
    ''' <summary>
    ''' Begins with " and ", so it only fits after an existing WHERE condition. The surrounding
    ''' spaces keep it apart from adjacent SQL text.
    ''' </summary>
    Private ssDD As String = " and tblDevice.fldKodDepot='xxx' "

    ''' <summary>
    ''' Container for designer-created components that need disposal; Dispose releases it only when
    ''' disposing is True.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these objects' events, and assigning a
    ''' new object to such a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmb_firm As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_shop As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_site As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_depot As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb_Payer As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmb_Dop As System.Windows.Forms.ComboBox
    Friend WithEvents sdaPayer As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents Ds_repo_SeleCosts1 As Computers_Keeper.ds_repo_SeleCosts
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaFirm As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaDepot As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaShop As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaSite As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaDop As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaType As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaModel As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaDevice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaPeople As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents CheckNull As System.Windows.Forms.CheckBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    ''' <summary>
    ''' Value on these pickers carries the time of day even when the control displays only a date,
    ''' so comparing it with a date-only value can exclude rows from the same day.
    ''' </summary>
    Friend WithEvents d_x1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents d_x2 As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' Takes no arguments, so every instance starts from the same field values and designer layout.
    ''' init_comp is the last step and the only call made after the designer setup.
    ''' </summary>
    Public Sub New()
        ' Field initializers, including the large arrays, run after MyBase.New and before
        ' InitializeComponent.
        MyBase.New()
        InitializeComponent()
        ' Runs after InitializeComponent, so the WithEvents controls and adapters are already
        ' assigned when it starts.
        init_comp()
    End Sub

    ''' <summary>
    ''' Calling the form's public Dispose() reaches this method with disposing True. A finalizer
    ''' path passes False, when other managed objects may already have been finalized.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed members are released only on an explicit Dispose (disposing True). components
        ' stays Nothing when the designer created nothing that needs it.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container disposes each component that was added to it.
            components.Dispose()
        End If
        ' Always called, even when disposing is False, so the base form's cleanup is never
        ' skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
