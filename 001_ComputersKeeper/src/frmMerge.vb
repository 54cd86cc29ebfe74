' Declares one part of a form derived from parent: the controls it shows, and the data-access
' state its other code shares. That state pairs OLE DB adapters and command builders with SQL
' Server ones, next to a single shared DataSet and two tree views, each with its own node field
' and image list. The form exposes three events that other code can subscribe to.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Threading
Partial Public Class frmMerge
    Inherits parent
    Dim c As OleDbConnection
    ''' <summary>
    ''' Numbered 1 to 4 in step with the command builders on the next line; a command builder
    ''' generates insert, update and delete commands only for the adapter it is attached to.
    ''' </summary>
    Dim db1, db2, db3, db4 As OleDbDataAdapter
    Dim dbc1, dbc2, dbc3, dbc4 As OleDbCommandBuilder
    ''' <summary>
    ''' Created along with the form, so it is never Nothing, unlike the connections and adapters,
    ''' which stay Nothing until something assigns them.
    ''' </summary>
    Dim ds1 As New DataSet
    Dim dr, dr1 As DataRow
    Dim cSQL As SqlConnection
    Dim dbSQL1, dbSQLMerge As SqlDataAdapter
    Dim dbcSQL1, dbcSQLMerge As SqlCommandBuilder
    Private mySelNodeTRV1, mySelNodeTRV2 As TreeNode
    Private iml1, iml2 As New ImageList
    Dim kDB As Integer = 0
    Public Event Compl As ComplEventHandler
    Public Event Message As MessageEventHandler
    Public Event SetPgr As SetPgrEventHandler

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents trv2 As System.Windows.Forms.TreeView
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents p2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pgr1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Up As System.Windows.Forms.DomainUpDown
    Friend WithEvents cAuto As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents pct2 As System.Windows.Forms.PictureBox
    Friend WithEvents pct3 As System.Windows.Forms.PictureBox
    Friend WithEvents pct4 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tTime As System.Windows.Forms.TextBox
    Friend WithEvents cTime As System.Windows.Forms.CheckBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
        ' init_comp is called only after InitializeComponent has returned, so swapping these two
        ' calls changes what already exists when init_comp starts.
        init_comp()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' On a finalizer call, disposing is False and managed members are left alone; components
        ' can be Nothing when the designer created no container-held components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the cleanup in parent always happens.
        MyBase.Dispose(disposing)
    End Sub
End Class
