<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModel
	Inherits parent

	'Форма переопределяет dispose для очистки списка компонентов.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Является обязательной для конструктора форм Windows Forms
	Private components As System.ComponentModel.IContainer

	'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
	'Для ее изменения используйте конструктор форм Windows Form. 
	'Не изменяйте ее в редакторе исходного кода.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmModel))
		Me.lsv1 = New System.Windows.Forms.ListView
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.cmbType = New System.Windows.Forms.ComboBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.txtCapacity1 = New System.Windows.Forms.TextBox
		Me.txtCapacity2 = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.tChange = New System.Windows.Forms.TextBox
		Me.tUser = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.tOperator = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.txtNote = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.btnSave = New System.Windows.Forms.Button
		Me.btnDele = New System.Windows.Forms.Button
		Me.btnAdd = New System.Windows.Forms.Button
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.SuspendLayout()
		'
		'lsv1
		'
		Me.lsv1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lsv1.FullRowSelect = True
		Me.lsv1.GridLines = True
		Me.lsv1.HideSelection = False
		Me.lsv1.MultiSelect = False
		Me.lsv1.Name = "lsv1"
		Me.lsv1.Size = New System.Drawing.Size(672, 198)
		Me.lsv1.TabIndex = 0
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmbType, Me.Label9, Me.Label8, Me.txtCapacity1, Me.txtCapacity2, Me.Label7, Me.GroupBox2, Me.txtNote, Me.Label2, Me.Label1})
		Me.GroupBox1.Controls.Add(Me.btnSave)
		Me.GroupBox1.Controls.Add(Me.btnDele)
		Me.GroupBox1.Controls.Add(Me.btnAdd)
		Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.GroupBox1.Location = New System.Drawing.Point(0, 198)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(672, 184)
		Me.GroupBox1.TabIndex = 3
		Me.GroupBox1.TabStop = False
		'
		'cmbType
		'
		Me.cmbType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbType.Location = New System.Drawing.Point(16, 32)
		Me.cmbType.MaxDropDownItems = 40
		Me.cmbType.Name = "cmbType"
		Me.cmbType.Size = New System.Drawing.Size(640, 21)
		Me.cmbType.TabIndex = 4
		'
		'Label9
		'
		Me.Label9.Location = New System.Drawing.Point(168, 80)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(112, 12)
		Me.Label9.TabIndex = 28
		Me.Label9.Text = "Конечное значение"
		'
		'Label8
		'
		Me.Label8.Location = New System.Drawing.Point(40, 80)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(120, 16)
		Me.Label8.TabIndex = 27
		Me.Label8.Text = "Начальное значение"
		'
		'txtCapacity1
		'
		Me.txtCapacity1.Location = New System.Drawing.Point(64, 96)
		Me.txtCapacity1.MaxLength = 12
		Me.txtCapacity1.Name = "txtCapacity1"
		Me.txtCapacity1.Size = New System.Drawing.Size(56, 20)
		Me.txtCapacity1.TabIndex = 12
		Me.txtCapacity1.Text = ""
		Me.txtCapacity1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtCapacity2
		'
		Me.txtCapacity2.Location = New System.Drawing.Point(192, 96)
		Me.txtCapacity2.MaxLength = 12
		Me.txtCapacity2.Name = "txtCapacity2"
		Me.txtCapacity2.Size = New System.Drawing.Size(56, 20)
		Me.txtCapacity2.TabIndex = 14
		Me.txtCapacity2.Text = ""
		Me.txtCapacity2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label7
		'
		Me.Label7.Location = New System.Drawing.Point(64, 64)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(184, 16)
		Me.Label7.TabIndex = 24
		Me.Label7.Text = "Диапазон изменений параметра"
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.tChange, Me.tUser, Me.Label4, Me.tOperator, Me.Label5})
		Me.GroupBox2.Location = New System.Drawing.Point(8, 128)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(472, 48)
		Me.GroupBox2.TabIndex = 18
		Me.GroupBox2.TabStop = False
		'
		'Label6
		'
		Me.Label6.Location = New System.Drawing.Point(24, 8)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(120, 16)
		Me.Label6.TabIndex = 16
		Me.Label6.Text = "Дата модификации"
		'
		'tChange
		'
		Me.tChange.Location = New System.Drawing.Point(8, 24)
		Me.tChange.Name = "tChange"
		Me.tChange.ReadOnly = True
		Me.tChange.Size = New System.Drawing.Size(112, 20)
		Me.tChange.TabIndex = 20
		Me.tChange.Text = ""
		'
		'tUser
		'
		Me.tUser.Location = New System.Drawing.Point(128, 24)
		Me.tUser.Name = "tUser"
		Me.tUser.ReadOnly = True
		Me.tUser.Size = New System.Drawing.Size(128, 20)
		Me.tUser.TabIndex = 22
		Me.tUser.Text = ""
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(152, 8)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(96, 16)
		Me.Label4.TabIndex = 12
		Me.Label4.Text = "Пользователь"
		'
		'tOperator
		'
		Me.tOperator.Location = New System.Drawing.Point(264, 24)
		Me.tOperator.Name = "tOperator"
		Me.tOperator.ReadOnly = True
		Me.tOperator.Size = New System.Drawing.Size(200, 20)
		Me.tOperator.TabIndex = 24
		Me.tOperator.Text = ""
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(288, 8)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(80, 16)
		Me.Label5.TabIndex = 13
		Me.Label5.Text = "Оператор"
		'
		'txtNote
		'
		Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtNote.Location = New System.Drawing.Point(328, 80)
		Me.txtNote.MaxLength = 250
		Me.txtNote.Multiline = True
		Me.txtNote.Name = "txtNote"
		Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtNote.Size = New System.Drawing.Size(328, 40)
		Me.txtNote.TabIndex = 16
		Me.txtNote.Text = ""
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(344, 64)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(80, 16)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "Примечание"
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(32, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(96, 16)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "Тип устройства"
		'
		'btnSave
		'
		Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
		Me.btnSave.Location = New System.Drawing.Point(512, 144)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(32, 32)
		Me.btnSave.TabIndex = 26
		Me.ToolTip1.SetToolTip(Me.btnSave, "Сохранить изменения")
		'
		'btnDele
		'
		Me.btnDele.Image = CType(resources.GetObject("btnDele.Image"), System.Drawing.Image)
		Me.btnDele.Location = New System.Drawing.Point(592, 144)
		Me.btnDele.Name = "btnDele"
		Me.btnDele.Size = New System.Drawing.Size(32, 32)
		Me.btnDele.TabIndex = 30
		Me.ToolTip1.SetToolTip(Me.btnDele, "Удалить запись")
		'
		'btnAdd
		'
		Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
		Me.btnAdd.Location = New System.Drawing.Point(552, 144)
		Me.btnAdd.Name = "btnAdd"
		Me.btnAdd.Size = New System.Drawing.Size(32, 32)
		Me.btnAdd.TabIndex = 28
		Me.ToolTip1.SetToolTip(Me.btnAdd, "Добавить запись")
		'
		'frmModel
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(672, 382)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lsv1, Me.GroupBox1})
		Me.Name = "frmModel"
		Me.Text = "Настройка поиска"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents lsv1 As System.Windows.Forms.ListView
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents tChange As System.Windows.Forms.TextBox
	Friend WithEvents tUser As System.Windows.Forms.TextBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents tOperator As System.Windows.Forms.TextBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents txtNote As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents txtCapacity2 As System.Windows.Forms.TextBox
	Friend WithEvents txtCapacity1 As System.Windows.Forms.TextBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents btnSave As System.Windows.Forms.Button
	Friend WithEvents btnDele As System.Windows.Forms.Button
	Friend WithEvents btnAdd As System.Windows.Forms.Button
	Friend WithEvents cmbType As System.Windows.Forms.ComboBox
End Class
