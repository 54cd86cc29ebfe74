<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class repo_SeleDeviceAll
    Inherits Computers_Keeper.parent

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ckb1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmb_bill As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmb_supp As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents sdaType As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents sdaModel As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaSupp As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaBill As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaAll As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Ds_repo_SeleDeviceAll1 As Computers_Keeper.ds_repo_SeleDeviceAll
    Friend WithEvents Ds_seleDeviceAllAll1 As Computers_Keeper.ds_seleDeviceAllAll
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents txt_d_x1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_d_x2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_d_x1_r As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_d_x2_r As System.Windows.Forms.DateTimePicker

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(repo_SeleDeviceAll))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ckb1 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.txt_d_x1_r = New System.Windows.Forms.DateTimePicker
        Me.txt_d_x2_r = New System.Windows.Forms.DateTimePicker
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmb_supp = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmb_bill = New System.Windows.Forms.ComboBox
        Me.txt_d_x1 = New System.Windows.Forms.DateTimePicker
        Me.txt_d_x2 = New System.Windows.Forms.DateTimePicker
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.sdaType = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.sdaModel = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.sdaSupp = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.sdaBill = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.sdaAll = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.Ds_repo_SeleDeviceAll1 = New Computers_Keeper.ds_repo_SeleDeviceAll
        Me.Ds_seleDeviceAllAll1 = New Computers_Keeper.ds_seleDeviceAllAll
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Ds_repo_SeleDeviceAll1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds_seleDeviceAllAll1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Location = New System.Drawing.Point(312, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(272, 331)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(232, 291)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(26, 26)
        Me.Button13.TabIndex = 301
        Me.ToolTip1.SetToolTip(Me.Button13, "Помощь")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.ckb1)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.txt_d_x1_r)
        Me.GroupBox2.Controls.Add(Me.txt_d_x2_r)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 176)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 104)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Период установок  "
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(128, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Конечная дата"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Начальная дата"
        '
        'ckb1
        '
        Me.ckb1.Location = New System.Drawing.Point(16, 24)
        Me.ckb1.Name = "ckb1"
        Me.ckb1.Size = New System.Drawing.Size(16, 16)
        Me.ckb1.TabIndex = 22
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(40, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(176, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Показать текущее нахождение"
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(224, 72)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(20, 20)
        Me.Button7.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.Button7, "Выбрать период")
        '
        'txt_d_x1_r
        '
        Me.txt_d_x1_r.Checked = False
        Me.txt_d_x1_r.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txt_d_x1_r.Location = New System.Drawing.Point(16, 72)
        Me.txt_d_x1_r.Name = "txt_d_x1_r"
        Me.txt_d_x1_r.ShowCheckBox = True
        Me.txt_d_x1_r.Size = New System.Drawing.Size(96, 20)
        Me.txt_d_x1_r.TabIndex = 24
        '
        'txt_d_x2_r
        '
        Me.txt_d_x2_r.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txt_d_x2_r.Location = New System.Drawing.Point(128, 72)
        Me.txt_d_x2_r.Name = "txt_d_x2_r"
        Me.txt_d_x2_r.Size = New System.Drawing.Size(88, 20)
        Me.txt_d_x2_r.TabIndex = 28
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(120, 288)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button1, "Далее >>")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button8)
        Me.GroupBox3.Controls.Add(Me.btn5)
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.cmb_supp)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.cmb_bill)
        Me.GroupBox3.Controls.Add(Me.txt_d_x1)
        Me.GroupBox3.Controls.Add(Me.txt_d_x2)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 160)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Период поступлений "
        '
        'Button8
        '
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(224, 128)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(20, 20)
        Me.Button8.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.Button8, "Поиск значения")
        '
        'btn5
        '
        Me.btn5.Image = CType(resources.GetObject("btn5.Image"), System.Drawing.Image)
        Me.btn5.Location = New System.Drawing.Point(224, 80)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(20, 20)
        Me.btn5.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.btn5, "Поиск значения")
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(224, 40)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.Button6, "Выбрать период")
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Счет-фактура № дата"
        '
        'cmb_supp
        '
        Me.cmb_supp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_supp.Location = New System.Drawing.Point(8, 80)
        Me.cmb_supp.Name = "cmb_supp"
        Me.cmb_supp.Size = New System.Drawing.Size(216, 21)
        Me.cmb_supp.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(128, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Конечная дата"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Начальная дата"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Поставщик"
        '
        'cmb_bill
        '
        Me.cmb_bill.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_bill.Location = New System.Drawing.Point(8, 128)
        Me.cmb_bill.Name = "cmb_bill"
        Me.cmb_bill.Size = New System.Drawing.Size(216, 21)
        Me.cmb_bill.TabIndex = 16
        '
        'txt_d_x1
        '
        Me.txt_d_x1.Checked = False
        Me.txt_d_x1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txt_d_x1.Location = New System.Drawing.Point(16, 40)
        Me.txt_d_x1.Name = "txt_d_x1"
        Me.txt_d_x1.ShowCheckBox = True
        Me.txt_d_x1.Size = New System.Drawing.Size(96, 20)
        Me.txt_d_x1.TabIndex = 6
        '
        'txt_d_x2
        '
        Me.txt_d_x2.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txt_d_x2.Location = New System.Drawing.Point(128, 40)
        Me.txt_d_x2.Name = "txt_d_x2"
        Me.txt_d_x2.Size = New System.Drawing.Size(88, 20)
        Me.txt_d_x2.TabIndex = 8
        '
        'trv1
        '
        Me.trv1.CheckBoxes = True
        Me.trv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.Location = New System.Drawing.Point(0, 0)
        Me.trv1.Name = "trv1"
        Me.trv1.Size = New System.Drawing.Size(312, 331)
        Me.trv1.TabIndex = 4
        '
        'sdaType
        '
        Me.sdaType.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaType.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprType", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType"), New System.Data.Common.DataColumnMapping("pr", "pr")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldBillNom"), New System.Data.OleDb.OleDbParameter("fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldBillDate"), New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldName")})
        '
        'odc
        '
        Me.odc.ConnectionString = resources.GetString("odc.ConnectionString")
        '
        'sdaModel
        '
        Me.sdaModel.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaModel.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprModel", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel"), New System.Data.Common.DataColumnMapping("pr", "pr")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbSelectCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldName"), New System.Data.OleDb.OleDbParameter("fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldBillNom"), New System.Data.OleDb.OleDbParameter("fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldBillDate")})
        '
        'sdaSupp
        '
        Me.sdaSupp.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaSupp.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Table", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameSupplier", "fldNameSupplier")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
        Me.OleDbSelectCommand3.Connection = Me.odc
        Me.OleDbSelectCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost")})
        '
        'sdaBill
        '
        Me.sdaBill.DeleteCommand = Me.OleDbDeleteCommand1
        Me.sdaBill.InsertCommand = Me.OleDbInsertCommand1
        Me.sdaBill.SelectCommand = Me.OleDbSelectCommand4
        Me.sdaBill.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldBillNom", "fldBillNom"), New System.Data.Common.DataColumnMapping("fldBillDate", "fldBillDate")})})
        Me.sdaBill.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tblDevice WHERE (fldKodDevice = ?) AND (fldBillDate = ? OR ? IS NULL AND fldBillDate IS NULL) AND (fldBillNom = ? OR ? IS NULL AND fldBillNom IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.odc
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillDate", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldBillDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillDate", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillNom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldBillNom1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillNom", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblDevice(fldBillNom, fldBillDate, fldKodDevice) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.odc
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldBillNom"), New System.Data.OleDb.OleDbParameter("fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldBillDate"), New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = resources.GetString("OleDbSelectCommand4.CommandText")
        Me.OleDbSelectCommand4.Connection = Me.odc
        Me.OleDbSelectCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldName")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.odc
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldBillNom"), New System.Data.OleDb.OleDbParameter("fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldBillDate"), New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"), New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillDate", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldBillDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillDate", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillNom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldBillNom1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillNom", System.Data.DataRowVersion.Original, Nothing)})
        '
        'sdaAll
        '
        Me.sdaAll.DeleteCommand = Me.OleDbDeleteCommand2
        Me.sdaAll.InsertCommand = Me.OleDbInsertCommand2
        Me.sdaAll.SelectCommand = Me.OleDbSelectCommand5
        Me.sdaAll.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldSerNom", "fldSerNom"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice")})})
        Me.sdaAll.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tblDevice WHERE (fldKodDevice = ?) AND (fldSerNom = ? OR ? IS NULL AND fldSerNom IS NULL)"
        Me.OleDbDeleteCommand2.Connection = Me.odc
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Delete2_Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Delete2_Original_fldSerNom", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSerNom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Delete2_Original_fldSerNom1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSerNom", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tblDevice(fldSerNom, fldKodDevice) VALUES (?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.odc
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Insert2_fldSerNom", System.Data.OleDb.OleDbType.VarWChar, 40, "fldSerNom"), New System.Data.OleDb.OleDbParameter("Insert2_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = resources.GetString("OleDbSelectCommand5.CommandText")
        Me.OleDbSelectCommand5.Connection = Me.odc
        Me.OleDbSelectCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), New System.Data.OleDb.OleDbParameter("fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost")})
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tblDevice SET fldSerNom = ?, fldKodDevice = ? WHERE (fldKodDevice = ?) AND (fldSerNom = ? OR ? IS NULL AND fldSerNom IS NULL)"
        Me.OleDbUpdateCommand2.Connection = Me.odc
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Update2_fldSerNom", System.Data.OleDb.OleDbType.VarWChar, 40, "fldSerNom"), New System.Data.OleDb.OleDbParameter("Update2_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"), New System.Data.OleDb.OleDbParameter("Update2_Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Update2_Original_fldSerNom", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSerNom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Update2_Original_fldSerNom1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSerNom", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Ds_repo_SeleDeviceAll1
        '
        Me.Ds_repo_SeleDeviceAll1.DataSetName = "ds_repo_SeleDeviceAll"
        Me.Ds_repo_SeleDeviceAll1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_SeleDeviceAll1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Ds_seleDeviceAllAll1
        '
        Me.Ds_seleDeviceAllAll1.DataSetName = "ds_seleDeviceAllAll"
        Me.Ds_seleDeviceAllAll1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_seleDeviceAllAll1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'repo_SeleDeviceAll
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(584, 331)
        Me.Controls.Add(Me.trv1)
        Me.Controls.Add(Me.GroupBox1)
        Me.MinimizeBox = False
        Me.Name = "repo_SeleDeviceAll"
        Me.Text = "Выберите устройства"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.Ds_repo_SeleDeviceAll1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_seleDeviceAllAll1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
