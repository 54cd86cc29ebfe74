<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class repo_deviceAll
    Inherits Computers_Keeper.parent_repo

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents sdaModel As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents Ds_repo_deviceAll1 As Computers_Keeper.ds_repo_deviceAll
    Friend WithEvents sdaDevice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_repo_deviceAllAll1 As Computers_Keeper.ds_repo_deviceAllAll
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(repo_deviceAll))
        Me.sdaModel = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.Ds_repo_deviceAll1 = New Computers_Keeper.ds_repo_deviceAll
        Me.sdaDevice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.Ds_repo_deviceAllAll1 = New Computers_Keeper.ds_repo_deviceAllAll
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        CType(Me.Ds_repo_deviceAll1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds_repo_deviceAllAll1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sdaModel
        '
        Me.sdaModel.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaModel.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel"), New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType"), New System.Data.Common.DataColumnMapping("kol", "kol"), New System.Data.Common.DataColumnMapping("fldBillNom", "fldBillNom"), New System.Data.Common.DataColumnMapping("fldBillDate", "fldBillDate"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost")})
        '
        'odc
        '
        Me.odc.ConnectionString = resources.GetString("odc.ConnectionString")
        '
        'Ds_repo_deviceAll1
        '
        Me.Ds_repo_deviceAll1.DataSetName = "ds_repo_deviceAll"
        Me.Ds_repo_deviceAll1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_deviceAll1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'sdaDevice
        '
        Me.sdaDevice.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaDevice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldSerNom", "fldSerNom"), New System.Data.Common.DataColumnMapping("fldInvNom", "fldInvNom"), New System.Data.Common.DataColumnMapping("fldDatePlacing", "fldDatePlacing"), New System.Data.Common.DataColumnMapping("fldNameState", "fldNameState"), New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType"), New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel"), New System.Data.Common.DataColumnMapping("fldNameSupplier", "fldNameSupplier"), New System.Data.Common.DataColumnMapping("fldBillNom", "fldBillNom"), New System.Data.Common.DataColumnMapping("fldBillDate", "fldBillDate"), New System.Data.Common.DataColumnMapping("fldNamePlace", "fldNamePlace"), New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName"), New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldNameDepot", "fldNameDepot"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice"), New System.Data.Common.DataColumnMapping("fldKodModel", "fldKodModel"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldKodState", "fldKodState"), New System.Data.Common.DataColumnMapping("fldKodSupplier", "fldKodSupplier"), New System.Data.Common.DataColumnMapping("fldKodType", "fldKodType"), New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite"), New System.Data.Common.DataColumnMapping("fldNameFirm", "fldNameFirm"), New System.Data.Common.DataColumnMapping("fldNameShop", "fldNameShop")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbSelectCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("Param3", System.Data.OleDb.OleDbType.Date), New System.Data.OleDb.OleDbParameter("Param4", System.Data.OleDb.OleDbType.Date), New System.Data.OleDb.OleDbParameter("fldDatePost2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("fldDatePost3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("Param7", System.Data.OleDb.OleDbType.Date), New System.Data.OleDb.OleDbParameter("Param8", System.Data.OleDb.OleDbType.Date), New System.Data.OleDb.OleDbParameter("fldDatePost4", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("fldDatePost5", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("Param11", System.Data.OleDb.OleDbType.Date), New System.Data.OleDb.OleDbParameter("Param12", System.Data.OleDb.OleDbType.Date)})
        '
        'Ds_repo_deviceAllAll1
        '
        Me.Ds_repo_deviceAllAll1.DataSetName = "ds_repo_deviceAllAll"
        Me.Ds_repo_deviceAllAll1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_deviceAllAll1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        'repo_deviceAll
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1232, 827)
        Me.ContextMenu = Me.ContextMenu1
        Me.Name = "repo_deviceAll"
        Me.Text = "Устройства (для экспорта в Excel используйте правую кнопку мыши)"
        CType(Me.Ds_repo_deviceAll1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_repo_deviceAllAll1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
