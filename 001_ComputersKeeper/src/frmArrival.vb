Imports System.Windows.Forms
Imports System.Management
Imports System.Drawing.Printing
Imports System.ComponentModel
Partial Public Class frmArrival
    Inherits parent

#Region " переменные "
    ''' <summary>
    ''' Dim at class level declares a Private field, so iml1 is reachable only inside frmArrival and
    ''' its partial parts; it holds Nothing until some code assigns an ImageList, and reading its
    ''' members before then throws NullReferenceException.
    ''' </summary>
    Dim iml1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' These hold references to nodes, not copies; a node later removed from trv1 can still be
    ''' referenced here until the field is reset.
    ''' </summary>
    Dim mySelectedNode As TreeNode
    ''' <summary>
    ''' SelNode is a second, independent node field; assigning one of mySelectedNode or SelNode
    ''' never changes the other, so they can point at the same node, at different nodes, or one can
    ''' be Nothing while the other is set.
    ''' </summary>
    Dim SelNode As TreeNode
    ''' <summary>
    ''' A class-level String starts as Nothing, not as a zero-length string; the VB = operator
    ''' treats the two as equal, but calling a member such as sn.Length or sn.Trim on Nothing throws
    ''' NullReferenceException.
    ''' </summary>
    Dim sn As String
    ''' <summary>
    ''' i and ind are fields, not locals, so their values persist between calls and are shared by
    ''' every method that uses them.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Both Integer fields start at 0; with VB's default overflow checking, arithmetic that goes
    ''' past Integer.MaxValue, 2147483647, raises OverflowException instead of wrapping round to a
    ''' negative value.
    ''' </summary>
    Dim ind As Integer

    ''' <summary>
    ''' fff starts False.
    ''' </summary>
    Dim fff As Boolean

    ''' <summary>
    ''' da2Dev and daDev are plain fields, not WithEvents, so no Handles clause can bind to their
    ''' events such as RowUpdated; a handler for them would have to be attached with AddHandler, and
    ''' each stays Nothing until an adapter is created for it.
    ''' </summary>
    Dim da2Dev As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Fill adds rows to the target DataTable without clearing it first: calling Fill twice on a
    ''' table with no primary key duplicates every row, while on a table with a primary key the
    ''' matching rows are refreshed in place.
    ''' </summary>
    Dim daDev As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' An OleDbCommandBuilder generates insert, update and delete commands only for a single-table
    ''' select that returns a primary key or unique column; otherwise Update on its adapter throws.
    ''' </summary>
    Dim cbDev As System.Data.OleDb.OleDbCommandBuilder
#End Region

#Region " Автоматически сгенерированный код "

    ''' <summary>
    ''' Components added to this container are disposed together with it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind through Handles clauses; assigning a new object to one of
    ''' these fields unhooks those handlers from the old object and hooks them to the new one.
    ''' </summary>
    Friend WithEvents sdaDevice As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' An OleDbDataAdapter's Fill and Update open a closed connection and close it again
    ''' afterwards, but leave an already open connection open.
    ''' </summary>
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' An OleDbCommand runs on the connection in its Connection property; the OleDb provider binds
    ''' parameters by position to the ? placeholders and ignores parameter names, so the order of a
    ''' command's Parameters must match the order of the ? marks in its text.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Once set as an adapter's InsertCommand, UpdateCommand or DeleteCommand, a command runs once
    ''' for each row in the matching Added, Modified or Deleted state; a row in a state whose
    ''' command is unset makes Update throw InvalidOperationException.
    ''' </summary>
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand

    ''' <summary>
    ''' Worked through Update on an adapter: with two Added rows and one Modified row, Update
    ''' executes its InsertCommand twice and its UpdateCommand once, returns 3, and by default marks
    ''' each saved row Unchanged so a second Update sends nothing.
    ''' </summary>
    Friend WithEvents sdaSprState As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand

    Friend WithEvents sdaSprDriver As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand

    Friend WithEvents sdaSprLiquidate As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand

    Friend WithEvents sdaSprPlacing As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand

    Friend WithEvents sdaSprDepot As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand

    Friend WithEvents sdaSelectDevice As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Ds_arrival1 is a typed DataSet whose tables and columns are generated classes; it keeps a
    ''' disconnected in-memory copy, so edits to its rows reach the database only when an adapter's
    ''' Update is called on them.
    ''' </summary>
    Friend WithEvents Ds_arrival1 As Computers_Keeper.ds_arrival

    ''' <summary>
    ''' An adapter used only to load data needs nothing but a SelectCommand; its insert, update and
    ''' delete commands are consulted only when Update is called on it.
    ''' </summary>
    Friend WithEvents sdaSelectModel As System.Data.OleDb.OleDbDataAdapter

    Friend WithEvents sdaSelectCorp As System.Data.OleDb.OleDbDataAdapter

    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand

    Friend WithEvents sdaSelectType As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Each typed DataSet field is its own instance: filling one leaves every other one untouched,
    ''' even where their classes describe similar tables.
    ''' </summary>
    Friend WithEvents Ds_SelectDevice1 As Computers_Keeper.ds_SelectDevice
    ''' <summary>
    ''' A ContextMenu appears when it is assigned to a control's ContextMenu property and that
    ''' control is right-clicked, or when its Show method is called; each MenuItem raises Click,
    ''' which Handles clauses on these WithEvents fields can bind to.
    ''' </summary>
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents itemSelect As System.Windows.Forms.MenuItem
    Friend WithEvents itemS As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents item_move As System.Windows.Forms.MenuItem
    Friend WithEvents item_remove As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents item_Place As System.Windows.Forms.MenuItem
    Friend WithEvents item_People As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents item_showOutlay As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents itemHistory As System.Windows.Forms.MenuItem
    Friend WithEvents itemHistoryMove As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents item_clone As System.Windows.Forms.MenuItem

    Friend WithEvents sdaMotion As System.Data.OleDb.OleDbDataAdapter

    Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand11 As System.Data.OleDb.OleDbCommand

    Friend WithEvents Ds_ShowOutlayDepotDevice1 As Computers_Keeper.ds_ShowOutlayDepotDevice

    ''' <summary>
    ''' Fill returns the number of rows added or refreshed, so a result of 0 means the select
    ''' matched no rows rather than that the call failed; failures throw instead of returning a
    ''' count.
    ''' </summary>
    Friend WithEvents sdaHistory As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_HistoryDepot1 As Computers_Keeper.ds_HistoryDepot

    Friend WithEvents sdaHistoryMove As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_HistoryMove1 As Computers_Keeper.ds_HistoryMove

    Friend WithEvents sdaSeleHistoryMove As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_SeleHistoryMove1 As Computers_Keeper.ds_SeleHistoryMove

    Friend WithEvents sdaSelePlace As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaSelePeople As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' One ToolTip component can serve many controls: SetToolTip keeps a separate text for each
    ''' control, and passing Nothing as the text removes that control's tip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' del is a standalone command, not part of an adapter; unlike Fill and Update, ExecuteNonQuery
    ''' does not open the connection by itself, so the connection must already be open or the call
    ''' throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents del As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaOld As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_OldKodDevice1 As Computers_Keeper.ds_OldKodDevice
    Friend WithEvents sdaTest As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_Test_Device1 As Computers_Keeper.ds_Test_Device
    ''' <summary>
    ''' Setting Enabled to False on a GroupBox disables every control placed inside it, and hiding
    ''' or removing the GroupBox takes its child controls with it.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtModel As System.Windows.Forms.TextBox
    Friend WithEvents txtType As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSerNom As System.Windows.Forms.TextBox
    Friend WithEvents txtInvNom As System.Windows.Forms.TextBox
    Friend WithEvents txtGarNom As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPayNom As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Text on these boxes is always a string, so a numeric value must be parsed; empty or
    ''' malformed text fails conversion.
    ''' </summary>
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing when no entry is chosen, as can
    ''' happen after its list is refilled, so code reading its selection must allow for that case.
    ''' </summary>
    Friend WithEvents cmbState As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbDriver As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtFioPlacing As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbPlacing As System.Windows.Forms.ComboBox
    Friend WithEvents txtProf As System.Windows.Forms.TextBox
    Friend WithEvents ckbProf As System.Windows.Forms.CheckBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents cmbSupp As System.Windows.Forms.ComboBox
    Friend WithEvents btnType As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtWayBillNom As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBillNom As System.Windows.Forms.TextBox
    Friend WithEvents txtGarPeriod As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' When DropDownStyle is DropDown, the user can type text that matches no list entry; Text then
    ''' holds the typed text while SelectedIndex stays -1.
    ''' </summary>
    Friend WithEvents cmbLiquidate As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ckbKompl As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ckbMove As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cmbDepot As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Checked is True both for CheckState.Checked and, when ThreeState is on, for
    ''' CheckState.Indeterminate, so only CheckState tells those two apart.
    ''' </summary>
    Friend WithEvents ckbRas As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    ''' <summary>
    ''' Nodes can nest to any depth; a node's FullPath joins its own text and its ancestors' texts
    ''' with PathSeparator, a backslash by default, so a node B under a root node A gives A\B, and
    ''' SelectedNode is Nothing when no node is selected.
    ''' </summary>
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmbAdd As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPayer As System.Windows.Forms.ComboBox
    Friend WithEvents OleDbSelectCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaPayer As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaSprSupplier As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaDop As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Parsing these boxes with CDbl or Decimal.Parse follows the current culture: text such as 1,5
    ''' reads as one and a half where the comma is the decimal separator, but as fifteen where the
    ''' comma is a group separator.
    ''' </summary>
    Friend WithEvents txtCourseU As System.Windows.Forms.TextBox
    Friend WithEvents txtPriceU As System.Windows.Forms.TextBox
#End Region
End Class
