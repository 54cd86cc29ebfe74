Partial Class frmCfk
    Inherits Computers_Keeper.parent

    'Form overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCfk))
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.trv2 = New System.Windows.Forms.TreeView
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.item_move = New System.Windows.Forms.MenuItem
        Me.item_remove = New System.Windows.Forms.MenuItem
        Me.pct1 = New System.Windows.Forms.PictureBox
        Me.pct2 = New System.Windows.Forms.PictureBox
        Me.t_Name = New System.Windows.Forms.TextBox
        Me.t_Rasd1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmb1 = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.pp1 = New System.Windows.Forms.PictureBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.t_nameGr = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_Gr = New System.Windows.Forms.TextBox
        Me.lsv1 = New System.Windows.Forms.ListView
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_default = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_par = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmb2 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt_k = New System.Windows.Forms.TextBox
        Me.txt_razd = New System.Windows.Forms.TextBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.p1 = New System.Windows.Forms.PictureBox
        Me.p2 = New System.Windows.Forms.PictureBox
        Me.p3 = New System.Windows.Forms.PictureBox
        Me.p4 = New System.Windows.Forms.PictureBox
        Me.p5 = New System.Windows.Forms.PictureBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.ckProg = New System.Windows.Forms.CheckBox
        Me.p10 = New System.Windows.Forms.PictureBox
        Me.p9 = New System.Windows.Forms.PictureBox
        Me.p8 = New System.Windows.Forms.PictureBox
        Me.p7 = New System.Windows.Forms.PictureBox
        Me.p6 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.cT = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.t_ColumnPar = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.t_Column = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.cDt = New System.Windows.Forms.CheckBox
        Me.txt_add = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.t_AddColumn = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cT1 = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txt_Remove = New System.Windows.Forms.TextBox
        Me.c_EndString = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.t_ColumnGr = New System.Windows.Forms.TextBox
        Me.Button10 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.t_ColumnRasd1 = New System.Windows.Forms.TextBox
        Me.cNoGr = New System.Windows.Forms.CheckBox
        Me.t_F = New System.Windows.Forms.TextBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.p11 = New System.Windows.Forms.PictureBox
        CType(Me.pct1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.p11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'trv1
        '
        Me.trv1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.Location = New System.Drawing.Point(8, 16)
        Me.trv1.Name = "trv1"
        Me.trv1.Size = New System.Drawing.Size(288, 125)
        Me.trv1.TabIndex = 2
        '
        'trv2
        '
        Me.trv2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trv2.ContextMenu = Me.ContextMenu1
        Me.trv2.FullRowSelect = True
        Me.trv2.HideSelection = False
        Me.trv2.HotTracking = True
        Me.trv2.Location = New System.Drawing.Point(8, 16)
        Me.trv2.Name = "trv2"
        Me.trv2.Size = New System.Drawing.Size(180, 237)
        Me.trv2.TabIndex = 25
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.item_move, Me.item_remove})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Захватить объект"
        '
        'item_move
        '
        Me.item_move.Index = 1
        Me.item_move.Text = "Переместить в контейнер"
        '
        'item_remove
        '
        Me.item_remove.Index = 2
        Me.item_remove.Text = "Убрать из контейнера"
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Image)
        Me.pct1.Location = New System.Drawing.Point(680, 368)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(24, 24)
        Me.pct1.TabIndex = 2
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        '
        'pct2
        '
        Me.pct2.Image = CType(resources.GetObject("pct2.Image"), System.Drawing.Image)
        Me.pct2.Location = New System.Drawing.Point(616, 376)
        Me.pct2.Name = "pct2"
        Me.pct2.Size = New System.Drawing.Size(24, 24)
        Me.pct2.TabIndex = 3
        Me.pct2.TabStop = False
        Me.pct2.Visible = False
        '
        't_Name
        '
        Me.t_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t_Name.Location = New System.Drawing.Point(16, 165)
        Me.t_Name.MaxLength = 150
        Me.t_Name.Name = "t_Name"
        Me.t_Name.Size = New System.Drawing.Size(192, 20)
        Me.t_Name.TabIndex = 4
        '
        't_Rasd1
        '
        Me.t_Rasd1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t_Rasd1.Location = New System.Drawing.Point(16, 205)
        Me.t_Rasd1.MaxLength = 200
        Me.t_Rasd1.Name = "t_Rasd1"
        Me.t_Rasd1.Size = New System.Drawing.Size(96, 20)
        Me.t_Rasd1.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(24, 149)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Наименование"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(24, 189)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Признак группы"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(128, 189)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Кодировка файла"
        '
        'cmb1
        '
        Me.cmb1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmb1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb1.Location = New System.Drawing.Point(120, 205)
        Me.cmb1.Name = "cmb1"
        Me.cmb1.Size = New System.Drawing.Size(128, 21)
        Me.cmb1.TabIndex = 10
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(264, 157)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.Button1, "Добавить запись")
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(264, 189)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.Button2, "Удалить запись")
        '
        'pp1
        '
        Me.pp1.Image = CType(resources.GetObject("pp1.Image"), System.Drawing.Image)
        Me.pp1.Location = New System.Drawing.Point(688, 280)
        Me.pp1.Name = "pp1"
        Me.pp1.Size = New System.Drawing.Size(24, 24)
        Me.pp1.TabIndex = 13
        Me.pp1.TabStop = False
        Me.pp1.Visible = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(228, 176)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 24)
        Me.Button3.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.Button3, "Добавить группу")
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(260, 176)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(24, 24)
        Me.Button4.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.Button4, "Удалить группу")
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(292, 176)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(24, 24)
        Me.Button5.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.Button5, "Сменить значок")
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Location = New System.Drawing.Point(260, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Группа"
        '
        't_nameGr
        '
        Me.t_nameGr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_nameGr.Location = New System.Drawing.Point(204, 32)
        Me.t_nameGr.MaxLength = 150
        Me.t_nameGr.Name = "t_nameGr"
        Me.t_nameGr.Size = New System.Drawing.Size(168, 20)
        Me.t_nameGr.TabIndex = 27
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Location = New System.Drawing.Point(260, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Текст группы"
        '
        't_Gr
        '
        Me.t_Gr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_Gr.Location = New System.Drawing.Point(204, 72)
        Me.t_Gr.MaxLength = 200
        Me.t_Gr.Name = "t_Gr"
        Me.t_Gr.Size = New System.Drawing.Size(168, 20)
        Me.t_Gr.TabIndex = 30
        '
        'lsv1
        '
        Me.lsv1.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lsv1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.Location = New System.Drawing.Point(8, 16)
        Me.lsv1.MultiSelect = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(757, 88)
        Me.lsv1.TabIndex = 48
        Me.lsv1.UseCompatibleStateImageBehavior = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(312, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 16)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "По умолчанию"
        '
        'txt_default
        '
        Me.txt_default.Location = New System.Drawing.Point(304, 24)
        Me.txt_default.MaxLength = 150
        Me.txt_default.Name = "txt_default"
        Me.txt_default.Size = New System.Drawing.Size(80, 20)
        Me.txt_default.TabIndex = 58
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Поле"
        '
        'txt_par
        '
        Me.txt_par.Location = New System.Drawing.Point(160, 24)
        Me.txt_par.MaxLength = 200
        Me.txt_par.Name = "txt_par"
        Me.txt_par.Size = New System.Drawing.Size(96, 20)
        Me.txt_par.TabIndex = 54
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(168, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Параметр"
        '
        'cmb2
        '
        Me.cmb2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb2.DropDownWidth = 144
        Me.cmb2.Location = New System.Drawing.Point(8, 24)
        Me.cmb2.MaxDropDownItems = 15
        Me.cmb2.Name = "cmb2"
        Me.cmb2.Size = New System.Drawing.Size(144, 21)
        Me.cmb2.TabIndex = 52
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(400, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Разделитель"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(24, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Дополнение"
        '
        'txt_k
        '
        Me.txt_k.Location = New System.Drawing.Point(8, 24)
        Me.txt_k.MaxLength = 20
        Me.txt_k.Name = "txt_k"
        Me.txt_k.Size = New System.Drawing.Size(160, 20)
        Me.txt_k.TabIndex = 74
        '
        'txt_razd
        '
        Me.txt_razd.Location = New System.Drawing.Point(392, 24)
        Me.txt_razd.MaxLength = 200
        Me.txt_razd.Name = "txt_razd"
        Me.txt_razd.Size = New System.Drawing.Size(72, 20)
        Me.txt_razd.TabIndex = 60
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(680, 16)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(24, 24)
        Me.Button6.TabIndex = 68
        Me.ToolTip1.SetToolTip(Me.Button6, "Удалить поле")
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(648, 16)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(24, 24)
        Me.Button7.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.Button7, "Добавить поле")
        '
        'p1
        '
        Me.p1.Image = CType(resources.GetObject("p1.Image"), System.Drawing.Image)
        Me.p1.Location = New System.Drawing.Point(488, 344)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(16, 16)
        Me.p1.TabIndex = 34
        Me.p1.TabStop = False
        Me.p1.Visible = False
        '
        'p2
        '
        Me.p2.Image = CType(resources.GetObject("p2.Image"), System.Drawing.Image)
        Me.p2.Location = New System.Drawing.Point(512, 344)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(16, 16)
        Me.p2.TabIndex = 35
        Me.p2.TabStop = False
        Me.p2.Visible = False
        '
        'p3
        '
        Me.p3.Image = CType(resources.GetObject("p3.Image"), System.Drawing.Image)
        Me.p3.Location = New System.Drawing.Point(536, 344)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(16, 16)
        Me.p3.TabIndex = 36
        Me.p3.TabStop = False
        Me.p3.Visible = False
        '
        'p4
        '
        Me.p4.Image = CType(resources.GetObject("p4.Image"), System.Drawing.Image)
        Me.p4.Location = New System.Drawing.Point(560, 344)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(16, 16)
        Me.p4.TabIndex = 37
        Me.p4.TabStop = False
        Me.p4.Visible = False
        '
        'p5
        '
        Me.p5.Image = CType(resources.GetObject("p5.Image"), System.Drawing.Image)
        Me.p5.Location = New System.Drawing.Point(584, 344)
        Me.p5.Name = "p5"
        Me.p5.Size = New System.Drawing.Size(16, 16)
        Me.p5.TabIndex = 38
        Me.p5.TabStop = False
        Me.p5.Visible = False
        '
        'Button8
        '
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(712, 16)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(24, 24)
        Me.Button8.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.Button8, "OK")
        '
        'ckProg
        '
        Me.ckProg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckProg.Location = New System.Drawing.Point(236, 104)
        Me.ckProg.Name = "ckProg"
        Me.ckProg.Size = New System.Drawing.Size(96, 16)
        Me.ckProg.TabIndex = 32
        Me.ckProg.Text = "Программы"
        '
        'p10
        '
        Me.p10.Image = CType(resources.GetObject("p10.Image"), System.Drawing.Image)
        Me.p10.Location = New System.Drawing.Point(584, 368)
        Me.p10.Name = "p10"
        Me.p10.Size = New System.Drawing.Size(16, 16)
        Me.p10.TabIndex = 45
        Me.p10.TabStop = False
        Me.p10.Visible = False
        '
        'p9
        '
        Me.p9.Image = CType(resources.GetObject("p9.Image"), System.Drawing.Image)
        Me.p9.Location = New System.Drawing.Point(560, 368)
        Me.p9.Name = "p9"
        Me.p9.Size = New System.Drawing.Size(16, 16)
        Me.p9.TabIndex = 44
        Me.p9.TabStop = False
        Me.p9.Visible = False
        '
        'p8
        '
        Me.p8.Image = CType(resources.GetObject("p8.Image"), System.Drawing.Image)
        Me.p8.Location = New System.Drawing.Point(536, 368)
        Me.p8.Name = "p8"
        Me.p8.Size = New System.Drawing.Size(16, 16)
        Me.p8.TabIndex = 43
        Me.p8.TabStop = False
        Me.p8.Visible = False
        '
        'p7
        '
        Me.p7.Image = CType(resources.GetObject("p7.Image"), System.Drawing.Image)
        Me.p7.Location = New System.Drawing.Point(512, 368)
        Me.p7.Name = "p7"
        Me.p7.Size = New System.Drawing.Size(16, 16)
        Me.p7.TabIndex = 42
        Me.p7.TabStop = False
        Me.p7.Visible = False
        '
        'p6
        '
        Me.p6.Image = CType(resources.GetObject("p6.Image"), System.Drawing.Image)
        Me.p6.Location = New System.Drawing.Point(488, 368)
        Me.p6.Name = "p6"
        Me.p6.Size = New System.Drawing.Size(16, 16)
        Me.p6.TabIndex = 41
        Me.p6.TabStop = False
        Me.p6.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Controls.Add(Me.lsv1)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 267)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(773, 192)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Данные  "
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabControl1.Location = New System.Drawing.Point(3, 109)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(767, 80)
        Me.TabControl1.TabIndex = 50
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cT)
        Me.TabPage1.Controls.Add(Me.txt_par)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.cmb2)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.t_ColumnPar)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txt_default)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.t_Column)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txt_razd)
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.Button8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(759, 54)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = " Поля "
        '
        'cT
        '
        Me.cT.Location = New System.Drawing.Point(512, 28)
        Me.cT.Name = "cT"
        Me.cT.Size = New System.Drawing.Size(128, 16)
        Me.cT.TabIndex = 64
        Me.cT.Text = "Точное совпадение"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(256, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 16)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Столбец"
        '
        't_ColumnPar
        '
        Me.t_ColumnPar.Location = New System.Drawing.Point(264, 24)
        Me.t_ColumnPar.MaxLength = 10
        Me.t_ColumnPar.Name = "t_ColumnPar"
        Me.t_ColumnPar.Size = New System.Drawing.Size(32, 20)
        Me.t_ColumnPar.TabIndex = 56
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(480, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 16)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "Столбец"
        '
        't_Column
        '
        Me.t_Column.Location = New System.Drawing.Point(472, 24)
        Me.t_Column.MaxLength = 10
        Me.t_Column.Name = "t_Column"
        Me.t_Column.Size = New System.Drawing.Size(32, 20)
        Me.t_Column.TabIndex = 62
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cDt)
        Me.TabPage2.Controls.Add(Me.txt_add)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.t_AddColumn)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.cT1)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.txt_Remove)
        Me.TabPage2.Controls.Add(Me.c_EndString)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.txt_k)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(759, 54)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = " Дополнительно "
        '
        'cDt
        '
        Me.cDt.Location = New System.Drawing.Point(608, 8)
        Me.cDt.Name = "cDt"
        Me.cDt.Size = New System.Drawing.Size(128, 16)
        Me.cDt.TabIndex = 86
        Me.cDt.Text = "Точное совпадение"
        '
        'txt_add
        '
        Me.txt_add.Location = New System.Drawing.Point(176, 24)
        Me.txt_add.MaxLength = 200
        Me.txt_add.Name = "txt_add"
        Me.txt_add.Size = New System.Drawing.Size(128, 20)
        Me.txt_add.TabIndex = 77
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(304, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 16)
        Me.Label18.TabIndex = 45
        Me.Label18.Text = "Столбец"
        '
        't_AddColumn
        '
        Me.t_AddColumn.Location = New System.Drawing.Point(312, 24)
        Me.t_AddColumn.MaxLength = 10
        Me.t_AddColumn.Name = "t_AddColumn"
        Me.t_AddColumn.Size = New System.Drawing.Size(32, 20)
        Me.t_AddColumn.TabIndex = 80
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(192, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 16)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = "Дополнительно"
        '
        'cT1
        '
        Me.cT1.Location = New System.Drawing.Point(352, 28)
        Me.cT1.Name = "cT1"
        Me.cT1.Size = New System.Drawing.Size(128, 16)
        Me.cT1.TabIndex = 82
        Me.cT1.Text = "Точное совпадение"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(496, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 16)
        Me.Label21.TabIndex = 49
        Me.Label21.Text = "Удалить"
        '
        'txt_Remove
        '
        Me.txt_Remove.Location = New System.Drawing.Point(480, 24)
        Me.txt_Remove.MaxLength = 200
        Me.txt_Remove.Name = "txt_Remove"
        Me.txt_Remove.Size = New System.Drawing.Size(112, 20)
        Me.txt_Remove.TabIndex = 84
        '
        'c_EndString
        '
        Me.c_EndString.Location = New System.Drawing.Point(608, 28)
        Me.c_EndString.Name = "c_EndString"
        Me.c_EndString.Size = New System.Drawing.Size(120, 16)
        Me.c_EndString.TabIndex = 88
        Me.c_EndString.Text = "До конца строки"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button11)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.t_ColumnGr)
        Me.GroupBox2.Controls.Add(Me.trv2)
        Me.GroupBox2.Controls.Add(Me.t_Gr)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.ckProg)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.t_nameGr)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Location = New System.Drawing.Point(312, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(388, 261)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Группы "
        '
        'Button11
        '
        Me.Button11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(348, 130)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(26, 26)
        Me.Button11.TabIndex = 300
        Me.ToolTip1.SetToolTip(Me.Button11, "Помощь")
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.Location = New System.Drawing.Point(236, 138)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Столбец"
        '
        't_ColumnGr
        '
        Me.t_ColumnGr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_ColumnGr.Location = New System.Drawing.Point(292, 136)
        Me.t_ColumnGr.MaxLength = 10
        Me.t_ColumnGr.Name = "t_ColumnGr"
        Me.t_ColumnGr.Size = New System.Drawing.Size(32, 20)
        Me.t_ColumnGr.TabIndex = 34
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(324, 176)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(24, 24)
        Me.Button10.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.Button10, "Сохранить изменения")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.t_ColumnRasd1)
        Me.GroupBox5.Controls.Add(Me.cNoGr)
        Me.GroupBox5.Controls.Add(Me.trv1)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.t_Name)
        Me.GroupBox5.Controls.Add(Me.t_F)
        Me.GroupBox5.Controls.Add(Me.t_Rasd1)
        Me.GroupBox5.Controls.Add(Me.cmb1)
        Me.GroupBox5.Controls.Add(Me.Button9)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Button2)
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Location = New System.Drawing.Point(2, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(304, 261)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = " Типы файлов "
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.Location = New System.Drawing.Point(160, 237)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 16)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Столбец"
        '
        't_ColumnRasd1
        '
        Me.t_ColumnRasd1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t_ColumnRasd1.Location = New System.Drawing.Point(216, 235)
        Me.t_ColumnRasd1.MaxLength = 10
        Me.t_ColumnRasd1.Name = "t_ColumnRasd1"
        Me.t_ColumnRasd1.Size = New System.Drawing.Size(32, 20)
        Me.t_ColumnRasd1.TabIndex = 14
        '
        'cNoGr
        '
        Me.cNoGr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cNoGr.Location = New System.Drawing.Point(16, 237)
        Me.cNoGr.Name = "cNoGr"
        Me.cNoGr.Size = New System.Drawing.Size(80, 16)
        Me.cNoGr.TabIndex = 11
        Me.cNoGr.Text = "Нет групп"
        '
        't_F
        '
        Me.t_F.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t_F.Location = New System.Drawing.Point(216, 165)
        Me.t_F.MaxLength = 3
        Me.t_F.Name = "t_F"
        Me.t_F.Size = New System.Drawing.Size(32, 20)
        Me.t_F.TabIndex = 5
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(264, 221)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(24, 24)
        Me.Button9.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.Button9, "Сохранить изменения")
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.Location = New System.Drawing.Point(208, 149)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 16)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Файлы"
        '
        'p11
        '
        Me.p11.Image = CType(resources.GetObject("p11.Image"), System.Drawing.Image)
        Me.p11.Location = New System.Drawing.Point(616, 344)
        Me.p11.Name = "p11"
        Me.p11.Size = New System.Drawing.Size(16, 16)
        Me.p11.TabIndex = 46
        Me.p11.TabStop = False
        Me.p11.Visible = False
        '
        'frmCfk
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(777, 461)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.p10)
        Me.Controls.Add(Me.p9)
        Me.Controls.Add(Me.p8)
        Me.Controls.Add(Me.p7)
        Me.Controls.Add(Me.p6)
        Me.Controls.Add(Me.p5)
        Me.Controls.Add(Me.p4)
        Me.Controls.Add(Me.p3)
        Me.Controls.Add(Me.p2)
        Me.Controls.Add(Me.p1)
        Me.Controls.Add(Me.pp1)
        Me.Controls.Add(Me.pct2)
        Me.Controls.Add(Me.pct1)
        Me.Controls.Add(Me.p11)
        Me.Name = "frmCfk"
        Me.Text = "Настройка импорта данных"
        CType(Me.pct1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.p11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents trv2 As System.Windows.Forms.TreeView
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents pct2 As System.Windows.Forms.PictureBox
    Friend WithEvents t_Name As System.Windows.Forms.TextBox
    Friend WithEvents t_Rasd1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents pp1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t_nameGr As System.Windows.Forms.TextBox
    Friend WithEvents t_Gr As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents item_move As System.Windows.Forms.MenuItem
    Friend WithEvents item_remove As System.Windows.Forms.MenuItem
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmb2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents p2 As System.Windows.Forms.PictureBox
    Friend WithEvents p3 As System.Windows.Forms.PictureBox
    Friend WithEvents p4 As System.Windows.Forms.PictureBox
    Friend WithEvents p5 As System.Windows.Forms.PictureBox
    Friend WithEvents txt_default As System.Windows.Forms.TextBox
    Friend WithEvents txt_par As System.Windows.Forms.TextBox
    Friend WithEvents txt_k As System.Windows.Forms.TextBox
    Friend WithEvents txt_razd As System.Windows.Forms.TextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents ckProg As System.Windows.Forms.CheckBox
    Friend WithEvents p10 As System.Windows.Forms.PictureBox
    Friend WithEvents p9 As System.Windows.Forms.PictureBox
    Friend WithEvents p8 As System.Windows.Forms.PictureBox
    Friend WithEvents p7 As System.Windows.Forms.PictureBox
    Friend WithEvents p6 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents t_F As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents p11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cNoGr As System.Windows.Forms.CheckBox
    Friend WithEvents t_ColumnRasd1 As System.Windows.Forms.TextBox
    Friend WithEvents t_ColumnGr As System.Windows.Forms.TextBox
    Friend WithEvents t_ColumnPar As System.Windows.Forms.TextBox
    Friend WithEvents t_Column As System.Windows.Forms.TextBox
    Friend WithEvents t_AddColumn As System.Windows.Forms.TextBox
    Friend WithEvents cT As System.Windows.Forms.CheckBox
    Friend WithEvents cDt As System.Windows.Forms.CheckBox
    Friend WithEvents txt_add As System.Windows.Forms.TextBox
    Friend WithEvents cT1 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_Remove As System.Windows.Forms.TextBox
    Friend WithEvents c_EndString As System.Windows.Forms.CheckBox
    Friend WithEvents Button11 As System.Windows.Forms.Button

End Class
