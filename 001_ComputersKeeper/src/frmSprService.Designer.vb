Option Strict Off
Option Explicit On

Partial Class frmSprService
#Region "Windows Form Designer generated code "
	'Является обязательной для конструктора форм Windows Forms
	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSprService))
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.btnDel = New System.Windows.Forms.Button
		Me.btnAdd = New System.Windows.Forms.Button
		Me.btnCancel = New System.Windows.Forms.Button
		Me.btnSave = New System.Windows.Forms.Button
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtNote = New System.Windows.Forms.TextBox
		Me.Ds_SprService1 = New Computers_Keeper.ds_SprService
		Me.txtName = New System.Windows.Forms.TextBox
		Me.sdaSprService = New System.Data.OleDb.OleDbDataAdapter
		Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
		Me.odc = New System.Data.OleDb.OleDbConnection
		Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
		Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
		Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.scm = New System.Data.OleDb.OleDbCommand
		Me.DataGrid1 = New System.Windows.Forms.DataGrid
		Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
		Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		CType(Me.Ds_SprService1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnDel, Me.btnAdd, Me.btnCancel, Me.btnSave})
		Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.GroupBox1.Location = New System.Drawing.Point(0, 195)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(608, 56)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		'
		'btnDel
		'
		Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Image)
		Me.btnDel.Location = New System.Drawing.Point(360, 16)
		Me.btnDel.Name = "btnDel"
		Me.btnDel.Size = New System.Drawing.Size(32, 32)
		Me.btnDel.TabIndex = 10
		Me.ToolTip1.SetToolTip(Me.btnDel, "Удалить запись")
		'
		'btnAdd
		'
		Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
		Me.btnAdd.Location = New System.Drawing.Point(304, 16)
		Me.btnAdd.Name = "btnAdd"
		Me.btnAdd.Size = New System.Drawing.Size(32, 32)
		Me.btnAdd.TabIndex = 9
		Me.ToolTip1.SetToolTip(Me.btnAdd, "Добавить запись")
		'
		'btnCancel
		'
		Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
		Me.btnCancel.Location = New System.Drawing.Point(248, 16)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(32, 32)
		Me.btnCancel.TabIndex = 8
		Me.ToolTip1.SetToolTip(Me.btnCancel, "Отмена")
		'
		'btnSave
		'
		Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
		Me.btnSave.Location = New System.Drawing.Point(192, 16)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(32, 32)
		Me.btnSave.TabIndex = 7
		Me.ToolTip1.SetToolTip(Me.btnSave, "OK")
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.Label1, Me.txtNote, Me.txtName})
		Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Right
		Me.GroupBox2.Location = New System.Drawing.Point(312, 0)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(296, 195)
		Me.GroupBox2.TabIndex = 1
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = " Подробно "
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(24, 64)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(72, 16)
		Me.Label5.TabIndex = 27
		Me.Label5.Text = "Примечание"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(8, 32)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(88, 16)
		Me.Label1.TabIndex = 25
		Me.Label1.Text = "Наименование"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtNote
		'
		Me.txtNote.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprService1, "tblSprService.fldNote"))
		Me.txtNote.Location = New System.Drawing.Point(104, 64)
		Me.txtNote.MaxLength = 250
		Me.txtNote.Multiline = True
		Me.txtNote.Name = "txtNote"
		Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtNote.Size = New System.Drawing.Size(176, 112)
		Me.txtNote.TabIndex = 24
		Me.txtNote.Text = ""
		'
		'Ds_SprService1
		'
		Me.Ds_SprService1.DataSetName = "ds_SprService"
		Me.Ds_SprService1.Locale = New System.Globalization.CultureInfo("ru-RU")
		Me.Ds_SprService1.Namespace = "http://www.tempuri.org/ds_SprService.xsd"
		'
		'txtName
		'
		Me.txtName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprService1, "tblSprService.fldNameService"))
		Me.txtName.Location = New System.Drawing.Point(104, 32)
		Me.txtName.MaxLength = 150
		Me.txtName.Name = "txtName"
		Me.txtName.Size = New System.Drawing.Size(176, 20)
		Me.txtName.TabIndex = 22
		Me.txtName.Text = ""
		'
		'sdaSprService
		'
		Me.sdaSprService.DeleteCommand = Me.OleDbDeleteCommand1
		Me.sdaSprService.InsertCommand = Me.OleDbInsertCommand1
		Me.sdaSprService.SelectCommand = Me.OleDbSelectCommand1
		Me.sdaSprService.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprService", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldKodService", "fldKodService"), New System.Data.Common.DataColumnMapping("fldNameService", "fldNameService"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote")})})
		Me.sdaSprService.UpdateCommand = Me.OleDbUpdateCommand1
		'
		'OleDbDeleteCommand1
		'
		Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tblSprService WHERE (fldKodService = ?) AND (fldNameService = ? OR ?" & _
		" IS NULL AND fldNameService IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote I" & _
		"S NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL)"
		Me.OleDbDeleteCommand1.Connection = Me.odc
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodService", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameService", System.Data.OleDb.OleDbType.VarWChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameService", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameService1", System.Data.OleDb.OleDbType.VarWChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameService", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
		'
		'odc
		'
		Me.odc.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=Compu" & _
		"ters Keeper.mdb;Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System d" & _
		"atabase="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password="""";Jet OLEDB" & _
		":Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk " & _
		"Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";J" & _
		"et OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLED" & _
		"B:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=Fa" & _
		"lse;Jet OLEDB:SFP=False"
		'
		'OleDbInsertCommand1
		'
		Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblSprService(fldKodService, fldNameService, fldOperator, fldNote) VA" & _
		"LUES (?, ?, ?, ?)"
		Me.OleDbInsertCommand1.Connection = Me.odc
		Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodService"))
		Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameService", System.Data.OleDb.OleDbType.VarWChar, 150, "fldNameService"))
		Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
		Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
		'
		'OleDbSelectCommand1
		'
		Me.OleDbSelectCommand1.CommandText = "SELECT fldKodService, fldNameService, fldOperator, fldNote FROM tblSprService ORD" & _
		"ER BY fldNameService"
		Me.OleDbSelectCommand1.Connection = Me.odc
		'
		'OleDbUpdateCommand1
		'
		Me.OleDbUpdateCommand1.CommandText = "UPDATE tblSprService SET fldKodService = ?, fldNameService = ?, fldOperator = ?, " & _
		"fldNote = ? WHERE (fldKodService = ?) AND (fldNameService = ? OR ? IS NULL AND f" & _
		"ldNameService IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote IS NULL) AND (f" & _
		"ldOperator = ? OR ? IS NULL AND fldOperator IS NULL)"
		Me.OleDbUpdateCommand1.Connection = Me.odc
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodService"))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameService", System.Data.OleDb.OleDbType.VarWChar, 150, "fldNameService"))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodService", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameService", System.Data.OleDb.OleDbType.VarWChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameService", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameService1", System.Data.OleDb.OleDbType.VarWChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameService", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
		'
		'scm
		'
		Me.scm.CommandText = "SELECT fldKodHistory FROM tblHistoryService WHERE (fldKodService = ?)"
		Me.scm.Connection = Me.odc
		Me.scm.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodService"))
		'
		'DataGrid1
		'
		Me.DataGrid1.CaptionText = "Виды обслуживания"
		Me.DataGrid1.DataMember = "tblSprService"
		Me.DataGrid1.DataSource = Me.Ds_SprService1
		Me.DataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DataGrid1.Name = "DataGrid1"
		Me.DataGrid1.ReadOnly = True
		Me.DataGrid1.Size = New System.Drawing.Size(312, 195)
		Me.DataGrid1.TabIndex = 2
		Me.DataGrid1.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1})
		'
		'DataGridTableStyle1
		'
		Me.DataGridTableStyle1.DataGrid = Me.DataGrid1
		Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn1})
		Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DataGridTableStyle1.MappingName = "tblSprService"
		Me.DataGridTableStyle1.ReadOnly = True
		'
		'DataGridTextBoxColumn1
		'
		Me.DataGridTextBoxColumn1.Format = ""
		Me.DataGridTextBoxColumn1.FormatInfo = Nothing
		Me.DataGridTextBoxColumn1.HeaderText = "Наименование"
		Me.DataGridTextBoxColumn1.MappingName = "fldNameService"
		Me.DataGridTextBoxColumn1.Width = 250
		'
		'frmSprService
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(608, 251)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGrid1, Me.GroupBox2, Me.GroupBox1})
		Me.Name = "frmSprService"
		Me.Text = "Виды сервисного обслуживания"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		CType(Me.Ds_SprService1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	'Форма переопределяет Dispose для очистки списка компонентов.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents sdaSprService As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents odc As System.Data.OleDb.OleDbConnection
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents Ds_SprService1 As Computers_Keeper.ds_SprService
	Friend WithEvents scm As System.Data.OleDb.OleDbCommand
	Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
	Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
	Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txtNote As System.Windows.Forms.TextBox
	Friend WithEvents txtName As System.Windows.Forms.TextBox
	Friend WithEvents btnCancel As System.Windows.Forms.Button
	Friend WithEvents btnSave As System.Windows.Forms.Button
	Friend WithEvents btnAdd As System.Windows.Forms.Button
	Friend WithEvents btnDel As System.Windows.Forms.Button
#End Region

End Class
