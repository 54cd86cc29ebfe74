Partial Class frmSpr
    Inherits Computers_Keeper.parent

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

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Lz1 As System.Windows.Forms.Label
    Friend WithEvents Lz4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tChange As System.Windows.Forms.TextBox
    Friend WithEvents tUser As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tOperator As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents p2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents llb_www As System.Windows.Forms.LinkLabel
    Friend WithEvents pDepot As System.Windows.Forms.PictureBox
    Friend WithEvents pDop As System.Windows.Forms.PictureBox
    Friend WithEvents pSupplier As System.Windows.Forms.PictureBox
    Friend WithEvents pCorp As System.Windows.Forms.PictureBox
    Friend WithEvents pEdizm As System.Windows.Forms.PictureBox
    Friend WithEvents pProgram As System.Windows.Forms.PictureBox
    Friend WithEvents pDomain As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents pctServ As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents pctState As System.Windows.Forms.PictureBox
    Friend WithEvents pctPlacing As System.Windows.Forms.PictureBox
    Friend WithEvents pctLiquidate As System.Windows.Forms.PictureBox
    Friend WithEvents pctDriver As System.Windows.Forms.PictureBox
    Friend WithEvents pctNation As System.Windows.Forms.PictureBox
    Friend WithEvents pctNationality As System.Windows.Forms.PictureBox
    Friend WithEvents pctFamilyStatus As System.Windows.Forms.PictureBox
    Friend WithEvents pctRelation As System.Windows.Forms.PictureBox
    Friend WithEvents pctTypeHoliday As System.Windows.Forms.PictureBox
    Friend WithEvents pctEducation As System.Windows.Forms.PictureBox
    Friend WithEvents pctTypeTraining As System.Windows.Forms.PictureBox
    Friend WithEvents pctSprDocuments As System.Windows.Forms.PictureBox
    Friend WithEvents pctSprPost As System.Windows.Forms.PictureBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents pctType As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckColor As System.Windows.Forms.CheckBox

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSpr))
        Me.lsv1 = New System.Windows.Forms.ListView
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.pctType = New System.Windows.Forms.PictureBox
        Me.pctSprPost = New System.Windows.Forms.PictureBox
        Me.pctSprDocuments = New System.Windows.Forms.PictureBox
        Me.pctTypeTraining = New System.Windows.Forms.PictureBox
        Me.pctEducation = New System.Windows.Forms.PictureBox
        Me.pctTypeHoliday = New System.Windows.Forms.PictureBox
        Me.pctRelation = New System.Windows.Forms.PictureBox
        Me.pctFamilyStatus = New System.Windows.Forms.PictureBox
        Me.pctNationality = New System.Windows.Forms.PictureBox
        Me.pctNation = New System.Windows.Forms.PictureBox
        Me.pctDriver = New System.Windows.Forms.PictureBox
        Me.pctLiquidate = New System.Windows.Forms.PictureBox
        Me.pctPlacing = New System.Windows.Forms.PictureBox
        Me.pctState = New System.Windows.Forms.PictureBox
        Me.pctServ = New System.Windows.Forms.PictureBox
        Me.pDomain = New System.Windows.Forms.PictureBox
        Me.pProgram = New System.Windows.Forms.PictureBox
        Me.pEdizm = New System.Windows.Forms.PictureBox
        Me.pCorp = New System.Windows.Forms.PictureBox
        Me.llb_www = New System.Windows.Forms.LinkLabel
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tChange = New System.Windows.Forms.TextBox
        Me.tUser = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tOperator = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.Lz4 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Lz1 = New System.Windows.Forms.Label
        Me.p1 = New System.Windows.Forms.PictureBox
        Me.p2 = New System.Windows.Forms.PictureBox
        Me.pDop = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pSupplier = New System.Windows.Forms.PictureBox
        Me.pDepot = New System.Windows.Forms.PictureBox
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBoxName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CheckColor = New System.Windows.Forms.CheckBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lsv1
        '
        Me.lsv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.Location = New System.Drawing.Point(0, 32)
        Me.lsv1.MultiSelect = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(672, 118)
        Me.lsv1.TabIndex = 1
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(666, 213)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckColor, Me.Label3, Me.pctType, Me.pctSprPost, Me.pctSprDocuments, Me.pctTypeTraining, Me.pctEducation, Me.pctTypeHoliday, Me.pctRelation, Me.pctFamilyStatus, Me.pctNationality, Me.pctNation, Me.pctDriver, Me.pctLiquidate, Me.pctPlacing, Me.pctState, Me.pctServ, Me.pDomain, Me.pProgram, Me.pEdizm, Me.pCorp, Me.llb_www, Me.TextBox2, Me.Label2, Me.TextBox1, Me.Label1, Me.Button4, Me.GroupBox2, Me.Button1, Me.Button2, Me.Button3, Me.txtNote, Me.Lz4, Me.txtName, Me.Lz1, Me.p1, Me.p2, Me.pDop})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(658, 187)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Подробная информация"
        '
        'pctType
        '
        Me.pctType.Image = CType(resources.GetObject("pctType.Image"), System.Drawing.Bitmap)
        Me.pctType.Location = New System.Drawing.Point(544, 112)
        Me.pctType.Name = "pctType"
        Me.pctType.Size = New System.Drawing.Size(24, 24)
        Me.pctType.TabIndex = 50
        Me.pctType.TabStop = False
        Me.pctType.Visible = False
        '
        'pctSprPost
        '
        Me.pctSprPost.Image = CType(resources.GetObject("pctSprPost.Image"), System.Drawing.Bitmap)
        Me.pctSprPost.Location = New System.Drawing.Point(600, 56)
        Me.pctSprPost.Name = "pctSprPost"
        Me.pctSprPost.Size = New System.Drawing.Size(24, 24)
        Me.pctSprPost.TabIndex = 49
        Me.pctSprPost.TabStop = False
        Me.pctSprPost.Visible = False
        '
        'pctSprDocuments
        '
        Me.pctSprDocuments.Image = CType(resources.GetObject("pctSprDocuments.Image"), System.Drawing.Bitmap)
        Me.pctSprDocuments.Location = New System.Drawing.Point(584, 88)
        Me.pctSprDocuments.Name = "pctSprDocuments"
        Me.pctSprDocuments.Size = New System.Drawing.Size(24, 24)
        Me.pctSprDocuments.TabIndex = 48
        Me.pctSprDocuments.TabStop = False
        Me.pctSprDocuments.Visible = False
        '
        'pctTypeTraining
        '
        Me.pctTypeTraining.Image = CType(resources.GetObject("pctTypeTraining.Image"), System.Drawing.Bitmap)
        Me.pctTypeTraining.Location = New System.Drawing.Point(544, 80)
        Me.pctTypeTraining.Name = "pctTypeTraining"
        Me.pctTypeTraining.Size = New System.Drawing.Size(24, 24)
        Me.pctTypeTraining.TabIndex = 47
        Me.pctTypeTraining.TabStop = False
        Me.pctTypeTraining.Visible = False
        '
        'pctEducation
        '
        Me.pctEducation.Image = CType(resources.GetObject("pctEducation.Image"), System.Drawing.Bitmap)
        Me.pctEducation.Location = New System.Drawing.Point(536, 40)
        Me.pctEducation.Name = "pctEducation"
        Me.pctEducation.Size = New System.Drawing.Size(24, 24)
        Me.pctEducation.TabIndex = 46
        Me.pctEducation.TabStop = False
        Me.pctEducation.Visible = False
        '
        'pctTypeHoliday
        '
        Me.pctTypeHoliday.Image = CType(resources.GetObject("pctTypeHoliday.Image"), System.Drawing.Bitmap)
        Me.pctTypeHoliday.Location = New System.Drawing.Point(440, 40)
        Me.pctTypeHoliday.Name = "pctTypeHoliday"
        Me.pctTypeHoliday.Size = New System.Drawing.Size(24, 24)
        Me.pctTypeHoliday.TabIndex = 45
        Me.pctTypeHoliday.TabStop = False
        Me.pctTypeHoliday.Visible = False
        '
        'pctRelation
        '
        Me.pctRelation.Image = CType(resources.GetObject("pctRelation.Image"), System.Drawing.Bitmap)
        Me.pctRelation.Location = New System.Drawing.Point(576, 64)
        Me.pctRelation.Name = "pctRelation"
        Me.pctRelation.Size = New System.Drawing.Size(24, 24)
        Me.pctRelation.TabIndex = 44
        Me.pctRelation.TabStop = False
        Me.pctRelation.Visible = False
        '
        'pctFamilyStatus
        '
        Me.pctFamilyStatus.Image = CType(resources.GetObject("pctFamilyStatus.Image"), System.Drawing.Bitmap)
        Me.pctFamilyStatus.Location = New System.Drawing.Point(512, 56)
        Me.pctFamilyStatus.Name = "pctFamilyStatus"
        Me.pctFamilyStatus.Size = New System.Drawing.Size(24, 24)
        Me.pctFamilyStatus.TabIndex = 43
        Me.pctFamilyStatus.TabStop = False
        Me.pctFamilyStatus.Visible = False
        '
        'pctNationality
        '
        Me.pctNationality.Image = CType(resources.GetObject("pctNationality.Image"), System.Drawing.Bitmap)
        Me.pctNationality.Location = New System.Drawing.Point(456, 72)
        Me.pctNationality.Name = "pctNationality"
        Me.pctNationality.Size = New System.Drawing.Size(24, 24)
        Me.pctNationality.TabIndex = 42
        Me.pctNationality.TabStop = False
        Me.pctNationality.Visible = False
        '
        'pctNation
        '
        Me.pctNation.Image = CType(resources.GetObject("pctNation.Image"), System.Drawing.Bitmap)
        Me.pctNation.Location = New System.Drawing.Point(504, 104)
        Me.pctNation.Name = "pctNation"
        Me.pctNation.Size = New System.Drawing.Size(24, 24)
        Me.pctNation.TabIndex = 41
        Me.pctNation.TabStop = False
        Me.pctNation.Visible = False
        '
        'pctDriver
        '
        Me.pctDriver.Image = CType(resources.GetObject("pctDriver.Image"), System.Drawing.Bitmap)
        Me.pctDriver.Location = New System.Drawing.Point(400, 96)
        Me.pctDriver.Name = "pctDriver"
        Me.pctDriver.Size = New System.Drawing.Size(24, 24)
        Me.pctDriver.TabIndex = 40
        Me.pctDriver.TabStop = False
        Me.pctDriver.Visible = False
        '
        'pctLiquidate
        '
        Me.pctLiquidate.Image = CType(resources.GetObject("pctLiquidate.Image"), System.Drawing.Bitmap)
        Me.pctLiquidate.Location = New System.Drawing.Point(373, 88)
        Me.pctLiquidate.Name = "pctLiquidate"
        Me.pctLiquidate.Size = New System.Drawing.Size(24, 24)
        Me.pctLiquidate.TabIndex = 39
        Me.pctLiquidate.TabStop = False
        Me.pctLiquidate.Visible = False
        '
        'pctPlacing
        '
        Me.pctPlacing.Image = CType(resources.GetObject("pctPlacing.Image"), System.Drawing.Bitmap)
        Me.pctPlacing.Location = New System.Drawing.Point(365, 129)
        Me.pctPlacing.Name = "pctPlacing"
        Me.pctPlacing.Size = New System.Drawing.Size(24, 24)
        Me.pctPlacing.TabIndex = 38
        Me.pctPlacing.TabStop = False
        Me.pctPlacing.Visible = False
        '
        'pctState
        '
        Me.pctState.Image = CType(resources.GetObject("pctState.Image"), System.Drawing.Bitmap)
        Me.pctState.Location = New System.Drawing.Point(357, 121)
        Me.pctState.Name = "pctState"
        Me.pctState.Size = New System.Drawing.Size(24, 24)
        Me.pctState.TabIndex = 37
        Me.pctState.TabStop = False
        Me.pctState.Visible = False
        '
        'pctServ
        '
        Me.pctServ.Image = CType(resources.GetObject("pctServ.Image"), System.Drawing.Bitmap)
        Me.pctServ.Location = New System.Drawing.Point(349, 113)
        Me.pctServ.Name = "pctServ"
        Me.pctServ.Size = New System.Drawing.Size(24, 24)
        Me.pctServ.TabIndex = 36
        Me.pctServ.TabStop = False
        Me.pctServ.Visible = False
        '
        'pDomain
        '
        Me.pDomain.Image = CType(resources.GetObject("pDomain.Image"), System.Drawing.Bitmap)
        Me.pDomain.Location = New System.Drawing.Point(341, 105)
        Me.pDomain.Name = "pDomain"
        Me.pDomain.Size = New System.Drawing.Size(24, 24)
        Me.pDomain.TabIndex = 35
        Me.pDomain.TabStop = False
        Me.pDomain.Visible = False
        '
        'pProgram
        '
        Me.pProgram.Image = CType(resources.GetObject("pProgram.Image"), System.Drawing.Bitmap)
        Me.pProgram.Location = New System.Drawing.Point(333, 97)
        Me.pProgram.Name = "pProgram"
        Me.pProgram.Size = New System.Drawing.Size(24, 24)
        Me.pProgram.TabIndex = 34
        Me.pProgram.TabStop = False
        Me.pProgram.Visible = False
        '
        'pEdizm
        '
        Me.pEdizm.Image = CType(resources.GetObject("pEdizm.Image"), System.Drawing.Bitmap)
        Me.pEdizm.Location = New System.Drawing.Point(325, 89)
        Me.pEdizm.Name = "pEdizm"
        Me.pEdizm.Size = New System.Drawing.Size(24, 24)
        Me.pEdizm.TabIndex = 33
        Me.pEdizm.TabStop = False
        Me.pEdizm.Visible = False
        '
        'pCorp
        '
        Me.pCorp.Image = CType(resources.GetObject("pCorp.Image"), System.Drawing.Bitmap)
        Me.pCorp.Location = New System.Drawing.Point(317, 81)
        Me.pCorp.Name = "pCorp"
        Me.pCorp.Size = New System.Drawing.Size(24, 24)
        Me.pCorp.TabIndex = 32
        Me.pCorp.TabStop = False
        Me.pCorp.Visible = False
        '
        'llb_www
        '
        Me.llb_www.Location = New System.Drawing.Point(16, 104)
        Me.llb_www.Name = "llb_www"
        Me.llb_www.Size = New System.Drawing.Size(336, 16)
        Me.llb_www.TabIndex = 31
        Me.llb_www.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(16, 104)
        Me.TextBox2.MaxLength = 39
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(336, 20)
        Me.TextBox2.TabIndex = 10
        Me.TextBox2.Text = ""
        Me.TextBox2.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(32, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(208, 16)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Наименование"
        Me.Label2.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(16, 64)
        Me.TextBox1.MaxLength = 39
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(336, 20)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.Text = ""
        Me.TextBox1.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Наименование"
        Me.Label1.Visible = False
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Bitmap)
        Me.Button4.Location = New System.Drawing.Point(616, 144)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 32)
        Me.Button4.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.Button4, "Экспорт в Excel")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.tChange, Me.tUser, Me.Label4, Me.tOperator, Me.Label5})
        Me.GroupBox2.Location = New System.Drawing.Point(5, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(472, 48)
        Me.GroupBox2.TabIndex = 15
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
        Me.tChange.TabIndex = 18
        Me.tChange.Text = ""
        '
        'tUser
        '
        Me.tUser.Location = New System.Drawing.Point(128, 24)
        Me.tUser.Name = "tUser"
        Me.tUser.ReadOnly = True
        Me.tUser.Size = New System.Drawing.Size(128, 20)
        Me.tUser.TabIndex = 20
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
        Me.tOperator.TabIndex = 22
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
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(488, 144)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.Button1, "Сохранить изменения")
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Bitmap)
        Me.Button2.Location = New System.Drawing.Point(568, 144)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.Button2, "Удалить запись")
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Bitmap)
        Me.Button3.Location = New System.Drawing.Point(528, 144)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.Button3, "Добавить запись")
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(360, 24)
        Me.txtNote.MaxLength = 249
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(288, 96)
        Me.txtNote.TabIndex = 12
        Me.txtNote.Text = ""
        '
        'Lz4
        '
        Me.Lz4.Location = New System.Drawing.Point(392, 8)
        Me.Lz4.Name = "Lz4"
        Me.Lz4.Size = New System.Drawing.Size(88, 16)
        Me.Lz4.TabIndex = 2
        Me.Lz4.Text = "Примечание"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(16, 24)
        Me.txtName.MaxLength = 39
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(336, 20)
        Me.txtName.TabIndex = 4
        Me.txtName.Text = ""
        '
        'Lz1
        '
        Me.Lz1.Location = New System.Drawing.Point(32, 8)
        Me.Lz1.Name = "Lz1"
        Me.Lz1.Size = New System.Drawing.Size(96, 16)
        Me.Lz1.TabIndex = 0
        Me.Lz1.Text = "Наименование"
        '
        'p1
        '
        Me.p1.Image = CType(resources.GetObject("p1.Image"), System.Drawing.Bitmap)
        Me.p1.Location = New System.Drawing.Point(416, 64)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(24, 24)
        Me.p1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.p1.TabIndex = 24
        Me.p1.TabStop = False
        Me.p1.Visible = False
        '
        'p2
        '
        Me.p2.Image = CType(resources.GetObject("p2.Image"), System.Drawing.Bitmap)
        Me.p2.Location = New System.Drawing.Point(400, 64)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(24, 24)
        Me.p2.TabIndex = 25
        Me.p2.TabStop = False
        Me.p2.Visible = False
        '
        'pDop
        '
        Me.pDop.Image = CType(resources.GetObject("pDop.Image"), System.Drawing.Bitmap)
        Me.pDop.Location = New System.Drawing.Point(472, 56)
        Me.pDop.Name = "pDop"
        Me.pDop.Size = New System.Drawing.Size(24, 24)
        Me.pDop.TabIndex = 5
        Me.pDop.TabStop = False
        Me.pDop.Visible = False
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Bitmap)
        Me.Button5.Location = New System.Drawing.Point(640, 9)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(26, 26)
        Me.Button5.TabIndex = 300
        Me.ToolTip1.SetToolTip(Me.Button5, "Помощь")
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Bitmap)
        Me.Button6.Location = New System.Drawing.Point(208, 8)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button6, "Поиск")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button5, Me.pSupplier, Me.pDepot, Me.TabControl1})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 150)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(672, 232)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'pSupplier
        '
        Me.pSupplier.Image = CType(resources.GetObject("pSupplier.Image"), System.Drawing.Bitmap)
        Me.pSupplier.Location = New System.Drawing.Point(336, 0)
        Me.pSupplier.Name = "pSupplier"
        Me.pSupplier.Size = New System.Drawing.Size(24, 24)
        Me.pSupplier.TabIndex = 5
        Me.pSupplier.TabStop = False
        Me.pSupplier.Visible = False
        '
        'pDepot
        '
        Me.pDepot.Image = CType(resources.GetObject("pDepot.Image"), System.Drawing.Bitmap)
        Me.pDepot.Location = New System.Drawing.Point(536, 16)
        Me.pDepot.Name = "pDepot"
        Me.pDepot.Size = New System.Drawing.Size(24, 24)
        Me.pDepot.TabIndex = 4
        Me.pDepot.TabStop = False
        Me.pDepot.Visible = False
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Показать устройства"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Показать товары"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox1, Me.Button6, Me.TextBoxName})
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(672, 32)
        Me.GroupBox3.TabIndex = 302
        Me.GroupBox3.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(240, 10)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(184, 16)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "Совпадение первых символов"
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(8, 8)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(200, 20)
        Me.TextBoxName.TabIndex = 0
        Me.TextBoxName.Text = ""
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(208, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 19)
        Me.Label3.TabIndex = 54
        Me.Label3.Visible = False
        '
        'CheckColor
        '
        Me.CheckColor.Location = New System.Drawing.Point(168, 104)
        Me.CheckColor.Name = "CheckColor"
        Me.CheckColor.Size = New System.Drawing.Size(15, 14)
        Me.CheckColor.TabIndex = 55
        Me.CheckColor.Visible = False
        '
        'frmSpr
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(672, 382)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lsv1, Me.GroupBox3, Me.GroupBox1})
        Me.Name = "frmSpr"
        Me.Text = "Картотека"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
