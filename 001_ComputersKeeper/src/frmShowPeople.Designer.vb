Partial Class frmShowPeople
    Inherits Computers_Keeper.parent

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents Button72 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lsv As System.Windows.Forms.ListView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtShop As System.Windows.Forms.TextBox
    Friend WithEvents txtFio As System.Windows.Forms.TextBox
    Friend WithEvents cFio As System.Windows.Forms.CheckBox
    Friend WithEvents cDol As System.Windows.Forms.CheckBox
    Friend WithEvents txtDol As System.Windows.Forms.TextBox
    Friend WithEvents cPhone As System.Windows.Forms.CheckBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents cAdr As System.Windows.Forms.CheckBox
    Friend WithEvents txtAdr As System.Windows.Forms.TextBox
    Friend WithEvents cNetName As System.Windows.Forms.CheckBox
    Friend WithEvents txtNetName As System.Windows.Forms.TextBox
    Friend WithEvents cIp As System.Windows.Forms.CheckBox
    Friend WithEvents txtIp As System.Windows.Forms.TextBox
    Friend WithEvents cShop As System.Windows.Forms.CheckBox
    Friend WithEvents ccShop As System.Windows.Forms.CheckBox
    Friend WithEvents ccFio As System.Windows.Forms.CheckBox
    Friend WithEvents ccDol As System.Windows.Forms.CheckBox
    Friend WithEvents ccAdr As System.Windows.Forms.CheckBox
    Friend WithEvents ccPhone As System.Windows.Forms.CheckBox
    Friend WithEvents ccNetName As System.Windows.Forms.CheckBox
    Friend WithEvents ccIp As System.Windows.Forms.CheckBox
    Friend WithEvents cTn As System.Windows.Forms.CheckBox
    Friend WithEvents txtTn As System.Windows.Forms.TextBox
    Friend WithEvents cEducation As System.Windows.Forms.CheckBox
    Friend WithEvents cmbEducation As System.Windows.Forms.ComboBox
    Friend WithEvents CmbFamilyStatus As System.Windows.Forms.ComboBox
    Friend WithEvents cFamilyStatus As System.Windows.Forms.CheckBox
    Friend WithEvents cmbNation As System.Windows.Forms.ComboBox
    Friend WithEvents cNation As System.Windows.Forms.CheckBox
    Friend WithEvents cmbNationality As System.Windows.Forms.ComboBox
    Friend WithEvents cNationality As System.Windows.Forms.CheckBox
    Friend WithEvents cSite As System.Windows.Forms.CheckBox
    Friend WithEvents txtSite As System.Windows.Forms.TextBox
    Friend WithEvents ccSite As System.Windows.Forms.CheckBox
    Friend WithEvents ccTn As System.Windows.Forms.CheckBox
    Friend WithEvents cDateBirth As System.Windows.Forms.CheckBox
    Friend WithEvents DateBirth1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateBirth2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmShowPeople))
        Me.trv1 = New System.Windows.Forms.TreeView()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.Button72 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBoxName = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtFio = New System.Windows.Forms.TextBox()
        Me.cFio = New System.Windows.Forms.CheckBox()
        Me.cDol = New System.Windows.Forms.CheckBox()
        Me.txtDol = New System.Windows.Forms.TextBox()
        Me.cPhone = New System.Windows.Forms.CheckBox()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.cAdr = New System.Windows.Forms.CheckBox()
        Me.txtAdr = New System.Windows.Forms.TextBox()
        Me.cTn = New System.Windows.Forms.CheckBox()
        Me.txtTn = New System.Windows.Forms.TextBox()
        Me.cNetName = New System.Windows.Forms.CheckBox()
        Me.txtNetName = New System.Windows.Forms.TextBox()
        Me.cIp = New System.Windows.Forms.CheckBox()
        Me.txtIp = New System.Windows.Forms.TextBox()
        Me.cDateBirth = New System.Windows.Forms.CheckBox()
        Me.cEducation = New System.Windows.Forms.CheckBox()
        Me.cmbEducation = New System.Windows.Forms.ComboBox()
        Me.CmbFamilyStatus = New System.Windows.Forms.ComboBox()
        Me.cFamilyStatus = New System.Windows.Forms.CheckBox()
        Me.cmbNation = New System.Windows.Forms.ComboBox()
        Me.cNation = New System.Windows.Forms.CheckBox()
        Me.cmbNationality = New System.Windows.Forms.ComboBox()
        Me.cNationality = New System.Windows.Forms.CheckBox()
        Me.cShop = New System.Windows.Forms.CheckBox()
        Me.txtShop = New System.Windows.Forms.TextBox()
        Me.cSite = New System.Windows.Forms.CheckBox()
        Me.txtSite = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ccTn = New System.Windows.Forms.CheckBox()
        Me.ccSite = New System.Windows.Forms.CheckBox()
        Me.ccIp = New System.Windows.Forms.CheckBox()
        Me.ccNetName = New System.Windows.Forms.CheckBox()
        Me.ccPhone = New System.Windows.Forms.CheckBox()
        Me.ccAdr = New System.Windows.Forms.CheckBox()
        Me.ccDol = New System.Windows.Forms.CheckBox()
        Me.ccFio = New System.Windows.Forms.CheckBox()
        Me.ccShop = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lsv = New System.Windows.Forms.ListView()
        Me.ContextMenu2 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.DateBirth2 = New System.Windows.Forms.DateTimePicker()
        Me.DateBirth1 = New System.Windows.Forms.DateTimePicker()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'trv1
        '
        Me.trv1.ContextMenu = Me.ContextMenu1
        Me.trv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.ImageIndex = -1
        Me.trv1.Location = New System.Drawing.Point(3, 48)
        Me.trv1.Name = "trv1"
        Me.trv1.SelectedImageIndex = -1
        Me.trv1.Size = New System.Drawing.Size(338, 320)
        Me.trv1.TabIndex = 0
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Выбрать сотрудника"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Данные о сотруднике"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button71, Me.Button72})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(3, 368)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(338, 48)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Button71
        '
        Me.Button71.Image = CType(resources.GetObject("Button71.Image"), System.Drawing.Image)
        Me.Button71.Location = New System.Drawing.Point(64, 16)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(24, 24)
        Me.Button71.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.Button71, "Свернуть дерево")
        '
        'Button72
        '
        Me.Button72.Image = CType(resources.GetObject("Button72.Image"), System.Drawing.Image)
        Me.Button72.Location = New System.Drawing.Point(24, 16)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(24, 24)
        Me.Button72.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.Button72, "Развернуть дерево")
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(104, 8)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button6, "Поиск")
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(360, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 68
        Me.ToolTip1.SetToolTip(Me.Button1, "Обновить")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox1, Me.Button6, Me.TextBoxName})
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(338, 32)
        Me.GroupBox3.TabIndex = 303
        Me.GroupBox3.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(128, 10)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(184, 16)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "Совпадение первых символов"
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(8, 8)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxName.TabIndex = 0
        Me.TextBoxName.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.trv1, Me.GroupBox1, Me.GroupBox3})
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(344, 419)
        Me.GroupBox2.TabIndex = 304
        Me.GroupBox2.TabStop = False
        '
        'txtFio
        '
        Me.txtFio.Location = New System.Drawing.Point(16, 72)
        Me.txtFio.MaxLength = 80
        Me.txtFio.Name = "txtFio"
        Me.txtFio.Size = New System.Drawing.Size(184, 20)
        Me.txtFio.TabIndex = 16
        Me.txtFio.Text = ""
        '
        'cFio
        '
        Me.cFio.Location = New System.Drawing.Point(24, 56)
        Me.cFio.Name = "cFio"
        Me.cFio.Size = New System.Drawing.Size(120, 16)
        Me.cFio.TabIndex = 14
        Me.cFio.Text = "Фамилия, имя"
        '
        'cDol
        '
        Me.cDol.Location = New System.Drawing.Point(24, 96)
        Me.cDol.Name = "cDol"
        Me.cDol.Size = New System.Drawing.Size(120, 16)
        Me.cDol.TabIndex = 18
        Me.cDol.Text = "Должность"
        '
        'txtDol
        '
        Me.txtDol.Location = New System.Drawing.Point(16, 112)
        Me.txtDol.MaxLength = 150
        Me.txtDol.Name = "txtDol"
        Me.txtDol.Size = New System.Drawing.Size(184, 20)
        Me.txtDol.TabIndex = 20
        Me.txtDol.Text = ""
        '
        'cPhone
        '
        Me.cPhone.Location = New System.Drawing.Point(24, 176)
        Me.cPhone.Name = "cPhone"
        Me.cPhone.Size = New System.Drawing.Size(120, 16)
        Me.cPhone.TabIndex = 26
        Me.cPhone.Text = "Телефон"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(16, 192)
        Me.txtPhone.MaxLength = 30
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(184, 20)
        Me.txtPhone.TabIndex = 28
        Me.txtPhone.Text = ""
        '
        'cAdr
        '
        Me.cAdr.Location = New System.Drawing.Point(24, 136)
        Me.cAdr.Name = "cAdr"
        Me.cAdr.Size = New System.Drawing.Size(120, 16)
        Me.cAdr.TabIndex = 22
        Me.cAdr.Text = "Расположение"
        '
        'txtAdr
        '
        Me.txtAdr.Location = New System.Drawing.Point(16, 152)
        Me.txtAdr.MaxLength = 50
        Me.txtAdr.Name = "txtAdr"
        Me.txtAdr.Size = New System.Drawing.Size(184, 20)
        Me.txtAdr.TabIndex = 24
        Me.txtAdr.Text = ""
        '
        'cTn
        '
        Me.cTn.Location = New System.Drawing.Point(224, 56)
        Me.cTn.Name = "cTn"
        Me.cTn.Size = New System.Drawing.Size(80, 16)
        Me.cTn.TabIndex = 41
        Me.cTn.Text = "Таб.номер"
        '
        'txtTn
        '
        Me.txtTn.Location = New System.Drawing.Point(216, 72)
        Me.txtTn.MaxLength = 60
        Me.txtTn.Name = "txtTn"
        Me.txtTn.Size = New System.Drawing.Size(88, 20)
        Me.txtTn.TabIndex = 43
        Me.txtTn.Text = ""
        '
        'cNetName
        '
        Me.cNetName.Location = New System.Drawing.Point(24, 216)
        Me.cNetName.Name = "cNetName"
        Me.cNetName.Size = New System.Drawing.Size(120, 16)
        Me.cNetName.TabIndex = 30
        Me.cNetName.Text = "Имя в сети"
        '
        'txtNetName
        '
        Me.txtNetName.Location = New System.Drawing.Point(16, 232)
        Me.txtNetName.MaxLength = 40
        Me.txtNetName.Name = "txtNetName"
        Me.txtNetName.Size = New System.Drawing.Size(184, 20)
        Me.txtNetName.TabIndex = 32
        Me.txtNetName.Text = ""
        '
        'cIp
        '
        Me.cIp.Location = New System.Drawing.Point(24, 256)
        Me.cIp.Name = "cIp"
        Me.cIp.Size = New System.Drawing.Size(120, 16)
        Me.cIp.TabIndex = 34
        Me.cIp.Text = "IP адрес"
        '
        'txtIp
        '
        Me.txtIp.Location = New System.Drawing.Point(16, 272)
        Me.txtIp.MaxLength = 20
        Me.txtIp.Name = "txtIp"
        Me.txtIp.Size = New System.Drawing.Size(184, 20)
        Me.txtIp.TabIndex = 36
        Me.txtIp.Text = ""
        '
        'cDateBirth
        '
        Me.cDateBirth.Location = New System.Drawing.Point(224, 256)
        Me.cDateBirth.Name = "cDateBirth"
        Me.cDateBirth.Size = New System.Drawing.Size(112, 16)
        Me.cDateBirth.TabIndex = 60
        Me.cDateBirth.Text = "Дата рождения"
        Me.cDateBirth.Visible = False
        '
        'cEducation
        '
        Me.cEducation.Location = New System.Drawing.Point(224, 96)
        Me.cEducation.Name = "cEducation"
        Me.cEducation.Size = New System.Drawing.Size(120, 16)
        Me.cEducation.TabIndex = 44
        Me.cEducation.Text = "Образование"
        '
        'cmbEducation
        '
        Me.cmbEducation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEducation.Location = New System.Drawing.Point(216, 112)
        Me.cmbEducation.MaxDropDownItems = 50
        Me.cmbEducation.Name = "cmbEducation"
        Me.cmbEducation.Size = New System.Drawing.Size(184, 21)
        Me.cmbEducation.TabIndex = 46
        '
        'CmbFamilyStatus
        '
        Me.CmbFamilyStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFamilyStatus.Location = New System.Drawing.Point(216, 152)
        Me.CmbFamilyStatus.MaxDropDownItems = 50
        Me.CmbFamilyStatus.Name = "CmbFamilyStatus"
        Me.CmbFamilyStatus.Size = New System.Drawing.Size(184, 21)
        Me.CmbFamilyStatus.TabIndex = 50
        '
        'cFamilyStatus
        '
        Me.cFamilyStatus.Location = New System.Drawing.Point(224, 136)
        Me.cFamilyStatus.Name = "cFamilyStatus"
        Me.cFamilyStatus.Size = New System.Drawing.Size(144, 16)
        Me.cFamilyStatus.TabIndex = 48
        Me.cFamilyStatus.Text = "Семейное положение"
        '
        'cmbNation
        '
        Me.cmbNation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNation.Location = New System.Drawing.Point(216, 192)
        Me.cmbNation.MaxDropDownItems = 50
        Me.cmbNation.Name = "cmbNation"
        Me.cmbNation.Size = New System.Drawing.Size(184, 21)
        Me.cmbNation.TabIndex = 54
        '
        'cNation
        '
        Me.cNation.Location = New System.Drawing.Point(224, 176)
        Me.cNation.Name = "cNation"
        Me.cNation.Size = New System.Drawing.Size(120, 16)
        Me.cNation.TabIndex = 52
        Me.cNation.Text = "Национальность"
        '
        'cmbNationality
        '
        Me.cmbNationality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNationality.Location = New System.Drawing.Point(216, 232)
        Me.cmbNationality.MaxDropDownItems = 50
        Me.cmbNationality.Name = "cmbNationality"
        Me.cmbNationality.Size = New System.Drawing.Size(184, 21)
        Me.cmbNationality.TabIndex = 58
        '
        'cNationality
        '
        Me.cNationality.Location = New System.Drawing.Point(224, 216)
        Me.cNationality.Name = "cNationality"
        Me.cNationality.Size = New System.Drawing.Size(120, 16)
        Me.cNationality.TabIndex = 56
        Me.cNationality.Text = "Гражданство"
        '
        'cShop
        '
        Me.cShop.Location = New System.Drawing.Point(24, 16)
        Me.cShop.Name = "cShop"
        Me.cShop.Size = New System.Drawing.Size(120, 16)
        Me.cShop.TabIndex = 10
        Me.cShop.Text = "Подразделение"
        '
        'txtShop
        '
        Me.txtShop.Location = New System.Drawing.Point(16, 32)
        Me.txtShop.MaxLength = 70
        Me.txtShop.Name = "txtShop"
        Me.txtShop.Size = New System.Drawing.Size(184, 20)
        Me.txtShop.TabIndex = 12
        Me.txtShop.Text = ""
        '
        'cSite
        '
        Me.cSite.Location = New System.Drawing.Point(232, 16)
        Me.cSite.Name = "cSite"
        Me.cSite.Size = New System.Drawing.Size(72, 16)
        Me.cSite.TabIndex = 38
        Me.cSite.Text = "Участок"
        '
        'txtSite
        '
        Me.txtSite.Location = New System.Drawing.Point(216, 32)
        Me.txtSite.MaxLength = 70
        Me.txtSite.Name = "txtSite"
        Me.txtSite.Size = New System.Drawing.Size(184, 20)
        Me.txtSite.TabIndex = 40
        Me.txtSite.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.ccTn, Me.ccSite, Me.ccIp, Me.ccNetName, Me.ccPhone, Me.ccAdr, Me.ccDol, Me.ccFio, Me.ccShop, Me.Button1, Me.GroupBox5, Me.DateBirth2, Me.DateBirth1, Me.cmbEducation, Me.cDol, Me.cEducation, Me.txtDol, Me.cNation, Me.cFamilyStatus, Me.CmbFamilyStatus, Me.cAdr, Me.cPhone, Me.txtTn, Me.txtFio, Me.txtAdr, Me.cTn, Me.txtPhone, Me.cFio, Me.cmbNation, Me.cNationality, Me.txtShop, Me.cNetName, Me.cDateBirth, Me.cSite, Me.txtIp, Me.cIp, Me.cmbNationality, Me.cShop, Me.txtNetName, Me.txtSite})
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(344, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(416, 419)
        Me.GroupBox4.TabIndex = 336
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Поиск "
        '
        'ccTn
        '
        Me.ccTn.Location = New System.Drawing.Point(304, 56)
        Me.ccTn.Name = "ccTn"
        Me.ccTn.Size = New System.Drawing.Size(56, 16)
        Me.ccTn.TabIndex = 42
        Me.ccTn.Text = "Пер."
        '
        'ccSite
        '
        Me.ccSite.Location = New System.Drawing.Point(304, 16)
        Me.ccSite.Name = "ccSite"
        Me.ccSite.Size = New System.Drawing.Size(56, 16)
        Me.ccSite.TabIndex = 39
        Me.ccSite.Text = "Пер."
        '
        'ccIp
        '
        Me.ccIp.Location = New System.Drawing.Point(152, 256)
        Me.ccIp.Name = "ccIp"
        Me.ccIp.Size = New System.Drawing.Size(56, 16)
        Me.ccIp.TabIndex = 35
        Me.ccIp.Text = "Пер."
        '
        'ccNetName
        '
        Me.ccNetName.Location = New System.Drawing.Point(152, 216)
        Me.ccNetName.Name = "ccNetName"
        Me.ccNetName.Size = New System.Drawing.Size(56, 16)
        Me.ccNetName.TabIndex = 31
        Me.ccNetName.Text = "Пер."
        '
        'ccPhone
        '
        Me.ccPhone.Location = New System.Drawing.Point(152, 176)
        Me.ccPhone.Name = "ccPhone"
        Me.ccPhone.Size = New System.Drawing.Size(56, 16)
        Me.ccPhone.TabIndex = 27
        Me.ccPhone.Text = "Пер."
        '
        'ccAdr
        '
        Me.ccAdr.Location = New System.Drawing.Point(152, 136)
        Me.ccAdr.Name = "ccAdr"
        Me.ccAdr.Size = New System.Drawing.Size(56, 16)
        Me.ccAdr.TabIndex = 23
        Me.ccAdr.Text = "Пер."
        '
        'ccDol
        '
        Me.ccDol.Location = New System.Drawing.Point(152, 96)
        Me.ccDol.Name = "ccDol"
        Me.ccDol.Size = New System.Drawing.Size(56, 16)
        Me.ccDol.TabIndex = 19
        Me.ccDol.Text = "Пер."
        '
        'ccFio
        '
        Me.ccFio.Location = New System.Drawing.Point(152, 56)
        Me.ccFio.Name = "ccFio"
        Me.ccFio.Size = New System.Drawing.Size(56, 16)
        Me.ccFio.TabIndex = 15
        Me.ccFio.Text = "Пер."
        '
        'ccShop
        '
        Me.ccShop.Location = New System.Drawing.Point(152, 16)
        Me.ccShop.Name = "ccShop"
        Me.ccShop.Size = New System.Drawing.Size(56, 16)
        Me.ccShop.TabIndex = 11
        Me.ccShop.Text = "Пер."
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.lsv})
        Me.GroupBox5.Location = New System.Drawing.Point(8, 304)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(400, 112)
        Me.GroupBox5.TabIndex = 66
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = " Результаты поиска "
        '
        'lsv
        '
        Me.lsv.ContextMenu = Me.ContextMenu2
        Me.lsv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsv.FullRowSelect = True
        Me.lsv.GridLines = True
        Me.lsv.HideSelection = False
        Me.lsv.Location = New System.Drawing.Point(3, 16)
        Me.lsv.MultiSelect = False
        Me.lsv.Name = "lsv"
        Me.lsv.Size = New System.Drawing.Size(394, 93)
        Me.lsv.TabIndex = 0
        '
        'ContextMenu2
        '
        Me.ContextMenu2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem4, Me.MenuItem5})
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "Выбрать сотрудника"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "Данные о сотруднике"
        '
        'DateBirth2
        '
        Me.DateBirth2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBirth2.Location = New System.Drawing.Point(312, 272)
        Me.DateBirth2.Name = "DateBirth2"
        Me.DateBirth2.Size = New System.Drawing.Size(88, 20)
        Me.DateBirth2.TabIndex = 64
        Me.DateBirth2.Visible = False
        '
        'DateBirth1
        '
        Me.DateBirth1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateBirth1.Location = New System.Drawing.Point(216, 272)
        Me.DateBirth1.Name = "DateBirth1"
        Me.DateBirth1.Size = New System.Drawing.Size(88, 20)
        Me.DateBirth1.TabIndex = 62
        Me.DateBirth1.Visible = False
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "Экспорт в Excel"
        '
        'frmShowPeople
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox4, Me.GroupBox2})
        Me.MinimizeBox = False
        Me.Name = "frmShowPeople"
        Me.Text = "Выберите сотрудника ( используйте правую кнопку мыши )"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
