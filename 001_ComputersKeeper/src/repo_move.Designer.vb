<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class repo_move
    Inherits Computers_Keeper.parent_repo

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents sdaHis As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents Ds_repo_move1 As Computers_Keeper.ds_repo_move
    Friend WithEvents sdaDev As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaAll As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_repo_move_dev1 As Computers_Keeper.ds_repo_move_dev
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(repo_move))
        Me.sdaHis = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.Ds_repo_move1 = New Computers_Keeper.ds_repo_move
        Me.sdaDev = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.sdaAll = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.Ds_repo_move_dev1 = New Computers_Keeper.ds_repo_move_dev
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        CType(Me.Ds_repo_move1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds_repo_move_dev1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sdaHis
        '
        Me.sdaHis.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaHis.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldSerNom", "fldSerNom"), New System.Data.Common.DataColumnMapping("fldInvNom", "fldInvNom"), New System.Data.Common.DataColumnMapping("fldBillNom", "fldBillNom"), New System.Data.Common.DataColumnMapping("fldBillDate", "fldBillDate"), New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice"), New System.Data.Common.DataColumnMapping("fldDatePlacing", "fldDatePlacing"), New System.Data.Common.DataColumnMapping("fldFioPlacing", "fldFioPlacing"), New System.Data.Common.DataColumnMapping("fldDatePost", "fldDatePost"), New System.Data.Common.DataColumnMapping("fldNameState", "fldNameState"), New System.Data.Common.DataColumnMapping("fldNameSupplier", "fldNameSupplier"), New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel"), New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType"), New System.Data.Common.DataColumnMapping("fldKodP", "fldKodP"), New System.Data.Common.DataColumnMapping("fldNamePlace", "fldNamePlace"), New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName"), New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldNameFirm", "fldNameFirm"), New System.Data.Common.DataColumnMapping("fldNameShop", "fldNameShop"), New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite"), New System.Data.Common.DataColumnMapping("fldNameDepot", "fldNameDepot"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot"), New System.Data.Common.DataColumnMapping("fldKodDevice1", "fldKodDevice1"), New System.Data.Common.DataColumnMapping("fldNamePlacing", "fldNamePlacing"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice"), New System.Data.Common.DataColumnMapping("fldKodModel", "fldKodModel"), New System.Data.Common.DataColumnMapping("Expr1", "Expr1"), New System.Data.Common.DataColumnMapping("fldKodState", "fldKodState"), New System.Data.Common.DataColumnMapping("fldKodSupplier", "fldKodSupplier"), New System.Data.Common.DataColumnMapping("fldKodType", "fldKodType")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Param1", System.Data.OleDb.OleDbType.[Date]), New System.Data.OleDb.OleDbParameter("Param2", System.Data.OleDb.OleDbType.[Date]), New System.Data.OleDb.OleDbParameter("Param3", System.Data.OleDb.OleDbType.[Date]), New System.Data.OleDb.OleDbParameter("Param4", System.Data.OleDb.OleDbType.[Date]), New System.Data.OleDb.OleDbParameter("Param5", System.Data.OleDb.OleDbType.[Date]), New System.Data.OleDb.OleDbParameter("Param6", System.Data.OleDb.OleDbType.[Date])})
        '
        'odc
        '
        Me.odc.ConnectionString = resources.GetString("odc.ConnectionString")
        '
        'Ds_repo_move1
        '
        Me.Ds_repo_move1.DataSetName = "ds_repo_move"
        Me.Ds_repo_move1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_move1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'sdaDev
        '
        Me.sdaDev.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaDev.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblHistoryMove", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldDatePlacing", "fldDatePlacing"), New System.Data.Common.DataColumnMapping("fldFioPlacing", "fldFioPlacing"), New System.Data.Common.DataColumnMapping("fldNameState", "fldNameState"), New System.Data.Common.DataColumnMapping("fldNamePlacing", "fldNamePlacing"), New System.Data.Common.DataColumnMapping("fldNameFirm", "fldNameFirm"), New System.Data.Common.DataColumnMapping("fldNameShop", "fldNameShop"), New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite"), New System.Data.Common.DataColumnMapping("fldNameDepot", "fldNameDepot"), New System.Data.Common.DataColumnMapping("fldNamePlace", "fldNamePlace"), New System.Data.Common.DataColumnMapping("fldFio", "fldFio")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.odc
        '
        'sdaAll
        '
        Me.sdaAll.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaAll.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldSerNom", "fldSerNom"), New System.Data.Common.DataColumnMapping("fldInvNom", "fldInvNom"), New System.Data.Common.DataColumnMapping("fldBillNom", "fldBillNom"), New System.Data.Common.DataColumnMapping("fldBillDate", "fldBillDate"), New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice"), New System.Data.Common.DataColumnMapping("fldDatePlacing", "fldDatePlacing"), New System.Data.Common.DataColumnMapping("fldFioPlacing", "fldFioPlacing"), New System.Data.Common.DataColumnMapping("fldDatePost", "fldDatePost"), New System.Data.Common.DataColumnMapping("fldNameState", "fldNameState"), New System.Data.Common.DataColumnMapping("fldNameSupplier", "fldNameSupplier"), New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel"), New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType"), New System.Data.Common.DataColumnMapping("fldKodP", "fldKodP"), New System.Data.Common.DataColumnMapping("fldNamePlace", "fldNamePlace"), New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName"), New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldNameFirm", "fldNameFirm"), New System.Data.Common.DataColumnMapping("fldNameShop", "fldNameShop"), New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite"), New System.Data.Common.DataColumnMapping("fldNameDepot", "fldNameDepot"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot"), New System.Data.Common.DataColumnMapping("fldKodDevice1", "fldKodDevice1"), New System.Data.Common.DataColumnMapping("fldNamePlacing", "fldNamePlacing"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
        Me.OleDbSelectCommand3.Connection = Me.odc
        '
        'Ds_repo_move_dev1
        '
        Me.Ds_repo_move_dev1.DataSetName = "ds_repo_move_dev"
        Me.Ds_repo_move_dev1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_move_dev1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Экспорт в Excel"
        '
        'repo_move
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1232, 827)
        Me.ContextMenu = Me.ContextMenu1
        Me.Name = "repo_move"
        Me.Text = "История движения (для экспорта в Excel используйте правую кнопку мыши)"
        CType(Me.Ds_repo_move1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_repo_move_dev1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
