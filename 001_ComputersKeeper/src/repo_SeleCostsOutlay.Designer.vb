Partial Class repo_SeleCostsOutlay
    Inherits parent

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(repo_SeleCostsOutlay))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.cmbFilter = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbAdd = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbPayer = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.sdaFirm = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.sdaDop = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.sdaType = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.sdaModel = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.sdaMotion = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt_d_x1 = New System.Windows.Forms.DateTimePicker
        Me.txt_d_x2 = New System.Windows.Forms.DateTimePicker
        Me.txt_d_x1_r = New System.Windows.Forms.DateTimePicker
        Me.txt_d_x2_r = New System.Windows.Forms.DateTimePicker
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button13, Me.GroupBox3, Me.Button1, Me.GroupBox2})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Location = New System.Drawing.Point(288, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 382)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(280, 339)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(26, 26)
        Me.Button13.TabIndex = 301
        Me.ToolTip1.SetToolTip(Me.Button13, "Помощь")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.txt_d_x2, Me.txt_d_x1, Me.Button7, Me.btn5, Me.cmbFilter, Me.Label4, Me.cmbAdd, Me.Label3, Me.Label2, Me.cmbPayer, Me.Label1, Me.Label5, Me.Button8})
        Me.GroupBox3.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(320, 224)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Период поступлений"
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(280, 136)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(20, 20)
        Me.Button7.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.Button7, "Поиск значения")
        '
        'btn5
        '
        Me.btn5.Image = CType(resources.GetObject("btn5.Image"), System.Drawing.Image)
        Me.btn5.Location = New System.Drawing.Point(280, 88)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(20, 20)
        Me.btn5.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.btn5, "Поиск значения")
        '
        'cmbFilter
        '
        Me.cmbFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter.Location = New System.Drawing.Point(32, 184)
        Me.cmbFilter.Name = "cmbFilter"
        Me.cmbFilter.Size = New System.Drawing.Size(248, 21)
        Me.cmbFilter.TabIndex = 25
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Фильтр"
        '
        'cmbAdd
        '
        Me.cmbAdd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAdd.Location = New System.Drawing.Point(32, 136)
        Me.cmbAdd.Name = "cmbAdd"
        Me.cmbAdd.Size = New System.Drawing.Size(248, 21)
        Me.cmbAdd.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Дополнение"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(32, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Плательщик"
        '
        'cmbPayer
        '
        Me.cmbPayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPayer.Location = New System.Drawing.Point(32, 88)
        Me.cmbPayer.Name = "cmbPayer"
        Me.cmbPayer.Size = New System.Drawing.Size(248, 21)
        Me.cmbPayer.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(40, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Начальная дата"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(176, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Конечная дата"
        '
        'Button8
        '
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(272, 40)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(20, 20)
        Me.Button8.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.Button8, "Выбрать период")
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(160, 336)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button1, "Далее >>")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button6, Me.Label6, Me.Label7, Me.txt_d_x1_r, Me.txt_d_x2_r})
        Me.GroupBox2.Location = New System.Drawing.Point(8, 248)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(320, 80)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Период расхода "
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(272, 40)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.Button6, "Выбрать период")
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(40, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Начальная дата"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(176, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Конечная дата"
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
        Me.trv1.Size = New System.Drawing.Size(288, 382)
        Me.trv1.TabIndex = 80
        '
        'sdaFirm
        '
        Me.sdaFirm.DeleteCommand = Me.OleDbDeleteCommand1
        Me.sdaFirm.InsertCommand = Me.OleDbInsertCommand1
        Me.sdaFirm.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaFirm.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprFirm", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldName", "fldName")})})
        Me.sdaFirm.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tblSprFirm WHERE (fldKodFirm = ?) AND (fldName = ? OR ? IS NULL AND" & _
            " fldName IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.odc
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        '
        'odc
        '
        Me.odc.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=Computers " & _
            "Keeper.mdb;Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System database" & _
            "="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password="""";Jet OLEDB:Engine " & _
            "Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet " & _
            "OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Cr" & _
            "eate System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy " & _
            "Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:" & _
            "SFP=False"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblSprFirm(fldName, fldKodFirm) VALUES (?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.odc
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 50, "fldName"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, "fldKodFirm"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT tblSprFirm.fldName, tblSprFirm.fldKodFirm FROM tblSprFirm, tblArrivalOutla" & _
            "y WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?)"
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tblSprFirm SET fldName = ?, fldKodFirm = ? WHERE (fldKodFirm = ?) AND (fld" & _
            "Name = ? OR ? IS NULL AND fldName IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.odc
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 50, "fldName"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, "fldKodFirm"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaDop
        '
        Me.sdaDop.DeleteCommand = Me.OleDbDeleteCommand2
        Me.sdaDop.InsertCommand = Me.OleDbInsertCommand2
        Me.sdaDop.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaDop.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprDop", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameDop", "fldNameDop")})})
        Me.sdaDop.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tblSprDop WHERE (fldKodAdd = ?) AND (fldNameDop = ? OR ? IS NULL AND " & _
            "fldNameDop IS NULL)"
        Me.OleDbDeleteCommand2.Connection = Me.odc
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodAdd", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodAdd", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameDop", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameDop1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDop", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tblSprDop(fldNameDop, fldKodAdd) VALUES (?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.odc
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameDop", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameDop"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodAdd", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodAdd"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT tblSprDop.fldNameDop FROM tblSprDop, tblArrivalOutlay WHERE (tblArrivalOut" & _
            "lay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?)"
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tblSprDop SET fldNameDop = ?, fldKodAdd = ? WHERE (fldKodAdd = ?) AND (fld" & _
            "NameDop = ? OR ? IS NULL AND fldNameDop IS NULL)"
        Me.OleDbUpdateCommand2.Connection = Me.odc
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameDop", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameDop"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodAdd", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodAdd"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodAdd", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodAdd", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameDop", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameDop1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDop", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaType
        '
        Me.sdaType.DeleteCommand = Me.OleDbDeleteCommand3
        Me.sdaType.InsertCommand = Me.OleDbInsertCommand3
        Me.sdaType.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaType.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblTypeOutlay", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameTypeOutlay", "fldNameTypeOutlay")})})
        Me.sdaType.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tblTypeOutlay WHERE (fldKodTypeOutlay = ?) AND (fldNameTypeOutlay = ?" & _
            " OR ? IS NULL AND fldNameTypeOutlay IS NULL)"
        Me.OleDbDeleteCommand3.Connection = Me.odc
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodTypeOutlay", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameTypeOutlay", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameTypeOutlay1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameTypeOutlay", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO tblTypeOutlay(fldNameTypeOutlay, fldKodTypeOutlay) VALUES (?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.odc
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 50, "fldNameTypeOutlay"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodTypeOutlay"))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT tblTypeOutlay.fldNameTypeOutlay AS fldNameTypeOutlay FROM tblTypeOutlay, t" & _
            "blArrivalOutlay WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldD" & _
            "ate <= ?)"
        Me.OleDbSelectCommand3.Connection = Me.odc
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE tblTypeOutlay SET fldNameTypeOutlay = ?, fldKodTypeOutlay = ? WHERE (fldKo" & _
            "dTypeOutlay = ?) AND (fldNameTypeOutlay = ? OR ? IS NULL AND fldNameTypeOutlay " & _
            "IS NULL)"
        Me.OleDbUpdateCommand3.Connection = Me.odc
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 50, "fldNameTypeOutlay"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodTypeOutlay"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodTypeOutlay", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameTypeOutlay", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameTypeOutlay1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameTypeOutlay", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaModel
        '
        Me.sdaModel.DeleteCommand = Me.OleDbDeleteCommand4
        Me.sdaModel.InsertCommand = Me.OleDbInsertCommand4
        Me.sdaModel.SelectCommand = Me.OleDbSelectCommand4
        Me.sdaModel.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblModelOutlay", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameModelOutlay", "fldNameModelOutlay"), New System.Data.Common.DataColumnMapping("fldNameTypeOutlay", "fldNameTypeOutlay")})})
        Me.sdaModel.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tblModelOutlay WHERE (fldKodModelOutlay = ?) AND (fldNameModelOutlay" & _
            " = ? OR ? IS NULL AND fldNameModelOutlay IS NULL)"
        Me.OleDbDeleteCommand4.Connection = Me.odc
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodModelOutlay", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameModelOutlay", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameModelOutlay1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameModelOutlay", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO tblModelOutlay(fldNameModelOutlay, fldKodModelOutlay) VALUES (?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.odc
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 50, "fldNameModelOutlay"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodModelOutlay"))
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT tblModelOutlay.fldNameModelOutlay AS fldNameModelOutlay, tblTypeOutlay.fld" & _
            "NameTypeOutlay AS fldNameTypeOutlay FROM tblModelOutlay, tblArrivalOutlay, tblTy" & _
            "peOutlay WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= " & _
            "?)"
        Me.OleDbSelectCommand4.Connection = Me.odc
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE tblModelOutlay SET fldNameModelOutlay = ?, fldKodModelOutlay = ? WHERE (fl" & _
            "dKodModelOutlay = ?) AND (fldNameModelOutlay = ? OR ? IS NULL AND fldNameModelOu" & _
            "tlay IS NULL)"
        Me.OleDbUpdateCommand4.Connection = Me.odc
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 50, "fldNameModelOutlay"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodModelOutlay"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodModelOutlay", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameModelOutlay", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameModelOutlay1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameModelOutlay", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaMotion
        '
        Me.sdaMotion.SelectCommand = Me.OleDbSelectCommand5
        Me.sdaMotion.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprDop", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldDateMotion", "fldDateMotion"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot"), New System.Data.Common.DataColumnMapping("fldQMotion", "fldQMotion"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldSMotion", "fldSMotion"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldNamePlace", "fldNamePlace"), New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName"), New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldNameShop", "fldNameShop"), New System.Data.Common.DataColumnMapping("fldNameFirm", "fldNameFirm"), New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite"), New System.Data.Common.DataColumnMapping("fldNameDepot", "fldNameDepot"), New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType"), New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel"), New System.Data.Common.DataColumnMapping("fldSerNom", "fldSerNom"), New System.Data.Common.DataColumnMapping("fldInvNom", "fldInvNom"), New System.Data.Common.DataColumnMapping("Kod", "Kod"), New System.Data.Common.DataColumnMapping("fldKodArrivalOutlay", "fldKodArrivalOutlay"), New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice"), New System.Data.Common.DataColumnMapping("Expr1", "Expr1"), New System.Data.Common.DataColumnMapping("fldKodMotion", "fldKodMotion"), New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("Expr2", "Expr2"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldNameTypeOutlay", "fldNameTypeOutlay"), New System.Data.Common.DataColumnMapping("fldNameModelOutlay", "fldNameModelOutlay"), New System.Data.Common.DataColumnMapping("fldCourseU", "fldCourseU"), New System.Data.Common.DataColumnMapping("fldKodAdd", "fldKodAdd"), New System.Data.Common.DataColumnMapping("fldKodPayer", "fldKodPayer"), New System.Data.Common.DataColumnMapping("fldPriceU", "fldPriceU"), New System.Data.Common.DataColumnMapping("fldNameDop", "fldNameDop")})})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutla" & _
            "y.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMo" & _
            "tionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, " & _
            "tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNet" & _
            "Name, tblSprPlace.fldHar, tblSprPlace.fldAdr, tblSprShop.fldName AS fldNameShop," & _
            " tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS " & _
            "fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, '" & _
            "xxx' AS fldInvNom, '0' AS Kod, tblMotionOutlay.fldKodArrivalOutlay, tblArrivalOut" & _
            "lay.fldPrice, tblArrivalOutlay.fldKodArrivalOutlay AS Expr1, tblMotionOutlay.fld" & _
            "KodMotion, tblSite.fldKodSite, tblSprFirm.fldKodFirm, tblSprPlace.fldKodPlace AS" & _
            " Expr2, tblSprShop.fldKodShop, tblTypeOutlay.fldNameTypeOutlay AS fldNameTypeOut" & _
            "lay, tblModelOutlay.fldNameModelOutlay AS fldNameModelOutlay, tblArrivalOutlay.f" & _
            "ldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalO" & _
            "utlay.fldPriceU, tblSprDop.fldNameDop FROM tblSprDop, tblArrivalOutlay, tblSprSh" & _
            "op, tblSprFirm, tblTypeOutlay, tblModelOutlay, tblMotionOutlay INNER JOIN tblSpr" & _
            "Place ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace, tblSite WHERE (tb" & _
            "lArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) AND (tblArrivalO" & _
            "utlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) AND (tblArrivalOutlay.fld" & _
            "Date >= ?) AND (tblArrivalOutlay.fldDate <= ?) AND (tblArrivalOutlay.fldDate >= ?" & _
            ") AND (tblArrivalOutlay.fldDate <= ?) AND (tblArrivalOutlay.fldDate >= ?) AND (tb" & _
            "lArrivalOutlay.fldDate <= ?) AND (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalO" & _
            "utlay.fldDate <= ?) AND (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay" & _
            ".fldDateMotion <= ?) AND (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutla" & _
            "y.fldDateMotion <= ?) AND (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutl" & _
            "ay.fldDateMotion <= ?) AND (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOut" & _
            "lay.fldDateMotion <= ?) AND (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOu" & _
            "tlay.fldDateMotion <= ?) AND (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionO" & _
            "utlay.fldDateMotion <= ?)"
        Me.OleDbSelectCommand5.Connection = Me.odc
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateMotion", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateMotion1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateMotion2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateMotion3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate4", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate5", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateMotion4", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateMotion5", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate6", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate7", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateMotion6", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateMotion7", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate8", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate9", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateMotion8", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateMotion9", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate10", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDate11", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateMotion10", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateMotion11", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"))
        '
        'txt_d_x1
        '
        Me.txt_d_x1.Checked = False
        Me.txt_d_x1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txt_d_x1.Location = New System.Drawing.Point(40, 40)
        Me.txt_d_x1.Name = "txt_d_x1"
        Me.txt_d_x1.ShowCheckBox = True
        Me.txt_d_x1.Size = New System.Drawing.Size(96, 20)
        Me.txt_d_x1.TabIndex = 8
        '
        'txt_d_x2
        '
        Me.txt_d_x2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txt_d_x2.Location = New System.Drawing.Point(176, 40)
        Me.txt_d_x2.Name = "txt_d_x2"
        Me.txt_d_x2.Size = New System.Drawing.Size(88, 20)
        Me.txt_d_x2.TabIndex = 12
        '
        'txt_d_x1_r
        '
        Me.txt_d_x1_r.Checked = False
        Me.txt_d_x1_r.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txt_d_x1_r.Location = New System.Drawing.Point(40, 40)
        Me.txt_d_x1_r.Name = "txt_d_x1_r"
        Me.txt_d_x1_r.ShowCheckBox = True
        Me.txt_d_x1_r.Size = New System.Drawing.Size(96, 20)
        Me.txt_d_x1_r.TabIndex = 37
        '
        'txt_d_x2_r
        '
        Me.txt_d_x2_r.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txt_d_x2_r.Location = New System.Drawing.Point(176, 40)
        Me.txt_d_x2_r.Name = "txt_d_x2_r"
        Me.txt_d_x2_r.Size = New System.Drawing.Size(88, 20)
        Me.txt_d_x2_r.TabIndex = 40
        '
        'repo_SeleCostsOutlay
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(624, 382)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.trv1, Me.GroupBox1})
        Me.MinimizeBox = False
        Me.Name = "repo_SeleCostsOutlay"
        Me.Text = "Затраты на товары"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
