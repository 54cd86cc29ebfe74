Partial Public Class frmShowPlace
    Inherits Computers_Keeper.parent

    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents Button72 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ccIp As System.Windows.Forms.CheckBox
    Friend WithEvents ccNetName As System.Windows.Forms.CheckBox
    Friend WithEvents ccPhone As System.Windows.Forms.CheckBox
    Friend WithEvents ccAdr As System.Windows.Forms.CheckBox
    Friend WithEvents ccShop As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lsv As System.Windows.Forms.ListView
    Friend WithEvents cAdr As System.Windows.Forms.CheckBox
    Friend WithEvents cPhone As System.Windows.Forms.CheckBox
    Friend WithEvents txtAdr As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtShop As System.Windows.Forms.TextBox
    Friend WithEvents cNetName As System.Windows.Forms.CheckBox
    Friend WithEvents txtIp As System.Windows.Forms.TextBox
    Friend WithEvents cIp As System.Windows.Forms.CheckBox
    Friend WithEvents cShop As System.Windows.Forms.CheckBox
    Friend WithEvents txtNetName As System.Windows.Forms.TextBox
    Friend WithEvents ccName As System.Windows.Forms.CheckBox
    Friend WithEvents txtHar As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents cName As System.Windows.Forms.CheckBox
    Friend WithEvents ccSite As System.Windows.Forms.CheckBox
    Friend WithEvents txtSite As System.Windows.Forms.TextBox
    Friend WithEvents cSite As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents ccxHar As System.Windows.Forms.CheckBox
    Friend WithEvents cxHAr As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmShowPlace))
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button71 = New System.Windows.Forms.Button
        Me.Button72 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBoxName = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ccSite = New System.Windows.Forms.CheckBox
        Me.txtSite = New System.Windows.Forms.TextBox
        Me.cSite = New System.Windows.Forms.CheckBox
        Me.ccIp = New System.Windows.Forms.CheckBox
        Me.ccNetName = New System.Windows.Forms.CheckBox
        Me.ccPhone = New System.Windows.Forms.CheckBox
        Me.ccAdr = New System.Windows.Forms.CheckBox
        Me.ccxHar = New System.Windows.Forms.CheckBox
        Me.ccName = New System.Windows.Forms.CheckBox
        Me.ccShop = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lsv = New System.Windows.Forms.ListView
        Me.ContextMenu2 = New System.Windows.Forms.ContextMenu
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.cxHAr = New System.Windows.Forms.CheckBox
        Me.txtHar = New System.Windows.Forms.TextBox
        Me.cAdr = New System.Windows.Forms.CheckBox
        Me.cPhone = New System.Windows.Forms.CheckBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtAdr = New System.Windows.Forms.TextBox
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.cName = New System.Windows.Forms.CheckBox
        Me.txtShop = New System.Windows.Forms.TextBox
        Me.cNetName = New System.Windows.Forms.CheckBox
        Me.txtIp = New System.Windows.Forms.TextBox
        Me.cIp = New System.Windows.Forms.CheckBox
        Me.cShop = New System.Windows.Forms.CheckBox
        Me.txtNetName = New System.Windows.Forms.TextBox
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.trv1.Size = New System.Drawing.Size(346, 320)
        Me.trv1.TabIndex = 0
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Выбрать рабочее место"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Данные о рабочем месте"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button71, Me.Button72})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(3, 368)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(346, 48)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Button71
        '
        Me.Button71.Image = CType(resources.GetObject("Button71.Image"), System.Drawing.Bitmap)
        Me.Button71.Location = New System.Drawing.Point(64, 16)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(24, 24)
        Me.Button71.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.Button71, "Свернуть дерево")
        '
        'Button72
        '
        Me.Button72.Image = CType(resources.GetObject("Button72.Image"), System.Drawing.Bitmap)
        Me.Button72.Location = New System.Drawing.Point(24, 16)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(24, 24)
        Me.Button72.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.Button72, "Развернуть дерево")
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Bitmap)
        Me.Button6.Location = New System.Drawing.Point(120, 8)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button6, "Поиск")
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(280, 160)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 68
        Me.ToolTip1.SetToolTip(Me.Button1, "Обновить")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.trv1, Me.GroupBox3, Me.GroupBox1})
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 419)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox1, Me.Button6, Me.TextBoxName})
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(346, 32)
        Me.GroupBox3.TabIndex = 303
        Me.GroupBox3.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(144, 10)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(184, 16)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "Совпадение первых символов"
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(8, 8)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxName.TabIndex = 0
        Me.TextBoxName.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.ccSite, Me.txtSite, Me.cSite, Me.ccIp, Me.ccNetName, Me.ccPhone, Me.ccAdr, Me.ccxHar, Me.ccName, Me.ccShop, Me.Button1, Me.GroupBox5, Me.cxHAr, Me.txtHar, Me.cAdr, Me.cPhone, Me.txtName, Me.txtAdr, Me.txtPhone, Me.cName, Me.txtShop, Me.cNetName, Me.txtIp, Me.cIp, Me.cShop, Me.txtNetName})
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(352, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(336, 419)
        Me.GroupBox4.TabIndex = 337
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Поиск "
        '
        'ccSite
        '
        Me.ccSite.Location = New System.Drawing.Point(264, 16)
        Me.ccSite.Name = "ccSite"
        Me.ccSite.Size = New System.Drawing.Size(56, 16)
        Me.ccSite.TabIndex = 40
        Me.ccSite.Text = "Пер."
        '
        'txtSite
        '
        Me.txtSite.Location = New System.Drawing.Point(176, 32)
        Me.txtSite.MaxLength = 70
        Me.txtSite.Name = "txtSite"
        Me.txtSite.Size = New System.Drawing.Size(152, 20)
        Me.txtSite.TabIndex = 42
        Me.txtSite.Text = ""
        '
        'cSite
        '
        Me.cSite.Location = New System.Drawing.Point(184, 16)
        Me.cSite.Name = "cSite"
        Me.cSite.Size = New System.Drawing.Size(80, 16)
        Me.cSite.TabIndex = 38
        Me.cSite.Text = "Участок"
        '
        'ccIp
        '
        Me.ccIp.Location = New System.Drawing.Point(136, 256)
        Me.ccIp.Name = "ccIp"
        Me.ccIp.Size = New System.Drawing.Size(56, 16)
        Me.ccIp.TabIndex = 35
        Me.ccIp.Text = "Пер."
        '
        'ccNetName
        '
        Me.ccNetName.Location = New System.Drawing.Point(136, 216)
        Me.ccNetName.Name = "ccNetName"
        Me.ccNetName.Size = New System.Drawing.Size(56, 16)
        Me.ccNetName.TabIndex = 31
        Me.ccNetName.Text = "Пер."
        '
        'ccPhone
        '
        Me.ccPhone.Location = New System.Drawing.Point(136, 176)
        Me.ccPhone.Name = "ccPhone"
        Me.ccPhone.Size = New System.Drawing.Size(56, 16)
        Me.ccPhone.TabIndex = 27
        Me.ccPhone.Text = "Пер."
        '
        'ccAdr
        '
        Me.ccAdr.Location = New System.Drawing.Point(136, 136)
        Me.ccAdr.Name = "ccAdr"
        Me.ccAdr.Size = New System.Drawing.Size(56, 16)
        Me.ccAdr.TabIndex = 23
        Me.ccAdr.Text = "Пер."
        '
        'ccxHar
        '
        Me.ccxHar.Location = New System.Drawing.Point(136, 96)
        Me.ccxHar.Name = "ccxHar"
        Me.ccxHar.Size = New System.Drawing.Size(56, 16)
        Me.ccxHar.TabIndex = 19
        Me.ccxHar.Text = "Пер."
        '
        'ccName
        '
        Me.ccName.Location = New System.Drawing.Point(136, 56)
        Me.ccName.Name = "ccName"
        Me.ccName.Size = New System.Drawing.Size(56, 16)
        Me.ccName.TabIndex = 15
        Me.ccName.Text = "Пер."
        '
        'ccShop
        '
        Me.ccShop.Location = New System.Drawing.Point(136, 16)
        Me.ccShop.Name = "ccShop"
        Me.ccShop.Size = New System.Drawing.Size(48, 16)
        Me.ccShop.TabIndex = 11
        Me.ccShop.Text = "Пер."
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.lsv})
        Me.GroupBox5.Location = New System.Drawing.Point(8, 304)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(320, 112)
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
        Me.lsv.Size = New System.Drawing.Size(314, 93)
        Me.lsv.TabIndex = 0
        '
        'ContextMenu2
        '
        Me.ContextMenu2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem4, Me.MenuItem5})
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "Выбрать рабочее место"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "Данные о рабочем месте"
        '
        'cxHAr
        '
        Me.cxHAr.Location = New System.Drawing.Point(24, 96)
        Me.cxHAr.Name = "cxHAr"
        Me.cxHAr.Size = New System.Drawing.Size(112, 16)
        Me.cxHAr.TabIndex = 18
        Me.cxHAr.Text = "Характеристика"
        '
        'txtHar
        '
        Me.txtHar.Location = New System.Drawing.Point(16, 112)
        Me.txtHar.MaxLength = 150
        Me.txtHar.Name = "txtHar"
        Me.txtHar.Size = New System.Drawing.Size(240, 20)
        Me.txtHar.TabIndex = 20
        Me.txtHar.Text = ""
        '
        'cAdr
        '
        Me.cAdr.Location = New System.Drawing.Point(24, 136)
        Me.cAdr.Name = "cAdr"
        Me.cAdr.Size = New System.Drawing.Size(104, 16)
        Me.cAdr.TabIndex = 22
        Me.cAdr.Text = "Расположение"
        '
        'cPhone
        '
        Me.cPhone.Location = New System.Drawing.Point(24, 176)
        Me.cPhone.Name = "cPhone"
        Me.cPhone.Size = New System.Drawing.Size(96, 16)
        Me.cPhone.TabIndex = 26
        Me.cPhone.Text = "Телефон"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(16, 72)
        Me.txtName.MaxLength = 80
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(240, 20)
        Me.txtName.TabIndex = 16
        Me.txtName.Text = ""
        '
        'txtAdr
        '
        Me.txtAdr.Location = New System.Drawing.Point(16, 152)
        Me.txtAdr.MaxLength = 50
        Me.txtAdr.Name = "txtAdr"
        Me.txtAdr.Size = New System.Drawing.Size(240, 20)
        Me.txtAdr.TabIndex = 24
        Me.txtAdr.Text = ""
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(16, 192)
        Me.txtPhone.MaxLength = 30
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(240, 20)
        Me.txtPhone.TabIndex = 28
        Me.txtPhone.Text = ""
        '
        'cName
        '
        Me.cName.Location = New System.Drawing.Point(24, 56)
        Me.cName.Name = "cName"
        Me.cName.Size = New System.Drawing.Size(104, 16)
        Me.cName.TabIndex = 14
        Me.cName.Text = "Наименование"
        '
        'txtShop
        '
        Me.txtShop.Location = New System.Drawing.Point(16, 32)
        Me.txtShop.MaxLength = 70
        Me.txtShop.Name = "txtShop"
        Me.txtShop.Size = New System.Drawing.Size(152, 20)
        Me.txtShop.TabIndex = 12
        Me.txtShop.Text = ""
        '
        'cNetName
        '
        Me.cNetName.Location = New System.Drawing.Point(24, 216)
        Me.cNetName.Name = "cNetName"
        Me.cNetName.Size = New System.Drawing.Size(96, 16)
        Me.cNetName.TabIndex = 30
        Me.cNetName.Text = "Имя в сети"
        '
        'txtIp
        '
        Me.txtIp.Location = New System.Drawing.Point(16, 272)
        Me.txtIp.MaxLength = 20
        Me.txtIp.Name = "txtIp"
        Me.txtIp.Size = New System.Drawing.Size(240, 20)
        Me.txtIp.TabIndex = 36
        Me.txtIp.Text = ""
        '
        'cIp
        '
        Me.cIp.Location = New System.Drawing.Point(24, 256)
        Me.cIp.Name = "cIp"
        Me.cIp.Size = New System.Drawing.Size(96, 16)
        Me.cIp.TabIndex = 34
        Me.cIp.Text = "IP адрес"
        '
        'cShop
        '
        Me.cShop.Location = New System.Drawing.Point(24, 16)
        Me.cShop.Name = "cShop"
        Me.cShop.Size = New System.Drawing.Size(112, 16)
        Me.cShop.TabIndex = 10
        Me.cShop.Text = "Подразделение"
        '
        'txtNetName
        '
        Me.txtNetName.Location = New System.Drawing.Point(16, 232)
        Me.txtNetName.MaxLength = 40
        Me.txtNetName.Name = "txtNetName"
        Me.txtNetName.Size = New System.Drawing.Size(240, 20)
        Me.txtNetName.TabIndex = 32
        Me.txtNetName.Text = ""
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "Экспорт в Excel"
        '
        'frmShowPlace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(688, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox4, Me.GroupBox2})
        Me.MinimizeBox = False
        Me.Name = "frmShowPlace"
        Me.Text = "Выберите рабочее место ( используйте правую кнопку мыши )"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
