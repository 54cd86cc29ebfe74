' Holds the state of a report form that inherits Computers_Keeper.parent: its caption and message
' texts, its data access objects and its designer controls. Data access is declared twice, once
' with OleDb (sdaFirm, sdaDop, sdaType, sdaModel, sdaMotion) and once with SqlClient (sdaSQLFirm
' through sdaSQLMotion). The constructor creates the typed dataset Ds_repo_SeleCostsOutlay1, then
' calls InitializeComponent, then init_comp, so init_comp always runs after the controls exist.
Imports System.Data.OleDb
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient

Partial Public Class repo_SeleCostsOutlay
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' s2 ("Attention ...") and s1 ("Nothing was found for your request") are a caption and text
    ''' pair for an empty result.
    ''' </summary>
    Dim s2 As String = "Внимание ..."
    Dim s1 As String = "По Вашему запросу ничего не найдено."
    Dim drarray() As DataRow

    ''' <summary>
    ''' Choices "All", "Goods in warehouses" and "All, without goods in warehouses".
    ''' </summary>
    Dim s As String = "Все"
    Dim ss As String = "Товары на складах"
    Dim sss As String = "Все, без товаров на складах"

    ''' <summary>
    ''' Allocated with every form instance: indices 0 to 2000000 give 2,000,001 string slots, all
    ''' Nothing at first.
    ''' </summary>
    Dim arr_Payer(0 To 2000000) As String

    ''' <summary>
    ''' s3 to s12 are column captions: name, payment date, payer, sum, rate on the payment date, sum
    ''' in currency, department, employee, addition and note.
    ''' </summary>
    Dim s3 As String = "Наименование"
    Dim s4 As String = "Дата оплаты"
    Dim s5 As String = "Плательщик"
    Dim s6 As String = "Сумма"
    Dim s7 As String = "Курс на дату оплаты"
    Dim s8 As String = "Сумма в валюте"
    Dim s9 As String = "Отдел"
    Dim s10 As String = "Сотрудник"
    Dim s11 As String = "Дополнение"
    Dim s12 As String = "Примечание"

    ''' <summary>
    ''' s20 says Excel was not found.
    ''' </summary>
    Dim s20 As String = "Excel не найден."
    ''' <summary>
    ''' The leading space and dash let s21 (" - in device") be appended to other text.
    ''' </summary>
    Dim s21 As String = " - в устройстве"

    Dim s22 As String = "Дата выдачи"

    ''' <summary>
    ''' odc1 and the sdaSQL adapters mirror the OleDb odc and sda adapters declared with the
    ''' controls below.
    ''' </summary>
    Dim odc1 As System.Data.SqlClient.SqlConnection
    Dim sdaSQLFirm As System.Data.SqlClient.SqlDataAdapter
    Dim sdaSQLDop As System.Data.SqlClient.SqlDataAdapter
    Dim sdaSQLType As System.Data.SqlClient.SqlDataAdapter
    Dim sdaSQLModel As System.Data.SqlClient.SqlDataAdapter
    Dim sdaSQLMotion As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Five command builders, the same count as the five sdaSQL adapters.
    ''' </summary>
    Dim cb1 As System.Data.SqlClient.SqlCommandBuilder
    Dim cb2 As System.Data.SqlClient.SqlCommandBuilder
    Dim cb3 As System.Data.SqlClient.SqlCommandBuilder
    Dim cb4 As System.Data.SqlClient.SqlCommandBuilder
    Dim cb5 As System.Data.SqlClient.SqlCommandBuilder

    Dim iml1 As New ImageList

    ''' <summary>
    ''' The group adapters come as an OleDb pair and a SqlClient pair (sdaSQLGrFirm, sdaSQLGrDepot),
    ''' each with its own command builders.
    ''' </summary>
    Dim sdaGrFirm As OleDbDataAdapter
    Dim sdaGrDepot As OleDbDataAdapter

    Dim cmGrFirm As OleDbCommandBuilder
    Dim cmGrDepot As OleDbCommandBuilder
    ''' <summary>
    ''' dsGr is created with the form; drGr holds a single row at a time.
    ''' </summary>
    Dim dsGr As New DataSet
    Dim drGr As DataRow

    Dim sdaSQLGrFirm As SqlDataAdapter
    Dim sdaSQLGrDepot As SqlDataAdapter

    Dim cmSQLGrFirm As SqlCommandBuilder
    Dim cmSQLGrDepot As SqlCommandBuilder

    ''' <summary>
    ''' sAdd and sAdd1 start as empty strings rather than Nothing, so they can be concatenated
    ''' straight away.
    ''' </summary>
    Dim sAdd As String = ""

    Dim sAdd1 As String = ""
    Public Sub New()
        ' The dataset is assigned before InitializeComponent runs, so it already exists during
        ' that call.
        Ds_repo_SeleCostsOutlay1 = New Ds_repo_SeleCostsOutlay

        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        init_comp()
    End Sub

    'Этот класс переопределяет метод Dispose базового класса,
    'чтобы очистить список компонентов.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is disposed only when disposing is True and it is not Nothing; the base
        ' Dispose runs in every case.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Designer control fields; WithEvents lets Handles clauses attach event handlers to them.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents cmbPayer As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents sdaFirm As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents Ds_repo_SeleCostsOutlay1 As Computers_Keeper.Ds_repo_SeleCostsOutlay
    Friend WithEvents cmbAdd As System.Windows.Forms.ComboBox
    Friend WithEvents sdaDop As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbFilter As System.Windows.Forms.ComboBox
    Friend WithEvents sdaType As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaModel As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' sdaMotion has only a select command (OleDbSelectCommand5) among these fields, with no
    ''' insert, update or delete command.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaMotion As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Ds_repo_SeleCostsOutlayR1 As Computers_Keeper.ds_repo_SeleCostsOutlayR
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    ''' <summary>
    ''' Two pairs of date pickers: txt_d_x1 and txt_d_x2, and the _r pair.
    ''' </summary>
    Friend WithEvents txt_d_x1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_d_x2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_d_x1_r As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_d_x2_r As System.Windows.Forms.DateTimePicker
End Class
