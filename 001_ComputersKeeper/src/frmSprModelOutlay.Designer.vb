Partial Class frmSprModelOutlay
#Region " Windows Form Designer generated code "

    'Шаблон dispose, вставленный Windows Form Designer.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Необходимо для конструктора форм Windows Forms.
    Private components As System.ComponentModel.IContainer
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnImg1 As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents sdaModelOutlay As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnAddModel As System.Windows.Forms.Button
    Friend WithEvents btnOK1 As System.Windows.Forms.Button
    Friend WithEvents sdaSprCorp As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnDelModel As System.Windows.Forms.Button
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents txtNoteModel As System.Windows.Forms.TextBox
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents txtNameModel As System.Windows.Forms.TextBox
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents txtNameType1 As System.Windows.Forms.TextBox
    Friend WithEvents cmbCorp As System.Windows.Forms.ComboBox
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents tpg3 As System.Windows.Forms.TabPage
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnDelType As System.Windows.Forms.Button
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnAddType As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnImg As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtNameType As System.Windows.Forms.TextBox
    Friend WithEvents tpg2 As System.Windows.Forms.TabPage
    Friend WithEvents trvType As System.Windows.Forms.TreeView
    Friend WithEvents tpg1 As System.Windows.Forms.TabPage
    Friend WithEvents tct1 As System.Windows.Forms.TabControl
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents sdaTypeOutlay As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents scModel As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_SprOutlay1 As ds_SprOutlay
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents sdaSprEdizm As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEdizm As System.Windows.Forms.ComboBox
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
#End Region
End Class
