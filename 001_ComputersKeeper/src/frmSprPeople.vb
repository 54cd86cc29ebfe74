' Sets up a partial Windows Forms class deriving from parent, whose message texts concern
' employees. The constructor lets the designer build the controls and then calls init_comp;
' Dispose releases the designer's component container before handing off to the base class. The
' fields hold the form's controls, two parallel sets of data-access objects (OleDb from the
' designer, SqlClient declared alongside), typed datasets, lookup string arrays and message texts.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient

Partial Public Class frmSprPeople
    Inherits parent

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Order matters here: InitializeComponent runs first so that init_comp runs once the designer
    ''' code has had its turn to set up the controls declared below.
    ''' </summary>
    Sub New()
        ' Field initializers such as the arrays, the ImageList and the message strings run right
        ' after MyBase.New and before the rest of this body, so they already exist when
        ' InitializeComponent and init_comp execute.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True on an explicit Dispose call and False on the finalizer path, where
        ' other managed objects may already be gone, so the container is only touched in the first
        ' case.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether disposing is True or False so the Form base class can always release its
        ' own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses; each field
    ''' stays Nothing until assigned.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtHar As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnNone As System.Windows.Forms.Button
    Friend WithEvents txtPlace As System.Windows.Forms.TextBox
    Friend WithEvents btnPlace As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDol As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTn As System.Windows.Forms.TextBox
    Friend WithEvents txtFio As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNetName As System.Windows.Forms.TextBox
    Friend WithEvents txtAdr As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents cmbDomain As System.Windows.Forms.ComboBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbSite As System.Windows.Forms.ComboBox
    Friend WithEvents cmbShop As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFirm As System.Windows.Forms.ComboBox
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    ''' <summary>
    ''' OleDb side of data access: odc is the connection, and each adapter pairs with numbered
    ''' Select/Insert/Update/Delete commands declared in this class.
    ''' </summary>
    Friend WithEvents sdaSprFirm As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents sdaSprShop As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaSprPeople As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaSprDomain As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Typed datasets from the Computers_Keeper namespace that the adapters can fill and update.
    ''' </summary>
    Friend WithEvents Ds_People1 As Computers_Keeper.ds_People
    Friend WithEvents sdaSelectPeople As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Ds_selectPeople11 As Computers_Keeper.ds_selectPeople1
    Friend WithEvents sdaSelectPlace As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Ds_selectPlace11 As Computers_Keeper.ds_selectPlace1
    Friend WithEvents sdaTest As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Ds_test_people1 As Computers_Keeper.ds_test_people

#End Region


    ''' <summary>
    ''' The numbers are upper bounds, so arrFirm and arrDomain get 2001 slots (0 to 2000) and
    ''' arrShop and arrSite 3001; the trailing As String types all four arrays.
    ''' </summary>
    Dim arrFirm(2000), arrShop(3000), arrSite(3000), arrDomain(2000) As String
    Dim sx As String = "?"
    Dim il As New ImageList

    Dim selInd As Integer
    ''' <summary>
    ''' enable_ogr starts True and fff starts False, the Boolean default.
    ''' </summary>
    Dim enable_ogr As Boolean = True
    ''' <summary>
    ''' Russian user-facing texts: a caption, an error heading, an undefined-organization notice, a
    ''' user-limit warning, a limit prefix ending in "= " so a count can follow, and delete refusals
    ''' and a delete confirmation.
    ''' </summary>
    Dim s1 As String = "Сотрудники"
    Dim s2 As String = "Ошибка ..."
    Dim s3 As String = "Организация не определена."
    Dim s4 As String = "Превышено число пользователей"
    Dim s5 As String = "Число пользователей для данной версии = "
    Dim s6 As String = "Удаление невозможно ..."
    Dim s7 As String = "Запись не найдена."
    Dim s8 As String = "Сотруднику выданы товары, удалите сначала их."
    Dim s9 As String = "У сотрудника есть устройства, удалите сначала их."
    Dim s10 As String = "Внимание ..."
    Dim s11 As String = "Вы действительно хотите удалить запись."
    Dim fff As Boolean

#Region "SQL"

    ''' <summary>
    ''' SqlClient counterparts of the OleDb objects above; they are declared without values and stay
    ''' Nothing until assigned.
    ''' </summary>
    Dim odc1 As SqlConnection
    ''' <summary>
    ''' Eight SqlDataAdapters in all across this line and the next, matching the eight command
    ''' builders below.
    ''' </summary>
    Dim sdaSQL, sdaSQLDomain, sdaSQlShop, sdaSQLSite, sdaSQLPeople, sdaSQLTest As SqlDataAdapter
    Dim sdaSQlSelectPeople, sdaSQLSelectPlace As SqlDataAdapter
    ''' <summary>
    ''' A SqlCommandBuilder generates insert, update and delete commands for an adapter from that
    ''' adapter's SelectCommand, which must return a primary key or unique column for updates and
    ''' deletes to be generated.
    ''' </summary>
    Dim cb1, cb2, cb3, cb4, cb5, cb6, cb7, cb8 As SqlCommandBuilder
    ''' <summary>
    ''' A standalone OleDb command, separate from the adapter command sets.
    ''' </summary>
    Friend WithEvents scm As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaSprSite As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Numbered OleDb command sets 1 to 4 and 6 to 8; set 5 is declared in the designer region
    ''' above.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
#End Region
End Class
