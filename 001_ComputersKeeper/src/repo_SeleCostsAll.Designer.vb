Partial Class repo_SeleCostsAll
    Inherits parent

    Friend WithEvents trvDevice As System.Windows.Forms.TreeView
    Friend WithEvents trvOutlay As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents d_x2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents d_x1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckNull As System.Windows.Forms.CheckBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmb_Dop As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Payer As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmb_firm As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_shop As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_site As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_depot As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_d_x1_r As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_d_x2_r As System.Windows.Forms.DateTimePicker
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(repo_SeleCostsAll))
        Me.trvDevice = New System.Windows.Forms.TreeView
        Me.trvOutlay = New System.Windows.Forms.TreeView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.d_x2 = New System.Windows.Forms.DateTimePicker
        Me.d_x1 = New System.Windows.Forms.DateTimePicker
        Me.CheckNull = New System.Windows.Forms.CheckBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmb_Dop = New System.Windows.Forms.ComboBox
        Me.cmb_Payer = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmb_firm = New System.Windows.Forms.ComboBox
        Me.cmb_shop = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmb_site = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb_depot = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt_d_x1_r = New System.Windows.Forms.DateTimePicker
        Me.txt_d_x2_r = New System.Windows.Forms.DateTimePicker
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'trvDevice
        '
        Me.trvDevice.CheckBoxes = True
        Me.trvDevice.Dock = System.Windows.Forms.DockStyle.Top
        Me.trvDevice.FullRowSelect = True
        Me.trvDevice.HideSelection = False
        Me.trvDevice.HotTracking = True
        Me.trvDevice.ImageIndex = -1
        Me.trvDevice.Name = "trvDevice"
        Me.trvDevice.SelectedImageIndex = -1
        Me.trvDevice.Size = New System.Drawing.Size(248, 224)
        Me.trvDevice.TabIndex = 41
        '
        'trvOutlay
        '
        Me.trvOutlay.CheckBoxes = True
        Me.trvOutlay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvOutlay.FullRowSelect = True
        Me.trvOutlay.HideSelection = False
        Me.trvOutlay.HotTracking = True
        Me.trvOutlay.ImageIndex = -1
        Me.trvOutlay.Location = New System.Drawing.Point(0, 227)
        Me.trvOutlay.Name = "trvOutlay"
        Me.trvOutlay.SelectedImageIndex = -1
        Me.trvOutlay.Size = New System.Drawing.Size(248, 227)
        Me.trvOutlay.TabIndex = 81
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.d_x2, Me.d_x1, Me.CheckNull, Me.Button9, Me.Button8, Me.Button7, Me.Button5, Me.Button4, Me.btn5, Me.Button6, Me.Label8, Me.cmb_Dop, Me.cmb_Payer, Me.Label5, Me.Label7, Me.Label6, Me.cmb_firm, Me.cmb_shop, Me.Label4, Me.Label3, Me.Label2, Me.cmb_site, Me.Label1, Me.cmb_depot, Me.Button1, Me.GroupBox2})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Location = New System.Drawing.Point(248, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(344, 454)
        Me.GroupBox1.TabIndex = 82
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Задайте период поступлений "
        '
        'd_x2
        '
        Me.d_x2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.d_x2.Location = New System.Drawing.Point(152, 48)
        Me.d_x2.Name = "d_x2"
        Me.d_x2.Size = New System.Drawing.Size(88, 20)
        Me.d_x2.TabIndex = 12
        '
        'd_x1
        '
        Me.d_x1.Checked = False
        Me.d_x1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.d_x1.Location = New System.Drawing.Point(32, 48)
        Me.d_x1.Name = "d_x1"
        Me.d_x1.ShowCheckBox = True
        Me.d_x1.Size = New System.Drawing.Size(96, 20)
        Me.d_x1.TabIndex = 8
        '
        'CheckNull
        '
        Me.CheckNull.Location = New System.Drawing.Point(16, 336)
        Me.CheckNull.Name = "CheckNull"
        Me.CheckNull.Size = New System.Drawing.Size(216, 16)
        Me.CheckNull.TabIndex = 32
        Me.CheckNull.Text = "Устройства с нулевыми затратами"
        '
        'Button9
        '
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Bitmap)
        Me.Button9.Location = New System.Drawing.Point(304, 296)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(20, 20)
        Me.Button9.TabIndex = 29
        '
        'Button8
        '
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Bitmap)
        Me.Button8.Location = New System.Drawing.Point(304, 256)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(20, 20)
        Me.Button8.TabIndex = 27
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Bitmap)
        Me.Button7.Location = New System.Drawing.Point(304, 216)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(20, 20)
        Me.Button7.TabIndex = 25
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Bitmap)
        Me.Button5.Location = New System.Drawing.Point(304, 176)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(20, 20)
        Me.Button5.TabIndex = 23
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Bitmap)
        Me.Button4.Location = New System.Drawing.Point(304, 136)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 20)
        Me.Button4.TabIndex = 21
        '
        'btn5
        '
        Me.btn5.Image = CType(resources.GetObject("btn5.Image"), System.Drawing.Bitmap)
        Me.btn5.Location = New System.Drawing.Point(304, 96)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(20, 20)
        Me.btn5.TabIndex = 19
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Bitmap)
        Me.Button6.Location = New System.Drawing.Point(248, 48)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 280)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 16)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "Дополнение"
        '
        'cmb_Dop
        '
        Me.cmb_Dop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Dop.Location = New System.Drawing.Point(16, 296)
        Me.cmb_Dop.Name = "cmb_Dop"
        Me.cmb_Dop.Size = New System.Drawing.Size(288, 21)
        Me.cmb_Dop.TabIndex = 28
        '
        'cmb_Payer
        '
        Me.cmb_Payer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Payer.Location = New System.Drawing.Point(16, 96)
        Me.cmb_Payer.Name = "cmb_Payer"
        Me.cmb_Payer.Size = New System.Drawing.Size(288, 21)
        Me.cmb_Payer.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "Плательщик"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(152, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "Конечная дата"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(32, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Начальная дата"
        '
        'cmb_firm
        '
        Me.cmb_firm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_firm.Location = New System.Drawing.Point(16, 136)
        Me.cmb_firm.Name = "cmb_firm"
        Me.cmb_firm.Size = New System.Drawing.Size(288, 21)
        Me.cmb_firm.TabIndex = 20
        '
        'cmb_shop
        '
        Me.cmb_shop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_shop.Location = New System.Drawing.Point(16, 176)
        Me.cmb_shop.Name = "cmb_shop"
        Me.cmb_shop.Size = New System.Drawing.Size(288, 21)
        Me.cmb_shop.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Организация"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Подразделение"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 200)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Участок"
        '
        'cmb_site
        '
        Me.cmb_site.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_site.Location = New System.Drawing.Point(16, 216)
        Me.cmb_site.Name = "cmb_site"
        Me.cmb_site.Size = New System.Drawing.Size(288, 21)
        Me.cmb_site.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 240)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Склад"
        '
        'cmb_depot
        '
        Me.cmb_depot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_depot.Location = New System.Drawing.Point(16, 256)
        Me.cmb_depot.Name = "cmb_depot"
        Me.cmb_depot.Size = New System.Drawing.Size(288, 21)
        Me.cmb_depot.TabIndex = 26
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(240, 328)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.Label9, Me.Label10, Me.txt_d_x1_r, Me.txt_d_x2_r})
        Me.GroupBox2.Location = New System.Drawing.Point(8, 368)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(328, 80)
        Me.GroupBox2.TabIndex = 83
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Период расхода товаров "
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Bitmap)
        Me.Button2.Location = New System.Drawing.Point(272, 40)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(20, 20)
        Me.Button2.TabIndex = 43
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(40, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Начальная дата"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(176, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Конечная дата"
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
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 224)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(248, 3)
        Me.Splitter1.TabIndex = 83
        Me.Splitter1.TabStop = False
        '
        'repo_SeleCostsAll
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 454)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.trvOutlay, Me.Splitter1, Me.trvDevice, Me.GroupBox1})
        Me.MinimizeBox = False
        Me.Name = "repo_SeleCostsAll"
        Me.Text = "Затраты"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
