' Keeps, for each group of tables, an OleDb data adapter and command builder beside a SqlClient
' data adapter and command builder, so the same tables can be filled into the shared DataSet and
' written back through either provider. Scalar fields hold the current codes, counters and option
' flags that the form's methods share. The public string and date fields can be read or set from
' outside the form. The constructor builds the designer controls before it calls init_comp, and
' Dispose releases the designer's component container before the base form. Four public events are
' declared for listeners to subscribe to.
Partial Public Class frmImportMag
    Inherits parent

    ''' <summary>
    ''' Kept as a field rather than a local, so the connection outlives any single method call on
    ''' this form.
    ''' </summary>
    Dim c As System.Data.OleDb.OleDbConnection
    'ОЛе Дата адаптер 
    Dim da As System.Data.OleDb.OleDbDataAdapter
    Dim da1 As System.Data.OleDb.OleDbDataAdapter

    ''' <summary>
    ''' In a single Dim with one trailing As clause, every listed name takes that type, so all seven
    ''' names are OleDb adapters that start as Nothing.
    ''' </summary>
    Dim daPeople, daPlace, daCfk, daImportGr, daImportPar, daImportGr1, daImportPar1 As System.Data.OleDb.OleDbDataAdapter
    'ОЛЕ командный Буллер 
    Dim cm, cm1 As System.Data.OleDb.OleDbCommandBuilder
    Dim cmPeople, cmPlace, cmCfk, cmImportGr, cmImportPar, cmImportGr1, cmImportPar1 As System.Data.OleDb.OleDbCommandBuilder

    'Датасет 
    Dim ds As New DataSet
    'Строка 
    Dim dr As DataRow
    'Строка для Основных Средств 
    Dim Rasd1 As String
    'Текущий Код 
    Dim Cur_Coding As String

    ''' <summary>
    ''' No initializer is given, so these strings start as Nothing rather than as text.
    ''' </summary>
    Dim StrKodCfk As String
    Dim S_fn, S_r As String
    Dim Name_Section As String

    Private iml As New ImageList

    'Массив 
    Dim Arr() As String
    'счетчики для массива 
    Dim k_Arr As Integer = 0
    ''' <summary>
    ''' Both counters start at zero. Arr itself is Nothing until it is sized or assigned, so any
    ''' index into it fails before that.
    ''' </summary>
    Dim cur_Arr As Integer = 0

    'SQL 
    'Соединение 
    Dim cSQL As SqlClient.SqlConnection
    'Дата адаптер 
    Dim daSQL As SqlClient.SqlDataAdapter
    Dim daSQL1 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' These are SqlClient counterparts of the OleDb adapters above, with matching suffixes, so
    ''' either provider can serve the same set of tables.
    ''' </summary>
    Dim daSQLPeople, daSQLPlace, daSQLCfk, daSQLImportGr, daSQLImportPar, daSQLImportGr1, daSQLImportPar1 As SqlClient.SqlDataAdapter

    'Командный Buildet 
    Dim cmSQL As SqlClient.SqlCommandBuilder
    Dim cmSQL1 As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' The line continuation joins both lines into one declaration, so all five names are
    ''' SqlCommandBuilder fields.
    ''' </summary>
    Dim cmSQLPeople, cmSQLPlace, cmSQLCfk, _
    cmSQLImportGr, cmSQLImportPar As SqlClient.SqlCommandBuilder
    Dim cmSQLImportGr1, cmSQLImportPar1 As SqlClient.SqlCommandBuilder


    ''' <summary>
    ''' The codes 1 through 11 are held as strings rather than integers. If they are ordered as
    ''' text, "10" and "11" come before "2".
    ''' </summary>
    Dim s_Tip1 As String = "1"
    Dim s_Tip2 As String = "2"
    Dim s_Tip3 As String = "3"
    Dim s_Tip4 As String = "4"
    Dim s_Tip5 As String = "5"
    Dim s_Tip6 As String = "6"
    Dim s_Tip7 As String = "7"
    Dim s_Tip8 As String = "8"
    Dim s_Tip9 As String = "9"
    Dim s_Tip10 As String = "10"
    Dim s_Tip11 As String = "11"

    ''' <summary>
    ''' The field is public, so callers can read or replace this marker, which starts as a single
    ''' question mark.
    ''' </summary>
    Public s_Not As String = "?"
    Dim ij As Integer = 0

    Dim s_Name As String = ""
    Public SInvNom As String
    Public SBillNom As String
    Public SBillDate As String
    Public SWayBillNom As String
    Public SWayBillDate As String
    Public SKodSupplier As String
    Public SKodPayer As String
    Public SKodAdd As String
    Public SPayNom As String
    Public SPayDate As String
    Public SKodPlacing As String
    Public SKodState As String
    Public SKodDriver As String
    Public SKodLiquidate As String

    ''' <summary>
    ''' Unlike the strings above, these Date fields are never Nothing. They hold the default Date
    ''' value until they are assigned.
    ''' </summary>
    Public SDatePost As Date
    Public SDatePlacing As Date

    'Таблицы для расходок (выдача, перемещение)

    'ОЛе Дата адаптер 
    Dim daDev As System.Data.OleDb.OleDbDataAdapter
    Dim daDev1 As System.Data.OleDb.OleDbDataAdapter
    Dim daDev2 As System.Data.OleDb.OleDbDataAdapter
    Dim daDev3 As System.Data.OleDb.OleDbDataAdapter
    Dim daDev4 As System.Data.OleDb.OleDbDataAdapter
    'ОЛЕ командный Буллер 
    Dim cmDev As System.Data.OleDb.OleDbCommandBuilder
    Dim cmDev1 As System.Data.OleDb.OleDbCommandBuilder
    Dim cmDev2 As System.Data.OleDb.OleDbCommandBuilder
    Dim cmDev3 As System.Data.OleDb.OleDbCommandBuilder
    Dim cmDev4 As System.Data.OleDb.OleDbCommandBuilder


    Dim daSQLDev As SqlClient.SqlDataAdapter
    Dim daSQLDev1 As SqlClient.SqlDataAdapter
    Dim daSQLDev2 As SqlClient.SqlDataAdapter
    Dim daSQLDev3 As SqlClient.SqlDataAdapter
    Dim daSQLDev4 As SqlClient.SqlDataAdapter
    'Командный Buildet 
    Dim cmSQLDev As SqlClient.SqlCommandBuilder
    Dim cmSQLDev1 As SqlClient.SqlCommandBuilder
    Dim cmSQLDev2 As SqlClient.SqlCommandBuilder
    Dim cmSQLDev3 As SqlClient.SqlCommandBuilder
    Dim cmSQLDev4 As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' "xxx" is a non-empty start value, so these three codes already hold text before their first
    ''' assignment.
    ''' </summary>
    Dim StrKodPeopleF As String = "xxx"
    Dim StrKodPlaceF As String = "xxx"
    Dim StrKodDepotF As String = "xxx"
    Dim SEnableSn As Boolean = True
    Dim SEnableCapacity As Boolean = True
    Dim SEnableVendor As Boolean = False 'может быть True когда заполняем справочник компаний
    Dim SEnableNote As Boolean = False 'может быть True когда заполняем справочник компаний


    'Таблицы для программ (+ лицензии)

    'ОЛе Дата адаптер 
    Dim daProg As System.Data.OleDb.OleDbDataAdapter
    'ОЛЕ командный Буллер 
    Dim cmProg As System.Data.OleDb.OleDbCommandBuilder


    Dim daSQLProg As SqlClient.SqlDataAdapter

    Dim cmSQLProg As SqlClient.SqlCommandBuilder

    Private iml1 As New ImageList

    Public Event Complete As CompleteEventHandler
    Public Event Say As SayEventHandler
    Public Event SetPgr1 As SetPgr1EventHandler
    Public Event SetPgr2 As SetPgr2EventHandler

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent runs first, so the designer controls already exist when init_comp is
    ''' called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        init_comp()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only on an explicit Dispose, not when Dispose is
        ' called from the finalizer, and only if the container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in both cases, so its window handle and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets methods declared with a Handles clause on these names receive the controls'
    ''' events.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents tTime As System.Windows.Forms.TextBox
    Friend WithEvents cTime As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Up As System.Windows.Forms.DomainUpDown
    Friend WithEvents cAuto As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents pgr1 As System.Windows.Forms.ProgressBar
    Friend WithEvents pgr2 As System.Windows.Forms.ProgressBar
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents p2 As System.Windows.Forms.PictureBox
    Friend WithEvents p7 As System.Windows.Forms.PictureBox
    Friend WithEvents p6 As System.Windows.Forms.PictureBox
    Friend WithEvents p5 As System.Windows.Forms.PictureBox
    Friend WithEvents p4 As System.Windows.Forms.PictureBox
    Friend WithEvents p3 As System.Windows.Forms.PictureBox
    Friend WithEvents p8 As System.Windows.Forms.PictureBox
    Friend WithEvents pp1 As System.Windows.Forms.PictureBox
End Class
