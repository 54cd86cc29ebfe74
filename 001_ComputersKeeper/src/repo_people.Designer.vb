Partial Class repo_people
    Inherits parent_repo

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Ds_repo_people1 As ds_Repo_People
    Friend WithEvents sda_Device As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(repo_people))
        Me.Ds_repo_people1 = New Computers_Keeper.ds_Repo_People
        Me.sda_Device = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        CType(Me.Ds_repo_people1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Ds_repo_people1
        '
        Me.Ds_repo_people1.DataSetName = "ds_Repo_People"
        Me.Ds_repo_people1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_people1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'sda_Device
        '
        Me.sda_Device.SelectCommand = Me.OleDbSelectCommand1
        Me.sda_Device.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType"), New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("Expr1", "Expr1"), New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite"), New System.Data.Common.DataColumnMapping("fldFio", "fldFio"), New System.Data.Common.DataColumnMapping("fldDol", "fldDol"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodType", "fldKodType"), New System.Data.Common.DataColumnMapping("fldKodModel", "fldKodModel"), New System.Data.Common.DataColumnMapping("fldKodSupplier", "fldKodSupplier"), New System.Data.Common.DataColumnMapping("fldSerNom", "fldSerNom"), New System.Data.Common.DataColumnMapping("fldInvNom", "fldInvNom"), New System.Data.Common.DataColumnMapping("fldWayBillNom", "fldWayBillNom"), New System.Data.Common.DataColumnMapping("fldWayBillDate", "fldWayBillDate"), New System.Data.Common.DataColumnMapping("fldBillNom", "fldBillNom"), New System.Data.Common.DataColumnMapping("fldBillDate", "fldBillDate"), New System.Data.Common.DataColumnMapping("fldPayNom", "fldPayNom"), New System.Data.Common.DataColumnMapping("fldPayDate", "fldPayDate"), New System.Data.Common.DataColumnMapping("fldGarNom", "fldGarNom"), New System.Data.Common.DataColumnMapping("fldGarDate", "fldGarDate"), New System.Data.Common.DataColumnMapping("fldGarPeriod", "fldGarPeriod"), New System.Data.Common.DataColumnMapping("fldGarTo", "fldGarTo"), New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice"), New System.Data.Common.DataColumnMapping("fldKodState", "fldKodState"), New System.Data.Common.DataColumnMapping("fldKodDriver", "fldKodDriver"), New System.Data.Common.DataColumnMapping("fldMakeDate", "fldMakeDate"), New System.Data.Common.DataColumnMapping("fldLiquidate", "fldLiquidate"), New System.Data.Common.DataColumnMapping("fldKodLiquidate", "fldKodLiquidate"), New System.Data.Common.DataColumnMapping("fldDatePlacing", "fldDatePlacing"), New System.Data.Common.DataColumnMapping("fldFioPlacing", "fldFioPlacing"), New System.Data.Common.DataColumnMapping("fldKodPlacing", "fldKodPlacing"), New System.Data.Common.DataColumnMapping("fldProf", "fldProf"), New System.Data.Common.DataColumnMapping("fldHistoryProf", "fldHistoryProf"), New System.Data.Common.DataColumnMapping("fldHistoryMove", "fldHistoryMove"), New System.Data.Common.DataColumnMapping("fldKodDevice1", "fldKodDevice1"), New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldDatePost", "fldDatePost"), New System.Data.Common.DataColumnMapping("fldKompl", "fldKompl"), New System.Data.Common.DataColumnMapping("fldRas", "fldRas"), New System.Data.Common.DataColumnMapping("fldKodDeviceOld", "fldKodDeviceOld"), New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("Expr2", "Expr2"), New System.Data.Common.DataColumnMapping("Expr3", "Expr3"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("Expr4", "Expr4")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople")})
        '
        'odc
        '
        Me.odc.ConnectionString = resources.GetString("odc.ConnectionString")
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
        'repo_people
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1232, 827)
        Me.ContextMenu = Me.ContextMenu1
        Me.Name = "repo_people"
        Me.Text = "Данные по сотруднику (для экспорта в Excel используйте правую кнопку мыши)"
        CType(Me.Ds_repo_people1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
