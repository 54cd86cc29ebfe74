Partial Class frmSprModel
    Inherits Computers_Keeper.parent

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents sdaSprCorp As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaSprModel As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaSprType As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents tct1 As System.Windows.Forms.TabControl
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents tpg1 As System.Windows.Forms.TabPage
    Friend WithEvents trvType As System.Windows.Forms.TreeView
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents tpg2 As System.Windows.Forms.TabPage
    Friend WithEvents txtNameType As System.Windows.Forms.TextBox
    Friend WithEvents btnOK1 As System.Windows.Forms.Button
    Friend WithEvents btnImg As System.Windows.Forms.Button
    Friend WithEvents btnAddType As System.Windows.Forms.Button
    Friend WithEvents btnDelType As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents tpg3 As System.Windows.Forms.TabPage
    Friend WithEvents cmbCorp As System.Windows.Forms.ComboBox
    Friend WithEvents txtNameType1 As System.Windows.Forms.TextBox
    Friend WithEvents scDeviceModel As System.Data.OleDb.OleDbCommand
    Friend WithEvents txtNameModel As System.Windows.Forms.TextBox
    Friend WithEvents txtNoteModel As System.Windows.Forms.TextBox
    Friend WithEvents cbx1 As System.Windows.Forms.CheckBox
    Friend WithEvents scDeviceType As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnDelModel As System.Windows.Forms.Button
    Friend WithEvents btnAddModel As System.Windows.Forms.Button
    Friend WithEvents btnImg1 As System.Windows.Forms.Button
    Friend WithEvents Ds_SprModel1 As Computers_Keeper.ds_SprModel
End Class
