Partial Public Class frmAdm
    Inherits Computers_Keeper.parent

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdm))
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.trv5 = New System.Windows.Forms.TreeView
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.p7 = New System.Windows.Forms.PictureBox
        Me.p8 = New System.Windows.Forms.PictureBox
        Me.p9 = New System.Windows.Forms.PictureBox
        Me.p10 = New System.Windows.Forms.PictureBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.trv4 = New System.Windows.Forms.TreeView
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.trv3 = New System.Windows.Forms.TreeView
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.trv2 = New System.Windows.Forms.TreeView
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckUseDomName = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextDomUsName = New System.Windows.Forms.TextBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.CheckUser = New System.Windows.Forms.CheckBox
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.trv = New System.Windows.Forms.TreeView
        Me.tGrName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tUsName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tP = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cDele = New System.Windows.Forms.CheckBox
        Me.cShow = New System.Windows.Forms.CheckBox
        Me.cMod = New System.Windows.Forms.CheckBox
        Me.tFio = New System.Windows.Forms.TextBox
        Me.tProf = New System.Windows.Forms.TextBox
        Me.p6 = New System.Windows.Forms.PictureBox
        Me.p5 = New System.Windows.Forms.PictureBox
        Me.p3 = New System.Windows.Forms.PictureBox
        Me.p4 = New System.Windows.Forms.PictureBox
        Me.p1 = New System.Windows.Forms.PictureBox
        Me.p2 = New System.Windows.Forms.PictureBox
        Me.btnSetCurUser = New System.Windows.Forms.Button
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.p7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.p6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Добавить группу "
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Добавить пользователя"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "Удалить "
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5, Me.MenuItem6})
        Me.MenuItem4.Text = "Запрет доступа"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 0
        Me.MenuItem5.Text = "Организации"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "Склады"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox9)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(0, 203)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(751, 278)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.trv5)
        Me.GroupBox9.Controls.Add(Me.GroupBox11)
        Me.GroupBox9.Controls.Add(Me.p7)
        Me.GroupBox9.Controls.Add(Me.p8)
        Me.GroupBox9.Controls.Add(Me.p9)
        Me.GroupBox9.Controls.Add(Me.p10)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox9.Location = New System.Drawing.Point(564, 16)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(184, 259)
        Me.GroupBox9.TabIndex = 42
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = " Права доступа к таблицам "
        '
        'trv5
        '
        Me.trv5.CheckBoxes = True
        Me.trv5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv5.FullRowSelect = True
        Me.trv5.HideSelection = False
        Me.trv5.HotTracking = True
        Me.trv5.Location = New System.Drawing.Point(3, 16)
        Me.trv5.Name = "trv5"
        Me.trv5.Size = New System.Drawing.Size(178, 192)
        Me.trv5.TabIndex = 43
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Button7)
        Me.GroupBox11.Controls.Add(Me.Button8)
        Me.GroupBox11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox11.Location = New System.Drawing.Point(3, 208)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(178, 48)
        Me.GroupBox11.TabIndex = 32
        Me.GroupBox11.TabStop = False
        '
        'Button7
        '
        Me.Button7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(96, 16)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(24, 24)
        Me.Button7.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.Button7, "Удалить все таблицы")
        '
        'Button8
        '
        Me.Button8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(56, 16)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(24, 24)
        Me.Button8.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.Button8, "Удалить таблицу")
        '
        'p7
        '
        Me.p7.Image = CType(resources.GetObject("p7.Image"), System.Drawing.Image)
        Me.p7.Location = New System.Drawing.Point(40, 80)
        Me.p7.Name = "p7"
        Me.p7.Size = New System.Drawing.Size(24, 24)
        Me.p7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.p7.TabIndex = 44
        Me.p7.TabStop = False
        Me.p7.Visible = False
        '
        'p8
        '
        Me.p8.Image = CType(resources.GetObject("p8.Image"), System.Drawing.Image)
        Me.p8.Location = New System.Drawing.Point(64, 72)
        Me.p8.Name = "p8"
        Me.p8.Size = New System.Drawing.Size(24, 24)
        Me.p8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.p8.TabIndex = 45
        Me.p8.TabStop = False
        Me.p8.Visible = False
        '
        'p9
        '
        Me.p9.Image = CType(resources.GetObject("p9.Image"), System.Drawing.Image)
        Me.p9.Location = New System.Drawing.Point(32, 104)
        Me.p9.Name = "p9"
        Me.p9.Size = New System.Drawing.Size(24, 24)
        Me.p9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.p9.TabIndex = 46
        Me.p9.TabStop = False
        Me.p9.Visible = False
        '
        'p10
        '
        Me.p10.Image = CType(resources.GetObject("p10.Image"), System.Drawing.Image)
        Me.p10.Location = New System.Drawing.Point(80, 112)
        Me.p10.Name = "p10"
        Me.p10.Size = New System.Drawing.Size(24, 24)
        Me.p10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.p10.TabIndex = 47
        Me.p10.TabStop = False
        Me.p10.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.trv4)
        Me.GroupBox4.Controls.Add(Me.GroupBox10)
        Me.GroupBox4.Location = New System.Drawing.Point(377, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(184, 259)
        Me.GroupBox4.TabIndex = 36
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Таблицы в базе "
        '
        'trv4
        '
        Me.trv4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv4.FullRowSelect = True
        Me.trv4.HideSelection = False
        Me.trv4.HotTracking = True
        Me.trv4.Location = New System.Drawing.Point(3, 16)
        Me.trv4.Name = "trv4"
        Me.trv4.Size = New System.Drawing.Size(178, 192)
        Me.trv4.TabIndex = 37
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button6)
        Me.GroupBox10.Controls.Add(Me.Button5)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox10.Location = New System.Drawing.Point(3, 208)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(178, 48)
        Me.GroupBox10.TabIndex = 34
        Me.GroupBox10.TabStop = False
        '
        'Button6
        '
        Me.Button6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(56, 16)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(24, 24)
        Me.Button6.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.Button6, "Добавить таблицу")
        '
        'Button5
        '
        Me.Button5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(96, 16)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(24, 24)
        Me.Button5.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.Button5, "Добавить все таблицы")
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.trv3)
        Me.GroupBox6.Controls.Add(Me.GroupBox8)
        Me.GroupBox6.Location = New System.Drawing.Point(190, 16)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(184, 259)
        Me.GroupBox6.TabIndex = 26
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = " Доступность меню группе "
        '
        'trv3
        '
        Me.trv3.CheckBoxes = True
        Me.trv3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv3.FullRowSelect = True
        Me.trv3.HideSelection = False
        Me.trv3.HotTracking = True
        Me.trv3.Location = New System.Drawing.Point(3, 16)
        Me.trv3.Name = "trv3"
        Me.trv3.Size = New System.Drawing.Size(178, 192)
        Me.trv3.TabIndex = 28
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button2)
        Me.GroupBox8.Controls.Add(Me.Button1)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox8.Location = New System.Drawing.Point(3, 208)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(178, 48)
        Me.GroupBox8.TabIndex = 22
        Me.GroupBox8.TabStop = False
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(96, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.Button2, "Удалить все пункты")
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(56, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.Button1, "Удалить пункт")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.trv2)
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox5.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(184, 259)
        Me.GroupBox5.TabIndex = 17
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = " Пункты меню программы "
        '
        'trv2
        '
        Me.trv2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv2.FullRowSelect = True
        Me.trv2.HideSelection = False
        Me.trv2.HotTracking = True
        Me.trv2.Location = New System.Drawing.Point(3, 16)
        Me.trv2.Name = "trv2"
        Me.trv2.Size = New System.Drawing.Size(178, 192)
        Me.trv2.TabIndex = 19
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button4)
        Me.GroupBox7.Controls.Add(Me.Button3)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox7.Location = New System.Drawing.Point(3, 208)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(178, 48)
        Me.GroupBox7.TabIndex = 24
        Me.GroupBox7.TabStop = False
        '
        'Button4
        '
        Me.Button4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(48, 16)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(24, 24)
        Me.Button4.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.Button4, "Добавить пункт")
        '
        'Button3
        '
        Me.Button3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(88, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 24)
        Me.Button3.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.Button3, "Добавить все пункты")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.trv1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.tFio)
        Me.GroupBox1.Controls.Add(Me.tProf)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(751, 203)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Группы пользователей "
        '
        'trv1
        '
        Me.trv1.ContextMenu = Me.ContextMenu1
        Me.trv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.Location = New System.Drawing.Point(3, 16)
        Me.trv1.Name = "trv1"
        Me.trv1.Size = New System.Drawing.Size(249, 184)
        Me.trv1.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnSetCurUser)
        Me.GroupBox2.Controls.Add(Me.CheckUseDomName)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TextDomUsName)
        Me.GroupBox2.Controls.Add(Me.Button9)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.CheckUser)
        Me.GroupBox2.Controls.Add(Me.btnDel)
        Me.GroupBox2.Controls.Add(Me.btnAdd)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.trv)
        Me.GroupBox2.Controls.Add(Me.tGrName)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.tUsName)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.tP)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.cDele)
        Me.GroupBox2.Controls.Add(Me.cShow)
        Me.GroupBox2.Controls.Add(Me.cMod)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox2.Location = New System.Drawing.Point(252, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(496, 184)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Пользователь "
        '
        'CheckUseDomName
        '
        Me.CheckUseDomName.AutoSize = True
        Me.CheckUseDomName.Location = New System.Drawing.Point(312, 160)
        Me.CheckUseDomName.Name = "CheckUseDomName"
        Me.CheckUseDomName.Size = New System.Drawing.Size(136, 17)
        Me.CheckUseDomName.TabIndex = 25
        Me.CheckUseDomName.Text = "Авто аутентификация"
        Me.CheckUseDomName.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 13)
        Me.Label4.TabIndex = 302
        Me.Label4.Text = "Домен\Пользователь"
        '
        'TextDomUsName
        '
        Me.TextDomUsName.Location = New System.Drawing.Point(16, 158)
        Me.TextDomUsName.MaxLength = max_TName
        Me.TextDomUsName.Name = "TextDomUsName"
        Me.TextDomUsName.Size = New System.Drawing.Size(248, 20)
        Me.TextDomUsName.TabIndex = 10
        '
        'Button9
        '
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(464, 16)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(26, 26)
        Me.Button9.TabIndex = 301
        Me.ToolTip1.SetToolTip(Me.Button9, "Помощь")
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(200, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(232, 16)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Доступ к данным других пользователей"
        '
        'CheckUser
        '
        Me.CheckUser.Location = New System.Drawing.Point(176, 128)
        Me.CheckUser.Name = "CheckUser"
        Me.CheckUser.Size = New System.Drawing.Size(208, 16)
        Me.CheckUser.TabIndex = 23
        Me.CheckUser.Text = "Доступ пользователю запрещён"
        '
        'btnDel
        '
        Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Image)
        Me.btnDel.Location = New System.Drawing.Point(456, 96)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(24, 24)
        Me.btnDel.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.btnDel, "Удалить сотрудника")
        '
        'btnAdd
        '
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.Location = New System.Drawing.Point(456, 72)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(24, 24)
        Me.btnAdd.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Добавить сотрудника")
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(176, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(248, 16)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Сотрудники, работающие под этим именем"
        '
        'trv
        '
        Me.trv.FullRowSelect = True
        Me.trv.HideSelection = False
        Me.trv.HotTracking = True
        Me.trv.Location = New System.Drawing.Point(152, 72)
        Me.trv.Name = "trv"
        Me.trv.ShowLines = False
        Me.trv.ShowPlusMinus = False
        Me.trv.ShowRootLines = False
        Me.trv.Size = New System.Drawing.Size(296, 48)
        Me.trv.TabIndex = 19
        '
        'tGrName
        '
        Me.tGrName.Location = New System.Drawing.Point(16, 32)
        Me.tGrName.MaxLength = 35
        Me.tGrName.Name = "tGrName"
        Me.tGrName.Size = New System.Drawing.Size(128, 20)
        Me.tGrName.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Имя группы"
        '
        'tUsName
        '
        Me.tUsName.Location = New System.Drawing.Point(16, 72)
        Me.tUsName.MaxLength = 35
        Me.tUsName.Name = "tUsName"
        Me.tUsName.Size = New System.Drawing.Size(128, 20)
        Me.tUsName.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Имя пользователя"
        '
        'tP
        '
        Me.tP.Location = New System.Drawing.Point(16, 112)
        Me.tP.MaxLength = 35
        Me.tP.Name = "tP"
        Me.tP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tP.Size = New System.Drawing.Size(128, 20)
        Me.tP.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Пароль"
        '
        'cDele
        '
        Me.cDele.Location = New System.Drawing.Point(376, 34)
        Me.cDele.Name = "cDele"
        Me.cDele.Size = New System.Drawing.Size(88, 16)
        Me.cDele.TabIndex = 18
        Me.cDele.Text = "Удаление"
        '
        'cShow
        '
        Me.cShow.Location = New System.Drawing.Point(176, 34)
        Me.cShow.Name = "cShow"
        Me.cShow.Size = New System.Drawing.Size(88, 16)
        Me.cShow.TabIndex = 16
        Me.cShow.Text = "Просмотр"
        '
        'cMod
        '
        Me.cMod.Location = New System.Drawing.Point(264, 34)
        Me.cMod.Name = "cMod"
        Me.cMod.Size = New System.Drawing.Size(112, 16)
        Me.cMod.TabIndex = 17
        Me.cMod.Text = "Корректировка"
        '
        'tFio
        '
        Me.tFio.Location = New System.Drawing.Point(120, 80)
        Me.tFio.MaxLength = 35
        Me.tFio.Name = "tFio"
        Me.tFio.Size = New System.Drawing.Size(24, 20)
        Me.tFio.TabIndex = 10
        Me.tFio.Visible = False
        '
        'tProf
        '
        Me.tProf.Location = New System.Drawing.Point(168, 72)
        Me.tProf.MaxLength = 35
        Me.tProf.Name = "tProf"
        Me.tProf.Size = New System.Drawing.Size(24, 20)
        Me.tProf.TabIndex = 12
        Me.tProf.Visible = False
        '
        'p6
        '
        Me.p6.Image = CType(resources.GetObject("p6.Image"), System.Drawing.Image)
        Me.p6.Location = New System.Drawing.Point(216, 112)
        Me.p6.Name = "p6"
        Me.p6.Size = New System.Drawing.Size(24, 24)
        Me.p6.TabIndex = 37
        Me.p6.TabStop = False
        Me.p6.Visible = False
        '
        'p5
        '
        Me.p5.Image = CType(resources.GetObject("p5.Image"), System.Drawing.Image)
        Me.p5.Location = New System.Drawing.Point(184, 112)
        Me.p5.Name = "p5"
        Me.p5.Size = New System.Drawing.Size(24, 24)
        Me.p5.TabIndex = 36
        Me.p5.TabStop = False
        Me.p5.Visible = False
        '
        'p3
        '
        Me.p3.Image = CType(resources.GetObject("p3.Image"), System.Drawing.Image)
        Me.p3.Location = New System.Drawing.Point(184, 80)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(16, 16)
        Me.p3.TabIndex = 25
        Me.p3.TabStop = False
        Me.p3.Visible = False
        '
        'p4
        '
        Me.p4.Image = CType(resources.GetObject("p4.Image"), System.Drawing.Image)
        Me.p4.Location = New System.Drawing.Point(216, 80)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(24, 24)
        Me.p4.TabIndex = 24
        Me.p4.TabStop = False
        Me.p4.Visible = False
        '
        'p1
        '
        Me.p1.Image = CType(resources.GetObject("p1.Image"), System.Drawing.Image)
        Me.p1.Location = New System.Drawing.Point(136, 80)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(24, 24)
        Me.p1.TabIndex = 9
        Me.p1.TabStop = False
        Me.p1.Visible = False
        '
        'p2
        '
        Me.p2.Image = CType(resources.GetObject("p2.Image"), System.Drawing.Image)
        Me.p2.Location = New System.Drawing.Point(160, 80)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(24, 24)
        Me.p2.TabIndex = 8
        Me.p2.TabStop = False
        Me.p2.Visible = False
        '
        'btnSetCurUser
        '
        Me.btnSetCurUser.Image = CType(resources.GetObject("btnSetCurUser.Image"), System.Drawing.Image)
        Me.btnSetCurUser.Location = New System.Drawing.Point(270, 154)
        Me.btnSetCurUser.Name = "btnSetCurUser"
        Me.btnSetCurUser.Size = New System.Drawing.Size(26, 27)
        Me.btnSetCurUser.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnSetCurUser, "Определить текущего пользователя")
        Me.btnSetCurUser.UseVisualStyleBackColor = True
        '
        'frmAdm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(751, 481)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.p6)
        Me.Controls.Add(Me.p5)
        Me.Controls.Add(Me.p3)
        Me.Controls.Add(Me.p4)
        Me.Controls.Add(Me.p1)
        Me.Controls.Add(Me.p2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAdm"
        Me.Text = "Администрирование"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.p7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.p6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
