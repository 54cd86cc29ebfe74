Option Strict Off
Option Explicit On
Partial Public Class frmSprDomain
	Inherits parent
	
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	
	Friend WithEvents sdaDomain As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents odc As System.Data.OleDb.OleDbConnection
	Friend WithEvents Ds_SprDomain1 As Computers_Keeper.ds_SprDomain
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents scm As System.Data.OleDb.OleDbCommand
	Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
	Friend WithEvents lbl1 As System.Windows.Forms.Label
	Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents btnSave As System.Windows.Forms.Button
	Friend WithEvents btnCancel As System.Windows.Forms.Button
	Friend WithEvents btnAdd As System.Windows.Forms.Button
	Friend WithEvents btnDel As System.Windows.Forms.Button
	Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
	Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSprDomain))
		Me.sdaDomain = New System.Data.OleDb.OleDbDataAdapter
		Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
		Me.odc = New System.Data.OleDb.OleDbConnection
		Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
		Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
		Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
		Me.Ds_SprDomain1 = New Computers_Keeper.ds_SprDomain
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.btnSave = New System.Windows.Forms.Button
		Me.btnCancel = New System.Windows.Forms.Button
		Me.btnAdd = New System.Windows.Forms.Button
		Me.btnDel = New System.Windows.Forms.Button
		Me.scm = New System.Data.OleDb.OleDbCommand
		Me.DataGrid1 = New System.Windows.Forms.DataGrid
		Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
		Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.TextBox5 = New System.Windows.Forms.TextBox
		Me.lbl1 = New System.Windows.Forms.Label
		Me.TextBox4 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.TextBox3 = New System.Windows.Forms.TextBox
		Me.TextBox1 = New System.Windows.Forms.TextBox
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		CType(Me.Ds_SprDomain1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.SuspendLayout()
		'
		'sdaDomain
		'
		Me.sdaDomain.DeleteCommand = Me.OleDbDeleteCommand1
		Me.sdaDomain.InsertCommand = Me.OleDbInsertCommand1
		Me.sdaDomain.SelectCommand = Me.OleDbSelectCommand1
		Me.sdaDomain.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDomain", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldKodDomain", "fldKodDomain"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldAdmName", "fldAdmName"), New System.Data.Common.DataColumnMapping("fldContr", "fldContr"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote")})})
		Me.sdaDomain.UpdateCommand = Me.OleDbUpdateCommand1
		'
		'OleDbDeleteCommand1
		'
		Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tblDomain WHERE (fldKodDomain = ?) AND (fldAdmName = ? OR ? IS NULL A" & _
		"ND fldAdmName IS NULL) AND (fldContr = ? OR ? IS NULL AND fldContr IS NULL) AND " & _
		"(fldName = ? OR ? IS NULL AND fldName IS NULL) AND (fldNote = ? OR ? IS NULL AND" & _
		" fldNote IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL)"
		Me.OleDbDeleteCommand1.Connection = Me.odc
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdmName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdmName", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdmName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdmName", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldContr", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldContr", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldContr1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldContr", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
		'
		'odc
		'
		Me.odc.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=Computer" & _
		"s Keeper.mdb;Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System databa" & _
		"se="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password="""";Jet OLEDB:Engi" & _
		"ne Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;" & _
		"Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB" & _
		":Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't C" & _
		"opy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet O" & _
		"LEDB:SFP=False"
		'
		'OleDbInsertCommand1
		'
		Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblDomain(fldAdmName, fldContr, fldKodDomain, fldName, fldNote, fldOp" & _
		"erator) VALUES (?, ?, ?, ?, ?, ?)"
		Me.OleDbInsertCommand1.Connection = Me.odc
		Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdmName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldAdmName"))
		Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldContr", System.Data.OleDb.OleDbType.VarWChar, 30, "fldContr"))
		Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
		Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldName"))
		Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
		Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
		'
		'OleDbSelectCommand1
		'
		Me.OleDbSelectCommand1.CommandText = "SELECT fldAdmName, fldContr, fldKodDomain, fldName, fldNote, fldOperator FROM tbl" & _
		"Domain ORDER BY fldName"
		Me.OleDbSelectCommand1.Connection = Me.odc
		'
		'OleDbUpdateCommand1
		'
		Me.OleDbUpdateCommand1.CommandText = "UPDATE tblDomain SET fldAdmName = ?, fldContr = ?, fldKodDomain = ?, fldName = ?," & _
		" fldNote = ?, fldOperator = ? WHERE (fldKodDomain = ?) AND (fldAdmName = ? OR ? " & _
		"IS NULL AND fldAdmName IS NULL) AND (fldContr = ? OR ? IS NULL AND fldContr IS N" & _
		"ULL) AND (fldName = ? OR ? IS NULL AND fldName IS NULL) AND (fldNote = ? OR ? IS" & _
		" NULL AND fldNote IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS " & _
		"NULL)"
		Me.OleDbUpdateCommand1.Connection = Me.odc
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdmName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldAdmName"))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldContr", System.Data.OleDb.OleDbType.VarWChar, 30, "fldContr"))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldName"))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdmName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdmName", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdmName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdmName", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldContr", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldContr", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldContr1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldContr", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
		'
		'Ds_SprDomain1
		'
		Me.Ds_SprDomain1.DataSetName = "ds_SprDomain"
		Me.Ds_SprDomain1.Locale = New System.Globalization.CultureInfo("ru-RU")
		Me.Ds_SprDomain1.Namespace = "http://www.tempuri.org/ds_SprDomain.xsd"
		'
		'btnSave
		'
		Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
		Me.btnSave.Location = New System.Drawing.Point(144, 16)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(32, 32)
		Me.btnSave.TabIndex = 28
		Me.ToolTip1.SetToolTip(Me.btnSave, "OK")
		'
		'btnCancel
		'
		Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
		Me.btnCancel.Location = New System.Drawing.Point(200, 16)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(32, 32)
		Me.btnCancel.TabIndex = 29
		Me.ToolTip1.SetToolTip(Me.btnCancel, "Отмена")
		'
		'btnAdd
		'
		Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
		Me.btnAdd.Location = New System.Drawing.Point(256, 16)
		Me.btnAdd.Name = "btnAdd"
		Me.btnAdd.Size = New System.Drawing.Size(32, 32)
		Me.btnAdd.TabIndex = 30
		Me.ToolTip1.SetToolTip(Me.btnAdd, "Добавить запись")
		'
		'btnDel
		'
		Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Image)
		Me.btnDel.Location = New System.Drawing.Point(312, 16)
		Me.btnDel.Name = "btnDel"
		Me.btnDel.Size = New System.Drawing.Size(32, 32)
		Me.btnDel.TabIndex = 31
		Me.ToolTip1.SetToolTip(Me.btnDel, "Удалить запись")
		'
		'scm
		'
		Me.scm.CommandText = "SELECT tblSprPlace.* FROM tblSprPlace WHERE (fldKodDomain = ?)"
		Me.scm.Connection = Me.odc
		Me.scm.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
		'
		'DataGrid1
		'
		Me.DataGrid1.CaptionText = "Домены"
		Me.DataGrid1.DataMember = "tblDomain"
		Me.DataGrid1.DataSource = Me.Ds_SprDomain1
		Me.DataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DataGrid1.Name = "DataGrid1"
		Me.DataGrid1.ReadOnly = True
		Me.DataGrid1.Size = New System.Drawing.Size(208, 203)
		Me.DataGrid1.TabIndex = 27
		Me.DataGrid1.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1})
		'
		'DataGridTableStyle1
		'
		Me.DataGridTableStyle1.DataGrid = Me.DataGrid1
		Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn1})
		Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DataGridTableStyle1.MappingName = "tblDomain"
		Me.DataGridTableStyle1.ReadOnly = True
		'
		'DataGridTextBoxColumn1
		'
		Me.DataGridTextBoxColumn1.Format = ""
		Me.DataGridTextBoxColumn1.FormatInfo = Nothing
		Me.DataGridTextBoxColumn1.HeaderText = "Имя"
		Me.DataGridTextBoxColumn1.MappingName = "fldName"
		Me.DataGridTextBoxColumn1.Width = 160
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.TextBox5, Me.lbl1, Me.TextBox4, Me.Label3, Me.Label1, Me.TextBox3, Me.TextBox1})
		Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
		Me.GroupBox1.Location = New System.Drawing.Point(208, 0)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(320, 203)
		Me.GroupBox1.TabIndex = 1
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = " Подробная информация "
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(16, 88)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(88, 32)
		Me.Label5.TabIndex = 32
		Me.Label5.Text = "Контроллер домена"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'TextBox5
		'
		Me.TextBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprDomain1, "tblDomain.fldContr"))
		Me.TextBox5.Location = New System.Drawing.Point(112, 88)
		Me.TextBox5.MaxLength = 30
		Me.TextBox5.Name = "TextBox5"
		Me.TextBox5.Size = New System.Drawing.Size(184, 20)
		Me.TextBox5.TabIndex = 25
		Me.TextBox5.Text = ""
		'
		'lbl1
		'
		Me.lbl1.Location = New System.Drawing.Point(16, 56)
		Me.lbl1.Name = "lbl1"
		Me.lbl1.Size = New System.Drawing.Size(88, 16)
		Me.lbl1.TabIndex = 30
		Me.lbl1.Text = "Администратор"
		Me.lbl1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'TextBox4
		'
		Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprDomain1, "tblDomain.fldAdmName"))
		Me.TextBox4.Location = New System.Drawing.Point(112, 56)
		Me.TextBox4.MaxLength = 30
		Me.TextBox4.Name = "TextBox4"
		Me.TextBox4.Size = New System.Drawing.Size(184, 20)
		Me.TextBox4.TabIndex = 24
		Me.TextBox4.Text = ""
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(24, 128)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(80, 16)
		Me.Label3.TabIndex = 28
		Me.Label3.Text = "Примечание"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(16, 28)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(88, 16)
		Me.Label1.TabIndex = 26
		Me.Label1.Text = "Наименование"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'TextBox3
		'
		Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprDomain1, "tblDomain.fldNote"))
		Me.TextBox3.Location = New System.Drawing.Point(112, 120)
		Me.TextBox3.MaxLength = 250
		Me.TextBox3.Multiline = True
		Me.TextBox3.Name = "TextBox3"
		Me.TextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox3.Size = New System.Drawing.Size(184, 64)
		Me.TextBox3.TabIndex = 26
		Me.TextBox3.Text = ""
		'
		'TextBox1
		'
		Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprDomain1, "tblDomain.fldName"))
		Me.TextBox1.Location = New System.Drawing.Point(112, 28)
		Me.TextBox1.MaxLength = 30
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.Size = New System.Drawing.Size(184, 20)
		Me.TextBox1.TabIndex = 23
		Me.TextBox1.Text = ""
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnDel, Me.btnAdd, Me.btnSave, Me.btnCancel})
		Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.GroupBox2.Location = New System.Drawing.Point(0, 203)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(528, 56)
		Me.GroupBox2.TabIndex = 2
		Me.GroupBox2.TabStop = False
		'
		'frmSprDomain
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(528, 259)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGrid1, Me.GroupBox1, Me.GroupBox2})
		Me.Name = "frmSprDomain"
		Me.Text = "Список доменов"
		CType(Me.Ds_SprDomain1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	
End Class
