' A WinForms administration form that holds six numbered database slots, each existing in parallel
' for both the OleDb and SqlClient providers: a connection, a data adapter, a command builder and
' a DataSet, plus DataRow fields for working rows. Several TreeViews, image lists and
' selected-node fields track what the user has picked, and fixed message strings hold warnings
' about deleting a group that still has users. Construction runs the designer's
' InitializeComponent first and then init_comp. Dispose releases the designer's component
' container before handing off to the base class.
Partial Public Class frmAdm
    Inherits parent

    ''' <summary>
    ''' The numbered OleDb fields line up by index with the ds fields (connection 1 with adapter 1,
    ''' builder 1 and ds1). They have no initial value, so each stays Nothing until it is assigned.
    ''' </summary>
    Private c1 As OleDb.OleDbConnection, c2 As OleDb.OleDbConnection, c3 As OleDb.OleDbConnection, _
    c4 As OleDb.OleDbConnection, c5 As OleDb.OleDbConnection, c6 As OleDb.OleDbConnection
    ''' <summary>
    ''' A command builder can only generate insert, update and delete commands for an adapter whose
    ''' select command returns key information.
    ''' </summary>
    Private da1 As OleDb.OleDbDataAdapter, da2 As OleDb.OleDbDataAdapter, da3 As OleDb.OleDbDataAdapter, _
    da4 As OleDb.OleDbDataAdapter, da5 As OleDb.OleDbDataAdapter, da6 As OleDb.OleDbDataAdapter
    Private cb1 As OleDb.OleDbCommandBuilder, cb2 As OleDb.OleDbCommandBuilder, cb3 As OleDb.OleDbCommandBuilder, _
    cb4 As OleDb.OleDbCommandBuilder, cb5 As OleDb.OleDbCommandBuilder, cb6 As OleDb.OleDbCommandBuilder

    'Microsoft SQL
    Private cSQL1 As SqlClient.SqlConnection, cSQL2 As SqlClient.SqlConnection, cSQL3 As SqlClient.SqlConnection, _
    cSQL4 As SqlClient.SqlConnection, cSQL5 As SqlClient.SqlConnection, cSQL6 As SqlClient.SqlConnection
    ''' <summary>
    ''' These SqlClient fields use the same one-to-six numbering as the OleDb set, so the same index
    ''' can be served by either provider.
    ''' </summary>
    Private daSQL1 As SqlClient.SqlDataAdapter, daSQL2 As SqlClient.SqlDataAdapter, daSQL3 As SqlClient.SqlDataAdapter, _
    daSQL4 As SqlClient.SqlDataAdapter, daSQL5 As SqlClient.SqlDataAdapter, daSQL6 As SqlClient.SqlDataAdapter
    Private cbSQL1 As SqlClient.SqlCommandBuilder, cbSQL2 As SqlClient.SqlCommandBuilder, cbSQL3 As SqlClient.SqlCommandBuilder, _
    cbSQL4 As SqlClient.SqlCommandBuilder, cbSQL5 As SqlClient.SqlCommandBuilder, cbSQL6 As SqlClient.SqlCommandBuilder
    '**********************

    Private ds1 As DataSet, ds2 As DataSet, ds3 As DataSet, ds4 As DataSet, ds5 As DataSet, ds6 As DataSet
    ''' <summary>
    ''' dr has no number and sits outside the one-to-six scheme.
    ''' </summary>
    Private dr As DataRow, dr1 As DataRow, dr2 As DataRow, dr3 As DataRow, dr4 As DataRow, dr5 As DataRow, dr6 As DataRow
    Dim t, t1, t3, t4 As TreeNode '1-я вкладка: t-уочищает Tree Viewe,если меняется Group Box
    ''' <summary>
    ''' In VB.NET a shared As clause types every name in the list, so all six fields here are
    ''' ImageList and none is Object.
    ''' </summary>
    Private iml1, iml2, iml3, iml4, iml5, imltrv As ImageList
    ''' <summary>
    ''' All six fields are TreeNode, and all start as Nothing until a node is selected.
    ''' </summary>
    Private mySelectedNode, mySelectedNode1, mySelectedNode2, _
                mySelectedNode3, mySelectedNode4, myselectednode5 As TreeNode
    ''' <summary>
    ''' The message says the group still has users and they must be deleted first. vbCr starts the
    ''' second line of the message.
    ''' </summary>
    Private s1 As String = "В группе есть пользователи." & vbCr & _
            "Удалите сначала их."
    Private s2 As String = "Внимание ..."
    ''' <summary>
    ''' This confirmation text says the group will be deleted and asks whether the user is sure. It
    ''' pairs with the caption held in s2.
    ''' </summary>
    Private s3 As String = "Группа будет удалена." & vbCr & _
            "Вы уверены?"
    ''' <summary>
    ''' This constant sets the upper bound of arr_TName's first dimension.
    ''' </summary>
    Private Const max_TName As Integer = 50
    ''' <summary>
    ''' VB array bounds are inclusive, so the array has 51 rows (0 through 50) and 3 columns (0
    ''' through 2), which makes 153 string slots, all Nothing at first.
    ''' </summary>
    Private arr_TName(max_TName, 2) As String

    '+++++++++=++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' +++++++++++++++++  Components  ++++++++++++++++++++++++++++++++++++
    Friend WithEvents CheckUseDomName As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextDomUsName As System.Windows.Forms.TextBox
    Friend WithEvents btnSetCurUser As System.Windows.Forms.Button
    ''' <summary>
    ''' A Dim at class level is Private. The field starts as Nothing, so any code that reads it must
    ''' allow for no previous node.
    ''' </summary>
    Dim LastNode As System.Windows.Forms.TreeNode = Nothing

    ''' <summary>
    ''' This container is filled by designer code. It is the only member that Dispose releases
    ''' explicitly here.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents p2 As System.Windows.Forms.PictureBox
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents tGrName As System.Windows.Forms.TextBox
    Friend WithEvents tUsName As System.Windows.Forms.TextBox
    Friend WithEvents tFio As System.Windows.Forms.TextBox
    Friend WithEvents tProf As System.Windows.Forms.TextBox
    Friend WithEvents tP As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents trv2 As System.Windows.Forms.TreeView
    Friend WithEvents trv3 As System.Windows.Forms.TreeView
    Friend WithEvents p4 As System.Windows.Forms.PictureBox
    Friend WithEvents p3 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents trv5 As System.Windows.Forms.TreeView
    Friend WithEvents trv4 As System.Windows.Forms.TreeView
    Friend WithEvents p5 As System.Windows.Forms.PictureBox
    Friend WithEvents p6 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents p7 As System.Windows.Forms.PictureBox
    Friend WithEvents p8 As System.Windows.Forms.PictureBox
    Friend WithEvents p9 As System.Windows.Forms.PictureBox
    Friend WithEvents p10 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents cShow As System.Windows.Forms.CheckBox
    Friend WithEvents cMod As System.Windows.Forms.CheckBox
    Friend WithEvents cDele As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents trv As System.Windows.Forms.TreeView
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents CheckUser As System.Windows.Forms.CheckBox

    Public Sub New()
        InitializeComponent()
        ' This call comes after InitializeComponent, so init_comp runs once the designer-created
        ' controls exist.
        init_comp()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from finalization, and managed objects such as
        ' the container must not be touched. The null check covers forms whose designer code never
        ' created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs in both cases, whatever value disposing has.
        MyBase.Dispose(disposing)
    End Sub

End Class
