' A Windows Forms window built on parent, laid out as many text boxes inside group boxes for data
' entry. Data access is declared twice: once through OleDb adapters and commands over two OleDb
' connections beside a typed dataset, and once through SqlClient adapters and command builders
' over one SqlConnection. The constructor builds the designer controls before calling init_comp.
' Dispose releases the designer container before handing off to the base form.
Imports System.Data.SqlClient

Partial Public Class repo_SeleCertificateInput
    Inherits parent

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents control and adapter fields stay
    ''' Nothing until it assigns them, and init_comp is called only afterwards.
    ''' </summary>
    Sub New()
        ' Этот вызов является обязательным для конструктора форм Windows.
        InitializeComponent()

        init_comp()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer created no container-held components, so the
        ' check avoids a null reference; the container is released only on an explicit Dispose,
        ' not during finalisation.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whatever disposing is, so parent and the Form release their own
        ' resources in both cases.
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Of the four OleDb adapters, only sdaAkt has insert, update and delete commands declared.
    ''' sdaDevice, sdaPlace and sdaPeople declare only select commands.
    ''' </summary>
    Friend WithEvents sdaAkt As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Two separate OleDb connections are declared, odc and OleDbConnection1.
    ''' </summary>
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents sdaDevice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents sdaPlace As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaPeople As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_repo_SeleCertificateInput1 As Computers_Keeper.ds_repo_SeleCertificateInput
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents nameOrg As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents time As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents inv As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dolDir As System.Windows.Forms.TextBox
    Friend WithEvents rash As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents name1 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents _of As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents documentation As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents conclusion As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents test As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents completion As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents condition As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents har As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pass As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents nom As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dw As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents order As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nameD As System.Windows.Forms.TextBox
    Friend WithEvents supp As System.Windows.Forms.TextBox
    Friend WithEvents shop As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents gw As System.Windows.Forms.TextBox
    Friend WithEvents basisT As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents fio6 As System.Windows.Forms.TextBox
    Friend WithEvents kom6 As System.Windows.Forms.TextBox
    Friend WithEvents fio7 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents fio3 As System.Windows.Forms.TextBox
    Friend WithEvents fio5 As System.Windows.Forms.TextBox
    Friend WithEvents fio4 As System.Windows.Forms.TextBox

    '============================================================================================

    Dim s1 As String = "Хотите загрузить данные из таблиц ?"
    ''' <summary>
    ''' s1 asks whether to load data from the tables and s2 reads as an attention heading. As field
    ''' initialisers, both are set before the constructor body runs.
    ''' </summary>
    Dim s2 As String = "Внимание ..."

    '============================================================================================


    ' ==================================================сервер SQL Настройка параметров АВТОРИЗАЦИИ
    Dim odc1 As SqlConnection
    '
    Dim sdaSQLDevice As SqlDataAdapter
    ''' <summary>
    ''' The SqlClient adapters repeat the OleDb set, one each for device, place, people and akt.
    ''' They are only declared here, so each is Nothing until something assigns it.
    ''' </summary>
    Dim sdaSQLPlace As SqlDataAdapter
    Dim sdaSQLPeople As SqlDataAdapter
    Dim sdaSQLAkt As SqlDataAdapter

    ' Строитель команд обновления таблицы в базе (Action) по SQL запросу
    Dim cb1 As SqlCommandBuilder
    ''' <summary>
    ''' Once bound to an adapter, a SqlCommandBuilder generates that adapter's insert, update and
    ''' delete commands from its single-table select query, and that query must return a primary key
    ''' or unique column. Four builders are declared, the same count as the SQL adapters.
    ''' </summary>
    Dim cb2 As SqlCommandBuilder
    Dim cb3 As SqlCommandBuilder
    Dim cb4 As SqlCommandBuilder


End Class
