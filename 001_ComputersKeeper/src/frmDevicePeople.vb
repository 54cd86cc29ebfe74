' Declares the fields of a form derived from parent: OleDb data adapters and numbered select,
' insert, update and delete commands, typed datasets, two tree views, context menus, text boxes
' and labels for a person's details, plus Russian message texts and tree-node state. The
' constructor runs InitializeComponent and then init_comp in that order. Dispose releases the
' components container before passing control to the base class. Option Strict Off lets late-bound
' calls and implicit narrowing conversions compile in this class, while Option Explicit On still
' requires every variable to be declared.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Partial Public Class frmDevicePeople
    Inherits parent

    ''' <summary>
    ''' Both image lists start as Nothing, and any read before assignment raises a null reference
    ''' error.
    ''' </summary>
    Private iml1 As System.Windows.Forms.ImageList
    Private iml2 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' These hold references to nodes, not copies. If a node is removed from its tree, the field
    ''' still points at the detached node until it is reassigned.
    ''' </summary>
    Private mySelectedNode As System.Windows.Forms.TreeNode
    Private mySel As System.Windows.Forms.TreeNode
    ''' <summary>
    ''' Created by the field initializer before the constructor body runs, so it is never Nothing
    ''' once InitializeComponent is called. It starts attached to no tree.
    ''' </summary>
    Private t_drop As New System.Windows.Forms.TreeNode
    ''' <summary>
    ''' Serial-number and inventory-number label fragments are padded with a space on each side so
    ''' they can sit between concatenated values. For example, a name &amp; s_snn &amp; "123" yields
    ''' the name followed by " сн № 123".
    ''' </summary>
    Private s_snn As String = " сн № "
    Private s_inn As String = " ин № "
    ''' <summary>
    ''' Message-box text. vbCr splits it into two lines. It says the device is part of a container
    ''' and cannot be moved.
    ''' </summary>
    Private s1 As String = "Устройство в составе контейнера," & vbCr & "и не может быть перемещено."
    ''' <summary>
    ''' Reads as a warning caption, suitable as the title paired with the message texts.
    ''' </summary>
    Private s2 As String = "Внимание ..."
    Private s3 As String = "Товары не найдены."
    ''' <summary>
    ''' Ends in a question, asking whether to create a new service history, so it fits a Yes/No
    ''' prompt. s7 follows the same pattern for programs.
    ''' </summary>
    Private s4 As String = "История сервисного обслуживания не заведена." & vbCr & "Будете заводить новую?"
    Private s5 As String = "История перемещений не заведена."
    Private s7 As String = "Программы не найдены." & vbCr & "Будете заводить новые?"
    ''' <summary>
    ''' s6 is declared after s7. Declaration order has no effect on the values.
    ''' </summary>
    Private s6 As String = "Вы хотите сохранить историю перемещения?"
    Private s8 As String = "Запись не найдена."
    ''' <summary>
    ''' s9 and s10 both say that dependent items must be removed first, and s10 adds that the device
    ''' cannot be deleted. s11 asks for confirmation before a deletion.
    ''' </summary>
    Private s9 As String = "Есть комплектующие, удалите сначала их."
    Private s10 As String = "У устройства есть товары, удалите сначала их." & vbCr & "Устройство не может быть удалено."
    Private s11 As String = "Устройство будет удалено. Вы уверены? "
    ''' <summary>
    ''' A Boolean field defaults to False until assigned.
    ''' </summary>
    Private fff As Boolean

    ''' <summary>
    ''' Released only in Dispose, and only when disposing is True and the container exists.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents sdaSprFirm As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' odc is the only OleDbConnection field declared in this class.
    ''' </summary>
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents sdaSprShop As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaSprSite As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaSprPeople As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' WithEvents fields can be targeted by Handles clauses. Assigning a new object to such a field
    ''' moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents Ds_DevicePeople1 As ds_DevicePeople
    Friend WithEvents sdaDevice As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Command numbers do not follow adapter order, so which command belongs to which adapter
    ''' cannot be read from the names.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_SelectDevicePeople1 As ds_SelectDevicePeople
    Friend WithEvents sdaSelectDevice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_SelectDevicePeopleM1 As ds_SelectDevicePeopleM
    ''' <summary>
    ''' ContextMenu1 and ContextMenu2 are separate menus. Their items are declared as individual
    ''' MenuItem fields so each can have its own handler.
    ''' </summary>
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents item_move As System.Windows.Forms.MenuItem
    Friend WithEvents item_remove As System.Windows.Forms.MenuItem
    Friend WithEvents item_place As System.Windows.Forms.MenuItem
    Friend WithEvents item_people As System.Windows.Forms.MenuItem
    Friend WithEvents item_depot As System.Windows.Forms.MenuItem
    Friend WithEvents item_details As System.Windows.Forms.MenuItem
    Friend WithEvents item_ShowOutlay As System.Windows.Forms.MenuItem
    Friend WithEvents itemHistory As System.Windows.Forms.MenuItem
    Friend WithEvents itemHistoryMove As System.Windows.Forms.MenuItem
    Friend WithEvents sdaMotion As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents Item2 As System.Windows.Forms.MenuItem
    Friend WithEvents Ds_DevicePeopleMotion1 As ds_DevicePeopleMotion
    Friend WithEvents sdaHistory As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_HistoryPeople1 As ds_HistoryPeople
    Friend WithEvents sdaHistoryMovePeople As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_HistoryMovePeople1 As ds_HistoryMovePeople
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents sdaPlace As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaDomain As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_SeleDomainPeople1 As ds_SeleDomainPeople
    ''' <summary>
    ''' trv1 and trv2 are two separate TreeView controls. The mySelectedNode, mySel and t_drop
    ''' fields can hold nodes from either one.
    ''' </summary>
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPlace As System.Windows.Forms.Button
    Friend WithEvents txtTn As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDol As System.Windows.Forms.TextBox
    Friend WithEvents txtNetName As System.Windows.Forms.TextBox
    Friend WithEvents txtAdr As System.Windows.Forms.TextBox
    Friend WithEvents txtFio As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents trv2 As System.Windows.Forms.TreeView
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A standalone OleDbCommand whose name is not tied to any adapter.
    ''' </summary>
    Friend WithEvents del As System.Data.OleDb.OleDbCommand
    Friend WithEvents item_showprog As System.Windows.Forms.MenuItem
    Friend WithEvents sdaProgramms As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_ProgrammsPeople1 As ds_ProgrammsPeople
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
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
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents pct2 As System.Windows.Forms.PictureBox
    Friend WithEvents pct3 As System.Windows.Forms.PictureBox
    Friend WithEvents pct4 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Runs the base parent constructor first, so the inherited state exists before
    ''' InitializeComponent and init_comp run.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Placed after InitializeComponent, so init_comp sees whatever InitializeComponent has set
        ' up. Swapping the two calls changes what init_comp can rely on.
        init_comp()
    End Sub

    ''' <summary>
    ''' When disposing is False, the components container is skipped. The base Dispose is called on
    ''' both paths.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
