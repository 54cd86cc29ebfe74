Partial Public Class frmShowCfk
    Inherits Computers_Keeper.parent
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmShowCfk))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.g_cap = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.g_ver = New System.Windows.Forms.TextBox()
        Me.g_virtmem = New System.Windows.Forms.TextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.g_t_hdd = New System.Windows.Forms.TextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.g_free_hdd = New System.Windows.Forms.TextBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.g_v_name = New System.Windows.Forms.TextBox()
        Me.g_vram = New System.Windows.Forms.TextBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.g_prname = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.g_c = New System.Windows.Forms.TextBox()
        Me.g_clCur = New System.Windows.Forms.TextBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.g_manuf = New System.Windows.Forms.TextBox()
        Me.g_product = New System.Windows.Forms.TextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.g_biname = New System.Windows.Forms.TextBox()
        Me.g_domain = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.g_name = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.g_user = New System.Windows.Forms.TextBox()
        Me.g_manufacturer = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.g_model = New System.Windows.Forms.TextBox()
        Me.g_mem = New System.Windows.Forms.TextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.g_ip = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.g_mac = New System.Windows.Forms.TextBox()
        Me.g_date = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.g_version = New System.Windows.Forms.TextBox()
        Me.g_time = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.bi_stat = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.bi_ver = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.bi_numb = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.bi_smbios = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.bi_date = New System.Windows.Forms.TextBox()
        Me.bi_man = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.bi_Name = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.b_version = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.b_SerialNumber = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.b_product = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.b_Model = New System.Windows.Forms.TextBox()
        Me.b_manuf = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.b_name = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.t_status = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.t_Memory = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.t_SystemType = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.t_Description = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.t_Model = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.t_Manufacturer = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.t_domain = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.t_user = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.t_name = New System.Windows.Forms.TextBox()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.l_mem = New System.Windows.Forms.ListView()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pr_status = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.pr_type = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pr_v = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pr_ver = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pr_id = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pr_data = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pr_adr = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pr_soc = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pr_l2 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pr_ext = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pr_man = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pr_Max = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pr_clCur = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pr_descr = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pr_c = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pr_name = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.l_Drive = New System.Windows.Forms.ListView()
        Me.p_L4 = New System.Windows.Forms.PictureBox()
        Me.l_Log = New System.Windows.Forms.ListView()
        Me.p_L2 = New System.Windows.Forms.PictureBox()
        Me.p_L3 = New System.Windows.Forms.PictureBox()
        Me.p_L1 = New System.Windows.Forms.PictureBox()
        Me.p_dr = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.p_p7 = New System.Windows.Forms.PictureBox()
        Me.p_p5 = New System.Windows.Forms.PictureBox()
        Me.p_p2 = New System.Windows.Forms.PictureBox()
        Me.p_p3 = New System.Windows.Forms.PictureBox()
        Me.p_p4 = New System.Windows.Forms.PictureBox()
        Me.l_prin = New System.Windows.Forms.ListView()
        Me.p_p1 = New System.Windows.Forms.PictureBox()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.key_status = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.key_Name = New System.Windows.Forms.TextBox()
        Me.key_man = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.key_power = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.key_number = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.key_desc = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.p_stat = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.p_but = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.p_man = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.p_name = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.m_stat = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.m_vidt = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.m_scr = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.m_man = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.m_name = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.v_stat = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.v_videoproc = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.v_inf = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.v_driver = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.v_min = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.v_maxrate = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.v_curRate = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.v_curvert = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.v_curres = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.v_Ram = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.v_dac = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.v_comp = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.v_name = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.l_patch = New System.Windows.Forms.ListView()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.w_status = New System.Windows.Forms.TextBox()
        Me.l234 = New System.Windows.Forms.Label()
        Me.w_dir = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.w_packMim = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.w_packm = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.w_sn = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.w_totalvizmemsize = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.w_virtmemsize = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.w_virtmem = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.w_physmem = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.w_ostype = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.w_org = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.w_date = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.w_man = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.w_set = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.w_ver = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.w_code = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.w_type = New System.Windows.Forms.TextBox()
        Me.w_build = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.w_cap = New System.Windows.Forms.TextBox()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.trv1 = New System.Windows.Forms.TreeView()
        Me.p12 = New System.Windows.Forms.PictureBox()
        Me.p13 = New System.Windows.Forms.PictureBox()
        Me.p14 = New System.Windows.Forms.PictureBox()
        Me.p15 = New System.Windows.Forms.PictureBox()
        Me.p8 = New System.Windows.Forms.PictureBox()
        Me.p9 = New System.Windows.Forms.PictureBox()
        Me.p10 = New System.Windows.Forms.PictureBox()
        Me.p11 = New System.Windows.Forms.PictureBox()
        Me.p3 = New System.Windows.Forms.PictureBox()
        Me.p4 = New System.Windows.Forms.PictureBox()
        Me.p2 = New System.Windows.Forms.PictureBox()
        Me.p5 = New System.Windows.Forms.PictureBox()
        Me.p6 = New System.Windows.Forms.PictureBox()
        Me.p7 = New System.Windows.Forms.PictureBox()
        Me.p1 = New System.Windows.Forms.PictureBox()
        Me.p0 = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.l_prod = New System.Windows.Forms.ListView()
        Me.pctApp = New System.Windows.Forms.PictureBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.l_prog = New System.Windows.Forms.ListView()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.l_star = New System.Windows.Forms.ListView()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.l_proc = New System.Windows.Forms.ListView()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.l_mapp = New System.Windows.Forms.ListView()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.n_mac = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.n_ip = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.n_dns = New System.Windows.Forms.TextBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.n_dhcp1 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.n_dhcp = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.n_desc = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.n_Service = New System.Windows.Forms.TextBox()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.l_share = New System.Windows.Forms.ListView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage5, Me.TabPage11, Me.TabPage8})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(760, 419)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.PictureBox2, Me.Label110, Me.Label107, Me.GroupBox9, Me.GroupBox7, Me.GroupBox5, Me.GroupBox1, Me.g_cap, Me.Label113, Me.Label115, Me.g_ver, Me.g_virtmem, Me.Label116, Me.g_t_hdd, Me.Label129, Me.g_free_hdd, Me.Label128, Me.Label130, Me.g_v_name, Me.g_vram, Me.Label132, Me.Label127, Me.Label124, Me.g_prname, Me.Label126, Me.g_c, Me.g_clCur, Me.Label108, Me.g_manuf, Me.g_product, Me.Label109, Me.Label111, Me.g_biname, Me.g_domain, Me.Label106, Me.Label104, Me.g_name, Me.Label105, Me.g_user, Me.g_manufacturer, Me.Label102, Me.Label117, Me.g_model, Me.g_mem, Me.Label103, Me.Label119, Me.g_ip, Me.Label118, Me.g_mac, Me.g_date, Me.Label122, Me.g_version, Me.g_time, Me.GroupBox6})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(752, 393)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Компьютер"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(672, 352)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 109
        Me.ToolTip1.SetToolTip(Me.Button1, "Изменения конфигурации")
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(16, 80)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 108
        Me.PictureBox2.TabStop = False
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(688, 24)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(48, 16)
        Me.Label110.TabIndex = 107
        Me.Label110.Text = "Время"
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(624, 24)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(48, 16)
        Me.Label107.TabIndex = 106
        Me.Label107.Text = "Дата"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox10})
        Me.GroupBox9.Location = New System.Drawing.Point(8, 200)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(736, 8)
        Me.GroupBox9.TabIndex = 105
        Me.GroupBox9.TabStop = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(720, 8)
        Me.GroupBox10.TabIndex = 103
        Me.GroupBox10.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox8})
        Me.GroupBox7.Location = New System.Drawing.Point(8, 64)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(736, 8)
        Me.GroupBox7.TabIndex = 104
        Me.GroupBox7.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(720, 8)
        Me.GroupBox8.TabIndex = 103
        Me.GroupBox8.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(16, 328)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(720, 8)
        Me.GroupBox5.TabIndex = 103
        Me.GroupBox5.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox3, Me.GroupBox2})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 264)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(736, 8)
        Me.GroupBox1.TabIndex = 102
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox4})
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(720, 8)
        Me.GroupBox3.TabIndex = 104
        Me.GroupBox3.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(720, 8)
        Me.GroupBox4.TabIndex = 103
        Me.GroupBox4.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(720, 8)
        Me.GroupBox2.TabIndex = 103
        Me.GroupBox2.TabStop = False
        '
        'g_cap
        '
        Me.g_cap.Location = New System.Drawing.Point(160, 280)
        Me.g_cap.Name = "g_cap"
        Me.g_cap.Size = New System.Drawing.Size(368, 20)
        Me.g_cap.TabIndex = 31
        Me.g_cap.Text = ""
        '
        'Label113
        '
        Me.Label113.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label113.Location = New System.Drawing.Point(96, 282)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(56, 16)
        Me.Label113.TabIndex = 51
        Me.Label113.Text = "Windows"
        '
        'Label115
        '
        Me.Label115.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label115.Location = New System.Drawing.Point(576, 282)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(48, 16)
        Me.Label115.TabIndex = 58
        Me.Label115.Text = "Версия"
        '
        'g_ver
        '
        Me.g_ver.Location = New System.Drawing.Point(632, 280)
        Me.g_ver.Name = "g_ver"
        Me.g_ver.Size = New System.Drawing.Size(112, 20)
        Me.g_ver.TabIndex = 32
        Me.g_ver.Text = ""
        '
        'g_virtmem
        '
        Me.g_virtmem.Location = New System.Drawing.Point(160, 304)
        Me.g_virtmem.Name = "g_virtmem"
        Me.g_virtmem.Size = New System.Drawing.Size(112, 20)
        Me.g_virtmem.TabIndex = 33
        Me.g_virtmem.Text = ""
        '
        'Label116
        '
        Me.Label116.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label116.Location = New System.Drawing.Point(16, 306)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(144, 16)
        Me.Label116.TabIndex = 72
        Me.Label116.Text = "Свобод. вирт. память, Kb"
        '
        'g_t_hdd
        '
        Me.g_t_hdd.Location = New System.Drawing.Point(416, 304)
        Me.g_t_hdd.Name = "g_t_hdd"
        Me.g_t_hdd.Size = New System.Drawing.Size(112, 20)
        Me.g_t_hdd.TabIndex = 34
        Me.g_t_hdd.Text = ""
        '
        'Label129
        '
        Me.Label129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label129.Location = New System.Drawing.Point(304, 306)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(112, 16)
        Me.Label129.TabIndex = 93
        Me.Label129.Text = "Объём дисков, Mb"
        '
        'g_free_hdd
        '
        Me.g_free_hdd.Location = New System.Drawing.Point(632, 304)
        Me.g_free_hdd.Name = "g_free_hdd"
        Me.g_free_hdd.Size = New System.Drawing.Size(112, 20)
        Me.g_free_hdd.TabIndex = 35
        Me.g_free_hdd.Text = ""
        '
        'Label128
        '
        Me.Label128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label128.Location = New System.Drawing.Point(544, 306)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(88, 16)
        Me.Label128.TabIndex = 94
        Me.Label128.Text = "Свободно, Mb"
        '
        'Label130
        '
        Me.Label130.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label130.Location = New System.Drawing.Point(56, 346)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(104, 16)
        Me.Label130.TabIndex = 99
        Me.Label130.Text = "Видеоконтроллер"
        '
        'g_v_name
        '
        Me.g_v_name.Location = New System.Drawing.Point(160, 344)
        Me.g_v_name.Name = "g_v_name"
        Me.g_v_name.Size = New System.Drawing.Size(368, 20)
        Me.g_v_name.TabIndex = 36
        Me.g_v_name.Text = ""
        '
        'g_vram
        '
        Me.g_vram.Location = New System.Drawing.Point(160, 368)
        Me.g_vram.Name = "g_vram"
        Me.g_vram.Size = New System.Drawing.Size(112, 20)
        Me.g_vram.TabIndex = 37
        Me.g_vram.Text = ""
        '
        'Label132
        '
        Me.Label132.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label132.Location = New System.Drawing.Point(32, 370)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(128, 16)
        Me.Label132.TabIndex = 101
        Me.Label132.Text = "Видеопамять RAM, Mb"
        '
        'Label127
        '
        Me.Label127.Location = New System.Drawing.Point(288, 242)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(48, 16)
        Me.Label127.TabIndex = 92
        Me.Label127.Text = "Кол-во"
        '
        'Label124
        '
        Me.Label124.Location = New System.Drawing.Point(88, 218)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(72, 16)
        Me.Label124.TabIndex = 87
        Me.Label124.Text = "Процессор"
        '
        'g_prname
        '
        Me.g_prname.Location = New System.Drawing.Point(160, 216)
        Me.g_prname.Name = "g_prname"
        Me.g_prname.Size = New System.Drawing.Size(576, 20)
        Me.g_prname.TabIndex = 28
        Me.g_prname.Text = ""
        '
        'Label126
        '
        Me.Label126.Location = New System.Drawing.Point(16, 242)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(144, 16)
        Me.Label126.TabIndex = 90
        Me.Label126.Text = "Частота процессора, MHz"
        '
        'g_c
        '
        Me.g_c.Location = New System.Drawing.Point(336, 240)
        Me.g_c.Name = "g_c"
        Me.g_c.Size = New System.Drawing.Size(48, 20)
        Me.g_c.TabIndex = 30
        Me.g_c.Text = ""
        '
        'g_clCur
        '
        Me.g_clCur.Location = New System.Drawing.Point(160, 240)
        Me.g_clCur.Name = "g_clCur"
        Me.g_clCur.Size = New System.Drawing.Size(112, 20)
        Me.g_clCur.TabIndex = 29
        Me.g_clCur.Text = ""
        '
        'Label108
        '
        Me.Label108.Location = New System.Drawing.Point(40, 154)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(120, 16)
        Me.Label108.TabIndex = 31
        Me.Label108.Text = "Произв. мат. платы"
        '
        'g_manuf
        '
        Me.g_manuf.Location = New System.Drawing.Point(160, 152)
        Me.g_manuf.Name = "g_manuf"
        Me.g_manuf.Size = New System.Drawing.Size(368, 20)
        Me.g_manuf.TabIndex = 25
        Me.g_manuf.Text = ""
        '
        'g_product
        '
        Me.g_product.Location = New System.Drawing.Point(632, 152)
        Me.g_product.Name = "g_product"
        Me.g_product.Size = New System.Drawing.Size(112, 20)
        Me.g_product.TabIndex = 26
        Me.g_product.Text = ""
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(576, 154)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(56, 16)
        Me.Label109.TabIndex = 29
        Me.Label109.Text = "Продукт"
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(120, 178)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(32, 16)
        Me.Label111.TabIndex = 39
        Me.Label111.Text = "BIOS "
        '
        'g_biname
        '
        Me.g_biname.Location = New System.Drawing.Point(160, 176)
        Me.g_biname.Name = "g_biname"
        Me.g_biname.Size = New System.Drawing.Size(368, 20)
        Me.g_biname.TabIndex = 27
        Me.g_biname.Text = ""
        '
        'g_domain
        '
        Me.g_domain.Location = New System.Drawing.Point(384, 40)
        Me.g_domain.Name = "g_domain"
        Me.g_domain.Size = New System.Drawing.Size(144, 20)
        Me.g_domain.TabIndex = 16
        Me.g_domain.Text = ""
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(24, 18)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(136, 16)
        Me.Label106.TabIndex = 13
        Me.Label106.Text = "Имя компьютера в сети"
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(328, 42)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(56, 16)
        Me.Label104.TabIndex = 17
        Me.Label104.Text = "Домен"
        '
        'g_name
        '
        Me.g_name.Location = New System.Drawing.Point(160, 16)
        Me.g_name.Name = "g_name"
        Me.g_name.Size = New System.Drawing.Size(368, 20)
        Me.g_name.TabIndex = 12
        Me.g_name.Text = ""
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(72, 42)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(88, 16)
        Me.Label105.TabIndex = 15
        Me.Label105.Text = "Пользователь"
        '
        'g_user
        '
        Me.g_user.Location = New System.Drawing.Point(160, 40)
        Me.g_user.Name = "g_user"
        Me.g_user.Size = New System.Drawing.Size(144, 20)
        Me.g_user.TabIndex = 14
        Me.g_user.Text = ""
        '
        'g_manufacturer
        '
        Me.g_manufacturer.Location = New System.Drawing.Point(160, 80)
        Me.g_manufacturer.Name = "g_manufacturer"
        Me.g_manufacturer.Size = New System.Drawing.Size(584, 20)
        Me.g_manufacturer.TabIndex = 20
        Me.g_manufacturer.Text = ""
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(104, 104)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(48, 16)
        Me.Label102.TabIndex = 21
        Me.Label102.Text = "Модель"
        '
        'Label117
        '
        Me.Label117.Location = New System.Drawing.Point(56, 130)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(96, 16)
        Me.Label117.TabIndex = 74
        Me.Label117.Text = "Физ. память, Mb"
        '
        'g_model
        '
        Me.g_model.Location = New System.Drawing.Point(160, 104)
        Me.g_model.Name = "g_model"
        Me.g_model.Size = New System.Drawing.Size(584, 20)
        Me.g_model.TabIndex = 21
        Me.g_model.Text = ""
        '
        'g_mem
        '
        Me.g_mem.Location = New System.Drawing.Point(160, 128)
        Me.g_mem.Name = "g_mem"
        Me.g_mem.Size = New System.Drawing.Size(144, 20)
        Me.g_mem.TabIndex = 22
        Me.g_mem.Text = ""
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(64, 80)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(88, 16)
        Me.Label103.TabIndex = 19
        Me.Label103.Text = "Производитель"
        '
        'Label119
        '
        Me.Label119.Location = New System.Drawing.Point(320, 130)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(56, 16)
        Me.Label119.TabIndex = 76
        Me.Label119.Text = "IP Адрес"
        '
        'g_ip
        '
        Me.g_ip.Location = New System.Drawing.Point(384, 128)
        Me.g_ip.Name = "g_ip"
        Me.g_ip.Size = New System.Drawing.Size(144, 20)
        Me.g_ip.TabIndex = 23
        Me.g_ip.Text = ""
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(560, 130)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(72, 16)
        Me.Label118.TabIndex = 78
        Me.Label118.Text = "MAC Адрес"
        '
        'g_mac
        '
        Me.g_mac.Location = New System.Drawing.Point(632, 128)
        Me.g_mac.Name = "g_mac"
        Me.g_mac.Size = New System.Drawing.Size(112, 20)
        Me.g_mac.TabIndex = 24
        Me.g_mac.Text = ""
        '
        'g_date
        '
        Me.g_date.Location = New System.Drawing.Point(608, 40)
        Me.g_date.Name = "g_date"
        Me.g_date.Size = New System.Drawing.Size(64, 20)
        Me.g_date.TabIndex = 18
        Me.g_date.Text = ""
        '
        'Label122
        '
        Me.Label122.Location = New System.Drawing.Point(560, 24)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(56, 16)
        Me.Label122.TabIndex = 80
        Me.Label122.Text = "Версия"
        '
        'g_version
        '
        Me.g_version.Location = New System.Drawing.Point(560, 40)
        Me.g_version.Name = "g_version"
        Me.g_version.Size = New System.Drawing.Size(40, 20)
        Me.g_version.TabIndex = 17
        Me.g_version.Text = ""
        '
        'g_time
        '
        Me.g_time.Location = New System.Drawing.Point(680, 40)
        Me.g_time.Name = "g_time"
        Me.g_time.Size = New System.Drawing.Size(64, 20)
        Me.g_time.TabIndex = 19
        Me.g_time.Text = ""
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(8, 328)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(736, 8)
        Me.GroupBox6.TabIndex = 103
        Me.GroupBox6.TabStop = False
        '
        'TabPage11
        '
        Me.TabPage11.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl2})
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(752, 393)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "Сведения о системе"
        Me.TabPage11.Visible = False
        '
        'TabControl2
        '
        Me.TabControl2.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl2.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage13, Me.TabPage12, Me.TabPage2, Me.TabPage3, Me.TabPage14})
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Multiline = True
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(752, 393)
        Me.TabControl2.TabIndex = 0
        '
        'TabPage13
        '
        Me.TabPage13.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox14, Me.GroupBox13, Me.PictureBox1, Me.Label41, Me.bi_stat, Me.Label35, Me.bi_ver, Me.Label36, Me.bi_numb, Me.Label37, Me.bi_smbios, Me.Label38, Me.Label39, Me.bi_date, Me.bi_man, Me.Label40, Me.bi_Name, Me.Label33, Me.b_version, Me.Label32, Me.b_SerialNumber, Me.Label28, Me.b_product, Me.Label31, Me.Label29, Me.b_Model, Me.b_manuf, Me.Label30, Me.b_name, Me.Label26, Me.t_status, Me.Label25, Me.t_Memory, Me.Label24, Me.t_SystemType, Me.Label23, Me.t_Description, Me.Label22, Me.t_Model, Me.Label21, Me.t_Manufacturer, Me.Label20, Me.t_domain, Me.Label19, Me.t_user, Me.Label18, Me.t_name})
        Me.TabPage13.Location = New System.Drawing.Point(4, 4)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(744, 367)
        Me.TabPage13.TabIndex = 1
        Me.TabPage13.Text = "Материнская плата"
        '
        'GroupBox14
        '
        Me.GroupBox14.Location = New System.Drawing.Point(8, 232)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(728, 8)
        Me.GroupBox14.TabIndex = 99
        Me.GroupBox14.TabStop = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Location = New System.Drawing.Point(8, 136)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(728, 8)
        Me.GroupBox13.TabIndex = 98
        Me.GroupBox13.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 152)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 97
        Me.PictureBox1.TabStop = False
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(464, 330)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(48, 16)
        Me.Label41.TabIndex = 96
        Me.Label41.Text = "Статус"
        '
        'bi_stat
        '
        Me.bi_stat.Location = New System.Drawing.Point(512, 328)
        Me.bi_stat.Name = "bi_stat"
        Me.bi_stat.Size = New System.Drawing.Size(80, 20)
        Me.bi_stat.TabIndex = 39
        Me.bi_stat.Text = ""
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(104, 330)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(48, 16)
        Me.Label35.TabIndex = 94
        Me.Label35.Text = "Версия"
        '
        'bi_ver
        '
        Me.bi_ver.Location = New System.Drawing.Point(160, 328)
        Me.bi_ver.Name = "bi_ver"
        Me.bi_ver.Size = New System.Drawing.Size(208, 20)
        Me.bi_ver.TabIndex = 38
        Me.bi_ver.Text = ""
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(56, 306)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(96, 16)
        Me.Label36.TabIndex = 92
        Me.Label36.Text = "Серийный номер"
        '
        'bi_numb
        '
        Me.bi_numb.Location = New System.Drawing.Point(160, 304)
        Me.bi_numb.Name = "bi_numb"
        Me.bi_numb.Size = New System.Drawing.Size(208, 20)
        Me.bi_numb.TabIndex = 35
        Me.bi_numb.Text = ""
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(456, 306)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 16)
        Me.Label37.TabIndex = 90
        Me.Label37.Text = "SMBIOS"
        '
        'bi_smbios
        '
        Me.bi_smbios.Location = New System.Drawing.Point(512, 304)
        Me.bi_smbios.Name = "bi_smbios"
        Me.bi_smbios.Size = New System.Drawing.Size(208, 20)
        Me.bi_smbios.TabIndex = 36
        Me.bi_smbios.Text = ""
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(472, 282)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 16)
        Me.Label38.TabIndex = 88
        Me.Label38.Text = "Дата"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(64, 282)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(96, 16)
        Me.Label39.TabIndex = 87
        Me.Label39.Text = "Производитель"
        '
        'bi_date
        '
        Me.bi_date.Location = New System.Drawing.Point(512, 280)
        Me.bi_date.Name = "bi_date"
        Me.bi_date.Size = New System.Drawing.Size(80, 20)
        Me.bi_date.TabIndex = 34
        Me.bi_date.Text = ""
        '
        'bi_man
        '
        Me.bi_man.Location = New System.Drawing.Point(160, 280)
        Me.bi_man.Name = "bi_man"
        Me.bi_man.Size = New System.Drawing.Size(264, 20)
        Me.bi_man.TabIndex = 33
        Me.bi_man.Text = ""
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(120, 258)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 16)
        Me.Label40.TabIndex = 84
        Me.Label40.Text = "BIOS"
        '
        'bi_Name
        '
        Me.bi_Name.Location = New System.Drawing.Point(160, 256)
        Me.bi_Name.Name = "bi_Name"
        Me.bi_Name.Size = New System.Drawing.Size(560, 20)
        Me.bi_Name.TabIndex = 32
        Me.bi_Name.Text = ""
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(456, 210)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(48, 16)
        Me.Label33.TabIndex = 81
        Me.Label33.Text = "Версия"
        '
        'b_version
        '
        Me.b_version.Location = New System.Drawing.Point(512, 208)
        Me.b_version.Name = "b_version"
        Me.b_version.Size = New System.Drawing.Size(208, 20)
        Me.b_version.TabIndex = 30
        Me.b_version.Text = ""
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(56, 210)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(104, 16)
        Me.Label32.TabIndex = 79
        Me.Label32.Text = "Серийный номер"
        '
        'b_SerialNumber
        '
        Me.b_SerialNumber.Location = New System.Drawing.Point(160, 208)
        Me.b_SerialNumber.Name = "b_SerialNumber"
        Me.b_SerialNumber.Size = New System.Drawing.Size(264, 20)
        Me.b_SerialNumber.TabIndex = 28
        Me.b_SerialNumber.Text = ""
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(456, 186)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 16)
        Me.Label28.TabIndex = 77
        Me.Label28.Text = "Продукт"
        '
        'b_product
        '
        Me.b_product.Location = New System.Drawing.Point(512, 184)
        Me.b_product.Name = "b_product"
        Me.b_product.Size = New System.Drawing.Size(208, 20)
        Me.b_product.TabIndex = 21
        Me.b_product.Text = ""
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(104, 186)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(48, 16)
        Me.Label31.TabIndex = 75
        Me.Label31.Text = "Модель"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(424, 162)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(88, 16)
        Me.Label29.TabIndex = 74
        Me.Label29.Text = "Производитель"
        '
        'b_Model
        '
        Me.b_Model.Location = New System.Drawing.Point(160, 184)
        Me.b_Model.Name = "b_Model"
        Me.b_Model.Size = New System.Drawing.Size(264, 20)
        Me.b_Model.TabIndex = 20
        Me.b_Model.Text = ""
        '
        'b_manuf
        '
        Me.b_manuf.Location = New System.Drawing.Point(512, 160)
        Me.b_manuf.Name = "b_manuf"
        Me.b_manuf.Size = New System.Drawing.Size(208, 20)
        Me.b_manuf.TabIndex = 19
        Me.b_manuf.Text = ""
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(64, 162)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(96, 16)
        Me.Label30.TabIndex = 71
        Me.Label30.Text = "Имя мат. платы"
        '
        'b_name
        '
        Me.b_name.Location = New System.Drawing.Point(160, 160)
        Me.b_name.Name = "b_name"
        Me.b_name.Size = New System.Drawing.Size(264, 20)
        Me.b_name.TabIndex = 18
        Me.b_name.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(312, 114)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 16)
        Me.Label26.TabIndex = 68
        Me.Label26.Text = "Статус"
        '
        't_status
        '
        Me.t_status.Location = New System.Drawing.Point(360, 112)
        Me.t_status.Name = "t_status"
        Me.t_status.Size = New System.Drawing.Size(64, 20)
        Me.t_status.TabIndex = 16
        Me.t_status.Text = ""
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(24, 114)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(136, 16)
        Me.Label25.TabIndex = 66
        Me.Label25.Text = "Физическая память, Mb"
        '
        't_Memory
        '
        Me.t_Memory.Location = New System.Drawing.Point(160, 112)
        Me.t_Memory.Name = "t_Memory"
        Me.t_Memory.Size = New System.Drawing.Size(80, 20)
        Me.t_Memory.TabIndex = 14
        Me.t_Memory.Text = ""
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(432, 90)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 16)
        Me.Label24.TabIndex = 64
        Me.Label24.Text = "Тип системы"
        '
        't_SystemType
        '
        Me.t_SystemType.Location = New System.Drawing.Point(512, 88)
        Me.t_SystemType.Name = "t_SystemType"
        Me.t_SystemType.Size = New System.Drawing.Size(208, 20)
        Me.t_SystemType.TabIndex = 12
        Me.t_SystemType.Text = ""
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(96, 90)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(64, 16)
        Me.Label23.TabIndex = 62
        Me.Label23.Text = "Описание"
        '
        't_Description
        '
        Me.t_Description.Location = New System.Drawing.Point(160, 88)
        Me.t_Description.Name = "t_Description"
        Me.t_Description.Size = New System.Drawing.Size(264, 20)
        Me.t_Description.TabIndex = 10
        Me.t_Description.Text = ""
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(464, 66)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 16)
        Me.Label22.TabIndex = 60
        Me.Label22.Text = "Модель"
        '
        't_Model
        '
        Me.t_Model.Location = New System.Drawing.Point(512, 64)
        Me.t_Model.Name = "t_Model"
        Me.t_Model.Size = New System.Drawing.Size(208, 20)
        Me.t_Model.TabIndex = 9
        Me.t_Model.Text = ""
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(64, 66)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 16)
        Me.Label21.TabIndex = 58
        Me.Label21.Text = "Производитель"
        '
        't_Manufacturer
        '
        Me.t_Manufacturer.Location = New System.Drawing.Point(160, 64)
        Me.t_Manufacturer.Name = "t_Manufacturer"
        Me.t_Manufacturer.Size = New System.Drawing.Size(264, 20)
        Me.t_Manufacturer.TabIndex = 7
        Me.t_Manufacturer.Text = ""
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(464, 42)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 16)
        Me.Label20.TabIndex = 56
        Me.Label20.Text = "Домен"
        '
        't_domain
        '
        Me.t_domain.Location = New System.Drawing.Point(512, 40)
        Me.t_domain.Name = "t_domain"
        Me.t_domain.Size = New System.Drawing.Size(208, 20)
        Me.t_domain.TabIndex = 5
        Me.t_domain.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(72, 42)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 16)
        Me.Label19.TabIndex = 54
        Me.Label19.Text = "Пользователь"
        '
        't_user
        '
        Me.t_user.Location = New System.Drawing.Point(160, 40)
        Me.t_user.Name = "t_user"
        Me.t_user.Size = New System.Drawing.Size(264, 20)
        Me.t_user.TabIndex = 3
        Me.t_user.Text = ""
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(56, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 16)
        Me.Label18.TabIndex = 52
        Me.Label18.Text = "Имя компьютера"
        '
        't_name
        '
        Me.t_name.Location = New System.Drawing.Point(160, 16)
        Me.t_name.Name = "t_name"
        Me.t_name.Size = New System.Drawing.Size(560, 20)
        Me.t_name.TabIndex = 2
        Me.t_name.Text = ""
        '
        'TabPage12
        '
        Me.TabPage12.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label112, Me.GroupBox12, Me.GroupBox11, Me.PictureBox9, Me.l_mem, Me.Label16, Me.pr_status, Me.Label15, Me.pr_type, Me.Label14, Me.pr_v, Me.Label13, Me.pr_ver, Me.Label12, Me.pr_id, Me.Label11, Me.pr_data, Me.Label10, Me.pr_adr, Me.Label9, Me.pr_soc, Me.Label1, Me.pr_l2, Me.Label8, Me.pr_ext, Me.Label7, Me.pr_man, Me.Label6, Me.pr_Max, Me.Label5, Me.pr_clCur, Me.Label4, Me.pr_descr, Me.Label3, Me.pr_c, Me.Label2, Me.pr_name})
        Me.TabPage12.Location = New System.Drawing.Point(4, 4)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(744, 367)
        Me.TabPage12.TabIndex = 0
        Me.TabPage12.Text = "Процессор, память"
        Me.TabPage12.Visible = False
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(8, 240)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(136, 16)
        Me.Label112.TabIndex = 72
        Me.Label112.Text = "Конфигурация памяти"
        '
        'GroupBox12
        '
        Me.GroupBox12.Location = New System.Drawing.Point(8, 224)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(728, 8)
        Me.GroupBox12.TabIndex = 71
        Me.GroupBox12.TabStop = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Location = New System.Drawing.Point(8, 112)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(728, 8)
        Me.GroupBox11.TabIndex = 70
        Me.GroupBox11.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(24, 16)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 69
        Me.PictureBox9.TabStop = False
        '
        'l_mem
        '
        Me.l_mem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_mem.FullRowSelect = True
        Me.l_mem.GridLines = True
        Me.l_mem.HideSelection = False
        Me.l_mem.Location = New System.Drawing.Point(0, 256)
        Me.l_mem.Name = "l_mem"
        Me.l_mem.Size = New System.Drawing.Size(744, 104)
        Me.l_mem.TabIndex = 68
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(512, 202)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 67
        Me.Label16.Text = "Статус"
        '
        'pr_status
        '
        Me.pr_status.Location = New System.Drawing.Point(560, 200)
        Me.pr_status.Name = "pr_status"
        Me.pr_status.Size = New System.Drawing.Size(48, 20)
        Me.pr_status.TabIndex = 66
        Me.pr_status.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(344, 202)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 16)
        Me.Label15.TabIndex = 65
        Me.Label15.Text = "Тип"
        '
        'pr_type
        '
        Me.pr_type.Location = New System.Drawing.Point(376, 200)
        Me.pr_type.Name = "pr_type"
        Me.pr_type.Size = New System.Drawing.Size(80, 20)
        Me.pr_type.TabIndex = 64
        Me.pr_type.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(80, 202)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 16)
        Me.Label14.TabIndex = 63
        Me.Label14.Text = "Напряжение"
        '
        'pr_v
        '
        Me.pr_v.Location = New System.Drawing.Point(160, 200)
        Me.pr_v.Name = "pr_v"
        Me.pr_v.Size = New System.Drawing.Size(72, 20)
        Me.pr_v.TabIndex = 62
        Me.pr_v.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(504, 178)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 16)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "Версия"
        '
        'pr_ver
        '
        Me.pr_ver.Location = New System.Drawing.Point(560, 176)
        Me.pr_ver.Name = "pr_ver"
        Me.pr_ver.Size = New System.Drawing.Size(168, 20)
        Me.pr_ver.TabIndex = 60
        Me.pr_ver.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(64, 178)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 16)
        Me.Label12.TabIndex = 59
        Me.Label12.Text = "Идентификатор"
        '
        'pr_id
        '
        Me.pr_id.Location = New System.Drawing.Point(160, 176)
        Me.pr_id.Name = "pr_id"
        Me.pr_id.Size = New System.Drawing.Size(296, 20)
        Me.pr_id.TabIndex = 58
        Me.pr_id.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(616, 154)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 16)
        Me.Label11.TabIndex = 57
        Me.Label11.Text = "Шина дан."
        '
        'pr_data
        '
        Me.pr_data.Location = New System.Drawing.Point(680, 152)
        Me.pr_data.Name = "pr_data"
        Me.pr_data.Size = New System.Drawing.Size(48, 20)
        Me.pr_data.TabIndex = 56
        Me.pr_data.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(496, 154)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "Шина адр."
        '
        'pr_adr
        '
        Me.pr_adr.Location = New System.Drawing.Point(560, 152)
        Me.pr_adr.Name = "pr_adr"
        Me.pr_adr.Size = New System.Drawing.Size(48, 20)
        Me.pr_adr.TabIndex = 54
        Me.pr_adr.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(112, 154)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 16)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "Сокет"
        '
        'pr_soc
        '
        Me.pr_soc.Location = New System.Drawing.Point(160, 152)
        Me.pr_soc.Name = "pr_soc"
        Me.pr_soc.Size = New System.Drawing.Size(296, 20)
        Me.pr_soc.TabIndex = 52
        Me.pr_soc.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(328, 130)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "Кэш L2"
        '
        'pr_l2
        '
        Me.pr_l2.Location = New System.Drawing.Point(376, 128)
        Me.pr_l2.Name = "pr_l2"
        Me.pr_l2.Size = New System.Drawing.Size(80, 20)
        Me.pr_l2.TabIndex = 50
        Me.pr_l2.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(32, 130)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 16)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "Внешняя частота, MHz"
        '
        'pr_ext
        '
        Me.pr_ext.Location = New System.Drawing.Point(160, 128)
        Me.pr_ext.Name = "pr_ext"
        Me.pr_ext.Size = New System.Drawing.Size(72, 20)
        Me.pr_ext.TabIndex = 48
        Me.pr_ext.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(64, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Производитель"
        '
        'pr_man
        '
        Me.pr_man.Location = New System.Drawing.Point(160, 88)
        Me.pr_man.Name = "pr_man"
        Me.pr_man.Size = New System.Drawing.Size(448, 20)
        Me.pr_man.TabIndex = 46
        Me.pr_man.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(248, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 16)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Максим. частота, MHz"
        '
        'pr_Max
        '
        Me.pr_Max.Location = New System.Drawing.Point(376, 63)
        Me.pr_Max.Name = "pr_Max"
        Me.pr_Max.Size = New System.Drawing.Size(80, 20)
        Me.pr_Max.TabIndex = 44
        Me.pr_Max.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(32, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 16)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "Текущая частота, MHz"
        '
        'pr_clCur
        '
        Me.pr_clCur.Location = New System.Drawing.Point(160, 63)
        Me.pr_clCur.Name = "pr_clCur"
        Me.pr_clCur.Size = New System.Drawing.Size(72, 20)
        Me.pr_clCur.TabIndex = 42
        Me.pr_clCur.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(96, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Описание"
        '
        'pr_descr
        '
        Me.pr_descr.Location = New System.Drawing.Point(160, 39)
        Me.pr_descr.Name = "pr_descr"
        Me.pr_descr.Size = New System.Drawing.Size(448, 20)
        Me.pr_descr.TabIndex = 40
        Me.pr_descr.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(632, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Кол-во"
        '
        'pr_c
        '
        Me.pr_c.Location = New System.Drawing.Point(680, 15)
        Me.pr_c.Name = "pr_c"
        Me.pr_c.Size = New System.Drawing.Size(48, 20)
        Me.pr_c.TabIndex = 38
        Me.pr_c.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(88, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Процессор"
        '
        'pr_name
        '
        Me.pr_name.Location = New System.Drawing.Point(160, 15)
        Me.pr_name.Name = "pr_name"
        Me.pr_name.Size = New System.Drawing.Size(448, 20)
        Me.pr_name.TabIndex = 36
        Me.pr_name.Text = ""
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label27, Me.Label17, Me.l_Drive, Me.p_L4, Me.l_Log, Me.p_L2, Me.p_L3, Me.p_L1, Me.p_dr})
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(744, 367)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Логические диски"
        Me.TabPage2.Visible = False
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(16, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(112, 16)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "Жёсткие диски"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 184)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 16)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "Логические диски"
        '
        'l_Drive
        '
        Me.l_Drive.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_Drive.FullRowSelect = True
        Me.l_Drive.GridLines = True
        Me.l_Drive.HideSelection = False
        Me.l_Drive.Location = New System.Drawing.Point(8, 24)
        Me.l_Drive.Name = "l_Drive"
        Me.l_Drive.Size = New System.Drawing.Size(728, 152)
        Me.l_Drive.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.l_Drive.TabIndex = 12
        '
        'p_L4
        '
        Me.p_L4.Image = CType(resources.GetObject("p_L4.Image"), System.Drawing.Image)
        Me.p_L4.Location = New System.Drawing.Point(696, 171)
        Me.p_L4.Name = "p_L4"
        Me.p_L4.Size = New System.Drawing.Size(24, 24)
        Me.p_L4.TabIndex = 11
        Me.p_L4.TabStop = False
        Me.p_L4.Visible = False
        '
        'l_Log
        '
        Me.l_Log.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_Log.FullRowSelect = True
        Me.l_Log.GridLines = True
        Me.l_Log.HideSelection = False
        Me.l_Log.Location = New System.Drawing.Point(8, 200)
        Me.l_Log.Name = "l_Log"
        Me.l_Log.Size = New System.Drawing.Size(728, 160)
        Me.l_Log.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.l_Log.TabIndex = 7
        '
        'p_L2
        '
        Me.p_L2.Image = CType(resources.GetObject("p_L2.Image"), System.Drawing.Image)
        Me.p_L2.Location = New System.Drawing.Point(696, 123)
        Me.p_L2.Name = "p_L2"
        Me.p_L2.Size = New System.Drawing.Size(24, 24)
        Me.p_L2.TabIndex = 10
        Me.p_L2.TabStop = False
        Me.p_L2.Visible = False
        '
        'p_L3
        '
        Me.p_L3.Image = CType(resources.GetObject("p_L3.Image"), System.Drawing.Image)
        Me.p_L3.Location = New System.Drawing.Point(696, 147)
        Me.p_L3.Name = "p_L3"
        Me.p_L3.Size = New System.Drawing.Size(24, 24)
        Me.p_L3.TabIndex = 9
        Me.p_L3.TabStop = False
        Me.p_L3.Visible = False
        '
        'p_L1
        '
        Me.p_L1.Image = CType(resources.GetObject("p_L1.Image"), System.Drawing.Image)
        Me.p_L1.Location = New System.Drawing.Point(696, 99)
        Me.p_L1.Name = "p_L1"
        Me.p_L1.Size = New System.Drawing.Size(24, 24)
        Me.p_L1.TabIndex = 8
        Me.p_L1.TabStop = False
        Me.p_L1.Visible = False
        '
        'p_dr
        '
        Me.p_dr.Image = CType(resources.GetObject("p_dr.Image"), System.Drawing.Image)
        Me.p_dr.Location = New System.Drawing.Point(704, 211)
        Me.p_dr.Name = "p_dr"
        Me.p_dr.Size = New System.Drawing.Size(24, 24)
        Me.p_dr.TabIndex = 13
        Me.p_dr.TabStop = False
        Me.p_dr.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.p_p7, Me.p_p5, Me.p_p2, Me.p_p3, Me.p_p4, Me.l_prin, Me.p_p1})
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(744, 367)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Принтеры"
        Me.TabPage3.Visible = False
        '
        'p_p7
        '
        Me.p_p7.Image = CType(resources.GetObject("p_p7.Image"), System.Drawing.Image)
        Me.p_p7.Location = New System.Drawing.Point(660, 227)
        Me.p_p7.Name = "p_p7"
        Me.p_p7.Size = New System.Drawing.Size(24, 24)
        Me.p_p7.TabIndex = 21
        Me.p_p7.TabStop = False
        Me.p_p7.Visible = False
        '
        'p_p5
        '
        Me.p_p5.Image = CType(resources.GetObject("p_p5.Image"), System.Drawing.Image)
        Me.p_p5.Location = New System.Drawing.Point(660, 203)
        Me.p_p5.Name = "p_p5"
        Me.p_p5.Size = New System.Drawing.Size(24, 24)
        Me.p_p5.TabIndex = 20
        Me.p_p5.TabStop = False
        Me.p_p5.Visible = False
        '
        'p_p2
        '
        Me.p_p2.Image = CType(resources.GetObject("p_p2.Image"), System.Drawing.Image)
        Me.p_p2.Location = New System.Drawing.Point(660, 131)
        Me.p_p2.Name = "p_p2"
        Me.p_p2.Size = New System.Drawing.Size(24, 24)
        Me.p_p2.TabIndex = 19
        Me.p_p2.TabStop = False
        Me.p_p2.Visible = False
        '
        'p_p3
        '
        Me.p_p3.Image = CType(resources.GetObject("p_p3.Image"), System.Drawing.Image)
        Me.p_p3.Location = New System.Drawing.Point(660, 155)
        Me.p_p3.Name = "p_p3"
        Me.p_p3.Size = New System.Drawing.Size(24, 24)
        Me.p_p3.TabIndex = 18
        Me.p_p3.TabStop = False
        Me.p_p3.Visible = False
        '
        'p_p4
        '
        Me.p_p4.Image = CType(resources.GetObject("p_p4.Image"), System.Drawing.Image)
        Me.p_p4.Location = New System.Drawing.Point(660, 179)
        Me.p_p4.Name = "p_p4"
        Me.p_p4.Size = New System.Drawing.Size(24, 24)
        Me.p_p4.TabIndex = 17
        Me.p_p4.TabStop = False
        Me.p_p4.Visible = False
        '
        'l_prin
        '
        Me.l_prin.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_prin.FullRowSelect = True
        Me.l_prin.GridLines = True
        Me.l_prin.HideSelection = False
        Me.l_prin.Location = New System.Drawing.Point(8, 8)
        Me.l_prin.Name = "l_prin"
        Me.l_prin.Size = New System.Drawing.Size(608, 312)
        Me.l_prin.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.l_prin.TabIndex = 16
        '
        'p_p1
        '
        Me.p_p1.Image = CType(resources.GetObject("p_p1.Image"), System.Drawing.Image)
        Me.p_p1.Location = New System.Drawing.Point(660, 107)
        Me.p_p1.Name = "p_p1"
        Me.p_p1.Size = New System.Drawing.Size(24, 24)
        Me.p_p1.TabIndex = 15
        Me.p_p1.TabStop = False
        Me.p_p1.Visible = False
        '
        'TabPage14
        '
        Me.TabPage14.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox16, Me.GroupBox15, Me.Label87, Me.key_status, Me.Label91, Me.key_Name, Me.key_man, Me.TextBox1, Me.Label88, Me.key_power, Me.Label89, Me.key_number, Me.Label90, Me.key_desc, Me.Label81, Me.p_stat, Me.Label82, Me.p_but, Me.Label83, Me.p_man, Me.Label84, Me.p_name, Me.PictureBox4, Me.Label75, Me.m_stat, Me.Label76, Me.m_vidt, Me.Label77, Me.m_scr, Me.Label78, Me.m_man, Me.Label79, Me.m_name, Me.Label74, Me.v_stat, Me.Label71, Me.v_videoproc, Me.Label72, Me.v_inf, Me.Label73, Me.v_driver, Me.Label59, Me.v_min, Me.Label62, Me.v_maxrate, Me.Label63, Me.v_curRate, Me.Label64, Me.v_curvert, Me.Label65, Me.v_curres, Me.Label66, Me.v_Ram, Me.Label67, Me.v_dac, Me.Label68, Me.v_comp, Me.Label69, Me.v_name})
        Me.TabPage14.Location = New System.Drawing.Point(4, 4)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(744, 367)
        Me.TabPage14.TabIndex = 4
        Me.TabPage14.Text = "Видео"
        Me.TabPage14.Visible = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Location = New System.Drawing.Point(8, 216)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(728, 8)
        Me.GroupBox16.TabIndex = 148
        Me.GroupBox16.TabStop = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Location = New System.Drawing.Point(8, 152)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(728, 8)
        Me.GroupBox15.TabIndex = 147
        Me.GroupBox15.TabStop = False
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(296, 306)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(48, 16)
        Me.Label87.TabIndex = 146
        Me.Label87.Text = "Статус"
        '
        'key_status
        '
        Me.key_status.Location = New System.Drawing.Point(344, 304)
        Me.key_status.Name = "key_status"
        Me.key_status.Size = New System.Drawing.Size(64, 20)
        Me.key_status.TabIndex = 150
        Me.key_status.Text = ""
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(88, 234)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(72, 16)
        Me.Label91.TabIndex = 144
        Me.Label91.Text = "Клавиатура"
        '
        'key_Name
        '
        Me.key_Name.Location = New System.Drawing.Point(160, 232)
        Me.key_Name.Name = "key_Name"
        Me.key_Name.Size = New System.Drawing.Size(248, 20)
        Me.key_Name.TabIndex = 143
        Me.key_Name.Text = ""
        '
        'key_man
        '
        Me.key_man.Location = New System.Drawing.Point(64, 330)
        Me.key_man.Name = "key_man"
        Me.key_man.Size = New System.Drawing.Size(96, 16)
        Me.key_man.TabIndex = 141
        Me.key_man.Text = "Производитель"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(160, 328)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(248, 20)
        Me.TextBox1.TabIndex = 160
        Me.TextBox1.Text = ""
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(32, 306)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(128, 16)
        Me.Label88.TabIndex = 139
        Me.Label88.Text = "Управление питанием"
        '
        'key_power
        '
        Me.key_power.Location = New System.Drawing.Point(160, 304)
        Me.key_power.Name = "key_power"
        Me.key_power.Size = New System.Drawing.Size(56, 20)
        Me.key_power.TabIndex = 149
        Me.key_power.Text = ""
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(32, 282)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(128, 16)
        Me.Label89.TabIndex = 137
        Me.Label89.Text = "Кол-во функц. клавиш"
        '
        'key_number
        '
        Me.key_number.Location = New System.Drawing.Point(160, 280)
        Me.key_number.Name = "key_number"
        Me.key_number.Size = New System.Drawing.Size(56, 20)
        Me.key_number.TabIndex = 147
        Me.key_number.Text = ""
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(96, 258)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(64, 16)
        Me.Label90.TabIndex = 135
        Me.Label90.Text = "Описание"
        '
        'key_desc
        '
        Me.key_desc.Location = New System.Drawing.Point(160, 256)
        Me.key_desc.Name = "key_desc"
        Me.key_desc.Size = New System.Drawing.Size(248, 20)
        Me.key_desc.TabIndex = 145
        Me.key_desc.Text = ""
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(496, 306)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(48, 16)
        Me.Label81.TabIndex = 131
        Me.Label81.Text = "Статус"
        '
        'p_stat
        '
        Me.p_stat.Location = New System.Drawing.Point(544, 304)
        Me.p_stat.Name = "p_stat"
        Me.p_stat.Size = New System.Drawing.Size(56, 20)
        Me.p_stat.TabIndex = 155
        Me.p_stat.Text = ""
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(456, 282)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(88, 16)
        Me.Label82.TabIndex = 129
        Me.Label82.Text = "Кол-во кнопок"
        '
        'p_but
        '
        Me.p_but.Location = New System.Drawing.Point(544, 280)
        Me.p_but.Name = "p_but"
        Me.p_but.Size = New System.Drawing.Size(56, 20)
        Me.p_but.TabIndex = 148
        Me.p_but.Text = ""
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(448, 258)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(96, 16)
        Me.Label83.TabIndex = 127
        Me.Label83.Text = "Производитель"
        '
        'p_man
        '
        Me.p_man.Location = New System.Drawing.Point(544, 256)
        Me.p_man.Name = "p_man"
        Me.p_man.Size = New System.Drawing.Size(192, 20)
        Me.p_man.TabIndex = 146
        Me.p_man.Text = ""
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(496, 234)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(48, 16)
        Me.Label84.TabIndex = 125
        Me.Label84.Text = "Мышь"
        '
        'p_name
        '
        Me.p_name.Location = New System.Drawing.Point(544, 232)
        Me.p_name.Name = "p_name"
        Me.p_name.Size = New System.Drawing.Size(192, 20)
        Me.p_name.TabIndex = 144
        Me.p_name.Text = ""
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(8, 104)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(50, 45)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 122
        Me.PictureBox4.TabStop = False
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(488, 194)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(48, 16)
        Me.Label75.TabIndex = 121
        Me.Label75.Text = "Статус"
        '
        'm_stat
        '
        Me.m_stat.Location = New System.Drawing.Point(544, 192)
        Me.m_stat.Name = "m_stat"
        Me.m_stat.Size = New System.Drawing.Size(56, 20)
        Me.m_stat.TabIndex = 120
        Me.m_stat.Text = ""
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(80, 194)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(72, 16)
        Me.Label76.TabIndex = 119
        Me.Label76.Text = "ScreenWidth"
        '
        'm_vidt
        '
        Me.m_vidt.Location = New System.Drawing.Point(160, 192)
        Me.m_vidt.Name = "m_vidt"
        Me.m_vidt.Size = New System.Drawing.Size(56, 20)
        Me.m_vidt.TabIndex = 116
        Me.m_vidt.Text = ""
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(272, 194)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(80, 16)
        Me.Label77.TabIndex = 117
        Me.Label77.Text = "ScreenHeight"
        '
        'm_scr
        '
        Me.m_scr.Location = New System.Drawing.Point(352, 192)
        Me.m_scr.Name = "m_scr"
        Me.m_scr.Size = New System.Drawing.Size(56, 20)
        Me.m_scr.TabIndex = 118
        Me.m_scr.Text = ""
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(448, 170)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(96, 16)
        Me.Label78.TabIndex = 115
        Me.Label78.Text = "Производитель"
        '
        'm_man
        '
        Me.m_man.Location = New System.Drawing.Point(544, 168)
        Me.m_man.Name = "m_man"
        Me.m_man.Size = New System.Drawing.Size(192, 20)
        Me.m_man.TabIndex = 114
        Me.m_man.Text = ""
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(96, 170)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(56, 16)
        Me.Label79.TabIndex = 113
        Me.Label79.Text = "Монитор"
        '
        'm_name
        '
        Me.m_name.Location = New System.Drawing.Point(160, 168)
        Me.m_name.Name = "m_name"
        Me.m_name.Size = New System.Drawing.Size(248, 20)
        Me.m_name.TabIndex = 112
        Me.m_name.Text = ""
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(496, 130)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(48, 16)
        Me.Label74.TabIndex = 110
        Me.Label74.Text = "Статус"
        '
        'v_stat
        '
        Me.v_stat.Location = New System.Drawing.Point(544, 128)
        Me.v_stat.Name = "v_stat"
        Me.v_stat.Size = New System.Drawing.Size(56, 20)
        Me.v_stat.TabIndex = 109
        Me.v_stat.Text = ""
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(88, 130)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(72, 16)
        Me.Label71.TabIndex = 108
        Me.Label71.Text = "Процессор"
        '
        'v_videoproc
        '
        Me.v_videoproc.Location = New System.Drawing.Point(160, 128)
        Me.v_videoproc.Name = "v_videoproc"
        Me.v_videoproc.Size = New System.Drawing.Size(248, 20)
        Me.v_videoproc.TabIndex = 107
        Me.v_videoproc.Text = ""
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(96, 106)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(56, 16)
        Me.Label72.TabIndex = 106
        Me.Label72.Text = "Драйвер"
        '
        'v_inf
        '
        Me.v_inf.Location = New System.Drawing.Point(160, 104)
        Me.v_inf.Name = "v_inf"
        Me.v_inf.Size = New System.Drawing.Size(248, 20)
        Me.v_inf.TabIndex = 105
        Me.v_inf.Text = ""
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(440, 82)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(96, 16)
        Me.Label73.TabIndex = 104
        Me.Label73.Text = "Версия драйвера"
        '
        'v_driver
        '
        Me.v_driver.Location = New System.Drawing.Point(544, 80)
        Me.v_driver.Name = "v_driver"
        Me.v_driver.Size = New System.Drawing.Size(192, 20)
        Me.v_driver.TabIndex = 103
        Me.v_driver.Text = ""
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(248, 82)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(104, 16)
        Me.Label59.TabIndex = 101
        Me.Label59.Text = "Мин. частота, MHz"
        '
        'v_min
        '
        Me.v_min.Location = New System.Drawing.Point(352, 80)
        Me.v_min.Name = "v_min"
        Me.v_min.Size = New System.Drawing.Size(56, 20)
        Me.v_min.TabIndex = 100
        Me.v_min.Text = ""
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(40, 82)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(112, 16)
        Me.Label62.TabIndex = 99
        Me.Label62.Text = "Макс. частота, MHz"
        '
        'v_maxrate
        '
        Me.v_maxrate.Location = New System.Drawing.Point(160, 80)
        Me.v_maxrate.Name = "v_maxrate"
        Me.v_maxrate.Size = New System.Drawing.Size(56, 20)
        Me.v_maxrate.TabIndex = 98
        Me.v_maxrate.Text = ""
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(416, 58)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(128, 16)
        Me.Label63.TabIndex = 97
        Me.Label63.Text = "Текущая частота, MHz"
        '
        'v_curRate
        '
        Me.v_curRate.Location = New System.Drawing.Point(544, 56)
        Me.v_curRate.Name = "v_curRate"
        Me.v_curRate.Size = New System.Drawing.Size(56, 20)
        Me.v_curRate.TabIndex = 96
        Me.v_curRate.Text = ""
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(224, 58)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(128, 16)
        Me.Label64.TabIndex = 95
        Me.Label64.Text = "Вертикал. разрешение"
        '
        'v_curvert
        '
        Me.v_curvert.Location = New System.Drawing.Point(352, 56)
        Me.v_curvert.Name = "v_curvert"
        Me.v_curvert.Size = New System.Drawing.Size(56, 20)
        Me.v_curvert.TabIndex = 94
        Me.v_curvert.Text = ""
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(32, 58)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(128, 16)
        Me.Label65.TabIndex = 93
        Me.Label65.Text = "Горизонт. разрешение"
        '
        'v_curres
        '
        Me.v_curres.Location = New System.Drawing.Point(160, 56)
        Me.v_curres.Name = "v_curres"
        Me.v_curres.Size = New System.Drawing.Size(56, 20)
        Me.v_curres.TabIndex = 92
        Me.v_curres.Text = ""
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(472, 34)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(72, 16)
        Me.Label66.TabIndex = 91
        Me.Label66.Text = "Память, Mb"
        '
        'v_Ram
        '
        Me.v_Ram.Location = New System.Drawing.Point(544, 32)
        Me.v_Ram.Name = "v_Ram"
        Me.v_Ram.Size = New System.Drawing.Size(56, 20)
        Me.v_Ram.TabIndex = 90
        Me.v_Ram.Text = ""
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(120, 34)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(32, 16)
        Me.Label67.TabIndex = 89
        Me.Label67.Text = "Тип"
        '
        'v_dac
        '
        Me.v_dac.Location = New System.Drawing.Point(160, 32)
        Me.v_dac.Name = "v_dac"
        Me.v_dac.Size = New System.Drawing.Size(248, 20)
        Me.v_dac.TabIndex = 88
        Me.v_dac.Text = ""
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(448, 10)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(88, 16)
        Me.Label68.TabIndex = 87
        Me.Label68.Text = "Совместимость"
        '
        'v_comp
        '
        Me.v_comp.Location = New System.Drawing.Point(544, 8)
        Me.v_comp.Name = "v_comp"
        Me.v_comp.Size = New System.Drawing.Size(192, 20)
        Me.v_comp.TabIndex = 86
        Me.v_comp.Text = ""
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(56, 10)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(104, 16)
        Me.Label69.TabIndex = 85
        Me.Label69.Text = "Видеоконтроллер"
        '
        'v_name
        '
        Me.v_name.Location = New System.Drawing.Point(160, 8)
        Me.v_name.Name = "v_name"
        Me.v_name.Size = New System.Drawing.Size(248, 20)
        Me.v_name.TabIndex = 84
        Me.v_name.Text = ""
        '
        'TabPage5
        '
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl3})
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(752, 393)
        Me.TabPage5.TabIndex = 11
        Me.TabPage5.Text = "Windows"
        Me.TabPage5.Visible = False
        '
        'TabControl3
        '
        Me.TabControl3.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl3.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage6, Me.TabPage15, Me.TabPage4, Me.TabPage10, Me.TabPage16, Me.TabPage17})
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(752, 393)
        Me.TabControl3.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.AddRange(New System.Windows.Forms.Control() {Me.l_patch, Me.Label34, Me.GroupBox19, Me.GroupBox18, Me.GroupBox17, Me.PictureBox3, Me.Label61, Me.w_status, Me.l234, Me.w_dir, Me.Label60, Me.w_packMim, Me.Label57, Me.w_packm, Me.Label58, Me.w_sn, Me.Label56, Me.w_totalvizmemsize, Me.Label55, Me.w_virtmemsize, Me.Label54, Me.w_virtmem, Me.Label53, Me.w_physmem, Me.Label52, Me.w_ostype, Me.Label51, Me.w_org, Me.Label50, Me.w_date, Me.Label49, Me.w_man, Me.Label43, Me.w_set, Me.Label44, Me.w_ver, Me.Label45, Me.w_code, Me.Label46, Me.Label47, Me.w_type, Me.w_build, Me.Label48, Me.w_cap})
        Me.TabPage6.Location = New System.Drawing.Point(4, 4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(744, 367)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Общие сведения"
        '
        'l_patch
        '
        Me.l_patch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_patch.FullRowSelect = True
        Me.l_patch.GridLines = True
        Me.l_patch.HideSelection = False
        Me.l_patch.Location = New System.Drawing.Point(8, 280)
        Me.l_patch.Name = "l_patch"
        Me.l_patch.Size = New System.Drawing.Size(728, 80)
        Me.l_patch.TabIndex = 129
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(24, 264)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 16)
        Me.Label34.TabIndex = 128
        Me.Label34.Text = "Patch"
        '
        'GroupBox19
        '
        Me.GroupBox19.Location = New System.Drawing.Point(8, 256)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(728, 8)
        Me.GroupBox19.TabIndex = 127
        Me.GroupBox19.TabStop = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Location = New System.Drawing.Point(8, 200)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(728, 8)
        Me.GroupBox18.TabIndex = 126
        Me.GroupBox18.TabStop = False
        '
        'GroupBox17
        '
        Me.GroupBox17.Location = New System.Drawing.Point(8, 112)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(728, 8)
        Me.GroupBox17.TabIndex = 125
        Me.GroupBox17.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(8, 40)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 40)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 124
        Me.PictureBox3.TabStop = False
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(512, 242)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(48, 16)
        Me.Label61.TabIndex = 123
        Me.Label61.Text = "Статус"
        '
        'w_status
        '
        Me.w_status.Location = New System.Drawing.Point(560, 240)
        Me.w_status.Name = "w_status"
        Me.w_status.Size = New System.Drawing.Size(64, 20)
        Me.w_status.TabIndex = 122
        Me.w_status.Text = ""
        '
        'l234
        '
        Me.l234.Location = New System.Drawing.Point(88, 242)
        Me.l234.Name = "l234"
        Me.l234.Size = New System.Drawing.Size(48, 16)
        Me.l234.TabIndex = 121
        Me.l234.Text = "Папка"
        '
        'w_dir
        '
        Me.w_dir.Location = New System.Drawing.Point(136, 240)
        Me.w_dir.Name = "w_dir"
        Me.w_dir.Size = New System.Drawing.Size(344, 20)
        Me.w_dir.TabIndex = 120
        Me.w_dir.Text = ""
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(272, 218)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(136, 16)
        Me.Label60.TabIndex = 119
        Me.Label60.Text = "ServicePackMinorVersion"
        '
        'w_packMim
        '
        Me.w_packMim.Location = New System.Drawing.Point(416, 216)
        Me.w_packMim.Name = "w_packMim"
        Me.w_packMim.Size = New System.Drawing.Size(64, 20)
        Me.w_packMim.TabIndex = 118
        Me.w_packMim.Text = ""
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(0, 218)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(136, 16)
        Me.Label57.TabIndex = 117
        Me.Label57.Text = "ServicePackMajorVersion"
        '
        'w_packm
        '
        Me.w_packm.Location = New System.Drawing.Point(136, 216)
        Me.w_packm.Name = "w_packm"
        Me.w_packm.Size = New System.Drawing.Size(64, 20)
        Me.w_packm.TabIndex = 116
        Me.w_packm.Text = ""
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(32, 178)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(104, 16)
        Me.Label58.TabIndex = 115
        Me.Label58.Text = "Серийный номер"
        '
        'w_sn
        '
        Me.w_sn.Location = New System.Drawing.Point(136, 176)
        Me.w_sn.Name = "w_sn"
        Me.w_sn.Size = New System.Drawing.Size(344, 20)
        Me.w_sn.TabIndex = 114
        Me.w_sn.Text = ""
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(272, 130)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(144, 16)
        Me.Label56.TabIndex = 113
        Me.Label56.Text = "Всего видим. память, Kb"
        '
        'w_totalvizmemsize
        '
        Me.w_totalvizmemsize.Location = New System.Drawing.Point(416, 128)
        Me.w_totalvizmemsize.Name = "w_totalvizmemsize"
        Me.w_totalvizmemsize.Size = New System.Drawing.Size(64, 20)
        Me.w_totalvizmemsize.TabIndex = 108
        Me.w_totalvizmemsize.Text = ""
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(280, 154)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(136, 16)
        Me.Label55.TabIndex = 111
        Me.Label55.Text = "Всего вирт. память, Kb"
        '
        'w_virtmemsize
        '
        Me.w_virtmemsize.Location = New System.Drawing.Point(416, 152)
        Me.w_virtmemsize.Name = "w_virtmemsize"
        Me.w_virtmemsize.Size = New System.Drawing.Size(64, 20)
        Me.w_virtmemsize.TabIndex = 113
        Me.w_virtmemsize.Text = ""
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(8, 154)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(128, 16)
        Me.Label54.TabIndex = 109
        Me.Label54.Text = "Своб. вирт. память, Kb"
        '
        'w_virtmem
        '
        Me.w_virtmem.Location = New System.Drawing.Point(136, 152)
        Me.w_virtmem.Name = "w_virtmem"
        Me.w_virtmem.Size = New System.Drawing.Size(64, 20)
        Me.w_virtmem.TabIndex = 112
        Me.w_virtmem.Text = ""
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(8, 130)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(128, 16)
        Me.Label53.TabIndex = 107
        Me.Label53.Text = "Своб. физ. память, Kb"
        '
        'w_physmem
        '
        Me.w_physmem.Location = New System.Drawing.Point(136, 128)
        Me.w_physmem.Name = "w_physmem"
        Me.w_physmem.Size = New System.Drawing.Size(64, 20)
        Me.w_physmem.TabIndex = 106
        Me.w_physmem.Text = ""
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(520, 90)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 16)
        Me.Label52.TabIndex = 105
        Me.Label52.Text = "Тип"
        '
        'w_ostype
        '
        Me.w_ostype.Location = New System.Drawing.Point(560, 88)
        Me.w_ostype.Name = "w_ostype"
        Me.w_ostype.Size = New System.Drawing.Size(64, 20)
        Me.w_ostype.TabIndex = 104
        Me.w_ostype.Text = ""
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(56, 90)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(80, 16)
        Me.Label51.TabIndex = 103
        Me.Label51.Text = "Организация"
        '
        'w_org
        '
        Me.w_org.Location = New System.Drawing.Point(136, 88)
        Me.w_org.Name = "w_org"
        Me.w_org.Size = New System.Drawing.Size(344, 20)
        Me.w_org.TabIndex = 102
        Me.w_org.Text = ""
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(496, 66)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(64, 16)
        Me.Label50.TabIndex = 101
        Me.Label50.Text = "Дата уст."
        '
        'w_date
        '
        Me.w_date.Location = New System.Drawing.Point(560, 64)
        Me.w_date.Name = "w_date"
        Me.w_date.Size = New System.Drawing.Size(64, 20)
        Me.w_date.TabIndex = 100
        Me.w_date.Text = ""
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(64, 66)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(72, 16)
        Me.Label49.TabIndex = 99
        Me.Label49.Text = "Производит."
        '
        'w_man
        '
        Me.w_man.Location = New System.Drawing.Point(136, 64)
        Me.w_man.Name = "w_man"
        Me.w_man.Size = New System.Drawing.Size(344, 20)
        Me.w_man.TabIndex = 98
        Me.w_man.Text = ""
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(624, 42)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(64, 16)
        Me.Label43.TabIndex = 97
        Me.Label43.Text = "Кодировка"
        '
        'w_set
        '
        Me.w_set.Location = New System.Drawing.Point(688, 40)
        Me.w_set.Name = "w_set"
        Me.w_set.Size = New System.Drawing.Size(48, 20)
        Me.w_set.TabIndex = 96
        Me.w_set.Text = ""
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(296, 42)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(48, 16)
        Me.Label44.TabIndex = 95
        Me.Label44.Text = "Версия"
        '
        'w_ver
        '
        Me.w_ver.Location = New System.Drawing.Point(344, 40)
        Me.w_ver.Name = "w_ver"
        Me.w_ver.Size = New System.Drawing.Size(136, 20)
        Me.w_ver.TabIndex = 92
        Me.w_ver.Text = ""
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(504, 42)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(56, 16)
        Me.Label45.TabIndex = 93
        Me.Label45.Text = "Регион"
        '
        'w_code
        '
        Me.w_code.Location = New System.Drawing.Point(560, 40)
        Me.w_code.Name = "w_code"
        Me.w_code.Size = New System.Drawing.Size(64, 20)
        Me.w_code.TabIndex = 94
        Me.w_code.Text = ""
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(104, 42)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(32, 16)
        Me.Label46.TabIndex = 91
        Me.Label46.Text = "Тип"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(504, 18)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(56, 16)
        Me.Label47.TabIndex = 90
        Me.Label47.Text = "Сборка"
        '
        'w_type
        '
        Me.w_type.Location = New System.Drawing.Point(136, 40)
        Me.w_type.Name = "w_type"
        Me.w_type.Size = New System.Drawing.Size(144, 20)
        Me.w_type.TabIndex = 89
        Me.w_type.Text = ""
        '
        'w_build
        '
        Me.w_build.Location = New System.Drawing.Point(560, 16)
        Me.w_build.Name = "w_build"
        Me.w_build.Size = New System.Drawing.Size(176, 20)
        Me.w_build.TabIndex = 88
        Me.w_build.Text = ""
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(48, 18)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(88, 16)
        Me.Label48.TabIndex = 87
        Me.Label48.Text = "Наименование"
        '
        'w_cap
        '
        Me.w_cap.Location = New System.Drawing.Point(136, 16)
        Me.w_cap.Name = "w_cap"
        Me.w_cap.Size = New System.Drawing.Size(344, 20)
        Me.w_cap.TabIndex = 86
        Me.w_cap.Text = ""
        '
        'TabPage15
        '
        Me.TabPage15.Controls.AddRange(New System.Windows.Forms.Control() {Me.trv1, Me.p12, Me.p13, Me.p14, Me.p15, Me.p8, Me.p9, Me.p10, Me.p11, Me.p3, Me.p4, Me.p2, Me.p5, Me.p6, Me.p7, Me.p1, Me.p0})
        Me.TabPage15.Location = New System.Drawing.Point(4, 4)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(744, 367)
        Me.TabPage15.TabIndex = 1
        Me.TabPage15.Text = "Устройства"
        Me.TabPage15.Visible = False
        '
        'trv1
        '
        Me.trv1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.ImageIndex = -1
        Me.trv1.Location = New System.Drawing.Point(8, 8)
        Me.trv1.Name = "trv1"
        Me.trv1.SelectedImageIndex = -1
        Me.trv1.Size = New System.Drawing.Size(728, 352)
        Me.trv1.Sorted = True
        Me.trv1.TabIndex = 79
        '
        'p12
        '
        Me.p12.Image = CType(resources.GetObject("p12.Image"), System.Drawing.Image)
        Me.p12.Location = New System.Drawing.Point(512, 176)
        Me.p12.Name = "p12"
        Me.p12.Size = New System.Drawing.Size(24, 24)
        Me.p12.TabIndex = 78
        Me.p12.TabStop = False
        '
        'p13
        '
        Me.p13.Image = CType(resources.GetObject("p13.Image"), System.Drawing.Image)
        Me.p13.Location = New System.Drawing.Point(552, 176)
        Me.p13.Name = "p13"
        Me.p13.Size = New System.Drawing.Size(24, 24)
        Me.p13.TabIndex = 77
        Me.p13.TabStop = False
        '
        'p14
        '
        Me.p14.Image = CType(resources.GetObject("p14.Image"), System.Drawing.Image)
        Me.p14.Location = New System.Drawing.Point(592, 176)
        Me.p14.Name = "p14"
        Me.p14.Size = New System.Drawing.Size(24, 24)
        Me.p14.TabIndex = 76
        Me.p14.TabStop = False
        '
        'p15
        '
        Me.p15.Image = CType(resources.GetObject("p15.Image"), System.Drawing.Image)
        Me.p15.Location = New System.Drawing.Point(632, 176)
        Me.p15.Name = "p15"
        Me.p15.Size = New System.Drawing.Size(24, 24)
        Me.p15.TabIndex = 75
        Me.p15.TabStop = False
        '
        'p8
        '
        Me.p8.Image = CType(resources.GetObject("p8.Image"), System.Drawing.Image)
        Me.p8.Location = New System.Drawing.Point(512, 144)
        Me.p8.Name = "p8"
        Me.p8.Size = New System.Drawing.Size(24, 24)
        Me.p8.TabIndex = 74
        Me.p8.TabStop = False
        '
        'p9
        '
        Me.p9.Image = CType(resources.GetObject("p9.Image"), System.Drawing.Image)
        Me.p9.Location = New System.Drawing.Point(552, 144)
        Me.p9.Name = "p9"
        Me.p9.Size = New System.Drawing.Size(24, 24)
        Me.p9.TabIndex = 73
        Me.p9.TabStop = False
        '
        'p10
        '
        Me.p10.Image = CType(resources.GetObject("p10.Image"), System.Drawing.Image)
        Me.p10.Location = New System.Drawing.Point(592, 144)
        Me.p10.Name = "p10"
        Me.p10.Size = New System.Drawing.Size(24, 24)
        Me.p10.TabIndex = 72
        Me.p10.TabStop = False
        '
        'p11
        '
        Me.p11.Image = CType(resources.GetObject("p11.Image"), System.Drawing.Image)
        Me.p11.Location = New System.Drawing.Point(632, 144)
        Me.p11.Name = "p11"
        Me.p11.Size = New System.Drawing.Size(24, 24)
        Me.p11.TabIndex = 71
        Me.p11.TabStop = False
        '
        'p3
        '
        Me.p3.Image = CType(resources.GetObject("p3.Image"), System.Drawing.Image)
        Me.p3.Location = New System.Drawing.Point(624, 72)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(24, 24)
        Me.p3.TabIndex = 70
        Me.p3.TabStop = False
        '
        'p4
        '
        Me.p4.Image = CType(resources.GetObject("p4.Image"), System.Drawing.Image)
        Me.p4.Location = New System.Drawing.Point(512, 112)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(24, 24)
        Me.p4.TabIndex = 69
        Me.p4.TabStop = False
        '
        'p2
        '
        Me.p2.Image = CType(resources.GetObject("p2.Image"), System.Drawing.Image)
        Me.p2.Location = New System.Drawing.Point(584, 80)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(28, 24)
        Me.p2.TabIndex = 68
        Me.p2.TabStop = False
        '
        'p5
        '
        Me.p5.Image = CType(resources.GetObject("p5.Image"), System.Drawing.Image)
        Me.p5.Location = New System.Drawing.Point(552, 112)
        Me.p5.Name = "p5"
        Me.p5.Size = New System.Drawing.Size(24, 24)
        Me.p5.TabIndex = 67
        Me.p5.TabStop = False
        '
        'p6
        '
        Me.p6.Image = CType(resources.GetObject("p6.Image"), System.Drawing.Image)
        Me.p6.Location = New System.Drawing.Point(592, 112)
        Me.p6.Name = "p6"
        Me.p6.Size = New System.Drawing.Size(24, 24)
        Me.p6.TabIndex = 66
        Me.p6.TabStop = False
        '
        'p7
        '
        Me.p7.Image = CType(resources.GetObject("p7.Image"), System.Drawing.Image)
        Me.p7.Location = New System.Drawing.Point(632, 112)
        Me.p7.Name = "p7"
        Me.p7.Size = New System.Drawing.Size(24, 24)
        Me.p7.TabIndex = 65
        Me.p7.TabStop = False
        '
        'p1
        '
        Me.p1.Image = CType(resources.GetObject("p1.Image"), System.Drawing.Image)
        Me.p1.Location = New System.Drawing.Point(552, 80)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(24, 24)
        Me.p1.TabIndex = 64
        Me.p1.TabStop = False
        '
        'p0
        '
        Me.p0.Image = CType(resources.GetObject("p0.Image"), System.Drawing.Image)
        Me.p0.Location = New System.Drawing.Point(512, 80)
        Me.p0.Name = "p0"
        Me.p0.Size = New System.Drawing.Size(24, 24)
        Me.p0.TabIndex = 63
        Me.p0.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.l_prod, Me.pctApp})
        Me.TabPage4.Location = New System.Drawing.Point(4, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(744, 367)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Программные продукты"
        Me.TabPage4.Visible = False
        '
        'l_prod
        '
        Me.l_prod.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_prod.FullRowSelect = True
        Me.l_prod.GridLines = True
        Me.l_prod.HideSelection = False
        Me.l_prod.Location = New System.Drawing.Point(8, 8)
        Me.l_prod.Name = "l_prod"
        Me.l_prod.Size = New System.Drawing.Size(728, 352)
        Me.l_prod.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.l_prod.TabIndex = 1
        '
        'pctApp
        '
        Me.pctApp.Image = CType(resources.GetObject("pctApp.Image"), System.Drawing.Image)
        Me.pctApp.Location = New System.Drawing.Point(664, 184)
        Me.pctApp.Name = "pctApp"
        Me.pctApp.Size = New System.Drawing.Size(24, 24)
        Me.pctApp.TabIndex = 2
        Me.pctApp.TabStop = False
        Me.pctApp.Visible = False
        '
        'TabPage10
        '
        Me.TabPage10.Controls.AddRange(New System.Windows.Forms.Control() {Me.l_prog})
        Me.TabPage10.Location = New System.Drawing.Point(4, 4)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(744, 367)
        Me.TabPage10.TabIndex = 3
        Me.TabPage10.Text = "Группы программ"
        Me.TabPage10.Visible = False
        '
        'l_prog
        '
        Me.l_prog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_prog.FullRowSelect = True
        Me.l_prog.GridLines = True
        Me.l_prog.HideSelection = False
        Me.l_prog.Location = New System.Drawing.Point(8, 8)
        Me.l_prog.Name = "l_prog"
        Me.l_prog.Size = New System.Drawing.Size(728, 352)
        Me.l_prog.TabIndex = 1
        '
        'TabPage16
        '
        Me.TabPage16.Controls.AddRange(New System.Windows.Forms.Control() {Me.l_star})
        Me.TabPage16.Location = New System.Drawing.Point(4, 4)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(744, 367)
        Me.TabPage16.TabIndex = 4
        Me.TabPage16.Text = "Автозагрузка"
        Me.TabPage16.Visible = False
        '
        'l_star
        '
        Me.l_star.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_star.FullRowSelect = True
        Me.l_star.GridLines = True
        Me.l_star.HideSelection = False
        Me.l_star.Location = New System.Drawing.Point(8, 8)
        Me.l_star.Name = "l_star"
        Me.l_star.Size = New System.Drawing.Size(728, 352)
        Me.l_star.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.l_star.TabIndex = 3
        '
        'TabPage17
        '
        Me.TabPage17.Controls.AddRange(New System.Windows.Forms.Control() {Me.l_proc})
        Me.TabPage17.Location = New System.Drawing.Point(4, 4)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(744, 367)
        Me.TabPage17.TabIndex = 5
        Me.TabPage17.Text = "Процессы"
        Me.TabPage17.Visible = False
        '
        'l_proc
        '
        Me.l_proc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_proc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.l_proc.FullRowSelect = True
        Me.l_proc.GridLines = True
        Me.l_proc.HideSelection = False
        Me.l_proc.Location = New System.Drawing.Point(8, 8)
        Me.l_proc.Name = "l_proc"
        Me.l_proc.Size = New System.Drawing.Size(728, 352)
        Me.l_proc.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.l_proc.TabIndex = 2
        '
        'TabPage8
        '
        Me.TabPage8.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl4})
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(752, 393)
        Me.TabPage8.TabIndex = 12
        Me.TabPage8.Text = "Конфигурация сети"
        Me.TabPage8.Visible = False
        '
        'TabControl4
        '
        Me.TabControl4.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl4.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage9, Me.TabPage18})
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(752, 393)
        Me.TabControl4.TabIndex = 0
        '
        'TabPage9
        '
        Me.TabPage9.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox22, Me.GroupBox21, Me.GroupBox20, Me.Label100, Me.l_mapp, Me.PictureBox8, Me.Label99, Me.n_mac, Me.Label96, Me.n_ip, Me.Label97, Me.n_dns, Me.Label98, Me.n_dhcp1, Me.Label92, Me.n_dhcp, Me.Label93, Me.n_desc, Me.Label94, Me.n_Service})
        Me.TabPage9.Location = New System.Drawing.Point(4, 4)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(744, 367)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = "Сетевой адаптер"
        '
        'GroupBox22
        '
        Me.GroupBox22.Location = New System.Drawing.Point(8, 216)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(728, 8)
        Me.GroupBox22.TabIndex = 93
        Me.GroupBox22.TabStop = False
        '
        'GroupBox21
        '
        Me.GroupBox21.Location = New System.Drawing.Point(8, 152)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(728, 8)
        Me.GroupBox21.TabIndex = 92
        Me.GroupBox21.TabStop = False
        '
        'GroupBox20
        '
        Me.GroupBox20.Location = New System.Drawing.Point(8, 64)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(728, 8)
        Me.GroupBox20.TabIndex = 91
        Me.GroupBox20.TabStop = False
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(16, 224)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(184, 16)
        Me.Label100.TabIndex = 90
        Me.Label100.Text = "Подключённые сетевые диски"
        '
        'l_mapp
        '
        Me.l_mapp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_mapp.FullRowSelect = True
        Me.l_mapp.GridLines = True
        Me.l_mapp.HideSelection = False
        Me.l_mapp.Location = New System.Drawing.Point(8, 240)
        Me.l_mapp.Name = "l_mapp"
        Me.l_mapp.Size = New System.Drawing.Size(728, 120)
        Me.l_mapp.TabIndex = 89
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(16, 16)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(48, 40)
        Me.PictureBox8.TabIndex = 88
        Me.PictureBox8.TabStop = False
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(96, 194)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(72, 16)
        Me.Label99.TabIndex = 87
        Me.Label99.Text = "MAC адрес"
        '
        'n_mac
        '
        Me.n_mac.Location = New System.Drawing.Point(168, 192)
        Me.n_mac.Name = "n_mac"
        Me.n_mac.Size = New System.Drawing.Size(120, 20)
        Me.n_mac.TabIndex = 86
        Me.n_mac.Text = ""
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(104, 170)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(56, 16)
        Me.Label96.TabIndex = 85
        Me.Label96.Text = "IP адрес"
        '
        'n_ip
        '
        Me.n_ip.Location = New System.Drawing.Point(168, 168)
        Me.n_ip.Name = "n_ip"
        Me.n_ip.Size = New System.Drawing.Size(120, 20)
        Me.n_ip.TabIndex = 84
        Me.n_ip.Text = ""
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(72, 130)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(88, 16)
        Me.Label97.TabIndex = 83
        Me.Label97.Text = "Имя DNS хоста"
        '
        'n_dns
        '
        Me.n_dns.Location = New System.Drawing.Point(168, 128)
        Me.n_dns.Name = "n_dns"
        Me.n_dns.Size = New System.Drawing.Size(312, 20)
        Me.n_dns.TabIndex = 82
        Me.n_dns.Text = ""
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(80, 106)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(80, 16)
        Me.Label98.TabIndex = 81
        Me.Label98.Text = "DHCP сервер"
        '
        'n_dhcp1
        '
        Me.n_dhcp1.Location = New System.Drawing.Point(168, 104)
        Me.n_dhcp1.Name = "n_dhcp1"
        Me.n_dhcp1.Size = New System.Drawing.Size(312, 20)
        Me.n_dhcp1.TabIndex = 80
        Me.n_dhcp1.Text = ""
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(120, 82)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(40, 16)
        Me.Label92.TabIndex = 79
        Me.Label92.Text = "DHCP"
        '
        'n_dhcp
        '
        Me.n_dhcp.Location = New System.Drawing.Point(168, 80)
        Me.n_dhcp.Name = "n_dhcp"
        Me.n_dhcp.Size = New System.Drawing.Size(96, 20)
        Me.n_dhcp.TabIndex = 78
        Me.n_dhcp.Text = ""
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(96, 42)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(64, 16)
        Me.Label93.TabIndex = 77
        Me.Label93.Text = "Описание"
        '
        'n_desc
        '
        Me.n_desc.Location = New System.Drawing.Point(168, 40)
        Me.n_desc.Name = "n_desc"
        Me.n_desc.Size = New System.Drawing.Size(544, 20)
        Me.n_desc.TabIndex = 76
        Me.n_desc.Text = ""
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(72, 18)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(88, 16)
        Me.Label94.TabIndex = 75
        Me.Label94.Text = "Наименование"
        '
        'n_Service
        '
        Me.n_Service.Location = New System.Drawing.Point(168, 16)
        Me.n_Service.Name = "n_Service"
        Me.n_Service.Size = New System.Drawing.Size(544, 20)
        Me.n_Service.TabIndex = 74
        Me.n_Service.Text = ""
        '
        'TabPage18
        '
        Me.TabPage18.Controls.AddRange(New System.Windows.Forms.Control() {Me.l_share})
        Me.TabPage18.Location = New System.Drawing.Point(4, 4)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Size = New System.Drawing.Size(744, 367)
        Me.TabPage18.TabIndex = 1
        Me.TabPage18.Text = "Доступные ресурсы"
        Me.TabPage18.Visible = False
        '
        'l_share
        '
        Me.l_share.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_share.FullRowSelect = True
        Me.l_share.GridLines = True
        Me.l_share.HideSelection = False
        Me.l_share.Location = New System.Drawing.Point(8, 8)
        Me.l_share.Name = "l_share"
        Me.l_share.Size = New System.Drawing.Size(728, 352)
        Me.l_share.TabIndex = 71
        '
        'frmShowCfk
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1})
        Me.MinimizeBox = False
        Me.Name = "frmShowCfk"
        Me.Text = "Конфигурация компьютера"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage18.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
