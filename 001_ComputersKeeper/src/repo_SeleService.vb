' Declares the state of a Windows Forms form that offers filter combo boxes for firm, shop, depot,
' site, place, person, supplier, type, device, operator and service. Behind these boxes are OleDb
' and SqlClient data adapters for the same lists, plus a typed dataset. The constructor builds the
' designer controls first and only then calls init_comp, so everything init_comp touches already
' exists. The string fields hold the Russian captions and messages that the form shows.
Imports System.IO.Path
Imports System.IO.File
Imports System.IO.MemoryStream
Imports System.IO.FileStream
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.DBNull
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class repo_SeleService
    Inherits parent


    '***************************************************************************************************************************
    '***************************************************************************************************************************

    Dim arr(10000000) As String
    ''' <summary>
    ''' SQL Server connection, kept beside the designer's OleDb connection so either provider can
    ''' serve the same lookups.
    ''' </summary>
    Dim odc1 As SqlClient.SqlConnection
    ''' <summary>
    ''' SQL Server adapters for each lookup list, named after the list they fill.
    ''' </summary>
    Dim sdaSQLFirm, sdaSQLShop, sdaSQLDepot, sdaSQLSite, sdaSQLPlace As SqlClient.SqlDataAdapter
    Dim sdaSQLPeople, sdaSQLSupp, sdaSQLType, sdaSQLOperator, sdaSQLDevice As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Has no OleDb counterpart among the designer adapters below.
    ''' </summary>
    Dim sdaSQLAll As SqlClient.SqlDataAdapter
    Dim cb1, cb2, cb3, cb4, cb5, cb6, cb7, cb8, cb9, cb10, cb11, cb12 As SqlClient.SqlCommandBuilder  '--- для сохранения в базе данных
    Dim sdaSQLService As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Caption meaning "All", the choice that leaves a filter unrestricted.
    ''' </summary>
    Dim s As String = "Все"
    ''' <summary>
    ''' Caption meaning "Do not include in query", a choice distinct from "All".
    ''' </summary>
    Dim ss As String = "Не включать в запрос"
    ''' <summary>
    ''' Notice title, "Attention ...".
    ''' </summary>
    Dim s2 As String = "Внимание ..."
    ''' <summary>
    ''' "Nothing was found for your request."
    ''' </summary>
    Dim s3 As String = "По Вашему запросу ничего не найдено."
    ''' <summary>
    ''' Serial number prefix; the spaces on both sides let it be concatenated straight between other
    ''' text.
    ''' </summary>
    Dim s_snn As String = " сн № "
    ''' <summary>
    ''' Inventory number prefix, padded with spaces the same way as s_snn.
    ''' </summary>
    Dim s_inn As String = " ин № "

    '=================================================================================================

    Private drGr As DataRow
    ''' <summary>
    ''' Created with the form, so it can be filled without a null check.
    ''' </summary>
    Private dsGr As New DataSet
    ''' <summary>
    ''' OleDb adapter and builder pairs for the firm and depot group tables.
    ''' </summary>
    Private sdaGrFirm, sdaGrDepot As OleDb.OleDbDataAdapter
    Private cmGrFirm, cmGrDepot As OleDb.OleDbCommandBuilder

    ''' <summary>
    ''' SQL Server counterparts of the group adapters and builders above.
    ''' </summary>
    Private sdaSQLGrFirm, sdaSQLGrDepot As SqlClient.SqlDataAdapter
    Private cmSQLGrFirm, cmSQLGrDepot As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' Both flags start False on every new form.
    ''' </summary>
    Dim This_Site As Boolean = False
    Dim This_Depot As Boolean = False
    ''' <summary>
    ''' Start as empty strings, so text can be appended to them from the first use.
    ''' </summary>
    Private sAdd As String = ""
    Private sAdd1 As String = ""
    '***************************************************************************************************************************
    '***************************************************************************************************************************

    Public Sub New()
        InitializeComponent()
        ' Must come after InitializeComponent, because the combo boxes and adapters are created
        ' there.
        init_comp()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer path, and
        ' only if the designer created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Filter combo boxes, each paired with one of the label controls.
    ''' </summary>
    Friend WithEvents cmb_service As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmb_Operator As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_type As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmb_device As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmb_supplier As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmb_depot As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_people As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_site As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb_firm As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_shop As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_place As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Designer-built OleDb adapter and select command pairs, one pair per lookup list, all sharing
    ''' odc.
    ''' </summary>
    Friend WithEvents sdaFirm As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Typed dataset that the designer adapters fill.
    ''' </summary>
    Friend WithEvents Ds_repo_seleService1 As Computers_Keeper.ds_repo_seleService
    Friend WithEvents sdaDepot As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaShop As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaSite As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaPlace As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaPeople As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaSupp As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaType As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaDevice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaOperator As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaService As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand

End Class
