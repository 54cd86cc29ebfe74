' A Windows Forms form declared as a partial class whose fields hold string and integer keys, a
' SQL Server connection with four data adapters and four command builders, designer-created OleDb
' adapters with their commands, a typed dataset and a few controls. The constructor builds the
' designer parts first and then calls init_comp. Dispose releases the designer's component
' container before handing off to the base class.
Partial Public Class frmAddHistoryMove
    Inherits parent
    ''' <summary>
    ''' All seven names share the one As String clause, so each is a String field that starts as
    ''' Nothing.
    ''' </summary>
    Dim kDepot, kPlace, kPeople, kFirm, kShop, kSite, kDevice As String
    Dim kType As Integer
    Dim odc1 As SqlClient.SqlConnection
    Dim sdaSQL, sdaSQLPlace, sdaSQLPeople, sdaSQLHistory As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' A SqlCommandBuilder, once tied to an adapter, derives that adapter's insert, update and
    ''' delete commands from its select command.
    ''' </summary>
    Dim cb1, cb2, cb3, cb4 As SqlClient.SqlCommandBuilder

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents sdaHistory As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents sdaDevice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaPlace As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaPeople As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_AddHistoryMove1 As Computers_Keeper.ds_AddHistoryMove
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' init_comp runs only after InitializeComponent, so the designer fields are already created
    ''' when it starts.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        init_comp()
    End Sub

    'Required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer created no container, and on the finalizer
        ' path, where disposing is False, it is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on every call, whatever the branch above did.
        MyBase.Dispose(disposing)
    End Sub

End Class
