Imports System.Data.SqlClient
Imports System.Drawing.Printing          'for printing
Imports System.Globalization
Imports System.Text
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class repo_harDevice
    Inherits parent_repo

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents sdaDevice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents sdaHistory As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_repo_harDevice1 As Computers_Keeper.ds_repo_harDevice
    Friend WithEvents sdaDevice1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_repo_harDeviceK1 As Computers_Keeper.ds_repo_harDeviceK
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(repo_harDevice))
        Me.sdaDevice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.sdaHistory = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.Ds_repo_harDevice1 = New Computers_Keeper.ds_repo_harDevice
        Me.sdaDevice1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.Ds_repo_harDeviceK1 = New Computers_Keeper.ds_repo_harDeviceK
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        CType(Me.Ds_repo_harDevice1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds_repo_harDeviceK1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sdaDevice
        '
        Me.sdaDevice.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaDevice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType"), New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel"), New System.Data.Common.DataColumnMapping("fldNameSupplier", "fldNameSupplier"), New System.Data.Common.DataColumnMapping("fldNameCorp", "fldNameCorp"), New System.Data.Common.DataColumnMapping("fldNameLiquidate", "fldNameLiquidate"), New System.Data.Common.DataColumnMapping("fldNamePlacing", "fldNamePlacing"), New System.Data.Common.DataColumnMapping("fldIcoType", "fldIcoType"), New System.Data.Common.DataColumnMapping("fldIcoModel", "fldIcoModel"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodType", "fldKodType"), New System.Data.Common.DataColumnMapping("fldKodModel", "fldKodModel"), New System.Data.Common.DataColumnMapping("fldKodSupplier", "fldKodSupplier"), New System.Data.Common.DataColumnMapping("fldSerNom", "fldSerNom"), New System.Data.Common.DataColumnMapping("fldInvNom", "fldInvNom"), New System.Data.Common.DataColumnMapping("fldWayBillNom", "fldWayBillNom"), New System.Data.Common.DataColumnMapping("fldWayBillDate", "fldWayBillDate"), New System.Data.Common.DataColumnMapping("fldBillNom", "fldBillNom"), New System.Data.Common.DataColumnMapping("fldBillDate", "fldBillDate"), New System.Data.Common.DataColumnMapping("fldPayNom", "fldPayNom"), New System.Data.Common.DataColumnMapping("fldPayDate", "fldPayDate"), New System.Data.Common.DataColumnMapping("fldGarNom", "fldGarNom"), New System.Data.Common.DataColumnMapping("fldGarDate", "fldGarDate"), New System.Data.Common.DataColumnMapping("fldGarPeriod", "fldGarPeriod"), New System.Data.Common.DataColumnMapping("fldGarTo", "fldGarTo"), New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice"), New System.Data.Common.DataColumnMapping("fldKodState", "fldKodState"), New System.Data.Common.DataColumnMapping("fldKodDriver", "fldKodDriver"), New System.Data.Common.DataColumnMapping("fldMakeDate", "fldMakeDate"), New System.Data.Common.DataColumnMapping("fldLiquidate", "fldLiquidate"), New System.Data.Common.DataColumnMapping("fldKodLiquidate", "fldKodLiquidate"), New System.Data.Common.DataColumnMapping("fldDatePlacing", "fldDatePlacing"), New System.Data.Common.DataColumnMapping("fldFioPlacing", "fldFioPlacing"), New System.Data.Common.DataColumnMapping("fldKodPlacing", "fldKodPlacing"), New System.Data.Common.DataColumnMapping("fldProf", "fldProf"), New System.Data.Common.DataColumnMapping("fldHistoryProf", "fldHistoryProf"), New System.Data.Common.DataColumnMapping("fldHistoryMove", "fldHistoryMove"), New System.Data.Common.DataColumnMapping("fldKodDevice1", "fldKodDevice1"), New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldDatePost", "fldDatePost"), New System.Data.Common.DataColumnMapping("fldKompl", "fldKompl"), New System.Data.Common.DataColumnMapping("fldRas", "fldRas"), New System.Data.Common.DataColumnMapping("fldKodDeviceOld", "fldKodDeviceOld"), New System.Data.Common.DataColumnMapping("fldKodCorp", "fldKodCorp"), New System.Data.Common.DataColumnMapping("Expr1", "Expr1"), New System.Data.Common.DataColumnMapping("Expr2", "Expr2"), New System.Data.Common.DataColumnMapping("Expr3", "Expr3"), New System.Data.Common.DataColumnMapping("Expr4", "Expr4"), New System.Data.Common.DataColumnMapping("Expr5", "Expr5")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice")})
        '
        'odc
        '
        Me.odc.ConnectionString = resources.GetString("odc.ConnectionString")
        '
        'sdaHistory
        '
        Me.sdaHistory.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaHistory.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblHistoryMove", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldKodMove", "fldKodMove"), New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite"), New System.Data.Common.DataColumnMapping("fldDatePlacing", "fldDatePlacing"), New System.Data.Common.DataColumnMapping("fldKodState", "fldKodState"), New System.Data.Common.DataColumnMapping("fldFioPlacing", "fldFioPlacing"), New System.Data.Common.DataColumnMapping("fldKodPlacing", "fldKodPlacing"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldTypeMove", "fldTypeMove"), New System.Data.Common.DataColumnMapping("fldKodDevice1", "fldKodDevice1"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName"), New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite"), New System.Data.Common.DataColumnMapping("fldNAmeShop", "fldNAmeShop"), New System.Data.Common.DataColumnMapping("fldNameFirm", "fldNameFirm"), New System.Data.Common.DataColumnMapping("fldNameDepot", "fldNameDepot")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbSelectCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"), New System.Data.OleDb.OleDbParameter("fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"), New System.Data.OleDb.OleDbParameter("fldKodDevice2", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice")})
        '
        'Ds_repo_harDevice1
        '
        Me.Ds_repo_harDevice1.DataSetName = "ds_repo_harDevice"
        Me.Ds_repo_harDevice1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_harDevice1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'sdaDevice1
        '
        Me.sdaDevice1.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaDevice1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel"), New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodType", "fldKodType"), New System.Data.Common.DataColumnMapping("fldKodModel", "fldKodModel"), New System.Data.Common.DataColumnMapping("fldKodSupplier", "fldKodSupplier"), New System.Data.Common.DataColumnMapping("fldSerNom", "fldSerNom"), New System.Data.Common.DataColumnMapping("fldInvNom", "fldInvNom"), New System.Data.Common.DataColumnMapping("fldWayBillNom", "fldWayBillNom"), New System.Data.Common.DataColumnMapping("fldWayBillDate", "fldWayBillDate"), New System.Data.Common.DataColumnMapping("fldBillNom", "fldBillNom"), New System.Data.Common.DataColumnMapping("fldBillDate", "fldBillDate"), New System.Data.Common.DataColumnMapping("fldPayNom", "fldPayNom"), New System.Data.Common.DataColumnMapping("fldPayDate", "fldPayDate"), New System.Data.Common.DataColumnMapping("fldGarNom", "fldGarNom"), New System.Data.Common.DataColumnMapping("fldGarDate", "fldGarDate"), New System.Data.Common.DataColumnMapping("fldGarPeriod", "fldGarPeriod"), New System.Data.Common.DataColumnMapping("fldGarTo", "fldGarTo"), New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice"), New System.Data.Common.DataColumnMapping("fldKodState", "fldKodState"), New System.Data.Common.DataColumnMapping("fldKodDriver", "fldKodDriver"), New System.Data.Common.DataColumnMapping("fldMakeDate", "fldMakeDate"), New System.Data.Common.DataColumnMapping("fldLiquidate", "fldLiquidate"), New System.Data.Common.DataColumnMapping("fldKodLiquidate", "fldKodLiquidate"), New System.Data.Common.DataColumnMapping("fldDatePlacing", "fldDatePlacing"), New System.Data.Common.DataColumnMapping("fldFioPlacing", "fldFioPlacing"), New System.Data.Common.DataColumnMapping("fldKodPlacing", "fldKodPlacing"), New System.Data.Common.DataColumnMapping("fldProf", "fldProf"), New System.Data.Common.DataColumnMapping("fldHistoryProf", "fldHistoryProf"), New System.Data.Common.DataColumnMapping("fldHistoryMove", "fldHistoryMove"), New System.Data.Common.DataColumnMapping("fldKodDevice1", "fldKodDevice1"), New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldDatePost", "fldDatePost"), New System.Data.Common.DataColumnMapping("fldKompl", "fldKompl"), New System.Data.Common.DataColumnMapping("fldRas", "fldRas"), New System.Data.Common.DataColumnMapping("fldKodDeviceOld", "fldKodDeviceOld"), New System.Data.Common.DataColumnMapping("Expr1", "Expr1"), New System.Data.Common.DataColumnMapping("Expr2", "Expr2")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
        Me.OleDbSelectCommand3.Connection = Me.odc
        Me.OleDbSelectCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice1")})
        '
        'Ds_repo_harDeviceK1
        '
        Me.Ds_repo_harDeviceK1.DataSetName = "ds_repo_harDeviceK"
        Me.Ds_repo_harDeviceK1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_harDeviceK1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        'repo_harDevice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1232, 827)
        Me.ContextMenu = Me.ContextMenu1
        Me.Name = "repo_harDevice"
        Me.Text = "Данные по устройству"
        CType(Me.Ds_repo_harDevice1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_repo_harDeviceK1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
