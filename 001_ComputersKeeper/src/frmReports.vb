' Holds the fields and designer-created controls of a form that inherits from parent, with
' counters, query-fragment strings, flags and TNode holders kept at class level so every method of
' the class shares them. The constructor builds the designer controls first and only then runs
' init_comp. Dispose releases the designer's component container before handing off to the base
' form.
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmReports
    Inherits parent
    Private i As Integer

    Private j As Integer

    Private k As Integer

    Private n As Integer

    Private m As Integer

    Private l As Integer

    Private t As Integer

    Dim s_Add As String = " - "

    Private iml1 As ImageList

    Private t1 As TreeNode
    Dim kodM As Integer

    ''' <summary>
    ''' SQInner, SQFields, SQOrder, SQGroup and SQFrom have no initializer, so each is Nothing until
    ''' something assigns it, and code that concatenates or tests them must allow for that.
    ''' </summary>
    Dim CountInner As Integer
    Dim SQInner As String
    Dim SQFields As String
    Dim SQOrder As String
    Dim SQGroup As String
    Dim SQFrom As String
    '-------------------------------------
    Dim Start As Boolean = False
    Dim start1 As Boolean = False
    Dim OpenXlt As Boolean = False
    '------------
    Dim mySelNodeTRV1 As TNode
    Dim mySelNodeTRV2 As TNode
    Dim mySelNodeTD As TNode
    Dim mySelNodeTS As TNode
    Dim mySelNodeTG As TNode
    '--------------------------------------
    Dim TX As TNode
    Dim TX1 As TNode
    Dim TX2 As TNode

    Public Sub New()
        InitializeComponent()
        ' init_comp runs after InitializeComponent, so any use it makes of the form's controls
        ' finds them already created.
        init_comp()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no container-held components, and
        ' disposing is False on the finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class is always disposed, whichever way the branch above goes.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses, and Friend
    ''' keeps them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbMainTable As System.Windows.Forms.ComboBox
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents trv2 As System.Windows.Forms.TreeView
    Friend WithEvents pct2 As System.Windows.Forms.PictureBox
    Friend WithEvents pct3 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TD As System.Windows.Forms.TreeView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TS As System.Windows.Forms.TreeView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TG As System.Windows.Forms.TreeView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents Button8 As System.Windows.Forms.Button
End Class
