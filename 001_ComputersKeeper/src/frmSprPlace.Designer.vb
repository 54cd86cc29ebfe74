Partial Public Class frmSprPlace
    Inherits Computers_Keeper.parent

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSprPlace))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnNone = New System.Windows.Forms.Button
        Me.txtDol = New System.Windows.Forms.TextBox
        Me.txtPeople = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnPeople = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Ds_PlaceSelect1 = New Computers_Keeper.ds_PlaceSelect
        Me.txtNetName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtHar = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAdr = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbDomain = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.pct1 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmbSite = New System.Windows.Forms.ComboBox
        Me.cmbShop = New System.Windows.Forms.ComboBox
        Me.cmbFirm = New System.Windows.Forms.ComboBox
        Me.lsv1 = New System.Windows.Forms.ListView
        Me.sdaSprFirm = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.sdaSprShop = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.sdaSprSite = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.sdaSprDomain = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.sdaSprPlace = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand
        Me.Ds_Place1 = New Computers_Keeper.ds_Place
        Me.sdaSelectPlace = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand
        Me.sdaSelectPeople = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand
        Me.Ds_PeopleSelect11 = New Computers_Keeper.ds_PeopleSelect1
        Me.scm = New System.Data.OleDb.OleDbCommand
        Me.sdaTest = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand
        Me.Ds_test_place1 = New Computers_Keeper.ds_test_place
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Ds_PlaceSelect1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Ds_Place1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds_PeopleSelect11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds_test_place1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox3, Me.Label1, Me.txtName, Me.txtNetName, Me.Label2, Me.txtHar, Me.Label3, Me.Label4, Me.txtAdr, Me.Label8, Me.cmbDomain, Me.Label6, Me.txtNote, Me.btnAdd, Me.btnDel, Me.pct1})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Location = New System.Drawing.Point(296, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(464, 419)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnNone, Me.txtDol, Me.txtPeople, Me.Label7, Me.btnPeople})
        Me.GroupBox3.Location = New System.Drawing.Point(8, 136)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(448, 80)
        Me.GroupBox3.TabIndex = 44
        Me.GroupBox3.TabStop = False
        '
        'btnNone
        '
        Me.btnNone.Image = CType(resources.GetObject("btnNone.Image"), System.Drawing.Bitmap)
        Me.btnNone.Location = New System.Drawing.Point(408, 40)
        Me.btnNone.Name = "btnNone"
        Me.btnNone.Size = New System.Drawing.Size(24, 24)
        Me.btnNone.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.btnNone, "У места нет сотрудника")
        '
        'txtDol
        '
        Me.txtDol.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtDol.Enabled = False
        Me.txtDol.Location = New System.Drawing.Point(112, 48)
        Me.txtDol.Name = "txtDol"
        Me.txtDol.Size = New System.Drawing.Size(272, 20)
        Me.txtDol.TabIndex = 25
        Me.txtDol.Text = ""
        '
        'txtPeople
        '
        Me.txtPeople.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtPeople.Enabled = False
        Me.txtPeople.Location = New System.Drawing.Point(112, 16)
        Me.txtPeople.MaxLength = 80
        Me.txtPeople.Name = "txtPeople"
        Me.txtPeople.Size = New System.Drawing.Size(272, 20)
        Me.txtPeople.TabIndex = 23
        Me.txtPeople.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(32, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Сотрудник"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnPeople
        '
        Me.btnPeople.Image = CType(resources.GetObject("btnPeople.Image"), System.Drawing.Bitmap)
        Me.btnPeople.Location = New System.Drawing.Point(408, 16)
        Me.btnPeople.Name = "btnPeople"
        Me.btnPeople.Size = New System.Drawing.Size(24, 24)
        Me.btnPeople.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.btnPeople, "Прикрепить сотрудника")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Наименование"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtName
        '
        Me.txtName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_PlaceSelect1, "tblSprPlace.fldName"))
        Me.txtName.Location = New System.Drawing.Point(120, 16)
        Me.txtName.MaxLength = 40
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(320, 20)
        Me.txtName.TabIndex = 32
        Me.txtName.Text = ""
        '
        'Ds_PlaceSelect1
        '
        Me.Ds_PlaceSelect1.DataSetName = "ds_PlaceSelect"
        Me.Ds_PlaceSelect1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_PlaceSelect1.Namespace = "http://www.tempuri.org/ds_PlaceSelect.xsd"
        '
        'txtNetName
        '
        Me.txtNetName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_PlaceSelect1, "tblSprPlace.fldNetName"))
        Me.txtNetName.Location = New System.Drawing.Point(120, 48)
        Me.txtNetName.MaxLength = 30
        Me.txtNetName.Name = "txtNetName"
        Me.txtNetName.Size = New System.Drawing.Size(144, 20)
        Me.txtNetName.TabIndex = 33
        Me.txtNetName.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(40, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 32)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Сетевое имя"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtHar
        '
        Me.txtHar.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_PlaceSelect1, "tblSprPlace.fldHar"))
        Me.txtHar.Location = New System.Drawing.Point(120, 80)
        Me.txtHar.MaxLength = 40
        Me.txtHar.Name = "txtHar"
        Me.txtHar.Size = New System.Drawing.Size(320, 20)
        Me.txtHar.TabIndex = 34
        Me.txtHar.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Характеристика"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Расположение"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAdr
        '
        Me.txtAdr.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_PlaceSelect1, "tblSprPlace.fldAdr"))
        Me.txtAdr.Location = New System.Drawing.Point(120, 112)
        Me.txtAdr.MaxLength = 40
        Me.txtAdr.Name = "txtAdr"
        Me.txtAdr.Size = New System.Drawing.Size(320, 20)
        Me.txtAdr.TabIndex = 35
        Me.txtAdr.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(64, 224)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 16)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "Домен"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbDomain
        '
        Me.cmbDomain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDomain.Location = New System.Drawing.Point(120, 224)
        Me.cmbDomain.MaxDropDownItems = 25
        Me.cmbDomain.Name = "cmbDomain"
        Me.cmbDomain.Size = New System.Drawing.Size(232, 21)
        Me.cmbDomain.TabIndex = 36
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(40, 288)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Примечание"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtNote
        '
        Me.txtNote.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_PlaceSelect1, "tblSprPlace.fldNote"))
        Me.txtNote.Location = New System.Drawing.Point(120, 256)
        Me.txtNote.MaxLength = 250
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(320, 88)
        Me.txtNote.TabIndex = 37
        Me.txtNote.Text = ""
        '
        'btnAdd
        '
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Bitmap)
        Me.btnAdd.Location = New System.Drawing.Point(188, 368)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(32, 32)
        Me.btnAdd.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Добавить запись")
        '
        'btnDel
        '
        Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Bitmap)
        Me.btnDel.Location = New System.Drawing.Point(244, 368)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(32, 32)
        Me.btnDel.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.btnDel, "Удалить запись")
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Bitmap)
        Me.pct1.Location = New System.Drawing.Point(408, 376)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(24, 24)
        Me.pct1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pct1.TabIndex = 42
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label11, Me.Label10, Me.Label9, Me.cmbSite, Me.cmbShop, Me.cmbFirm})
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(296, 136)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 16)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Отделы"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 16)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Подразделение"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Организация"
        '
        'cmbSite
        '
        Me.cmbSite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSite.Location = New System.Drawing.Point(8, 104)
        Me.cmbSite.MaxDropDownItems = 25
        Me.cmbSite.Name = "cmbSite"
        Me.cmbSite.Size = New System.Drawing.Size(280, 21)
        Me.cmbSite.TabIndex = 8
        '
        'cmbShop
        '
        Me.cmbShop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShop.Location = New System.Drawing.Point(8, 64)
        Me.cmbShop.MaxDropDownItems = 25
        Me.cmbShop.Name = "cmbShop"
        Me.cmbShop.Size = New System.Drawing.Size(280, 21)
        Me.cmbShop.TabIndex = 7
        '
        'cmbFirm
        '
        Me.cmbFirm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFirm.Location = New System.Drawing.Point(8, 24)
        Me.cmbFirm.MaxDropDownItems = 25
        Me.cmbFirm.Name = "cmbFirm"
        Me.cmbFirm.Size = New System.Drawing.Size(280, 21)
        Me.cmbFirm.TabIndex = 6
        '
        'lsv1
        '
        Me.lsv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.Location = New System.Drawing.Point(0, 136)
        Me.lsv1.MultiSelect = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(296, 283)
        Me.lsv1.TabIndex = 2
        '
        'sdaSprFirm
        '
        Me.sdaSprFirm.DeleteCommand = Me.OleDbDeleteCommand1
        Me.sdaSprFirm.InsertCommand = Me.OleDbInsertCommand1
        Me.sdaSprFirm.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaSprFirm.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprFirm", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldEmail", "fldEmail"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldPhone", "fldPhone")})})
        Me.sdaSprFirm.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tblSprFirm WHERE (fldKodFirm = ?) AND (fldAdr = ? OR ? IS NULL AND fld" & _
        "Adr IS NULL) AND (fldEmail = ? OR ? IS NULL AND fldEmail IS NULL) AND (fldName =" & _
        " ? OR ? IS NULL AND fldName IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote I" & _
        "S NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL) AND (fldPhone" & _
        " = ? OR ? IS NULL AND fldPhone IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.odc
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldEmail1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblSprFirm(fldAdr, fldEmail, fldKodFirm, fldName, fldNote, fldOperato" & _
        "r, fldPhone) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.odc
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, "fldEmail"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, "fldKodFirm"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 50, "fldName"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 20, "fldPhone"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT fldAdr, fldEmail, fldKodFirm, fldName, fldNote, fldOperator, fldPhone FROM" & _
        " tblSprFirm ORDER BY fldName"
        Me.OleDbSelectCommand1.Connection = Me.odc
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tblSprFirm SET fldAdr = ?, fldEmail = ?, fldKodFirm = ?, fldName = ?, fldN" & _
        "ote = ?, fldOperator = ?, fldPhone = ? WHERE (fldKodFirm = ?) AND (fldAdr = ? OR" & _
        " ? IS NULL AND fldAdr IS NULL) AND (fldEmail = ? OR ? IS NULL AND fldEmail IS NU" & _
        "LL) AND (fldName = ? OR ? IS NULL AND fldName IS NULL) AND (fldNote = ? OR ? IS " & _
        "NULL AND fldNote IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS N" & _
        "ULL) AND (fldPhone = ? OR ? IS NULL AND fldPhone IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.odc
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, "fldEmail"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, "fldKodFirm"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 50, "fldName"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 20, "fldPhone"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldEmail1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        '
        'odc
        '
        Me.odc.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=Computers" & _
        " Keeper.mdb;Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System databas" & _
        "e="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password="""";Jet OLEDB:Engine" & _
        " Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Je" & _
        "t OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:" & _
        "Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Co" & _
        "py Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OL" & _
        "EDB:SFP=False"
        '
        'sdaSprShop
        '
        Me.sdaSprShop.DeleteCommand = Me.OleDbDeleteCommand2
        Me.sdaSprShop.InsertCommand = Me.OleDbInsertCommand2
        Me.sdaSprShop.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaSprShop.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprShop", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldEmail", "fldEmail"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldPhone", "fldPhone")})})
        Me.sdaSprShop.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tblSprShop WHERE (fldKodShop = ?) AND (fldAdr = ? OR ? IS NULL AND fl" & _
        "dAdr IS NULL) AND (fldEmail = ? OR ? IS NULL AND fldEmail IS NULL) AND (fldKodFi" & _
        "rm = ? OR ? IS NULL AND fldKodFirm IS NULL) AND (fldName = ? OR ? IS NULL AND fl" & _
        "dName IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote IS NULL) AND (fldOperat" & _
        "or = ? OR ? IS NULL AND fldOperator IS NULL) AND (fldPhone = ? OR ? IS NULL AND " & _
        "fldPhone IS NULL)"
        Me.OleDbDeleteCommand2.Connection = Me.odc
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldEmail1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tblSprShop(fldAdr, fldEmail, fldKodFirm, fldKodShop, fldName, fldNote" & _
        ", fldOperator, fldPhone) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.odc
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, "fldEmail"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldName"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPhone"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT fldAdr, fldEmail, fldKodFirm, fldKodShop, fldName, fldNote, fldOperator, f" & _
        "ldPhone FROM tblSprShop WHERE (fldKodFirm = ?) ORDER BY fldName"
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tblSprShop SET fldAdr = ?, fldEmail = ?, fldKodFirm = ?, fldKodShop = ?, f" & _
        "ldName = ?, fldNote = ?, fldOperator = ?, fldPhone = ? WHERE (fldKodShop = ?) AND" & _
        " (fldAdr = ? OR ? IS NULL AND fldAdr IS NULL) AND (fldEmail = ? OR ? IS NULL AND" & _
        " fldEmail IS NULL) AND (fldKodFirm = ? OR ? IS NULL AND fldKodFirm IS NULL) AND " & _
        "(fldName = ? OR ? IS NULL AND fldName IS NULL) AND (fldNote = ? OR ? IS NULL AND" & _
        " fldNote IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL) AND" & _
        " (fldPhone = ? OR ? IS NULL AND fldPhone IS NULL)"
        Me.OleDbUpdateCommand2.Connection = Me.odc
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, "fldEmail"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldName"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPhone"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldEmail1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaSprSite
        '
        Me.sdaSprSite.DeleteCommand = Me.OleDbDeleteCommand3
        Me.sdaSprSite.InsertCommand = Me.OleDbInsertCommand3
        Me.sdaSprSite.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaSprSite.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSite", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldEmail", "fldEmail"), New System.Data.Common.DataColumnMapping("fldKodBoss", "fldKodBoss"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite"), New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldPhone", "fldPhone")})})
        Me.sdaSprSite.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tblSite WHERE (fldKodSite = ?) AND (fldAdr = ? OR ? IS NULL AND fldAd" & _
        "r IS NULL) AND (fldEmail = ? OR ? IS NULL AND fldEmail IS NULL) AND (fldKodBoss " & _
        "= ? OR ? IS NULL AND fldKodBoss IS NULL) AND (fldKodFirm = ? OR ? IS NULL AND fl" & _
        "dKodFirm IS NULL) AND (fldKodShop = ? OR ? IS NULL AND fldKodShop IS NULL) AND (" & _
        "fldNameSite = ? OR ? IS NULL AND fldNameSite IS NULL) AND (fldNote = ? OR ? IS N" & _
        "ULL AND fldNote IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NU" & _
        "LL) AND (fldPhone = ? OR ? IS NULL AND fldPhone IS NULL)"
        Me.OleDbDeleteCommand3.Connection = Me.odc
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldEmail1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodBoss", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodBoss", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodBoss1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodBoss", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameSite", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameSite1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO tblSite(fldAdr, fldEmail, fldKodBoss, fldKodFirm, fldKodShop, fldKodSi" & _
        "te, fldNameSite, fldNote, fldOperator, fldPhone) VALUES (?, ?, ?, ?, ?, ?, ?, ?," & _
        " ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.odc
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, "fldEmail"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodBoss", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodBoss"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameSite", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameSite"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPhone"))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT fldAdr, fldEmail, fldKodBoss, fldKodFirm, fldKodShop, fldKodSite, fldNameSi" & _
        "te, fldNote, fldOperator, fldPhone FROM tblSite WHERE (fldKodFirm = ?) AND (fldK" & _
        "odShop = ?) ORDER BY fldNameSite"
        Me.OleDbSelectCommand3.Connection = Me.odc
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE tblSite SET fldAdr = ?, fldEmail = ?, fldKodBoss = ?, fldKodFirm = ?, fldKo" & _
        "dShop = ?, fldKodSite = ?, fldNameSite = ?, fldNote = ?, fldOperator = ?, fldPhon" & _
        "e = ? WHERE (fldKodSite = ?) AND (fldAdr = ? OR ? IS NULL AND fldAdr IS NULL) AND" & _
        " (fldEmail = ? OR ? IS NULL AND fldEmail IS NULL) AND (fldKodBoss = ? OR ? IS NUL" & _
        "L AND fldKodBoss IS NULL) AND (fldKodFirm = ? OR ? IS NULL AND fldKodFirm IS NULL" & _
        ") AND (fldKodShop = ? OR ? IS NULL AND fldKodShop IS NULL) AND (fldNameSite = ? O" & _
        "R ? IS NULL AND fldNameSite IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote IS" & _
        " NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL) AND (fldPhone " & _
        "= ? OR ? IS NULL AND fldPhone IS NULL)"
        Me.OleDbUpdateCommand3.Connection = Me.odc
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, "fldEmail"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodBoss", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodBoss"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameSite", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameSite"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPhone"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldEmail1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodBoss", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodBoss", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodBoss1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodBoss", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameSite", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameSite1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaSprDomain
        '
        Me.sdaSprDomain.DeleteCommand = Me.OleDbDeleteCommand4
        Me.sdaSprDomain.InsertCommand = Me.OleDbInsertCommand4
        Me.sdaSprDomain.SelectCommand = Me.OleDbSelectCommand4
        Me.sdaSprDomain.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDomain", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldKodDomain", "fldKodDomain"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldAdmName", "fldAdmName"), New System.Data.Common.DataColumnMapping("fldContr", "fldContr"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote")})})
        Me.sdaSprDomain.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tblDomain WHERE (fldKodDomain = ?) AND (fldAdmName = ? OR ? IS NULL A" & _
        "ND fldAdmName IS NULL) AND (fldContr = ? OR ? IS NULL AND fldContr IS NULL) AND " & _
        "(fldName = ? OR ? IS NULL AND fldName IS NULL) AND (fldNote = ? OR ? IS NULL AND " & _
        "fldNote IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL)"
        Me.OleDbDeleteCommand4.Connection = Me.odc
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdmName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdmName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdmName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdmName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldContr", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldContr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldContr1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldContr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO tblDomain(fldAdmName, fldContr, fldKodDomain, fldName, fldNote, fldOp" & _
        "erator) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.odc
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdmName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldAdmName"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldContr", System.Data.OleDb.OleDbType.VarWChar, 30, "fldContr"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldName"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT fldAdmName, fldContr, fldKodDomain, fldName, fldNote, fldOperator FROM tbl" & _
        "Domain ORDER BY fldName"
        Me.OleDbSelectCommand4.Connection = Me.odc
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE tblDomain SET fldAdmName = ?, fldContr = ?, fldKodDomain = ?, fldName = ?," & _
        " fldNote = ?, fldOperator = ? WHERE (fldKodDomain = ?) AND (fldAdmName = ? OR ? I" & _
        "S NULL AND fldAdmName IS NULL) AND (fldContr = ? OR ? IS NULL AND fldContr IS NU" & _
        "LL) AND (fldName = ? OR ? IS NULL AND fldName IS NULL) AND (fldNote = ? OR ? IS " & _
        "NULL AND fldNote IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS N" & _
        "ULL)"
        Me.OleDbUpdateCommand4.Connection = Me.odc
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdmName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldAdmName"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldContr", System.Data.OleDb.OleDbType.VarWChar, 30, "fldContr"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldName"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdmName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdmName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdmName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdmName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldContr", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldContr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldContr1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldContr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaSprPlace
        '
        Me.sdaSprPlace.DeleteCommand = Me.OleDbDeleteCommand5
        Me.sdaSprPlace.InsertCommand = Me.OleDbInsertCommand5
        Me.sdaSprPlace.SelectCommand = Me.OleDbSelectCommand5
        Me.sdaSprPlace.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPlace", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), New System.Data.Common.DataColumnMapping("fldKodDomain", "fldKodDomain"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator")})})
        Me.sdaSprPlace.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM tblSprPlace WHERE (fldKodPlace = ?) AND (fldAdr = ? OR ? IS NULL AND " & _
        "fldAdr IS NULL) AND (fldHar = ? OR ? IS NULL AND fldHar IS NULL) AND (fldKodDoma" & _
        "in = ? OR ? IS NULL AND fldKodDomain IS NULL) AND (fldKodFirm = ? OR ? IS NULL A" & _
        "ND fldKodFirm IS NULL) AND (fldKodPeople = ? OR ? IS NULL AND fldKodPeople IS NU" & _
        "LL) AND (fldKodShop = ? OR ? IS NULL AND fldKodShop IS NULL) AND (fldKodSite = ?" & _
        " OR ? IS NULL AND fldKodSite IS NULL) AND (fldName = ? OR ? IS NULL AND fldName " & _
        "IS NULL) AND (fldNetName = ? OR ? IS NULL AND fldNetName IS NULL) AND (fldNote =" & _
        " ? OR ? IS NULL AND fldNote IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOp" & _
        "erator IS NULL)"
        Me.OleDbDeleteCommand5.Connection = Me.odc
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO tblSprPlace(fldAdr, fldHar, fldKodDomain, fldKodFirm, fldKodPeople, f" & _
        "ldKodPlace, fldKodShop, fldKodSite, fldName, fldNetName, fldNote, fldOperator) VA" & _
        "LUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand5.Connection = Me.odc
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, "fldAdr"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, "fldHar"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldName"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNetName"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT fldAdr, fldHar, fldKodDomain, fldKodFirm, fldKodPeople, fldKodPlace, fldKod" & _
        "Shop, fldKodSite, fldName, fldNetName, fldNote, fldOperator FROM tblSprPlace WHER" & _
        "E (fldKodFirm = ?) AND (fldKodShop = ?) AND (fldKodSite = ?) ORDER BY fldName"
        Me.OleDbSelectCommand5.Connection = Me.odc
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = "UPDATE tblSprPlace SET fldAdr = ?, fldHar = ?, fldKodDomain = ?, fldKodFirm = ?, f" & _
        "ldKodPeople = ?, fldKodPlace = ?, fldKodShop = ?, fldKodSite = ?, fldName = ?, fl" & _
        "dNetName = ?, fldNote = ?, fldOperator = ? WHERE (fldKodPlace = ?) AND (fldAdr =" & _
        " ? OR ? IS NULL AND fldAdr IS NULL) AND (fldHar = ? OR ? IS NULL AND fldHar IS NU" & _
        "LL) AND (fldKodDomain = ? OR ? IS NULL AND fldKodDomain IS NULL) AND (fldKodFirm " & _
        "= ? OR ? IS NULL AND fldKodFirm IS NULL) AND (fldKodPeople = ? OR ? IS NULL AND " & _
        "fldKodPeople IS NULL) AND (fldKodShop = ? OR ? IS NULL AND fldKodShop IS NULL) AN" & _
        "D (fldKodSite = ? OR ? IS NULL AND fldKodSite IS NULL) AND (fldName = ? OR ? IS N" & _
        "ULL AND fldName IS NULL) AND (fldNetName = ? OR ? IS NULL AND fldNetName IS NULL)" & _
        " AND (fldNote = ? OR ? IS NULL AND fldNote IS NULL) AND (fldOperator = ? OR ? IS " & _
        "NULL AND fldOperator IS NULL)"
        Me.OleDbUpdateCommand5.Connection = Me.odc
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, "fldAdr"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, "fldHar"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldName"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNetName"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        '
        'Ds_Place1
        '
        Me.Ds_Place1.DataSetName = "ds_Place"
        Me.Ds_Place1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_Place1.Namespace = "http://www.tempuri.org/ds_Place.xsd"
        '
        'sdaSelectPlace
        '
        Me.sdaSelectPlace.DeleteCommand = Me.OleDbDeleteCommand6
        Me.sdaSelectPlace.InsertCommand = Me.OleDbInsertCommand6
        Me.sdaSelectPlace.SelectCommand = Me.OleDbSelectCommand6
        Me.sdaSelectPlace.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPlace", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), New System.Data.Common.DataColumnMapping("fldKodDomain", "fldKodDomain"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator")})})
        Me.sdaSelectPlace.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM tblSprPlace WHERE (fldKodPlace = ?) AND (fldAdr = ? OR ? IS NULL AND " & _
        "fldAdr IS NULL) AND (fldHar = ? OR ? IS NULL AND fldHar IS NULL) AND (fldKodDoma" & _
        "in = ? OR ? IS NULL AND fldKodDomain IS NULL) AND (fldKodFirm = ? OR ? IS NULL A" & _
        "ND fldKodFirm IS NULL) AND (fldKodPeople = ? OR ? IS NULL AND fldKodPeople IS NU" & _
        "LL) AND (fldKodShop = ? OR ? IS NULL AND fldKodShop IS NULL) AND (fldKodSite = ?" & _
        " OR ? IS NULL AND fldKodSite IS NULL) AND (fldName = ? OR ? IS NULL AND fldName " & _
        "IS NULL) AND (fldNetName = ? OR ? IS NULL AND fldNetName IS NULL) AND (fldNote =" & _
        " ? OR ? IS NULL AND fldNote IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOp" & _
        "erator IS NULL)"
        Me.OleDbDeleteCommand6.Connection = Me.odc
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = "INSERT INTO tblSprPlace(fldAdr, fldHar, fldKodDomain, fldKodFirm, fldKodPeople, f" & _
        "ldKodPlace, fldKodShop, fldKodSite, fldName, fldNetName, fldNote, fldOperator) VA" & _
        "LUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand6.Connection = Me.odc
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, "fldAdr"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, "fldHar"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldName"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNetName"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT fldAdr, fldHar, fldKodDomain, fldKodFirm, fldKodPeople, fldKodPlace, fldKod" & _
        "Shop, fldKodSite, fldName, fldNetName, fldNote, fldOperator FROM tblSprPlace WHER" & _
        "E (fldKodFirm = ?) AND (fldKodShop = ?) AND (fldKodSite = ?) AND (fldKodPlace = ?" & _
        ")"
        Me.OleDbSelectCommand6.Connection = Me.odc
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = "UPDATE tblSprPlace SET fldAdr = ?, fldHar = ?, fldKodDomain = ?, fldKodFirm = ?, f" & _
        "ldKodPeople = ?, fldKodPlace = ?, fldKodShop = ?, fldKodSite = ?, fldName = ?, fl" & _
        "dNetName = ?, fldNote = ?, fldOperator = ? WHERE (fldKodPlace = ?) AND (fldAdr =" & _
        " ? OR ? IS NULL AND fldAdr IS NULL) AND (fldHar = ? OR ? IS NULL AND fldHar IS NU" & _
        "LL) AND (fldKodDomain = ? OR ? IS NULL AND fldKodDomain IS NULL) AND (fldKodFirm " & _
        "= ? OR ? IS NULL AND fldKodFirm IS NULL) AND (fldKodPeople = ? OR ? IS NULL AND " & _
        "fldKodPeople IS NULL) AND (fldKodShop = ? OR ? IS NULL AND fldKodShop IS NULL) AN" & _
        "D (fldKodSite = ? OR ? IS NULL AND fldKodSite IS NULL) AND (fldName = ? OR ? IS N" & _
        "ULL AND fldName IS NULL) AND (fldNetName = ? OR ? IS NULL AND fldNetName IS NULL)" & _
        " AND (fldNote = ? OR ? IS NULL AND fldNote IS NULL) AND (fldOperator = ? OR ? IS " & _
        "NULL AND fldOperator IS NULL)"
        Me.OleDbUpdateCommand6.Connection = Me.odc
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, "fldAdr"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, "fldHar"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldName"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNetName"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaSelectPeople
        '
        Me.sdaSelectPeople.DeleteCommand = Me.OleDbDeleteCommand7
        Me.sdaSelectPeople.InsertCommand = Me.OleDbInsertCommand7
        Me.sdaSelectPeople.SelectCommand = Me.OleDbSelectCommand7
        Me.sdaSelectPeople.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPeople", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldDol", "fldDol"), New System.Data.Common.DataColumnMapping("fldFio", "fldFio"), New System.Data.Common.DataColumnMapping("fldKodDomain", "fldKodDomain"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite"), New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldPhone", "fldPhone"), New System.Data.Common.DataColumnMapping("fldTn", "fldTn")})})
        Me.sdaSelectPeople.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM tblSprPeople WHERE (fldKodPeople = ?) AND (fldAdr = ? OR ? IS NULL AN" & _
        "D fldAdr IS NULL) AND (fldDol = ? OR ? IS NULL AND fldDol IS NULL) AND (fldFio =" & _
        " ? OR ? IS NULL AND fldFio IS NULL) AND (fldKodDomain = ? OR ? IS NULL AND fldKo" & _
        "dDomain IS NULL) AND (fldKodFirm = ? OR ? IS NULL AND fldKodFirm IS NULL) AND (fl" & _
        "dKodPlace = ? OR ? IS NULL AND fldKodPlace IS NULL) AND (fldKodShop = ? OR ? IS" & _
        " NULL AND fldKodShop IS NULL) AND (fldKodSite = ? OR ? IS NULL AND fldKodSite IS " & _
        "NULL) AND (fldNetName = ? OR ? IS NULL AND fldNetName IS NULL) AND (fldNote = ? " & _
        "OR ? IS NULL AND fldNote IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOpera" & _
        "tor IS NULL) AND (fldPhone = ? OR ? IS NULL AND fldPhone IS NULL) AND (fldTn = ?" & _
        " OR ? IS NULL AND fldTn IS NULL)"
        Me.OleDbDeleteCommand7.Connection = Me.odc
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTn", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTn1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTn", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO tblSprPeople(fldAdr, fldDol, fldFio, fldKodDomain, fldKodFirm, fldKodP" & _
        "eople, fldKodPlace, fldKodShop, fldKodSite, fldNetName, fldNote, fldOperator, fld" & _
        "Phone, fldTn) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand7.Connection = Me.odc
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol", System.Data.OleDb.OleDbType.VarWChar, 40, "fldDol"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNetName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldNetName"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPhone"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTn", System.Data.OleDb.OleDbType.VarWChar, 6, "fldTn"))
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT fldAdr, fldDol, fldFio, fldKodDomain, fldKodFirm, fldKodPeople, fldKodPlac" & _
        "e, fldKodShop, fldKodSite, fldNetName, fldNote, fldOperator, fldPhone, fldTn FROM" & _
        " tblSprPeople WHERE (fldKodPeople = ?)"
        Me.OleDbSelectCommand7.Connection = Me.odc
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = "UPDATE tblSprPeople SET fldAdr = ?, fldDol = ?, fldFio = ?, fldKodDomain = ?, fld" & _
        "KodFirm = ?, fldKodPeople = ?, fldKodPlace = ?, fldKodShop = ?, fldKodSite = ?, f" & _
        "ldNetName = ?, fldNote = ?, fldOperator = ?, fldPhone = ?, fldTn = ? WHERE (fldKo" & _
        "dPeople = ?) AND (fldAdr = ? OR ? IS NULL AND fldAdr IS NULL) AND (fldDol = ? OR " & _
        "? IS NULL AND fldDol IS NULL) AND (fldFio = ? OR ? IS NULL AND fldFio IS NULL) AN" & _
        "D (fldKodDomain = ? OR ? IS NULL AND fldKodDomain IS NULL) AND (fldKodFirm = ? O" & _
        "R ? IS NULL AND fldKodFirm IS NULL) AND (fldKodPlace = ? OR ? IS NULL AND fldKodP" & _
        "lace IS NULL) AND (fldKodShop = ? OR ? IS NULL AND fldKodShop IS NULL) AND (fldKo" & _
        "dSite = ? OR ? IS NULL AND fldKodSite IS NULL) AND (fldNetName = ? OR ? IS NULL A" & _
        "ND fldNetName IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote IS NULL) AND (fl" & _
        "dOperator = ? OR ? IS NULL AND fldOperator IS NULL) AND (fldPhone = ? OR ? IS NUL" & _
        "L AND fldPhone IS NULL) AND (fldTn = ? OR ? IS NULL AND fldTn IS NULL)"
        Me.OleDbUpdateCommand7.Connection = Me.odc
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol", System.Data.OleDb.OleDbType.VarWChar, 40, "fldDol"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNetName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldNetName"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPhone"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTn", System.Data.OleDb.OleDbType.VarWChar, 6, "fldTn"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTn", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTn1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTn", System.Data.DataRowVersion.Original, Nothing))
        '
        'Ds_PeopleSelect11
        '
        Me.Ds_PeopleSelect11.DataSetName = "ds_PeopleSelect1"
        Me.Ds_PeopleSelect11.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_PeopleSelect11.Namespace = "http://www.tempuri.org/ds_PeopleSelect1.xsd"
        '
        'scm
        '
        Me.scm.CommandText = "SELECT tblDevice.* FROM tblDevice WHERE (fldKodPlace = ?)"
        Me.scm.Connection = Me.odc
        Me.scm.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        '
        'sdaTest
        '
        Me.sdaTest.DeleteCommand = Me.OleDbDeleteCommand8
        Me.sdaTest.InsertCommand = Me.OleDbInsertCommand8
        Me.sdaTest.SelectCommand = Me.OleDbSelectCommand8
        Me.sdaTest.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPlace", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), New System.Data.Common.DataColumnMapping("fldKodDomain", "fldKodDomain"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator")})})
        Me.sdaTest.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM tblSprPlace WHERE (fldKodPlace = ?) AND (fldAdr = ? OR ? IS NULL AND " & _
        "fldAdr IS NULL) AND (fldHar = ? OR ? IS NULL AND fldHar IS NULL) AND (fldKodDoma" & _
        "in = ? OR ? IS NULL AND fldKodDomain IS NULL) AND (fldKodFirm = ? OR ? IS NULL A" & _
        "ND fldKodFirm IS NULL) AND (fldKodPeople = ? OR ? IS NULL AND fldKodPeople IS NU" & _
        "LL) AND (fldKodShop = ? OR ? IS NULL AND fldKodShop IS NULL) AND (fldKodSite = ?" & _
        " OR ? IS NULL AND fldKodSite IS NULL) AND (fldName = ? OR ? IS NULL AND fldName " & _
        "IS NULL) AND (fldNetName = ? OR ? IS NULL AND fldNetName IS NULL) AND (fldNote =" & _
        " ? OR ? IS NULL AND fldNote IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOp" & _
        "erator IS NULL)"
        Me.OleDbDeleteCommand8.Connection = Me.odc
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = "INSERT INTO tblSprPlace(fldAdr, fldHar, fldKodDomain, fldKodFirm, fldKodPeople, f" & _
        "ldKodPlace, fldKodShop, fldKodSite, fldName, fldNetName, fldNote, fldOperator) VA" & _
        "LUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand8.Connection = Me.odc
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, "fldAdr"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, "fldHar"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldName"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNetName"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT fldAdr, fldHar, fldKodDomain, fldKodFirm, fldKodPeople, fldKodPlace, fldKod" & _
        "Shop, fldKodSite, fldName, fldNetName, fldNote, fldOperator FROM tblSprPlace"
        Me.OleDbSelectCommand8.Connection = Me.odc
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = "UPDATE tblSprPlace SET fldAdr = ?, fldHar = ?, fldKodDomain = ?, fldKodFirm = ?, f" & _
        "ldKodPeople = ?, fldKodPlace = ?, fldKodShop = ?, fldKodSite = ?, fldName = ?, fl" & _
        "dNetName = ?, fldNote = ?, fldOperator = ? WHERE (fldKodPlace = ?) AND (fldAdr =" & _
        " ? OR ? IS NULL AND fldAdr IS NULL) AND (fldHar = ? OR ? IS NULL AND fldHar IS NU" & _
        "LL) AND (fldKodDomain = ? OR ? IS NULL AND fldKodDomain IS NULL) AND (fldKodFirm " & _
        "= ? OR ? IS NULL AND fldKodFirm IS NULL) AND (fldKodPeople = ? OR ? IS NULL AND " & _
        "fldKodPeople IS NULL) AND (fldKodShop = ? OR ? IS NULL AND fldKodShop IS NULL) AN" & _
        "D (fldKodSite = ? OR ? IS NULL AND fldKodSite IS NULL) AND (fldName = ? OR ? IS N" & _
        "ULL AND fldName IS NULL) AND (fldNetName = ? OR ? IS NULL AND fldNetName IS NULL)" & _
        " AND (fldNote = ? OR ? IS NULL AND fldNote IS NULL) AND (fldOperator = ? OR ? IS " & _
        "NULL AND fldOperator IS NULL)"
        Me.OleDbUpdateCommand8.Connection = Me.odc
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, "fldAdr"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, "fldHar"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldName"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNetName"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        '
        'Ds_test_place1
        '
        Me.Ds_test_place1.DataSetName = "ds_test_place"
        Me.Ds_test_place1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_test_place1.Namespace = "http://www.tempuri.org/ds_test_place.xsd"
        '
        'frmSprPlace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lsv1, Me.GroupBox2, Me.GroupBox1})
        Me.Name = "frmSprPlace"
        Me.Text = "Список рабочих мест в организации"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.Ds_PlaceSelect1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.Ds_Place1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_PeopleSelect11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_test_place1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
