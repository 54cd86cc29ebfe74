Partial Class repo_deviceUst
    Inherits Computers_Keeper.parent_repo

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents sdaAll As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Ds_repo_deviceUst1 As Computers_Keeper.ds_repo_deviceUst

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(repo_deviceUst))
        Me.sdaAll = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.Ds_repo_deviceUst1 = New Computers_Keeper.ds_repo_deviceUst
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        CType(Me.Ds_repo_deviceUst1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sdaAll
        '
        Me.sdaAll.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaAll.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldSerNom", "fldSerNom"), New System.Data.Common.DataColumnMapping("fldInvNom", "fldInvNom"), New System.Data.Common.DataColumnMapping("fldBillNom", "fldBillNom"), New System.Data.Common.DataColumnMapping("fldBillDate", "fldBillDate"), New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice"), New System.Data.Common.DataColumnMapping("fldDatePlacing", "fldDatePlacing"), New System.Data.Common.DataColumnMapping("fldFioPlacing", "fldFioPlacing"), New System.Data.Common.DataColumnMapping("fldDatePost", "fldDatePost"), New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel"), New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType"), New System.Data.Common.DataColumnMapping("fldKodP", "fldKodP"), New System.Data.Common.DataColumnMapping("fldNamePlace", "fldNamePlace"), New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName"), New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldNameFirm", "fldNameFirm"), New System.Data.Common.DataColumnMapping("fldNameShop", "fldNameShop"), New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite"), New System.Data.Common.DataColumnMapping("fldNameDepot", "fldNameDepot"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot"), New System.Data.Common.DataColumnMapping("fldKodDevice1", "fldKodDevice1")})})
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
        'Ds_repo_deviceUst1
        '
        Me.Ds_repo_deviceUst1.DataSetName = "ds_repo_deviceUst"
        Me.Ds_repo_deviceUst1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_deviceUst1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        'repo_deviceUst
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1232, 827)
        Me.ContextMenu = Me.ContextMenu1
        Me.Name = "repo_deviceUst"
        Me.Text = "Сведения по установкам (для экспорта в Excel используйте правую кнопку мыши)"
        CType(Me.Ds_repo_deviceUst1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
End Class
