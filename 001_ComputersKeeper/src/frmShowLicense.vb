Imports System.Data.OleDb
Imports System.Resources
Partial Public Class frmShowLicense
    Inherits parent

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmShowLicense))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.checkBindHard = New System.Windows.Forms.CheckBox
        Me.checkHasp = New System.Windows.Forms.CheckBox
        Me.checkAct = New System.Windows.Forms.CheckBox
        Me.txtDateR = New System.Windows.Forms.DateTimePicker
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtDateLicense = New System.Windows.Forms.DateTimePicker
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtQUsers = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtBuyVer = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtCurVer = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtInvNom = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtNLicense = New System.Windows.Forms.TextBox
        Me.txtDateKey = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNameL = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtKeyL = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtQ = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtNameP = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtDatePlacing = New System.Windows.Forms.DateTimePicker
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtPayDate = New System.Windows.Forms.DateTimePicker
        Me.txtWayBillDate = New System.Windows.Forms.DateTimePicker
        Me.txtBillDate = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPayNom = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtWayBillNom = New System.Windows.Forms.TextBox
        Me.txtBillNom = New System.Windows.Forms.TextBox
        Me.txtSum = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtSum1 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtCourseU = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtSumU = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.cmbCorp = New System.Windows.Forms.ComboBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.cmbType = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cmbPlacing = New System.Windows.Forms.ComboBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.cmbState = New System.Windows.Forms.ComboBox
        Me.Button10 = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.cmbSupp = New System.Windows.Forms.ComboBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.cmbFirm1 = New System.Windows.Forms.ComboBox
        Me.Button12 = New System.Windows.Forms.Button
        Me.cmbAdd = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtOBillDate = New System.Windows.Forms.DateTimePicker
        Me.txtODateDog = New System.Windows.Forms.DateTimePicker
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtOBillNom = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtONDog = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtOName = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.txtLiquidate = New System.Windows.Forms.DateTimePicker
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmbLiquidate = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Button11 = New System.Windows.Forms.Button
        Me.cmbPayer = New System.Windows.Forms.ComboBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtMol = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.tChange = New System.Windows.Forms.TextBox
        Me.tUser = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.tOperator = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.lsv1 = New System.Windows.Forms.ListView
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pct1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button5, Me.TabControl1, Me.GroupBox2})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 171)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 248)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Bitmap)
        Me.Button5.Location = New System.Drawing.Point(728, 9)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(26, 26)
        Me.Button5.TabIndex = 300
        Me.ToolTip1.SetToolTip(Me.Button5, "Помощь")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(754, 173)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.checkBindHard, Me.checkHasp, Me.checkAct, Me.txtDateR, Me.Label31, Me.txtDateLicense, Me.Label16, Me.txtQUsers, Me.Label28, Me.Label27, Me.txtBuyVer, Me.Label25, Me.txtCurVer, Me.Label23, Me.txtInvNom, Me.Label22, Me.txtNLicense, Me.txtDateKey, Me.Label1, Me.txtNameL, Me.Label2, Me.txtKeyL, Me.Label13, Me.txtQ, Me.Label5, Me.Label32, Me.txtNameP, Me.Label18, Me.txtDatePlacing})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(746, 147)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Детальная информация"
        '
        'checkBindHard
        '
        Me.checkBindHard.Location = New System.Drawing.Point(8, 128)
        Me.checkBindHard.Name = "checkBindHard"
        Me.checkBindHard.Size = New System.Drawing.Size(264, 16)
        Me.checkBindHard.TabIndex = 24
        Me.checkBindHard.Text = "Привязывается к аппаратному обеспечению"
        '
        'checkHasp
        '
        Me.checkHasp.Location = New System.Drawing.Point(8, 112)
        Me.checkHasp.Name = "checkHasp"
        Me.checkHasp.Size = New System.Drawing.Size(144, 16)
        Me.checkHasp.TabIndex = 22
        Me.checkHasp.Text = "Есть аппаратный ключ"
        '
        'checkAct
        '
        Me.checkAct.Location = New System.Drawing.Point(8, 96)
        Me.checkAct.Name = "checkAct"
        Me.checkAct.Size = New System.Drawing.Size(144, 16)
        Me.checkAct.TabIndex = 20
        Me.checkAct.Text = "Требуется активация"
        '
        'txtDateR
        '
        Me.txtDateR.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDateR.Location = New System.Drawing.Point(32, 24)
        Me.txtDateR.Name = "txtDateR"
        Me.txtDateR.Size = New System.Drawing.Size(88, 20)
        Me.txtDateR.TabIndex = 2
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(168, 16)
        Me.Label31.TabIndex = 183
        Me.Label31.Text = "Срок бесплатного обновления"
        '
        'txtDateLicense
        '
        Me.txtDateLicense.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDateLicense.Location = New System.Drawing.Point(424, 24)
        Me.txtDateLicense.Name = "txtDateLicense"
        Me.txtDateLicense.Size = New System.Drawing.Size(88, 20)
        Me.txtDateLicense.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(432, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 16)
        Me.Label16.TabIndex = 181
        Me.Label16.Text = "Дата лицензии"
        '
        'txtQUsers
        '
        Me.txtQUsers.Location = New System.Drawing.Point(664, 104)
        Me.txtQUsers.MaxLength = 15
        Me.txtQUsers.Name = "txtQUsers"
        Me.txtQUsers.Size = New System.Drawing.Size(48, 20)
        Me.txtQUsers.TabIndex = 32
        Me.txtQUsers.Text = "0"
        Me.txtQUsers.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(624, 88)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(128, 16)
        Me.Label28.TabIndex = 179
        Me.Label28.Text = "Кол-во пользователей"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(520, 48)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(120, 16)
        Me.Label27.TabIndex = 177
        Me.Label27.Text = "№ купленной версии"
        '
        'txtBuyVer
        '
        Me.txtBuyVer.BackColor = System.Drawing.SystemColors.Window
        Me.txtBuyVer.Location = New System.Drawing.Point(552, 64)
        Me.txtBuyVer.MaxLength = 20
        Me.txtBuyVer.Name = "txtBuyVer"
        Me.txtBuyVer.Size = New System.Drawing.Size(48, 20)
        Me.txtBuyVer.TabIndex = 16
        Me.txtBuyVer.Tag = "xxx"
        Me.txtBuyVer.Text = "?"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(520, 88)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 16)
        Me.Label25.TabIndex = 175
        Me.Label25.Text = "№ текущей версии"
        '
        'txtCurVer
        '
        Me.txtCurVer.BackColor = System.Drawing.SystemColors.Window
        Me.txtCurVer.Location = New System.Drawing.Point(552, 104)
        Me.txtCurVer.MaxLength = 20
        Me.txtCurVer.Name = "txtCurVer"
        Me.txtCurVer.Size = New System.Drawing.Size(48, 20)
        Me.txtCurVer.TabIndex = 30
        Me.txtCurVer.Tag = "xxx"
        Me.txtCurVer.Text = "?"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(432, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(88, 16)
        Me.Label23.TabIndex = 169
        Me.Label23.Text = "Инвент. номер"
        '
        'txtInvNom
        '
        Me.txtInvNom.BackColor = System.Drawing.SystemColors.Window
        Me.txtInvNom.Location = New System.Drawing.Point(424, 64)
        Me.txtInvNom.MaxLength = 30
        Me.txtInvNom.Name = "txtInvNom"
        Me.txtInvNom.Size = New System.Drawing.Size(88, 20)
        Me.txtInvNom.TabIndex = 14
        Me.txtInvNom.Tag = "xxx"
        Me.txtInvNom.Text = "?"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(536, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 16)
        Me.Label22.TabIndex = 167
        Me.Label22.Text = "Номер лицензии"
        '
        'txtNLicense
        '
        Me.txtNLicense.BackColor = System.Drawing.SystemColors.Window
        Me.txtNLicense.Location = New System.Drawing.Point(528, 24)
        Me.txtNLicense.MaxLength = 80
        Me.txtNLicense.Name = "txtNLicense"
        Me.txtNLicense.Size = New System.Drawing.Size(208, 20)
        Me.txtNLicense.TabIndex = 8
        Me.txtNLicense.Tag = "xxx"
        Me.txtNLicense.Text = "?"
        '
        'txtDateKey
        '
        Me.txtDateKey.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDateKey.Location = New System.Drawing.Point(32, 64)
        Me.txtDateKey.Name = "txtDateKey"
        Me.txtDateKey.Size = New System.Drawing.Size(88, 20)
        Me.txtDateKey.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(184, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 95
        Me.Label1.Text = "Наименование лицензии"
        '
        'txtNameL
        '
        Me.txtNameL.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameL.Location = New System.Drawing.Point(152, 24)
        Me.txtNameL.MaxLength = 150
        Me.txtNameL.Name = "txtNameL"
        Me.txtNameL.Size = New System.Drawing.Size(264, 20)
        Me.txtNameL.TabIndex = 4
        Me.txtNameL.Tag = "xxx"
        Me.txtNameL.Text = "?"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(184, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 16)
        Me.Label2.TabIndex = 96
        Me.Label2.Text = "Регистрационный ключ"
        '
        'txtKeyL
        '
        Me.txtKeyL.BackColor = System.Drawing.SystemColors.Window
        Me.txtKeyL.Location = New System.Drawing.Point(152, 64)
        Me.txtKeyL.MaxLength = 150
        Me.txtKeyL.Name = "txtKeyL"
        Me.txtKeyL.Size = New System.Drawing.Size(264, 20)
        Me.txtKeyL.TabIndex = 12
        Me.txtKeyL.Tag = "xxx"
        Me.txtKeyL.Text = "?"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(144, 16)
        Me.Label13.TabIndex = 117
        Me.Label13.Text = "Дата окончания лицензии"
        '
        'txtQ
        '
        Me.txtQ.Location = New System.Drawing.Point(664, 64)
        Me.txtQ.MaxLength = 15
        Me.txtQ.Name = "txtQ"
        Me.txtQ.Size = New System.Drawing.Size(48, 20)
        Me.txtQ.TabIndex = 18
        Me.txtQ.Text = "0"
        Me.txtQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(640, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 113
        Me.Label5.Text = "Кол-во лицензий"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(184, 88)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(240, 16)
        Me.Label32.TabIndex = 163
        Me.Label32.Text = "Наименование программного обеспечения"
        '
        'txtNameP
        '
        Me.txtNameP.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameP.Location = New System.Drawing.Point(152, 104)
        Me.txtNameP.MaxLength = 150
        Me.txtNameP.Name = "txtNameP"
        Me.txtNameP.Size = New System.Drawing.Size(264, 20)
        Me.txtNameP.TabIndex = 26
        Me.txtNameP.Tag = "xxx"
        Me.txtNameP.Text = "?"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(424, 88)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 16)
        Me.Label18.TabIndex = 317
        Me.Label18.Text = "Дата установки"
        '
        'txtDatePlacing
        '
        Me.txtDatePlacing.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDatePlacing.Location = New System.Drawing.Point(424, 104)
        Me.txtDatePlacing.Name = "txtDatePlacing"
        Me.txtDatePlacing.Size = New System.Drawing.Size(88, 20)
        Me.txtDatePlacing.TabIndex = 28
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtPayDate, Me.txtWayBillDate, Me.txtBillDate, Me.Label6, Me.Label11, Me.Label8, Me.Label7, Me.txtPayNom, Me.Label10, Me.Label9, Me.txtWayBillNom, Me.txtBillNom, Me.txtSum, Me.Label12, Me.txtSum1, Me.Label21, Me.Label26, Me.txtCourseU, Me.Label29, Me.txtSumU, Me.Label4, Me.Button6, Me.cmbCorp, Me.Button7, Me.cmbType, Me.Label33, Me.cmbPlacing, Me.Button9, Me.Label34, Me.cmbState, Me.Button10, Me.Label36, Me.Label3, Me.Button1, Me.cmbSupp, Me.Label38, Me.cmbFirm1, Me.Button12, Me.cmbAdd, Me.Label35, Me.Button8})
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(746, 147)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Дополнительно"
        Me.TabPage2.Visible = False
        '
        'txtPayDate
        '
        Me.txtPayDate.Checked = False
        Me.txtPayDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtPayDate.Location = New System.Drawing.Point(480, 104)
        Me.txtPayDate.Name = "txtPayDate"
        Me.txtPayDate.ShowCheckBox = True
        Me.txtPayDate.Size = New System.Drawing.Size(96, 20)
        Me.txtPayDate.TabIndex = 44
        '
        'txtWayBillDate
        '
        Me.txtWayBillDate.Checked = False
        Me.txtWayBillDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtWayBillDate.Location = New System.Drawing.Point(480, 64)
        Me.txtWayBillDate.Name = "txtWayBillDate"
        Me.txtWayBillDate.ShowCheckBox = True
        Me.txtWayBillDate.Size = New System.Drawing.Size(96, 20)
        Me.txtWayBillDate.TabIndex = 28
        '
        'txtBillDate
        '
        Me.txtBillDate.Checked = False
        Me.txtBillDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtBillDate.Location = New System.Drawing.Point(480, 24)
        Me.txtBillDate.Name = "txtBillDate"
        Me.txtBillDate.ShowCheckBox = True
        Me.txtBillDate.Size = New System.Drawing.Size(96, 20)
        Me.txtBillDate.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(400, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 87
        Me.Label6.Text = "Номер счета"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(504, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 100
        Me.Label11.Text = "От"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(400, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 89
        Me.Label8.Text = "Накладная"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(496, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 16)
        Me.Label7.TabIndex = 88
        Me.Label7.Text = "Дата счета"
        '
        'txtPayNom
        '
        Me.txtPayNom.Location = New System.Drawing.Point(392, 104)
        Me.txtPayNom.MaxLength = 30
        Me.txtPayNom.Name = "txtPayNom"
        Me.txtPayNom.Size = New System.Drawing.Size(80, 20)
        Me.txtPayNom.TabIndex = 42
        Me.txtPayNom.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(400, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 99
        Me.Label10.Text = "Платёжка"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(504, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.TabIndex = 90
        Me.Label9.Text = "От"
        '
        'txtWayBillNom
        '
        Me.txtWayBillNom.Location = New System.Drawing.Point(392, 64)
        Me.txtWayBillNom.MaxLength = 30
        Me.txtWayBillNom.Name = "txtWayBillNom"
        Me.txtWayBillNom.Size = New System.Drawing.Size(80, 20)
        Me.txtWayBillNom.TabIndex = 26
        Me.txtWayBillNom.Text = ""
        '
        'txtBillNom
        '
        Me.txtBillNom.Location = New System.Drawing.Point(392, 24)
        Me.txtBillNom.MaxLength = 30
        Me.txtBillNom.Name = "txtBillNom"
        Me.txtBillNom.Size = New System.Drawing.Size(80, 20)
        Me.txtBillNom.TabIndex = 10
        Me.txtBillNom.Text = ""
        '
        'txtSum
        '
        Me.txtSum.Location = New System.Drawing.Point(584, 24)
        Me.txtSum.MaxLength = 15
        Me.txtSum.Name = "txtSum"
        Me.txtSum.Size = New System.Drawing.Size(72, 20)
        Me.txtSum.TabIndex = 14
        Me.txtSum.Text = "0"
        Me.txtSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(592, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 16)
        Me.Label12.TabIndex = 114
        Me.Label12.Text = "Стоимость"
        '
        'txtSum1
        '
        Me.txtSum1.Location = New System.Drawing.Point(664, 24)
        Me.txtSum1.MaxLength = 15
        Me.txtSum1.Name = "txtSum1"
        Me.txtSum1.Size = New System.Drawing.Size(72, 20)
        Me.txtSum1.TabIndex = 16
        Me.txtSum1.Text = "0"
        Me.txtSum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(664, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 16)
        Me.Label21.TabIndex = 165
        Me.Label21.Text = "Стоимость1"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(592, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 16)
        Me.Label26.TabIndex = 158
        Me.Label26.Text = "Курс У.Е."
        '
        'txtCourseU
        '
        Me.txtCourseU.Location = New System.Drawing.Point(584, 64)
        Me.txtCourseU.MaxLength = 15
        Me.txtCourseU.Name = "txtCourseU"
        Me.txtCourseU.Size = New System.Drawing.Size(72, 20)
        Me.txtCourseU.TabIndex = 30
        Me.txtCourseU.Text = "0"
        Me.txtCourseU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(656, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 16)
        Me.Label29.TabIndex = 159
        Me.Label29.Text = "Стоимость в У.Е."
        '
        'txtSumU
        '
        Me.txtSumU.Location = New System.Drawing.Point(664, 64)
        Me.txtSumU.MaxLength = 15
        Me.txtSumU.Name = "txtSumU"
        Me.txtSumU.Size = New System.Drawing.Size(72, 20)
        Me.txtSumU.TabIndex = 32
        Me.txtSumU.Text = "0"
        Me.txtSumU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(208, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "Производитель"
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Bitmap)
        Me.Button6.Location = New System.Drawing.Point(360, 24)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.Button6, "Картотека")
        '
        'cmbCorp
        '
        Me.cmbCorp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCorp.Location = New System.Drawing.Point(200, 24)
        Me.cmbCorp.MaxDropDownItems = 20
        Me.cmbCorp.Name = "cmbCorp"
        Me.cmbCorp.Size = New System.Drawing.Size(160, 21)
        Me.cmbCorp.TabIndex = 6
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Bitmap)
        Me.Button7.Location = New System.Drawing.Point(168, 24)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(20, 20)
        Me.Button7.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Button7, "Картотека")
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.Location = New System.Drawing.Point(8, 24)
        Me.cmbType.MaxDropDownItems = 40
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(160, 21)
        Me.cmbType.TabIndex = 2
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(16, 8)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(176, 16)
        Me.Label33.TabIndex = 166
        Me.Label33.Text = "Тип программного обеспечения"
        '
        'cmbPlacing
        '
        Me.cmbPlacing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlacing.Location = New System.Drawing.Point(8, 64)
        Me.cmbPlacing.MaxDropDownItems = 40
        Me.cmbPlacing.Name = "cmbPlacing"
        Me.cmbPlacing.Size = New System.Drawing.Size(160, 21)
        Me.cmbPlacing.TabIndex = 18
        '
        'Button9
        '
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Bitmap)
        Me.Button9.Location = New System.Drawing.Point(168, 64)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(20, 20)
        Me.Button9.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.Button9, "Картотека")
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(16, 48)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(112, 16)
        Me.Label34.TabIndex = 322
        Me.Label34.Text = "Причина установки"
        '
        'cmbState
        '
        Me.cmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbState.Location = New System.Drawing.Point(8, 104)
        Me.cmbState.MaxDropDownItems = 40
        Me.cmbState.Name = "cmbState"
        Me.cmbState.Size = New System.Drawing.Size(160, 21)
        Me.cmbState.TabIndex = 34
        '
        'Button10
        '
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Bitmap)
        Me.Button10.Location = New System.Drawing.Point(168, 104)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(20, 20)
        Me.Button10.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.Button10, "Картотека")
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(16, 88)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(88, 16)
        Me.Label36.TabIndex = 325
        Me.Label36.Text = "Состояние"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(208, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 105
        Me.Label3.Text = "Поставщик"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(360, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 20)
        Me.Button1.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.Button1, "Картотека")
        '
        'cmbSupp
        '
        Me.cmbSupp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSupp.Location = New System.Drawing.Point(200, 64)
        Me.cmbSupp.MaxDropDownItems = 40
        Me.cmbSupp.Name = "cmbSupp"
        Me.cmbSupp.Size = New System.Drawing.Size(160, 21)
        Me.cmbSupp.TabIndex = 22
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(208, 88)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(116, 16)
        Me.Label38.TabIndex = 332
        Me.Label38.Text = "Владелец лицензии"
        '
        'cmbFirm1
        '
        Me.cmbFirm1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFirm1.Location = New System.Drawing.Point(200, 104)
        Me.cmbFirm1.MaxDropDownItems = 40
        Me.cmbFirm1.Name = "cmbFirm1"
        Me.cmbFirm1.Size = New System.Drawing.Size(160, 21)
        Me.cmbFirm1.TabIndex = 38
        '
        'Button12
        '
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Bitmap)
        Me.Button12.Location = New System.Drawing.Point(360, 104)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(20, 20)
        Me.Button12.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.Button12, "Обновить")
        '
        'cmbAdd
        '
        Me.cmbAdd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAdd.Location = New System.Drawing.Point(584, 104)
        Me.cmbAdd.MaxDropDownItems = 40
        Me.cmbAdd.Name = "cmbAdd"
        Me.cmbAdd.Size = New System.Drawing.Size(136, 21)
        Me.cmbAdd.TabIndex = 46
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(592, 88)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(80, 16)
        Me.Label35.TabIndex = 161
        Me.Label35.Text = "Дополнение"
        '
        'Button8
        '
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Bitmap)
        Me.Button8.Location = New System.Drawing.Point(720, 104)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(20, 20)
        Me.Button8.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.Button8, "Картотека")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtOBillDate, Me.txtODateDog, Me.Label59, Me.txtOBillNom, Me.Label58, Me.Label51, Me.txtONDog, Me.Label50, Me.txtOName, Me.Label49, Me.Label30, Me.txtNote, Me.txtLiquidate, Me.Label19, Me.cmbLiquidate, Me.Label37, Me.Button11, Me.cmbPayer, Me.Button2, Me.Label20, Me.Button4, Me.Button3, Me.Label24, Me.txtMol})
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(746, 147)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Операции"
        Me.TabPage3.Visible = False
        '
        'txtOBillDate
        '
        Me.txtOBillDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtOBillDate.Location = New System.Drawing.Point(416, 24)
        Me.txtOBillDate.Name = "txtOBillDate"
        Me.txtOBillDate.Size = New System.Drawing.Size(88, 20)
        Me.txtOBillDate.TabIndex = 10
        '
        'txtODateDog
        '
        Me.txtODateDog.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtODateDog.Location = New System.Drawing.Point(216, 24)
        Me.txtODateDog.Name = "txtODateDog"
        Me.txtODateDog.Size = New System.Drawing.Size(88, 20)
        Me.txtODateDog.TabIndex = 6
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(424, 8)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(72, 16)
        Me.Label59.TabIndex = 315
        Me.Label59.Text = "Дата счёта"
        '
        'txtOBillNom
        '
        Me.txtOBillNom.Location = New System.Drawing.Point(320, 24)
        Me.txtOBillNom.MaxLength = 30
        Me.txtOBillNom.Name = "txtOBillNom"
        Me.txtOBillNom.Size = New System.Drawing.Size(88, 20)
        Me.txtOBillNom.TabIndex = 8
        Me.txtOBillNom.Text = ""
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(336, 8)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 16)
        Me.Label58.TabIndex = 314
        Me.Label58.Text = "№ счёта"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(240, 8)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(23, 16)
        Me.Label51.TabIndex = 313
        Me.Label51.Text = "от"
        '
        'txtONDog
        '
        Me.txtONDog.Location = New System.Drawing.Point(152, 24)
        Me.txtONDog.MaxLength = 10
        Me.txtONDog.Name = "txtONDog"
        Me.txtONDog.Size = New System.Drawing.Size(56, 20)
        Me.txtONDog.TabIndex = 4
        Me.txtONDog.Text = ""
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(168, 8)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(24, 16)
        Me.Label50.TabIndex = 312
        Me.Label50.Text = "№"
        '
        'txtOName
        '
        Me.txtOName.Location = New System.Drawing.Point(8, 24)
        Me.txtOName.MaxLength = 150
        Me.txtOName.Name = "txtOName"
        Me.txtOName.Size = New System.Drawing.Size(136, 20)
        Me.txtOName.TabIndex = 2
        Me.txtOName.Text = ""
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(16, 8)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(56, 16)
        Me.Label49.TabIndex = 301
        Me.Label49.Text = "Договор"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(16, 48)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 16)
        Me.Label30.TabIndex = 108
        Me.Label30.Text = "Примечание"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(8, 64)
        Me.txtNote.MaxLength = 250
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(296, 64)
        Me.txtNote.TabIndex = 14
        Me.txtNote.Text = ""
        '
        'txtLiquidate
        '
        Me.txtLiquidate.Checked = False
        Me.txtLiquidate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtLiquidate.Location = New System.Drawing.Point(552, 24)
        Me.txtLiquidate.Name = "txtLiquidate"
        Me.txtLiquidate.ShowCheckBox = True
        Me.txtLiquidate.Size = New System.Drawing.Size(96, 20)
        Me.txtLiquidate.TabIndex = 12
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(560, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 16)
        Me.Label19.TabIndex = 319
        Me.Label19.Text = "Дата ликвидации"
        '
        'cmbLiquidate
        '
        Me.cmbLiquidate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLiquidate.Location = New System.Drawing.Point(552, 64)
        Me.cmbLiquidate.MaxDropDownItems = 40
        Me.cmbLiquidate.Name = "cmbLiquidate"
        Me.cmbLiquidate.Size = New System.Drawing.Size(160, 21)
        Me.cmbLiquidate.TabIndex = 20
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(560, 48)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(120, 16)
        Me.Label37.TabIndex = 328
        Me.Label37.Text = "Причина ликвидации"
        '
        'Button11
        '
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Bitmap)
        Me.Button11.Location = New System.Drawing.Point(712, 64)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(20, 20)
        Me.Button11.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.Button11, "Картотека")
        '
        'cmbPayer
        '
        Me.cmbPayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPayer.Location = New System.Drawing.Point(320, 64)
        Me.cmbPayer.MaxDropDownItems = 40
        Me.cmbPayer.Name = "cmbPayer"
        Me.cmbPayer.Size = New System.Drawing.Size(160, 21)
        Me.cmbPayer.TabIndex = 16
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Bitmap)
        Me.Button2.Location = New System.Drawing.Point(480, 64)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(20, 20)
        Me.Button2.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.Button2, "Обновить")
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(328, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 16)
        Me.Label20.TabIndex = 163
        Me.Label20.Text = "Плательщик"
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Bitmap)
        Me.Button4.Location = New System.Drawing.Point(716, 104)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 20)
        Me.Button4.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.Button4, "Нет ответственного лица")
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Bitmap)
        Me.Button3.Location = New System.Drawing.Point(696, 104)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.Button3, "Выбор ответственого лица")
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(328, 88)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(128, 16)
        Me.Label24.TabIndex = 171
        Me.Label24.Text = "Ответственное лицо"
        '
        'txtMol
        '
        Me.txtMol.BackColor = System.Drawing.SystemColors.Window
        Me.txtMol.Location = New System.Drawing.Point(320, 104)
        Me.txtMol.MaxLength = 80
        Me.txtMol.Name = "txtMol"
        Me.txtMol.ReadOnly = True
        Me.txtMol.Size = New System.Drawing.Size(376, 20)
        Me.txtMol.TabIndex = 24
        Me.txtMol.Tag = "xxx"
        Me.txtMol.Text = "?"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label14, Me.tChange, Me.tUser, Me.Label15, Me.tOperator, Me.Label17, Me.btnAdd, Me.btnDel, Me.btnSave})
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(3, 189)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(754, 56)
        Me.GroupBox2.TabIndex = 60
        Me.GroupBox2.TabStop = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(72, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 16)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "Дата модификации"
        '
        'tChange
        '
        Me.tChange.Location = New System.Drawing.Point(56, 24)
        Me.tChange.Name = "tChange"
        Me.tChange.ReadOnly = True
        Me.tChange.Size = New System.Drawing.Size(112, 20)
        Me.tChange.TabIndex = 64
        Me.tChange.Text = ""
        '
        'tUser
        '
        Me.tUser.Location = New System.Drawing.Point(176, 24)
        Me.tUser.Name = "tUser"
        Me.tUser.ReadOnly = True
        Me.tUser.Size = New System.Drawing.Size(128, 20)
        Me.tUser.TabIndex = 66
        Me.tUser.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(200, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 16)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Пользователь"
        '
        'tOperator
        '
        Me.tOperator.Location = New System.Drawing.Point(312, 24)
        Me.tOperator.Name = "tOperator"
        Me.tOperator.ReadOnly = True
        Me.tOperator.Size = New System.Drawing.Size(200, 20)
        Me.tOperator.TabIndex = 68
        Me.tOperator.Text = ""
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(336, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 16)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "Оператор"
        '
        'btnAdd
        '
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Bitmap)
        Me.btnAdd.Location = New System.Drawing.Point(600, 16)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(32, 32)
        Me.btnAdd.TabIndex = 72
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Добавить запись")
        '
        'btnDel
        '
        Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Bitmap)
        Me.btnDel.Location = New System.Drawing.Point(640, 16)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(32, 32)
        Me.btnDel.TabIndex = 76
        Me.ToolTip1.SetToolTip(Me.btnDel, "Удалить запись")
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Bitmap)
        Me.btnSave.Location = New System.Drawing.Point(560, 16)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(32, 32)
        Me.btnSave.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.btnSave, "Сохранить изменения")
        '
        'lsv1
        '
        Me.lsv1.ContextMenu = Me.ContextMenu1
        Me.lsv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.MultiSelect = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(760, 171)
        Me.lsv1.TabIndex = 4
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem1})
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "Инсталлировать на рабочее место"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "Инсталлировать сотруднику"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.Text = "Просмотр мест инсталляций"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.Text = "Экспорт в Excel"
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Bitmap)
        Me.pct1.Location = New System.Drawing.Point(432, 88)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(16, 16)
        Me.pct1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pct1.TabIndex = 5
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        '
        'frmShowLicense
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pct1, Me.lsv1, Me.GroupBox1})
        Me.Name = "frmShowLicense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Картотека лицензий на программное обеспечение"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
