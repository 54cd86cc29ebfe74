Option Strict Off
Option Explicit On

Imports proga.clsStrProga
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class repo_SeleCosts
    Inherits parent

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(repo_SeleCosts))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.CheckNull = New System.Windows.Forms.CheckBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmb_Dop = New System.Windows.Forms.ComboBox
        Me.cmb_Payer = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmb_firm = New System.Windows.Forms.ComboBox
        Me.cmb_shop = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmb_site = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb_depot = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.sdaPayer = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.Ds_repo_SeleCosts1 = New ds_repo_SeleCosts
        Me.sdaFirm = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.sdaDepot = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.sdaShop = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.sdaSite = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.sdaDop = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand
        Me.sdaType = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand
        Me.sdaModel = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.sdaDevice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand
        Me.sdaPeople = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.d_x1 = New System.Windows.Forms.DateTimePicker
        Me.d_x2 = New System.Windows.Forms.DateTimePicker
        Me.GroupBox1.SuspendLayout()
        CType(Me.Ds_repo_SeleCosts1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.d_x2, Me.d_x1, Me.Button13, Me.CheckNull, Me.Button9, Me.Button8, Me.Button7, Me.Button5, Me.Button4, Me.btn5, Me.Button6, Me.Label8, Me.cmb_Dop, Me.cmb_Payer, Me.Label5, Me.Label7, Me.Label6, Me.cmb_firm, Me.cmb_shop, Me.Label4, Me.Label3, Me.Label2, Me.cmb_site, Me.Label1, Me.cmb_depot, Me.Button1})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Location = New System.Drawing.Point(304, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(344, 374)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Задайте период поступлений "
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Bitmap)
        Me.Button13.Location = New System.Drawing.Point(296, 331)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(26, 26)
        Me.Button13.TabIndex = 301
        Me.ToolTip1.SetToolTip(Me.Button13, "Помощь")
        '
        'CheckNull
        '
        Me.CheckNull.Location = New System.Drawing.Point(16, 336)
        Me.CheckNull.Name = "CheckNull"
        Me.CheckNull.Size = New System.Drawing.Size(216, 16)
        Me.CheckNull.TabIndex = 32
        Me.CheckNull.Text = "Устройства с нулевыми затратами"
        '
        'Button9
        '
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Bitmap)
        Me.Button9.Location = New System.Drawing.Point(304, 296)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(20, 20)
        Me.Button9.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.Button9, "Поиск значения")
        '
        'Button8
        '
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Bitmap)
        Me.Button8.Location = New System.Drawing.Point(304, 256)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(20, 20)
        Me.Button8.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.Button8, "Поиск значения")
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Bitmap)
        Me.Button7.Location = New System.Drawing.Point(304, 216)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(20, 20)
        Me.Button7.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.Button7, "Поиск значения")
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Bitmap)
        Me.Button5.Location = New System.Drawing.Point(304, 176)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(20, 20)
        Me.Button5.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.Button5, "Поиск значения")
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Bitmap)
        Me.Button4.Location = New System.Drawing.Point(304, 136)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 20)
        Me.Button4.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.Button4, "Поиск значения")
        '
        'btn5
        '
        Me.btn5.Image = CType(resources.GetObject("btn5.Image"), System.Drawing.Bitmap)
        Me.btn5.Location = New System.Drawing.Point(304, 96)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(20, 20)
        Me.btn5.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.btn5, "Поиск значения")
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Bitmap)
        Me.Button6.Location = New System.Drawing.Point(248, 48)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.Button6, "Выбрать период")
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 280)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 16)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "Дополнение"
        '
        'cmb_Dop
        '
        Me.cmb_Dop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Dop.Location = New System.Drawing.Point(16, 296)
        Me.cmb_Dop.Name = "cmb_Dop"
        Me.cmb_Dop.Size = New System.Drawing.Size(288, 21)
        Me.cmb_Dop.TabIndex = 28
        '
        'cmb_Payer
        '
        Me.cmb_Payer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Payer.Location = New System.Drawing.Point(16, 96)
        Me.cmb_Payer.Name = "cmb_Payer"
        Me.cmb_Payer.Size = New System.Drawing.Size(288, 21)
        Me.cmb_Payer.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "Плательщик"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(152, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "Конечная дата"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(32, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Начальная дата"
        '
        'cmb_firm
        '
        Me.cmb_firm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_firm.Location = New System.Drawing.Point(16, 136)
        Me.cmb_firm.Name = "cmb_firm"
        Me.cmb_firm.Size = New System.Drawing.Size(288, 21)
        Me.cmb_firm.TabIndex = 20
        '
        'cmb_shop
        '
        Me.cmb_shop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_shop.Location = New System.Drawing.Point(16, 176)
        Me.cmb_shop.Name = "cmb_shop"
        Me.cmb_shop.Size = New System.Drawing.Size(288, 21)
        Me.cmb_shop.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Организация"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Подразделение"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 200)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Участок"
        '
        'cmb_site
        '
        Me.cmb_site.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_site.Location = New System.Drawing.Point(16, 216)
        Me.cmb_site.Name = "cmb_site"
        Me.cmb_site.Size = New System.Drawing.Size(288, 21)
        Me.cmb_site.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 240)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Склад"
        '
        'cmb_depot
        '
        Me.cmb_depot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_depot.Location = New System.Drawing.Point(16, 256)
        Me.cmb_depot.Name = "cmb_depot"
        Me.cmb_depot.Size = New System.Drawing.Size(288, 21)
        Me.cmb_depot.TabIndex = 26
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(240, 328)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button1, "Далее >>")
        '
        'trv1
        '
        Me.trv1.CheckBoxes = True
        Me.trv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.ImageIndex = -1
        Me.trv1.Name = "trv1"
        Me.trv1.SelectedImageIndex = -1
        Me.trv1.Size = New System.Drawing.Size(304, 374)
        Me.trv1.TabIndex = 40
        '
        'sdaPayer
        '
        Me.sdaPayer.DeleteCommand = Me.OleDbDeleteCommand1
        Me.sdaPayer.InsertCommand = Me.OleDbInsertCommand1
        Me.sdaPayer.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaPayer.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprFirm", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameFirm", "fldNameFirm")})})
        Me.sdaPayer.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tblSprFirm WHERE (fldKodFirm = ?) AND (fldName = ? OR ? IS NULL AND fldName IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.odc
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameFirm", System.Data.DataRowVersion.Original, Nothing))
        '
        'odc
        '
        Me.odc.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=Computers Keeper.mdb;Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblSprFirm(fldName, fldKodFirm) VALUES (?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.odc
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 50, "fldNameFirm"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, "fldKodFirm"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm AS fldKodFirm FROM tblSprFirm, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?)"
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tblSprFirm SET fldName = ?, fldKodFirm = ? WHERE (fldKodFirm = ?) AND (fldName = ? OR ? IS NULL AND fldName IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.odc
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 50, "fldNameFirm"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, "fldKodFirm"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameFirm", System.Data.DataRowVersion.Original, Nothing))
        '
        'Ds_repo_SeleCosts1
        '
        Me.Ds_repo_SeleCosts1.DataSetName = "ds_repo_SeleCosts"
        Me.Ds_repo_SeleCosts1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_SeleCosts1.Namespace = "http://www.tempuri.org/ds_repo_SeleCosts.xsd"
        '
        'sdaFirm
        '
        Me.sdaFirm.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaFirm.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Table", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldName", "fldName")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm FROM tblSprFirm, tblSprPlace, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) AND (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?)"
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        '
        'sdaDepot
        '
        Me.sdaDepot.DeleteCommand = Me.OleDbDeleteCommand2
        Me.sdaDepot.InsertCommand = Me.OleDbInsertCommand2
        Me.sdaDepot.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaDepot.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprDepot", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameDepot", "fldNameDepot")})})
        Me.sdaDepot.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tblSprDepot WHERE (fldKodDepot = ?) AND (fldName = ? OR ? IS NULL AND fldName IS NULL)"
        Me.OleDbDeleteCommand2.Connection = Me.odc
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDepot", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDepot", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tblSprDepot(fldName, fldKodDepot) VALUES (?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.odc
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldNameDepot"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot"))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT tblSprDepot.fldName AS fldNameDepot FROM tblSprDepot, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?)"
        Me.OleDbSelectCommand3.Connection = Me.odc
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tblSprDepot SET fldName = ?, fldKodDepot = ? WHERE (fldKodDepot = ?) AND (fldName = ? OR ? IS NULL AND fldName IS NULL)"
        Me.OleDbUpdateCommand2.Connection = Me.odc
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldNameDepot"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDepot", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDepot", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaShop
        '
        Me.sdaShop.DeleteCommand = Me.OleDbDeleteCommand3
        Me.sdaShop.InsertCommand = Me.OleDbInsertCommand3
        Me.sdaShop.SelectCommand = Me.OleDbSelectCommand4
        Me.sdaShop.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprShop", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameShop", "fldNameShop")})})
        Me.sdaShop.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tblSprShop WHERE (fldKodShop = ?) AND (fldName = ? OR ? IS NULL AND fldName IS NULL)"
        Me.OleDbDeleteCommand3.Connection = Me.odc
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameShop", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO tblSprShop(fldName, fldKodShop) VALUES (?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.odc
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameShop"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT tblSprShop.fldName AS fldNameShop FROM tblSprShop, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) AND (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?)"
        Me.OleDbSelectCommand4.Connection = Me.odc
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE tblSprShop SET fldName = ?, fldKodShop = ? WHERE (fldKodShop = ?) AND (fldName = ? OR ? IS NULL AND fldName IS NULL)"
        Me.OleDbUpdateCommand3.Connection = Me.odc
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameShop"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameShop", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaSite
        '
        Me.sdaSite.DeleteCommand = Me.OleDbDeleteCommand4
        Me.sdaSite.InsertCommand = Me.OleDbInsertCommand4
        Me.sdaSite.SelectCommand = Me.OleDbSelectCommand5
        Me.sdaSite.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSite", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite")})})
        Me.sdaSite.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tblSite WHERE (fldKodSite = ?) AND (fldNameSite = ? OR ? IS NULL AND fldNameSite IS NULL)"
        Me.OleDbDeleteCommand4.Connection = Me.odc
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameSite", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameSite1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameSite", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO tblSite(fldNameSite, fldKodSite) VALUES (?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.odc
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameSite", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameSite"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT tblSite.fldNameSite FROM tblSite, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) AND (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?)"
        Me.OleDbSelectCommand5.Connection = Me.odc
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE tblSite SET fldNameSite = ?, fldKodSite = ? WHERE (fldKodSite = ?) AND (fldNameSite = ? OR ? IS NULL AND fldNameSite IS NULL)"
        Me.OleDbUpdateCommand4.Connection = Me.odc
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameSite", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameSite"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameSite", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameSite1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameSite", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaDop
        '
        Me.sdaDop.DeleteCommand = Me.OleDbDeleteCommand5
        Me.sdaDop.InsertCommand = Me.OleDbInsertCommand5
        Me.sdaDop.SelectCommand = Me.OleDbSelectCommand6
        Me.sdaDop.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprDop", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameDop", "fldNameDop")})})
        Me.sdaDop.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM tblSprDop WHERE (fldKodAdd = ?) AND (fldNameDop = ? OR ? IS NULL AND fldNameDop IS NULL)"
        Me.OleDbDeleteCommand5.Connection = Me.odc
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodAdd", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodAdd", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameDop", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameDop1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDop", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO tblSprDop(fldNameDop, fldKodAdd) VALUES (?, ?)"
        Me.OleDbInsertCommand5.Connection = Me.odc
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameDop", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameDop"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodAdd", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodAdd"))
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT tblSprDop.fldNameDop FROM tblSprDop, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) AND (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) AND (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?)"
        Me.OleDbSelectCommand6.Connection = Me.odc
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost4", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost5", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = "UPDATE tblSprDop SET fldNameDop = ?, fldKodAdd = ? WHERE (fldKodAdd = ?) AND (fldNameDop = ? OR ? IS NULL AND fldNameDop IS NULL)"
        Me.OleDbUpdateCommand5.Connection = Me.odc
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameDop", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameDop"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodAdd", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodAdd"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodAdd", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodAdd", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameDop", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameDop1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDop", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaType
        '
        Me.sdaType.DeleteCommand = Me.OleDbDeleteCommand6
        Me.sdaType.InsertCommand = Me.OleDbInsertCommand6
        Me.sdaType.SelectCommand = Me.OleDbSelectCommand7
        Me.sdaType.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprType", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType")})})
        Me.sdaType.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM tblSprType WHERE (fldKodType = ?) AND (fldNameType = ? OR ? IS NULL AND fldNameType IS NULL)"
        Me.OleDbDeleteCommand6.Connection = Me.odc
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameType", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameType1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameType", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = "INSERT INTO tblSprType(fldNameType, fldKodType) VALUES (?, ?)"
        Me.OleDbInsertCommand6.Connection = Me.odc
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameType", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameType"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodType"))
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT tblSprType.fldNameType FROM tblSprType, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) AND (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) AND (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?)"
        Me.OleDbSelectCommand7.Connection = Me.odc
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost4", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost5", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = "UPDATE tblSprType SET fldNameType = ?, fldKodType = ? WHERE (fldKodType = ?) AND (fldNameType = ? OR ? IS NULL AND fldNameType IS NULL)"
        Me.OleDbUpdateCommand6.Connection = Me.odc
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameType", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameType"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodType"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameType", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameType1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameType", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaModel
        '
        Me.sdaModel.SelectCommand = Me.OleDbSelectCommand8
        Me.sdaModel.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprModel", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel"), New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType")})})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT tblSprModel.fldNameModel, tblSprType.fldNameType FROM tblSprModel, tblSprType, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) AND (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) AND (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?)"
        Me.OleDbSelectCommand8.Connection = Me.odc
        Me.OleDbSelectCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost4", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost5", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        '
        'sdaDevice
        '
        Me.sdaDevice.DeleteCommand = Me.OleDbDeleteCommand7
        Me.sdaDevice.InsertCommand = Me.OleDbInsertCommand7
        Me.sdaDevice.SelectCommand = Me.OleDbSelectCommand9
        Me.sdaDevice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldCourseU", "fldCourseU"), New System.Data.Common.DataColumnMapping("fldPayDate", "fldPayDate"), New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice"), New System.Data.Common.DataColumnMapping("fldPriceU", "fldPriceU"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote")})})
        Me.sdaDevice.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM tblDevice WHERE (fldKodDevice = ?) AND (fldCourseU = ? OR ? IS NULL AND fldCourseU IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote IS NULL) AND (fldPayDate = ? OR ? IS NULL AND fldPayDate IS NULL) AND (fldPrice = ? OR ? IS NULL AND fldPrice IS NULL) AND (fldPriceU = ? OR ? IS NULL AND fldPriceU IS NULL)"
        Me.OleDbDeleteCommand7.Connection = Me.odc
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldCourseU", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldCourseU", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldCourseU1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldCourseU", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPayDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPayDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPrice", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPrice1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPriceU", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPriceU", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPriceU1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPriceU", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO tblDevice(fldCourseU, fldPayDate, fldPrice, fldPriceU, fldNote, fldKodDevice) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand7.Connection = Me.odc
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldCourseU", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldCourseU", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPayDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldPayDate"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPrice", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPriceU", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPriceU", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"))
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT tblDevice.fldCourseU, tblDevice.fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, 'x' AS fldNameType, 'x' AS fldNameModel, 'x' AS fldNamePayer, 'x' AS fldNameFirm, 'x' AS fldNameShop, 'x' AS fldNameSite, 'x' AS fldNameDepot, 'x' AS fldFio, 'x' AS fldNamePlace, 'x' AS Kod, tblDevice.fldKodPayer FROM tblDevice, tblFirm WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) AND (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) AND (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?)"
        Me.OleDbSelectCommand9.Connection = Me.odc
        Me.OleDbSelectCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost4", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbSelectCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost5", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = "UPDATE tblDevice SET fldCourseU = ?, fldPayDate = ?, fldPrice = ?, fldPriceU = ?, fldNote = ?, fldKodDevice = ? WHERE (fldKodDevice = ?) AND (fldCourseU = ? OR ? IS NULL AND fldCourseU IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote IS NULL) AND (fldPayDate = ? OR ? IS NULL AND fldPayDate IS NULL) AND (fldPrice = ? OR ? IS NULL AND fldPrice IS NULL) AND (fldPriceU = ? OR ? IS NULL AND fldPriceU IS NULL)"
        Me.OleDbUpdateCommand7.Connection = Me.odc
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldCourseU", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldCourseU", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPayDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldPayDate"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPrice", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPriceU", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPriceU", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldCourseU", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldCourseU", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldCourseU1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldCourseU", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPayDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPayDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPrice", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPrice1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPriceU", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPriceU", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPriceU1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPriceU", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaPeople
        '
        Me.sdaPeople.DeleteCommand = Me.OleDbDeleteCommand8
        Me.sdaPeople.InsertCommand = Me.OleDbInsertCommand8
        Me.sdaPeople.SelectCommand = Me.OleDbSelectCommand10
        Me.sdaPeople.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPeople", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldFio", "fldFio"), New System.Data.Common.DataColumnMapping("fldTn", "fldTn"), New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName"), New System.Data.Common.DataColumnMapping("fldPhone", "fldPhone"), New System.Data.Common.DataColumnMapping("fldKodDomain", "fldKodDomain"), New System.Data.Common.DataColumnMapping("fldIco", "fldIco"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldDol", "fldDol"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace")})})
        Me.sdaPeople.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM tblSprPeople WHERE (fldKodPeople = ?) AND (fldAdr = ? OR ? IS NULL AND fldAdr IS NULL) AND (fldDol = ? OR ? IS NULL AND fldDol IS NULL) AND (fldFio = ? OR ? IS NULL AND fldFio IS NULL) AND (fldIco = ? OR ? IS NULL AND fldIco IS NULL) AND (fldKodDomain = ? OR ? IS NULL AND fldKodDomain IS NULL) AND (fldKodFirm = ? OR ? IS NULL AND fldKodFirm IS NULL) AND (fldKodPlace = ? OR ? IS NULL AND fldKodPlace IS NULL) AND (fldKodShop = ? OR ? IS NULL AND fldKodShop IS NULL) AND (fldKodSite = ? OR ? IS NULL AND fldKodSite IS NULL) AND (fldNetName = ? OR ? IS NULL AND fldNetName IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL) AND (fldPhone = ? OR ? IS NULL AND fldPhone IS NULL) AND (fldTn = ? OR ? IS NULL AND fldTn IS NULL)"
        Me.OleDbDeleteCommand8.Connection = Me.odc
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldIco", System.Data.OleDb.OleDbType.VarBinary, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldIco", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldIco1", System.Data.OleDb.OleDbType.VarBinary, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldIco", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTn", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTn1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTn", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = "INSERT INTO tblSprPeople(fldAdr, fldDol, fldFio, fldIco, fldKodDomain, fldKodFirm, fldKodPeople, fldKodPlace, fldKodShop, fldKodSite, fldNetName, fldNote, fldOperator, fldPhone, fldTn) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand8.Connection = Me.odc
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol", System.Data.OleDb.OleDbType.VarWChar, 40, "fldDol"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldIco", System.Data.OleDb.OleDbType.VarBinary, 0, "fldIco"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNetName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldNetName"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPhone"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTn", System.Data.OleDb.OleDbType.VarWChar, 6, "fldTn"))
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT fldFio FROM tblSprPeople"
        Me.OleDbSelectCommand10.Connection = Me.odc
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = "UPDATE tblSprPeople SET fldAdr = ?, fldDol = ?, fldFio = ?, fldIco = ?, fldKodDomain = ?, fldKodFirm = ?, fldKodPeople = ?, fldKodPlace = ?, fldKodShop = ?, fldKodSite = ?, fldNetName = ?, fldNote = ?, fldOperator = ?, fldPhone = ?, fldTn = ? WHERE (fldKodPeople = ?) AND (fldAdr = ? OR ? IS NULL AND fldAdr IS NULL) AND (fldDol = ? OR ? IS NULL AND fldDol IS NULL) AND (fldFio = ? OR ? IS NULL AND fldFio IS NULL) AND (fldIco = ? OR ? IS NULL AND fldIco IS NULL) AND (fldKodDomain = ? OR ? IS NULL AND fldKodDomain IS NULL) AND (fldKodFirm = ? OR ? IS NULL AND fldKodFirm IS NULL) AND (fldKodPlace = ? OR ? IS NULL AND fldKodPlace IS NULL) AND (fldKodShop = ? OR ? IS NULL AND fldKodShop IS NULL) AND (fldKodSite = ? OR ? IS NULL AND fldKodSite IS NULL) AND (fldNetName = ? OR ? IS NULL AND fldNetName IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL) AND (fldPhone = ? OR ? IS NULL AND fldPhone IS NULL) AND (fldTn = ? OR ? IS NULL AND fldTn IS NULL)"
        Me.OleDbUpdateCommand8.Connection = Me.odc
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol", System.Data.OleDb.OleDbType.VarWChar, 40, "fldDol"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldIco", System.Data.OleDb.OleDbType.VarBinary, 0, "fldIco"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNetName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldNetName"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPhone"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTn", System.Data.OleDb.OleDbType.VarWChar, 6, "fldTn"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldIco", System.Data.OleDb.OleDbType.VarBinary, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldIco", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldIco1", System.Data.OleDb.OleDbType.VarBinary, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldIco", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTn", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTn1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTn", System.Data.DataRowVersion.Original, Nothing))
        '
        'd_x1
        '
        Me.d_x1.Checked = False
        Me.d_x1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.d_x1.Location = New System.Drawing.Point(32, 48)
        Me.d_x1.Name = "d_x1"
        Me.d_x1.ShowCheckBox = True
        Me.d_x1.Size = New System.Drawing.Size(96, 20)
        Me.d_x1.TabIndex = 8
        '
        'd_x2
        '
        Me.d_x2.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.d_x2.Location = New System.Drawing.Point(152, 48)
        Me.d_x2.Name = "d_x2"
        Me.d_x2.Size = New System.Drawing.Size(88, 20)
        Me.d_x2.TabIndex = 12
        '
        'repo_SeleCosts
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(648, 374)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.trv1, Me.GroupBox1})
        Me.MinimizeBox = False
        Me.Name = "repo_SeleCosts"
        Me.Text = "Затраты по устройствам"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Ds_repo_SeleCosts1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
