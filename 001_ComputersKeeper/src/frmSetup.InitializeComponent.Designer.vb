Partial Class frmSetup
    Inherits Computers_Keeper.parent

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetup))
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_DataBase = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.t_conf = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.cNet1 = New System.Windows.Forms.CheckBox
        Me.cNet2 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.t_log = New System.Windows.Forms.TextBox
        Me.ckbSql = New System.Windows.Forms.CheckBox
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.rbtSql = New System.Windows.Forms.RadioButton
        Me.rbtNt = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbServer = New System.Windows.Forms.ComboBox
        Me.cmbDatabase = New System.Windows.Forms.ComboBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Button11 = New System.Windows.Forms.Button
        Me.r_database = New System.Windows.Forms.Button
        Me.r_sql = New System.Windows.Forms.Button
        Me.btnCheck = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.cDevp = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.CheckBox30 = New System.Windows.Forms.CheckBox
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.CheckBox31 = New System.Windows.Forms.CheckBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckPrice = New System.Windows.Forms.CheckBox
        Me.CheckPayDate = New System.Windows.Forms.CheckBox
        Me.CheckPayNom = New System.Windows.Forms.CheckBox
        Me.CheckWayBillDate = New System.Windows.Forms.CheckBox
        Me.CheckWayBillNom = New System.Windows.Forms.CheckBox
        Me.checkNote = New System.Windows.Forms.CheckBox
        Me.checkDatePlacing = New System.Windows.Forms.CheckBox
        Me.checkDatePost = New System.Windows.Forms.CheckBox
        Me.checkBillDate = New System.Windows.Forms.CheckBox
        Me.checkInvNom = New System.Windows.Forms.CheckBox
        Me.checkSerNom = New System.Windows.Forms.CheckBox
        Me.checkModel = New System.Windows.Forms.CheckBox
        Me.checkType = New System.Windows.Forms.CheckBox
        Me.checkBillNom = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Button10 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.tImgDev = New System.Windows.Forms.TextBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.tImgOut = New System.Windows.Forms.TextBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.tPicture = New System.Windows.Forms.TextBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.TSheme = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.t_XLt = New System.Windows.Forms.TextBox
        Me.t_UserXLT = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.rOpenOffice = New System.Windows.Forms.RadioButton
        Me.CheckBox33 = New System.Windows.Forms.CheckBox
        Me.c_PWin = New System.Windows.Forms.CheckBox
        Me.txt_OCountry = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.txt_ONDS = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.txt_OA = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txt_ONP = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.CheckBox32 = New System.Windows.Forms.CheckBox
        Me.cMerge2 = New System.Windows.Forms.CheckBox
        Me.cMerge1 = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmbDepot = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CModF = New System.Windows.Forms.CheckBox
        Me.CAddF = New System.Windows.Forms.CheckBox
        Me.CDeleF = New System.Windows.Forms.CheckBox
        Me.CExitForm = New System.Windows.Forms.CheckBox
        Me.CEnterForm = New System.Windows.Forms.CheckBox
        Me.CMod = New System.Windows.Forms.CheckBox
        Me.CRead = New System.Windows.Forms.CheckBox
        Me.CDele = New System.Windows.Forms.CheckBox
        Me.CAdd = New System.Windows.Forms.CheckBox
        Me.CExit = New System.Windows.Forms.CheckBox
        Me.CEnter = New System.Windows.Forms.CheckBox
        Me.CExitMenu = New System.Windows.Forms.CheckBox
        Me.CEnterMenu = New System.Windows.Forms.CheckBox
        Me.cGarTo = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtGarTo1 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtGarTo2 = New System.Windows.Forms.TextBox
        Me.rExcel = New System.Windows.Forms.RadioButton
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.cList40 = New System.Windows.Forms.CheckBox
        Me.cList39 = New System.Windows.Forms.CheckBox
        Me.cList38 = New System.Windows.Forms.CheckBox
        Me.cList37 = New System.Windows.Forms.CheckBox
        Me.cList36 = New System.Windows.Forms.CheckBox
        Me.cList35 = New System.Windows.Forms.CheckBox
        Me.cList34 = New System.Windows.Forms.CheckBox
        Me.cList33 = New System.Windows.Forms.CheckBox
        Me.cList32 = New System.Windows.Forms.CheckBox
        Me.cList31 = New System.Windows.Forms.CheckBox
        Me.cList30 = New System.Windows.Forms.CheckBox
        Me.cList29 = New System.Windows.Forms.CheckBox
        Me.cList28 = New System.Windows.Forms.CheckBox
        Me.cList27 = New System.Windows.Forms.CheckBox
        Me.cList26 = New System.Windows.Forms.CheckBox
        Me.cList25 = New System.Windows.Forms.CheckBox
        Me.cList24 = New System.Windows.Forms.CheckBox
        Me.cList23 = New System.Windows.Forms.CheckBox
        Me.cList22 = New System.Windows.Forms.CheckBox
        Me.cList21 = New System.Windows.Forms.CheckBox
        Me.cList20 = New System.Windows.Forms.CheckBox
        Me.cList19 = New System.Windows.Forms.CheckBox
        Me.cList18 = New System.Windows.Forms.CheckBox
        Me.cList17 = New System.Windows.Forms.CheckBox
        Me.cList16 = New System.Windows.Forms.CheckBox
        Me.cList15 = New System.Windows.Forms.CheckBox
        Me.cList14 = New System.Windows.Forms.CheckBox
        Me.cList13 = New System.Windows.Forms.CheckBox
        Me.cList12 = New System.Windows.Forms.CheckBox
        Me.cList11 = New System.Windows.Forms.CheckBox
        Me.cList10 = New System.Windows.Forms.CheckBox
        Me.cList9 = New System.Windows.Forms.CheckBox
        Me.cList8 = New System.Windows.Forms.CheckBox
        Me.cList7 = New System.Windows.Forms.CheckBox
        Me.cList6 = New System.Windows.Forms.CheckBox
        Me.cList5 = New System.Windows.Forms.CheckBox
        Me.cList4 = New System.Windows.Forms.CheckBox
        Me.cList3 = New System.Windows.Forms.CheckBox
        Me.cList2 = New System.Windows.Forms.CheckBox
        Me.cList1 = New System.Windows.Forms.CheckBox
        Me.cList0 = New System.Windows.Forms.CheckBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.tNumber = New System.Windows.Forms.TextBox
        Me.CheckNumber = New System.Windows.Forms.CheckBox
        Me.CheckInvNomDevice = New System.Windows.Forms.CheckBox
        Me.CheckAutoHistory = New System.Windows.Forms.CheckBox
        Me.CheckSuppInvDevice = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(88, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "База данных"
        '
        't_DataBase
        '
        Me.t_DataBase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.t_DataBase.Location = New System.Drawing.Point(23, 32)
        Me.t_DataBase.Name = "t_DataBase"
        Me.t_DataBase.ReadOnly = True
        Me.t_DataBase.Size = New System.Drawing.Size(449, 20)
        Me.t_DataBase.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(472, 30)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Button1, "Открыть файл")
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(56, 248)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Папка файлов конфигураций"
        '
        't_conf
        '
        Me.t_conf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.t_conf.Location = New System.Drawing.Point(16, 264)
        Me.t_conf.Name = "t_conf"
        Me.t_conf.ReadOnly = True
        Me.t_conf.Size = New System.Drawing.Size(592, 20)
        Me.t_conf.TabIndex = 124
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(608, 262)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 126
        '
        'cNet1
        '
        Me.cNet1.Location = New System.Drawing.Point(280, 168)
        Me.cNet1.Name = "cNet1"
        Me.cNet1.Size = New System.Drawing.Size(344, 24)
        Me.cNet1.TabIndex = 46
        Me.cNet1.Text = "Открывать сетевой проводник NT после старта программы"
        '
        'cNet2
        '
        Me.cNet2.Location = New System.Drawing.Point(280, 192)
        Me.cNet2.Name = "cNet2"
        Me.cNet2.Size = New System.Drawing.Size(304, 24)
        Me.cNet2.TabIndex = 46
        Me.cNet2.Text = "Запускать сетевой проводник NT в свёрнутом окне"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(56, 288)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Папка журнала"
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(608, 302)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 24)
        Me.Button3.TabIndex = 130
        '
        't_log
        '
        Me.t_log.ForeColor = System.Drawing.SystemColors.ControlText
        Me.t_log.Location = New System.Drawing.Point(16, 304)
        Me.t_log.Name = "t_log"
        Me.t_log.ReadOnly = True
        Me.t_log.Size = New System.Drawing.Size(592, 20)
        Me.t_log.TabIndex = 128
        '
        'ckbSql
        '
        Me.ckbSql.Location = New System.Drawing.Point(23, 72)
        Me.ckbSql.Name = "ckbSql"
        Me.ckbSql.Size = New System.Drawing.Size(176, 16)
        Me.ckbSql.TabIndex = 10
        Me.ckbSql.Text = "Работать с SQL сервером"
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(23, 208)
        Me.txtUser.MaxLength = 100
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(208, 20)
        Me.txtUser.TabIndex = 20
        '
        'txtPass
        '
        Me.txtPass.Location = New System.Drawing.Point(23, 248)
        Me.txtPass.MaxLength = 100
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(208, 20)
        Me.txtPass.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(39, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Имя SQL сервера"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(39, 232)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Пароль"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(39, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Пользователь"
        '
        'rbtSql
        '
        Me.rbtSql.Location = New System.Drawing.Point(23, 168)
        Me.rbtSql.Name = "rbtSql"
        Me.rbtSql.Size = New System.Drawing.Size(304, 24)
        Me.rbtSql.TabIndex = 18
        Me.rbtSql.Text = "проверка подлинности учётной записи SQL Server"
        '
        'rbtNt
        '
        Me.rbtNt.Location = New System.Drawing.Point(23, 144)
        Me.rbtNt.Name = "rbtNt"
        Me.rbtNt.Size = New System.Drawing.Size(304, 24)
        Me.rbtNt.TabIndex = 16
        Me.rbtNt.Text = "проверка подлинности учётной записи Windows NT"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(39, 272)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 16)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "База данных на сервере"
        '
        'cmbServer
        '
        Me.cmbServer.Location = New System.Drawing.Point(23, 112)
        Me.cmbServer.Name = "cmbServer"
        Me.cmbServer.Size = New System.Drawing.Size(280, 21)
        Me.cmbServer.TabIndex = 12
        '
        'cmbDatabase
        '
        Me.cmbDatabase.Location = New System.Drawing.Point(23, 288)
        Me.cmbDatabase.Name = "cmbDatabase"
        Me.cmbDatabase.Size = New System.Drawing.Size(280, 21)
        Me.cmbDatabase.TabIndex = 23
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(658, 384)
        Me.TabControl1.TabIndex = 19
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button11)
        Me.TabPage1.Controls.Add(Me.r_database)
        Me.TabPage1.Controls.Add(Me.r_sql)
        Me.TabPage1.Controls.Add(Me.btnCheck)
        Me.TabPage1.Controls.Add(Me.cmbDatabase)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtPass)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtUser)
        Me.TabPage1.Controls.Add(Me.rbtSql)
        Me.TabPage1.Controls.Add(Me.rbtNt)
        Me.TabPage1.Controls.Add(Me.ckbSql)
        Me.TabPage1.Controls.Add(Me.cmbServer)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.t_DataBase)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(650, 358)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = " База данных "
        '
        'Button11
        '
        Me.Button11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(616, 8)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(26, 26)
        Me.Button11.TabIndex = 301
        Me.ToolTip1.SetToolTip(Me.Button11, "Помощь")
        '
        'r_database
        '
        Me.r_database.Image = CType(resources.GetObject("r_database.Image"), System.Drawing.Image)
        Me.r_database.Location = New System.Drawing.Point(303, 286)
        Me.r_database.Name = "r_database"
        Me.r_database.Size = New System.Drawing.Size(24, 24)
        Me.r_database.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.r_database, "Обновить")
        '
        'r_sql
        '
        Me.r_sql.Image = CType(resources.GetObject("r_sql.Image"), System.Drawing.Image)
        Me.r_sql.Location = New System.Drawing.Point(303, 110)
        Me.r_sql.Name = "r_sql"
        Me.r_sql.Size = New System.Drawing.Size(24, 24)
        Me.r_sql.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.r_sql, "Обновить")
        '
        'btnCheck
        '
        Me.btnCheck.Image = CType(resources.GetObject("btnCheck.Image"), System.Drawing.Image)
        Me.btnCheck.Location = New System.Drawing.Point(343, 286)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(24, 24)
        Me.btnCheck.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.btnCheck, "Применить параметры")
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(520, 29)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(72, 26)
        Me.Button4.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Button4, "Импорт из базы Access в SQL Server")
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.cDevp)
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(650, 358)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Режим отображения"
        '
        'cDevp
        '
        Me.cDevp.Location = New System.Drawing.Point(24, 312)
        Me.cDevp.Name = "cDevp"
        Me.cDevp.Size = New System.Drawing.Size(344, 16)
        Me.cDevp.TabIndex = 61
        Me.cDevp.Text = "Отдельное окно устройств при переходе от списка к дереву"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CheckBox26)
        Me.GroupBox7.Controls.Add(Me.CheckBox27)
        Me.GroupBox7.Controls.Add(Me.CheckBox29)
        Me.GroupBox7.Controls.Add(Me.CheckBox30)
        Me.GroupBox7.Controls.Add(Me.CheckBox28)
        Me.GroupBox7.Location = New System.Drawing.Point(176, 160)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(160, 144)
        Me.GroupBox7.TabIndex = 50
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = " Рабочие места "
        '
        'CheckBox26
        '
        Me.CheckBox26.Location = New System.Drawing.Point(16, 64)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox26.TabIndex = 4
        Me.CheckBox26.Text = "E-Mail"
        '
        'CheckBox27
        '
        Me.CheckBox27.Location = New System.Drawing.Point(16, 48)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox27.TabIndex = 3
        Me.CheckBox27.Text = "Телефон"
        '
        'CheckBox29
        '
        Me.CheckBox29.Location = New System.Drawing.Point(16, 32)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox29.TabIndex = 1
        Me.CheckBox29.Text = "Характеристика"
        '
        'CheckBox30
        '
        Me.CheckBox30.Location = New System.Drawing.Point(16, 16)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox30.TabIndex = 0
        Me.CheckBox30.Text = "Расположение"
        '
        'CheckBox28
        '
        Me.CheckBox28.Location = New System.Drawing.Point(16, 80)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox28.TabIndex = 8
        Me.CheckBox28.Text = "Сетевое имя"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox31)
        Me.GroupBox6.Controls.Add(Me.CheckBox19)
        Me.GroupBox6.Controls.Add(Me.CheckBox20)
        Me.GroupBox6.Controls.Add(Me.CheckBox21)
        Me.GroupBox6.Controls.Add(Me.CheckBox22)
        Me.GroupBox6.Controls.Add(Me.CheckBox23)
        Me.GroupBox6.Controls.Add(Me.CheckBox24)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 160)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(160, 144)
        Me.GroupBox6.TabIndex = 40
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = " Сотрудники "
        '
        'CheckBox31
        '
        Me.CheckBox31.Location = New System.Drawing.Point(16, 112)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox31.TabIndex = 6
        Me.CheckBox31.Text = "Мобильный"
        '
        'CheckBox19
        '
        Me.CheckBox19.Location = New System.Drawing.Point(16, 96)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox19.TabIndex = 5
        Me.CheckBox19.Text = "Должность"
        '
        'CheckBox20
        '
        Me.CheckBox20.Location = New System.Drawing.Point(16, 80)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox20.TabIndex = 4
        Me.CheckBox20.Text = "E-Mail"
        '
        'CheckBox21
        '
        Me.CheckBox21.Location = New System.Drawing.Point(16, 64)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox21.TabIndex = 3
        Me.CheckBox21.Text = "Телефон"
        '
        'CheckBox22
        '
        Me.CheckBox22.Location = New System.Drawing.Point(16, 48)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox22.TabIndex = 2
        Me.CheckBox22.Text = "Основное имя в сети"
        '
        'CheckBox23
        '
        Me.CheckBox23.Location = New System.Drawing.Point(16, 32)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox23.TabIndex = 1
        Me.CheckBox23.Text = "Табельный номер"
        '
        'CheckBox24
        '
        Me.CheckBox24.Location = New System.Drawing.Point(16, 16)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox24.TabIndex = 0
        Me.CheckBox24.Text = "Расположение"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox13)
        Me.GroupBox5.Controls.Add(Me.CheckBox14)
        Me.GroupBox5.Controls.Add(Me.CheckBox15)
        Me.GroupBox5.Controls.Add(Me.CheckBox16)
        Me.GroupBox5.Controls.Add(Me.CheckBox17)
        Me.GroupBox5.Controls.Add(Me.CheckBox18)
        Me.GroupBox5.Location = New System.Drawing.Point(344, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(160, 128)
        Me.GroupBox5.TabIndex = 30
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = " Отделы "
        '
        'CheckBox13
        '
        Me.CheckBox13.Location = New System.Drawing.Point(16, 96)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox13.TabIndex = 5
        Me.CheckBox13.Text = "Руководитель"
        '
        'CheckBox14
        '
        Me.CheckBox14.Location = New System.Drawing.Point(16, 80)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox14.TabIndex = 4
        Me.CheckBox14.Text = "E-Mail"
        '
        'CheckBox15
        '
        Me.CheckBox15.Location = New System.Drawing.Point(16, 64)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox15.TabIndex = 3
        Me.CheckBox15.Text = "Телефон"
        '
        'CheckBox16
        '
        Me.CheckBox16.Location = New System.Drawing.Point(16, 48)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox16.TabIndex = 2
        Me.CheckBox16.Text = "Факс"
        '
        'CheckBox17
        '
        Me.CheckBox17.Location = New System.Drawing.Point(16, 32)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox17.TabIndex = 1
        Me.CheckBox17.Text = "Юридический адрес"
        '
        'CheckBox18
        '
        Me.CheckBox18.Location = New System.Drawing.Point(16, 16)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox18.TabIndex = 0
        Me.CheckBox18.Text = "Почтовый адрес"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox6)
        Me.GroupBox3.Controls.Add(Me.CheckBox5)
        Me.GroupBox3.Controls.Add(Me.CheckBox4)
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(160, 128)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Организации "
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(16, 96)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox6.TabIndex = 14
        Me.CheckBox6.Text = "Руководитель"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(16, 80)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox5.TabIndex = 12
        Me.CheckBox5.Text = "E-Mail"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(16, 64)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox4.TabIndex = 10
        Me.CheckBox4.Text = "Телефон"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(16, 48)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox3.TabIndex = 8
        Me.CheckBox3.Text = "Факс"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(16, 32)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox2.TabIndex = 6
        Me.CheckBox2.Text = "Юридический адрес"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(16, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "Почтовый адрес"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox7)
        Me.GroupBox4.Controls.Add(Me.CheckBox8)
        Me.GroupBox4.Controls.Add(Me.CheckBox9)
        Me.GroupBox4.Controls.Add(Me.CheckBox10)
        Me.GroupBox4.Controls.Add(Me.CheckBox11)
        Me.GroupBox4.Controls.Add(Me.CheckBox12)
        Me.GroupBox4.Location = New System.Drawing.Point(176, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(160, 128)
        Me.GroupBox4.TabIndex = 20
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Подразделения "
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(16, 96)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox7.TabIndex = 5
        Me.CheckBox7.Text = "Руководитель"
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(16, 80)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox8.TabIndex = 4
        Me.CheckBox8.Text = "E-Mail"
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(16, 64)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox9.TabIndex = 3
        Me.CheckBox9.Text = "Телефон"
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(16, 48)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox10.TabIndex = 2
        Me.CheckBox10.Text = "Факс"
        '
        'CheckBox11
        '
        Me.CheckBox11.Location = New System.Drawing.Point(16, 32)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox11.TabIndex = 1
        Me.CheckBox11.Text = "Юридический адрес"
        '
        'CheckBox12
        '
        Me.CheckBox12.Location = New System.Drawing.Point(16, 16)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox12.TabIndex = 0
        Me.CheckBox12.Text = "Почтовый адрес"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckPrice)
        Me.GroupBox1.Controls.Add(Me.CheckPayDate)
        Me.GroupBox1.Controls.Add(Me.CheckPayNom)
        Me.GroupBox1.Controls.Add(Me.CheckWayBillDate)
        Me.GroupBox1.Controls.Add(Me.CheckWayBillNom)
        Me.GroupBox1.Controls.Add(Me.checkNote)
        Me.GroupBox1.Controls.Add(Me.checkDatePlacing)
        Me.GroupBox1.Controls.Add(Me.checkDatePost)
        Me.GroupBox1.Controls.Add(Me.checkBillDate)
        Me.GroupBox1.Controls.Add(Me.checkInvNom)
        Me.GroupBox1.Controls.Add(Me.checkSerNom)
        Me.GroupBox1.Controls.Add(Me.checkModel)
        Me.GroupBox1.Controls.Add(Me.checkType)
        Me.GroupBox1.Controls.Add(Me.checkBillNom)
        Me.GroupBox1.Location = New System.Drawing.Point(344, 160)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 144)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Устройства"
        '
        'CheckPrice
        '
        Me.CheckPrice.Location = New System.Drawing.Point(16, 112)
        Me.CheckPrice.Name = "CheckPrice"
        Me.CheckPrice.Size = New System.Drawing.Size(136, 16)
        Me.CheckPrice.TabIndex = 17
        Me.CheckPrice.Text = "Цена"
        '
        'CheckPayDate
        '
        Me.CheckPayDate.Location = New System.Drawing.Point(152, 112)
        Me.CheckPayDate.Name = "CheckPayDate"
        Me.CheckPayDate.Size = New System.Drawing.Size(136, 16)
        Me.CheckPayDate.TabIndex = 30
        Me.CheckPayDate.Text = "Дата платёжки"
        '
        'CheckPayNom
        '
        Me.CheckPayNom.Location = New System.Drawing.Point(152, 96)
        Me.CheckPayNom.Name = "CheckPayNom"
        Me.CheckPayNom.Size = New System.Drawing.Size(136, 16)
        Me.CheckPayNom.TabIndex = 28
        Me.CheckPayNom.Text = "Платёжка №"
        '
        'CheckWayBillDate
        '
        Me.CheckWayBillDate.Location = New System.Drawing.Point(152, 80)
        Me.CheckWayBillDate.Name = "CheckWayBillDate"
        Me.CheckWayBillDate.Size = New System.Drawing.Size(136, 16)
        Me.CheckWayBillDate.TabIndex = 26
        Me.CheckWayBillDate.Text = "Дата накладной"
        '
        'CheckWayBillNom
        '
        Me.CheckWayBillNom.Location = New System.Drawing.Point(152, 64)
        Me.CheckWayBillNom.Name = "CheckWayBillNom"
        Me.CheckWayBillNom.Size = New System.Drawing.Size(136, 16)
        Me.CheckWayBillNom.TabIndex = 24
        Me.CheckWayBillNom.Text = "Накладная №"
        '
        'checkNote
        '
        Me.checkNote.Location = New System.Drawing.Point(152, 48)
        Me.checkNote.Name = "checkNote"
        Me.checkNote.Size = New System.Drawing.Size(136, 16)
        Me.checkNote.TabIndex = 22
        Me.checkNote.Text = "Примечание"
        '
        'checkDatePlacing
        '
        Me.checkDatePlacing.Location = New System.Drawing.Point(152, 32)
        Me.checkDatePlacing.Name = "checkDatePlacing"
        Me.checkDatePlacing.Size = New System.Drawing.Size(136, 16)
        Me.checkDatePlacing.TabIndex = 20
        Me.checkDatePlacing.Text = "Дата установки"
        '
        'checkDatePost
        '
        Me.checkDatePost.Location = New System.Drawing.Point(152, 16)
        Me.checkDatePost.Name = "checkDatePost"
        Me.checkDatePost.Size = New System.Drawing.Size(136, 16)
        Me.checkDatePost.TabIndex = 18
        Me.checkDatePost.Text = "Дата поступления"
        '
        'checkBillDate
        '
        Me.checkBillDate.Location = New System.Drawing.Point(16, 96)
        Me.checkBillDate.Name = "checkBillDate"
        Me.checkBillDate.Size = New System.Drawing.Size(136, 16)
        Me.checkBillDate.TabIndex = 9
        Me.checkBillDate.Text = "Дата счёта"
        '
        'checkInvNom
        '
        Me.checkInvNom.Location = New System.Drawing.Point(16, 64)
        Me.checkInvNom.Name = "checkInvNom"
        Me.checkInvNom.Size = New System.Drawing.Size(136, 16)
        Me.checkInvNom.TabIndex = 4
        Me.checkInvNom.Text = "Инвентарный номер"
        '
        'checkSerNom
        '
        Me.checkSerNom.Location = New System.Drawing.Point(16, 48)
        Me.checkSerNom.Name = "checkSerNom"
        Me.checkSerNom.Size = New System.Drawing.Size(136, 16)
        Me.checkSerNom.TabIndex = 3
        Me.checkSerNom.Text = "Серийный номер"
        '
        'checkModel
        '
        Me.checkModel.Location = New System.Drawing.Point(16, 32)
        Me.checkModel.Name = "checkModel"
        Me.checkModel.Size = New System.Drawing.Size(136, 16)
        Me.checkModel.TabIndex = 1
        Me.checkModel.Text = "Модель устройства"
        '
        'checkType
        '
        Me.checkType.Location = New System.Drawing.Point(16, 16)
        Me.checkType.Name = "checkType"
        Me.checkType.Size = New System.Drawing.Size(136, 16)
        Me.checkType.TabIndex = 0
        Me.checkType.Text = "Тип устройства"
        '
        'checkBillNom
        '
        Me.checkBillNom.Location = New System.Drawing.Point(16, 80)
        Me.checkBillNom.Name = "checkBillNom"
        Me.checkBillNom.Size = New System.Drawing.Size(136, 16)
        Me.checkBillNom.TabIndex = 8
        Me.checkBillNom.Text = "Номер счёта"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button10)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.tImgDev)
        Me.TabPage2.Controls.Add(Me.Button9)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.tImgOut)
        Me.TabPage2.Controls.Add(Me.Button8)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.tPicture)
        Me.TabPage2.Controls.Add(Me.Button7)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.TSheme)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.t_XLt)
        Me.TabPage2.Controls.Add(Me.t_UserXLT)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.t_conf)
        Me.TabPage2.Controls.Add(Me.t_log)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(650, 358)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Папки для файлов"
        '
        'Button10
        '
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(608, 102)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(24, 24)
        Me.Button10.TabIndex = 110
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(56, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(176, 16)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "Папка изображений устройств"
        '
        'tImgDev
        '
        Me.tImgDev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tImgDev.Location = New System.Drawing.Point(16, 104)
        Me.tImgDev.Name = "tImgDev"
        Me.tImgDev.ReadOnly = True
        Me.tImgDev.Size = New System.Drawing.Size(592, 20)
        Me.tImgDev.TabIndex = 108
        '
        'Button9
        '
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(608, 62)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(24, 24)
        Me.Button9.TabIndex = 106
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(56, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(168, 16)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Папка изображений товаров"
        '
        'tImgOut
        '
        Me.tImgOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tImgOut.Location = New System.Drawing.Point(16, 64)
        Me.tImgOut.Name = "tImgOut"
        Me.tImgOut.ReadOnly = True
        Me.tImgOut.Size = New System.Drawing.Size(592, 20)
        Me.tImgOut.TabIndex = 104
        '
        'Button8
        '
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(608, 22)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(24, 24)
        Me.Button8.TabIndex = 102
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(56, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 16)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Папка для рисунков"
        '
        'tPicture
        '
        Me.tPicture.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tPicture.Location = New System.Drawing.Point(16, 24)
        Me.tPicture.Name = "tPicture"
        Me.tPicture.ReadOnly = True
        Me.tPicture.Size = New System.Drawing.Size(592, 20)
        Me.tPicture.TabIndex = 100
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(608, 142)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(24, 24)
        Me.Button7.TabIndex = 114
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(56, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 16)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Папка цветовых схем"
        '
        'TSheme
        '
        Me.TSheme.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TSheme.Location = New System.Drawing.Point(16, 144)
        Me.TSheme.Name = "TSheme"
        Me.TSheme.ReadOnly = True
        Me.TSheme.Size = New System.Drawing.Size(592, 20)
        Me.TSheme.TabIndex = 112
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(608, 222)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(24, 24)
        Me.Button5.TabIndex = 122
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(56, 208)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 16)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Папка пользовательских шаблонов"
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(608, 182)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(24, 24)
        Me.Button6.TabIndex = 118
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(56, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Папка шаблонов отчётов"
        '
        't_XLt
        '
        Me.t_XLt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.t_XLt.Location = New System.Drawing.Point(16, 184)
        Me.t_XLt.Name = "t_XLt"
        Me.t_XLt.ReadOnly = True
        Me.t_XLt.Size = New System.Drawing.Size(592, 20)
        Me.t_XLt.TabIndex = 116
        '
        't_UserXLT
        '
        Me.t_UserXLT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.t_UserXLT.Location = New System.Drawing.Point(16, 224)
        Me.t_UserXLT.Name = "t_UserXLT"
        Me.t_UserXLT.ReadOnly = True
        Me.t_UserXLT.Size = New System.Drawing.Size(592, 20)
        Me.t_UserXLT.TabIndex = 120
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.rOpenOffice)
        Me.TabPage3.Controls.Add(Me.CheckBox33)
        Me.TabPage3.Controls.Add(Me.c_PWin)
        Me.TabPage3.Controls.Add(Me.txt_OCountry)
        Me.TabPage3.Controls.Add(Me.Label56)
        Me.TabPage3.Controls.Add(Me.txt_ONDS)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.txt_OA)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Controls.Add(Me.txt_ONP)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.CheckBox25)
        Me.TabPage3.Controls.Add(Me.CheckBox32)
        Me.TabPage3.Controls.Add(Me.cMerge2)
        Me.TabPage3.Controls.Add(Me.cMerge1)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.cmbDepot)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.cNet1)
        Me.TabPage3.Controls.Add(Me.cNet2)
        Me.TabPage3.Controls.Add(Me.cGarTo)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.txtGarTo1)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.txtGarTo2)
        Me.TabPage3.Controls.Add(Me.rExcel)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(650, 358)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Дополнительно"
        '
        'rOpenOffice
        '
        Me.rOpenOffice.Location = New System.Drawing.Point(552, 324)
        Me.rOpenOffice.Name = "rOpenOffice"
        Me.rOpenOffice.Size = New System.Drawing.Size(88, 24)
        Me.rOpenOffice.TabIndex = 328
        Me.rOpenOffice.Text = "OpenOffice"
        '
        'CheckBox33
        '
        Me.CheckBox33.Location = New System.Drawing.Point(280, 328)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(184, 16)
        Me.CheckBox33.TabIndex = 55
        Me.CheckBox33.Text = "Сравнение серийных номеров"
        '
        'c_PWin
        '
        Me.c_PWin.Location = New System.Drawing.Point(280, 304)
        Me.c_PWin.Name = "c_PWin"
        Me.c_PWin.Size = New System.Drawing.Size(224, 16)
        Me.c_PWin.TabIndex = 54
        Me.c_PWin.Text = "Сохранять размер и положение окон"
        '
        'txt_OCountry
        '
        Me.txt_OCountry.Location = New System.Drawing.Point(160, 304)
        Me.txt_OCountry.MaxLength = 100
        Me.txt_OCountry.Name = "txt_OCountry"
        Me.txt_OCountry.Size = New System.Drawing.Size(104, 20)
        Me.txt_OCountry.TabIndex = 34
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(24, 306)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(136, 16)
        Me.Label56.TabIndex = 327
        Me.Label56.Text = "Страна происхождения"
        '
        'txt_ONDS
        '
        Me.txt_ONDS.Location = New System.Drawing.Point(208, 256)
        Me.txt_ONDS.MaxLength = 14
        Me.txt_ONDS.Name = "txt_ONDS"
        Me.txt_ONDS.Size = New System.Drawing.Size(56, 20)
        Me.txt_ONDS.TabIndex = 28
        Me.txt_ONDS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(56, 258)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(152, 16)
        Me.Label55.TabIndex = 323
        Me.Label55.Text = "Налоговая ставка (НДС) %"
        '
        'txt_OA
        '
        Me.txt_OA.Location = New System.Drawing.Point(208, 280)
        Me.txt_OA.MaxLength = 14
        Me.txt_OA.Name = "txt_OA"
        Me.txt_OA.Size = New System.Drawing.Size(56, 20)
        Me.txt_OA.TabIndex = 32
        Me.txt_OA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(152, 282)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(56, 16)
        Me.Label54.TabIndex = 322
        Me.Label54.Text = "Акциз %"
        '
        'txt_ONP
        '
        Me.txt_ONP.Location = New System.Drawing.Point(64, 280)
        Me.txt_ONP.MaxLength = 14
        Me.txt_ONP.Name = "txt_ONP"
        Me.txt_ONP.Size = New System.Drawing.Size(56, 20)
        Me.txt_ONP.TabIndex = 30
        Me.txt_ONP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(24, 282)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 16)
        Me.Label52.TabIndex = 321
        Me.Label52.Text = "НП %"
        '
        'CheckBox25
        '
        Me.CheckBox25.Location = New System.Drawing.Point(280, 136)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(224, 24)
        Me.CheckBox25.TabIndex = 44
        Me.CheckBox25.Text = "Запускать импорт в свёрнутом окне"
        '
        'CheckBox32
        '
        Me.CheckBox32.Location = New System.Drawing.Point(280, 112)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(296, 24)
        Me.CheckBox32.TabIndex = 42
        Me.CheckBox32.Text = "Запустить общий импорт после старта программы"
        '
        'cMerge2
        '
        Me.cMerge2.Location = New System.Drawing.Point(280, 80)
        Me.cMerge2.Name = "cMerge2"
        Me.cMerge2.Size = New System.Drawing.Size(328, 24)
        Me.cMerge2.TabIndex = 40
        Me.cMerge2.Text = "Процедуру объединения баз запускать в свёрнутом окне"
        '
        'cMerge1
        '
        Me.cMerge1.Location = New System.Drawing.Point(280, 56)
        Me.cMerge1.Name = "cMerge1"
        Me.cMerge1.Size = New System.Drawing.Size(368, 24)
        Me.cMerge1.TabIndex = 38
        Me.cMerge1.Text = "Запустить процедуру объединения баз после старта программы"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(272, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(368, 16)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Устройства с товарами, удалённые при импорте, хранить на складе"
        '
        'cmbDepot
        '
        Me.cmbDepot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDepot.Location = New System.Drawing.Point(280, 24)
        Me.cmbDepot.MaxDropDownItems = 20
        Me.cmbDepot.Name = "cmbDepot"
        Me.cmbDepot.Size = New System.Drawing.Size(328, 21)
        Me.cmbDepot.TabIndex = 37
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CModF)
        Me.GroupBox2.Controls.Add(Me.CAddF)
        Me.GroupBox2.Controls.Add(Me.CDeleF)
        Me.GroupBox2.Controls.Add(Me.CExitForm)
        Me.GroupBox2.Controls.Add(Me.CEnterForm)
        Me.GroupBox2.Controls.Add(Me.CMod)
        Me.GroupBox2.Controls.Add(Me.CRead)
        Me.GroupBox2.Controls.Add(Me.CDele)
        Me.GroupBox2.Controls.Add(Me.CAdd)
        Me.GroupBox2.Controls.Add(Me.CExit)
        Me.GroupBox2.Controls.Add(Me.CEnter)
        Me.GroupBox2.Controls.Add(Me.CExitMenu)
        Me.GroupBox2.Controls.Add(Me.CEnterMenu)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 240)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "  Отражать события в журнале регистрации "
        '
        'CModF
        '
        Me.CModF.Location = New System.Drawing.Point(32, 152)
        Me.CModF.Name = "CModF"
        Me.CModF.Size = New System.Drawing.Size(200, 16)
        Me.CModF.TabIndex = 18
        Me.CModF.Text = "Сохранять изменённые данные"
        '
        'CAddF
        '
        Me.CAddF.Location = New System.Drawing.Point(32, 184)
        Me.CAddF.Name = "CAddF"
        Me.CAddF.Size = New System.Drawing.Size(200, 16)
        Me.CAddF.TabIndex = 22
        Me.CAddF.Text = "Сохранять добавленные данные"
        '
        'CDeleF
        '
        Me.CDeleF.Location = New System.Drawing.Point(32, 216)
        Me.CDeleF.Name = "CDeleF"
        Me.CDeleF.Size = New System.Drawing.Size(200, 16)
        Me.CDeleF.TabIndex = 26
        Me.CDeleF.Text = "Сохранять удалённые данные"
        '
        'CExitForm
        '
        Me.CExitForm.Location = New System.Drawing.Point(32, 104)
        Me.CExitForm.Name = "CExitForm"
        Me.CExitForm.Size = New System.Drawing.Size(200, 16)
        Me.CExitForm.TabIndex = 12
        Me.CExitForm.Text = "Выход из формы"
        '
        'CEnterForm
        '
        Me.CEnterForm.Location = New System.Drawing.Point(32, 88)
        Me.CEnterForm.Name = "CEnterForm"
        Me.CEnterForm.Size = New System.Drawing.Size(200, 16)
        Me.CEnterForm.TabIndex = 10
        Me.CEnterForm.Text = "Вход в форму"
        '
        'CMod
        '
        Me.CMod.Location = New System.Drawing.Point(32, 136)
        Me.CMod.Name = "CMod"
        Me.CMod.Size = New System.Drawing.Size(200, 16)
        Me.CMod.TabIndex = 16
        Me.CMod.Text = "Корректировка данных"
        '
        'CRead
        '
        Me.CRead.Location = New System.Drawing.Point(32, 120)
        Me.CRead.Name = "CRead"
        Me.CRead.Size = New System.Drawing.Size(200, 16)
        Me.CRead.TabIndex = 14
        Me.CRead.Text = "Просмотр данных"
        '
        'CDele
        '
        Me.CDele.Location = New System.Drawing.Point(32, 200)
        Me.CDele.Name = "CDele"
        Me.CDele.Size = New System.Drawing.Size(200, 16)
        Me.CDele.TabIndex = 24
        Me.CDele.Text = "Удаление данных"
        '
        'CAdd
        '
        Me.CAdd.Location = New System.Drawing.Point(32, 168)
        Me.CAdd.Name = "CAdd"
        Me.CAdd.Size = New System.Drawing.Size(200, 16)
        Me.CAdd.TabIndex = 20
        Me.CAdd.Text = "Добавление данных"
        '
        'CExit
        '
        Me.CExit.Location = New System.Drawing.Point(32, 40)
        Me.CExit.Name = "CExit"
        Me.CExit.Size = New System.Drawing.Size(200, 16)
        Me.CExit.TabIndex = 3
        Me.CExit.Text = "Выход из системы"
        '
        'CEnter
        '
        Me.CEnter.Location = New System.Drawing.Point(32, 24)
        Me.CEnter.Name = "CEnter"
        Me.CEnter.Size = New System.Drawing.Size(200, 16)
        Me.CEnter.TabIndex = 2
        Me.CEnter.Text = "Вход в систему"
        '
        'CExitMenu
        '
        Me.CExitMenu.Location = New System.Drawing.Point(32, 72)
        Me.CExitMenu.Name = "CExitMenu"
        Me.CExitMenu.Size = New System.Drawing.Size(200, 16)
        Me.CExitMenu.TabIndex = 8
        Me.CExitMenu.Text = "Выход из пункта меню"
        '
        'CEnterMenu
        '
        Me.CEnterMenu.Location = New System.Drawing.Point(32, 56)
        Me.CEnterMenu.Name = "CEnterMenu"
        Me.CEnterMenu.Size = New System.Drawing.Size(200, 16)
        Me.CEnterMenu.TabIndex = 6
        Me.CEnterMenu.Text = "Вход в пункт меню"
        '
        'cGarTo
        '
        Me.cGarTo.Location = New System.Drawing.Point(280, 224)
        Me.cGarTo.Name = "cGarTo"
        Me.cGarTo.Size = New System.Drawing.Size(360, 24)
        Me.cGarTo.TabIndex = 48
        Me.cGarTo.Text = "Показывать после старта устр., у которых истёк срок гарантии "
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(296, 256)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(264, 16)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Предупреждать за дней до окончании гарантии"
        '
        'txtGarTo1
        '
        Me.txtGarTo1.Location = New System.Drawing.Point(560, 254)
        Me.txtGarTo1.MaxLength = 5
        Me.txtGarTo1.Name = "txtGarTo1"
        Me.txtGarTo1.Size = New System.Drawing.Size(64, 20)
        Me.txtGarTo1.TabIndex = 50
        Me.txtGarTo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(312, 280)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(248, 16)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Уведомлять в теч. дней после окон. гарантии"
        '
        'txtGarTo2
        '
        Me.txtGarTo2.Location = New System.Drawing.Point(560, 278)
        Me.txtGarTo2.MaxLength = 5
        Me.txtGarTo2.Name = "txtGarTo2"
        Me.txtGarTo2.Size = New System.Drawing.Size(64, 20)
        Me.txtGarTo2.TabIndex = 52
        Me.txtGarTo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rExcel
        '
        Me.rExcel.Location = New System.Drawing.Point(552, 304)
        Me.rExcel.Name = "rExcel"
        Me.rExcel.Size = New System.Drawing.Size(72, 24)
        Me.rExcel.TabIndex = 0
        Me.rExcel.Text = "Excel"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox8)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(650, 358)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Колонки списка"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.cList40)
        Me.GroupBox8.Controls.Add(Me.cList39)
        Me.GroupBox8.Controls.Add(Me.cList38)
        Me.GroupBox8.Controls.Add(Me.cList37)
        Me.GroupBox8.Controls.Add(Me.cList36)
        Me.GroupBox8.Controls.Add(Me.cList35)
        Me.GroupBox8.Controls.Add(Me.cList34)
        Me.GroupBox8.Controls.Add(Me.cList33)
        Me.GroupBox8.Controls.Add(Me.cList32)
        Me.GroupBox8.Controls.Add(Me.cList31)
        Me.GroupBox8.Controls.Add(Me.cList30)
        Me.GroupBox8.Controls.Add(Me.cList29)
        Me.GroupBox8.Controls.Add(Me.cList28)
        Me.GroupBox8.Controls.Add(Me.cList27)
        Me.GroupBox8.Controls.Add(Me.cList26)
        Me.GroupBox8.Controls.Add(Me.cList25)
        Me.GroupBox8.Controls.Add(Me.cList24)
        Me.GroupBox8.Controls.Add(Me.cList23)
        Me.GroupBox8.Controls.Add(Me.cList22)
        Me.GroupBox8.Controls.Add(Me.cList21)
        Me.GroupBox8.Controls.Add(Me.cList20)
        Me.GroupBox8.Controls.Add(Me.cList19)
        Me.GroupBox8.Controls.Add(Me.cList18)
        Me.GroupBox8.Controls.Add(Me.cList17)
        Me.GroupBox8.Controls.Add(Me.cList16)
        Me.GroupBox8.Controls.Add(Me.cList15)
        Me.GroupBox8.Controls.Add(Me.cList14)
        Me.GroupBox8.Controls.Add(Me.cList13)
        Me.GroupBox8.Controls.Add(Me.cList12)
        Me.GroupBox8.Controls.Add(Me.cList11)
        Me.GroupBox8.Controls.Add(Me.cList10)
        Me.GroupBox8.Controls.Add(Me.cList9)
        Me.GroupBox8.Controls.Add(Me.cList8)
        Me.GroupBox8.Controls.Add(Me.cList7)
        Me.GroupBox8.Controls.Add(Me.cList6)
        Me.GroupBox8.Controls.Add(Me.cList5)
        Me.GroupBox8.Controls.Add(Me.cList4)
        Me.GroupBox8.Controls.Add(Me.cList3)
        Me.GroupBox8.Controls.Add(Me.cList2)
        Me.GroupBox8.Controls.Add(Me.cList1)
        Me.GroupBox8.Controls.Add(Me.cList0)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(632, 320)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        '
        'cList40
        '
        Me.cList40.Location = New System.Drawing.Point(304, 120)
        Me.cList40.Name = "cList40"
        Me.cList40.Size = New System.Drawing.Size(128, 16)
        Me.cList40.TabIndex = 40
        Me.cList40.Text = "Примечание"
        '
        'cList39
        '
        Me.cList39.Location = New System.Drawing.Point(304, 104)
        Me.cList39.Name = "cList39"
        Me.cList39.Size = New System.Drawing.Size(128, 16)
        Me.cList39.TabIndex = 39
        Me.cList39.Text = "Профилактика"
        '
        'cList38
        '
        Me.cList38.Location = New System.Drawing.Point(304, 88)
        Me.cList38.Name = "cList38"
        Me.cList38.Size = New System.Drawing.Size(128, 16)
        Me.cList38.TabIndex = 38
        Me.cList38.Text = "Устанавливал"
        '
        'cList37
        '
        Me.cList37.Location = New System.Drawing.Point(304, 72)
        Me.cList37.Name = "cList37"
        Me.cList37.Size = New System.Drawing.Size(128, 16)
        Me.cList37.TabIndex = 37
        Me.cList37.Text = "Дата ликвидации"
        '
        'cList36
        '
        Me.cList36.Location = New System.Drawing.Point(304, 56)
        Me.cList36.Name = "cList36"
        Me.cList36.Size = New System.Drawing.Size(128, 16)
        Me.cList36.TabIndex = 36
        Me.cList36.Text = "Дата изготовления"
        '
        'cList35
        '
        Me.cList35.Location = New System.Drawing.Point(304, 40)
        Me.cList35.Name = "cList35"
        Me.cList35.Size = New System.Drawing.Size(128, 16)
        Me.cList35.TabIndex = 35
        Me.cList35.Text = "Гарантия до"
        '
        'cList34
        '
        Me.cList34.Location = New System.Drawing.Point(304, 24)
        Me.cList34.Name = "cList34"
        Me.cList34.Size = New System.Drawing.Size(128, 16)
        Me.cList34.TabIndex = 34
        Me.cList34.Text = "Срок гарантии"
        '
        'cList33
        '
        Me.cList33.Location = New System.Drawing.Point(160, 280)
        Me.cList33.Name = "cList33"
        Me.cList33.Size = New System.Drawing.Size(128, 16)
        Me.cList33.TabIndex = 33
        Me.cList33.Text = "От"
        '
        'cList32
        '
        Me.cList32.Location = New System.Drawing.Point(160, 264)
        Me.cList32.Name = "cList32"
        Me.cList32.Size = New System.Drawing.Size(128, 16)
        Me.cList32.TabIndex = 32
        Me.cList32.Text = "Гар. талон"
        '
        'cList31
        '
        Me.cList31.Location = New System.Drawing.Point(160, 248)
        Me.cList31.Name = "cList31"
        Me.cList31.Size = New System.Drawing.Size(128, 16)
        Me.cList31.TabIndex = 31
        Me.cList31.Text = "Установка"
        '
        'cList30
        '
        Me.cList30.Location = New System.Drawing.Point(160, 232)
        Me.cList30.Name = "cList30"
        Me.cList30.Size = New System.Drawing.Size(128, 16)
        Me.cList30.TabIndex = 30
        Me.cList30.Text = "Дополнение"
        '
        'cList29
        '
        Me.cList29.Location = New System.Drawing.Point(160, 216)
        Me.cList29.Name = "cList29"
        Me.cList29.Size = New System.Drawing.Size(128, 16)
        Me.cList29.TabIndex = 29
        Me.cList29.Text = "Состояние"
        '
        'cList28
        '
        Me.cList28.Location = New System.Drawing.Point(160, 200)
        Me.cList28.Name = "cList28"
        Me.cList28.Size = New System.Drawing.Size(128, 16)
        Me.cList28.TabIndex = 28
        Me.cList28.Text = "Ликвидация"
        '
        'cList27
        '
        Me.cList27.Location = New System.Drawing.Point(160, 184)
        Me.cList27.Name = "cList27"
        Me.cList27.Size = New System.Drawing.Size(128, 16)
        Me.cList27.TabIndex = 27
        Me.cList27.Text = "Драйвер"
        '
        'cList26
        '
        Me.cList26.Location = New System.Drawing.Point(160, 168)
        Me.cList26.Name = "cList26"
        Me.cList26.Size = New System.Drawing.Size(128, 16)
        Me.cList26.TabIndex = 26
        Me.cList26.Text = "Поставщик"
        '
        'cList25
        '
        Me.cList25.Location = New System.Drawing.Point(160, 152)
        Me.cList25.Name = "cList25"
        Me.cList25.Size = New System.Drawing.Size(128, 16)
        Me.cList25.TabIndex = 25
        Me.cList25.Text = "Дата платёжки"
        '
        'cList24
        '
        Me.cList24.Location = New System.Drawing.Point(160, 136)
        Me.cList24.Name = "cList24"
        Me.cList24.Size = New System.Drawing.Size(128, 16)
        Me.cList24.TabIndex = 24
        Me.cList24.Text = "№ платёжки"
        '
        'cList23
        '
        Me.cList23.Location = New System.Drawing.Point(160, 120)
        Me.cList23.Name = "cList23"
        Me.cList23.Size = New System.Drawing.Size(128, 16)
        Me.cList23.TabIndex = 23
        Me.cList23.Text = "Дата накладной"
        '
        'cList22
        '
        Me.cList22.Location = New System.Drawing.Point(160, 104)
        Me.cList22.Name = "cList22"
        Me.cList22.Size = New System.Drawing.Size(128, 16)
        Me.cList22.TabIndex = 22
        Me.cList22.Text = "№ накладной"
        '
        'cList21
        '
        Me.cList21.Location = New System.Drawing.Point(160, 88)
        Me.cList21.Name = "cList21"
        Me.cList21.Size = New System.Drawing.Size(128, 16)
        Me.cList21.TabIndex = 21
        Me.cList21.Text = "Дата счёта"
        '
        'cList20
        '
        Me.cList20.Location = New System.Drawing.Point(160, 72)
        Me.cList20.Name = "cList20"
        Me.cList20.Size = New System.Drawing.Size(128, 16)
        Me.cList20.TabIndex = 20
        Me.cList20.Text = "№ счёта"
        '
        'cList19
        '
        Me.cList19.Location = New System.Drawing.Point(160, 56)
        Me.cList19.Name = "cList19"
        Me.cList19.Size = New System.Drawing.Size(128, 16)
        Me.cList19.TabIndex = 19
        Me.cList19.Text = "Телефон"
        '
        'cList18
        '
        Me.cList18.Location = New System.Drawing.Point(160, 40)
        Me.cList18.Name = "cList18"
        Me.cList18.Size = New System.Drawing.Size(128, 16)
        Me.cList18.TabIndex = 18
        Me.cList18.Text = "Должность"
        '
        'cList17
        '
        Me.cList17.Location = New System.Drawing.Point(160, 24)
        Me.cList17.Name = "cList17"
        Me.cList17.Size = New System.Drawing.Size(128, 16)
        Me.cList17.TabIndex = 17
        Me.cList17.Text = "Сетевое имя"
        '
        'cList16
        '
        Me.cList16.Location = New System.Drawing.Point(16, 280)
        Me.cList16.Name = "cList16"
        Me.cList16.Size = New System.Drawing.Size(128, 16)
        Me.cList16.TabIndex = 16
        Me.cList16.Text = "Характеристика"
        '
        'cList15
        '
        Me.cList15.Location = New System.Drawing.Point(16, 264)
        Me.cList15.Name = "cList15"
        Me.cList15.Size = New System.Drawing.Size(128, 16)
        Me.cList15.TabIndex = 15
        Me.cList15.Text = "Адрес"
        '
        'cList14
        '
        Me.cList14.Location = New System.Drawing.Point(16, 248)
        Me.cList14.Name = "cList14"
        Me.cList14.Size = New System.Drawing.Size(128, 16)
        Me.cList14.TabIndex = 14
        Me.cList14.Text = "Склад"
        '
        'cList13
        '
        Me.cList13.Location = New System.Drawing.Point(16, 232)
        Me.cList13.Name = "cList13"
        Me.cList13.Size = New System.Drawing.Size(128, 16)
        Me.cList13.TabIndex = 13
        Me.cList13.Text = "Сотрудник"
        '
        'cList12
        '
        Me.cList12.Location = New System.Drawing.Point(16, 216)
        Me.cList12.Name = "cList12"
        Me.cList12.Size = New System.Drawing.Size(128, 16)
        Me.cList12.TabIndex = 12
        Me.cList12.Text = "Рабочее место"
        '
        'cList11
        '
        Me.cList11.Location = New System.Drawing.Point(16, 200)
        Me.cList11.Name = "cList11"
        Me.cList11.Size = New System.Drawing.Size(128, 16)
        Me.cList11.TabIndex = 11
        Me.cList11.Text = "Участок"
        '
        'cList10
        '
        Me.cList10.Location = New System.Drawing.Point(16, 184)
        Me.cList10.Name = "cList10"
        Me.cList10.Size = New System.Drawing.Size(128, 16)
        Me.cList10.TabIndex = 10
        Me.cList10.Text = "Подразделение"
        '
        'cList9
        '
        Me.cList9.Location = New System.Drawing.Point(16, 168)
        Me.cList9.Name = "cList9"
        Me.cList9.Size = New System.Drawing.Size(128, 16)
        Me.cList9.TabIndex = 9
        Me.cList9.Text = "Организация"
        '
        'cList8
        '
        Me.cList8.Location = New System.Drawing.Point(16, 152)
        Me.cList8.Name = "cList8"
        Me.cList8.Size = New System.Drawing.Size(128, 16)
        Me.cList8.TabIndex = 8
        Me.cList8.Text = "Цена УЕ"
        '
        'cList7
        '
        Me.cList7.Location = New System.Drawing.Point(16, 136)
        Me.cList7.Name = "cList7"
        Me.cList7.Size = New System.Drawing.Size(128, 16)
        Me.cList7.TabIndex = 7
        Me.cList7.Text = "Курс УЕ"
        '
        'cList6
        '
        Me.cList6.Location = New System.Drawing.Point(16, 120)
        Me.cList6.Name = "cList6"
        Me.cList6.Size = New System.Drawing.Size(128, 16)
        Me.cList6.TabIndex = 6
        Me.cList6.Text = "Цена"
        '
        'cList5
        '
        Me.cList5.Location = New System.Drawing.Point(16, 104)
        Me.cList5.Name = "cList5"
        Me.cList5.Size = New System.Drawing.Size(128, 16)
        Me.cList5.TabIndex = 5
        Me.cList5.Text = "Инвентарный №"
        '
        'cList4
        '
        Me.cList4.Location = New System.Drawing.Point(16, 88)
        Me.cList4.Name = "cList4"
        Me.cList4.Size = New System.Drawing.Size(128, 16)
        Me.cList4.TabIndex = 4
        Me.cList4.Text = "Серийный №"
        '
        'cList3
        '
        Me.cList3.Location = New System.Drawing.Point(16, 72)
        Me.cList3.Name = "cList3"
        Me.cList3.Size = New System.Drawing.Size(128, 16)
        Me.cList3.TabIndex = 3
        Me.cList3.Text = "Дата установки"
        '
        'cList2
        '
        Me.cList2.Location = New System.Drawing.Point(16, 56)
        Me.cList2.Name = "cList2"
        Me.cList2.Size = New System.Drawing.Size(128, 16)
        Me.cList2.TabIndex = 2
        Me.cList2.Text = "Дата поступления"
        '
        'cList1
        '
        Me.cList1.Location = New System.Drawing.Point(16, 40)
        Me.cList1.Name = "cList1"
        Me.cList1.Size = New System.Drawing.Size(128, 16)
        Me.cList1.TabIndex = 1
        Me.cList1.Text = "Модель устройства"
        '
        'cList0
        '
        Me.cList0.Location = New System.Drawing.Point(16, 24)
        Me.cList0.Name = "cList0"
        Me.cList0.Size = New System.Drawing.Size(128, 16)
        Me.cList0.TabIndex = 0
        Me.cList0.Text = "Тип устройства"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox9)
        Me.TabPage6.Controls.Add(Me.CheckAutoHistory)
        Me.TabPage6.Controls.Add(Me.CheckSuppInvDevice)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(650, 358)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Дополнения"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.tNumber)
        Me.GroupBox9.Controls.Add(Me.CheckNumber)
        Me.GroupBox9.Controls.Add(Me.CheckInvNomDevice)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 64)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(304, 72)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = " Инвентарные номера устройств "
        '
        'tNumber
        '
        Me.tNumber.Location = New System.Drawing.Point(104, 42)
        Me.tNumber.MaxLength = 12
        Me.tNumber.Name = "tNumber"
        Me.tNumber.Size = New System.Drawing.Size(64, 20)
        Me.tNumber.TabIndex = 2
        '
        'CheckNumber
        '
        Me.CheckNumber.Location = New System.Drawing.Point(8, 40)
        Me.CheckNumber.Name = "CheckNumber"
        Me.CheckNumber.Size = New System.Drawing.Size(96, 24)
        Me.CheckNumber.TabIndex = 1
        Me.CheckNumber.Text = "Разрядность"
        '
        'CheckInvNomDevice
        '
        Me.CheckInvNomDevice.Location = New System.Drawing.Point(8, 16)
        Me.CheckInvNomDevice.Name = "CheckInvNomDevice"
        Me.CheckInvNomDevice.Size = New System.Drawing.Size(232, 24)
        Me.CheckInvNomDevice.TabIndex = 0
        Me.CheckInvNomDevice.Text = "Автоприсвоение инвентарных номеров"
        '
        'CheckAutoHistory
        '
        Me.CheckAutoHistory.Location = New System.Drawing.Point(16, 16)
        Me.CheckAutoHistory.Name = "CheckAutoHistory"
        Me.CheckAutoHistory.Size = New System.Drawing.Size(320, 16)
        Me.CheckAutoHistory.TabIndex = 2
        Me.CheckAutoHistory.Text = "Вести историю перемещений устройств по умолчанию"
        '
        'CheckSuppInvDevice
        '
        Me.CheckSuppInvDevice.Location = New System.Drawing.Point(16, 40)
        Me.CheckSuppInvDevice.Name = "CheckSuppInvDevice"
        Me.CheckSuppInvDevice.Size = New System.Drawing.Size(320, 16)
        Me.CheckSuppInvDevice.TabIndex = 4
        Me.CheckSuppInvDevice.Text = "Запрет дублирования инвентарных номеров устройств"
        '
        'frmSetup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(658, 384)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetup"
        Me.Text = "Настройка программы"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
