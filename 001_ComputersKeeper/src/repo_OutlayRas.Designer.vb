<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class repo_OutlayRas
    Inherits parent_repo

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents sdaMotion As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Ds_repo_OutlayRas1 As Computers_Keeper.ds_repo_OutlayRas
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(repo_OutlayRas))
        Me.sdaMotion = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.Ds_repo_OutlayRas1 = New Computers_Keeper.ds_repo_OutlayRas
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        CType(Me.Ds_repo_OutlayRas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sdaMotion
        '
        Me.sdaMotion.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaMotion.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblMotionOutlay", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldDateMotion", "fldDateMotion"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot"), New System.Data.Common.DataColumnMapping("fldQMotion", "fldQMotion"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldSMotion", "fldSMotion"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldNamePlace", "fldNamePlace"), New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName"), New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldNameShop", "fldNameShop"), New System.Data.Common.DataColumnMapping("fldNameFirm", "fldNameFirm"), New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite"), New System.Data.Common.DataColumnMapping("fldNameDepot", "fldNameDepot"), New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType"), New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel"), New System.Data.Common.DataColumnMapping("fldSerNom", "fldSerNom"), New System.Data.Common.DataColumnMapping("fldInvNom", "fldInvNom"), New System.Data.Common.DataColumnMapping("Kod", "Kod"), New System.Data.Common.DataColumnMapping("fldKodArrivalOutlay", "fldKodArrivalOutlay"), New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice"), New System.Data.Common.DataColumnMapping("Expr1", "Expr1"), New System.Data.Common.DataColumnMapping("fldKodMotion", "fldKodMotion"), New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("Expr2", "Expr2"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldDateMotion", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"), New System.Data.OleDb.OleDbParameter("fldDateMotion1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"), New System.Data.OleDb.OleDbParameter("fldDateMotion2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"), New System.Data.OleDb.OleDbParameter("fldDateMotion3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"), New System.Data.OleDb.OleDbParameter("fldDateMotion4", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"), New System.Data.OleDb.OleDbParameter("fldDateMotion5", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"), New System.Data.OleDb.OleDbParameter("fldDateMotion6", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"), New System.Data.OleDb.OleDbParameter("fldDateMotion7", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"), New System.Data.OleDb.OleDbParameter("fldDateMotion8", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"), New System.Data.OleDb.OleDbParameter("fldDateMotion9", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"), New System.Data.OleDb.OleDbParameter("fldDateMotion10", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"), New System.Data.OleDb.OleDbParameter("fldDateMotion11", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion")})
        '
        'odc
        '
        Me.odc.ConnectionString = resources.GetString("odc.ConnectionString")
        '
        'Ds_repo_OutlayRas1
        '
        Me.Ds_repo_OutlayRas1.DataSetName = "ds_repo_OutlayRas"
        Me.Ds_repo_OutlayRas1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_OutlayRas1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        'repo_OutlayRas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1232, 827)
        Me.ContextMenu = Me.ContextMenu1
        Me.Name = "repo_OutlayRas"
        Me.Text = "Расход товаров за период (для экспорта в Excel используйте правую кнопку мыши)"
        CType(Me.Ds_repo_OutlayRas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
