Partial Public Class frmSprPeopleNew
    Inherits Computers_Keeper.parent

#Region " Windows Form Designer generated code "

<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSprPeopleNew))
        '
        'txtNFile2
        '
        Me.txtNFile2.ReadOnly = True
        Me.txtNFile2.Size = New System.Drawing.Size(251, 20)
        Me.txtNFile2.TabIndex = 144
        Me.txtNFile2.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Файл рисунка 2"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.pctDep, Me.Button15, Me.Button14, Me.Button13, Me.lsv1, Me.Label32, Me.txtMac, Me.Label43, Me.txtDopI, Me.Label42, Me.txtPar, Me.Label41, Me.txtSh, Me.Label40, Me.txtM, Me.Label39, Me.txtDns2, Me.Label38, Me.txtDns1, Me.txtIp, Me.Label33, Me.ptcp})
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(443, 337)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Сеть"
        '
        'pctDep
        '
        Me.pctDep.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.pctDep.Image = CType(resources.GetObject("pctDep.Image"), System.Drawing.Bitmap)
        Me.pctDep.Location = New System.Drawing.Point(8, 240)
        Me.pctDep.Name = "pctDep"
        Me.pctDep.Size = New System.Drawing.Size(24, 24)
        Me.pctDep.TabIndex = 215
        Me.pctDep.TabStop = False
        Me.pctDep.Visible = False
        '
        'lsv1
        '
        Me.lsv1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.Location = New System.Drawing.Point(8, 8)
        Me.lsv1.MultiSelect = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(427, 96)
        Me.lsv1.TabIndex = 110
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label32.Location = New System.Drawing.Point(48, 248)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 16)
        Me.Label32.TabIndex = 213
        Me.Label32.Text = "MAC"
        '
        'txtMac
        '
        Me.txtMac.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMac.Location = New System.Drawing.Point(80, 248)
        Me.txtMac.MaxLength = 30
        Me.txtMac.Name = "txtMac"
        Me.txtMac.Size = New System.Drawing.Size(128, 20)
        Me.txtMac.TabIndex = 122
        Me.txtMac.Text = ""
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label43.Location = New System.Drawing.Point(232, 112)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(112, 16)
        Me.Label43.TabIndex = 211
        Me.Label43.Text = "Дополнительные"
        '
        'txtDopI
        '
        Me.txtDopI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDopI.Location = New System.Drawing.Point(216, 128)
        Me.txtDopI.MaxLength = 250
        Me.txtDopI.Multiline = True
        Me.txtDopI.Name = "txtDopI"
        Me.txtDopI.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDopI.Size = New System.Drawing.Size(219, 168)
        Me.txtDopI.TabIndex = 132
        Me.txtDopI.Text = ""
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label42.Location = New System.Drawing.Point(8, 272)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(72, 16)
        Me.Label42.TabIndex = 209
        Me.Label42.Text = "Параметры"
        '
        'txtPar
        '
        Me.txtPar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPar.Location = New System.Drawing.Point(80, 272)
        Me.txtPar.MaxLength = 20
        Me.txtPar.Name = "txtPar"
        Me.txtPar.Size = New System.Drawing.Size(128, 20)
        Me.txtPar.TabIndex = 124
        Me.txtPar.Text = ""
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label41.Location = New System.Drawing.Point(40, 176)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 16)
        Me.Label41.TabIndex = 207
        Me.Label41.Text = "Шлюз"
        '
        'txtSh
        '
        Me.txtSh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSh.Location = New System.Drawing.Point(80, 176)
        Me.txtSh.MaxLength = 20
        Me.txtSh.Name = "txtSh"
        Me.txtSh.Size = New System.Drawing.Size(128, 20)
        Me.txtSh.TabIndex = 116
        Me.txtSh.Text = ""
        '
        'Label40
        '
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label40.Location = New System.Drawing.Point(32, 152)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(48, 16)
        Me.Label40.TabIndex = 205
        Me.Label40.Text = "Маска"
        '
        'txtM
        '
        Me.txtM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtM.Location = New System.Drawing.Point(80, 152)
        Me.txtM.MaxLength = 20
        Me.txtM.Name = "txtM"
        Me.txtM.Size = New System.Drawing.Size(128, 20)
        Me.txtM.TabIndex = 114
        Me.txtM.Text = ""
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label39.Location = New System.Drawing.Point(40, 224)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(40, 16)
        Me.Label39.TabIndex = 203
        Me.Label39.Text = "DNS2"
        '
        'txtDns2
        '
        Me.txtDns2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDns2.Location = New System.Drawing.Point(80, 224)
        Me.txtDns2.MaxLength = 20
        Me.txtDns2.Name = "txtDns2"
        Me.txtDns2.Size = New System.Drawing.Size(128, 20)
        Me.txtDns2.TabIndex = 120
        Me.txtDns2.Text = ""
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label38.Location = New System.Drawing.Point(40, 200)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 16)
        Me.Label38.TabIndex = 201
        Me.Label38.Text = "DNS1"
        '
        'txtDns1
        '
        Me.txtDns1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDns1.Location = New System.Drawing.Point(80, 200)
        Me.txtDns1.MaxLength = 20
        Me.txtDns1.Name = "txtDns1"
        Me.txtDns1.Size = New System.Drawing.Size(128, 20)
        Me.txtDns1.TabIndex = 118
        Me.txtDns1.Text = ""
        '
        'txtIp
        '
        Me.txtIp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIp.Location = New System.Drawing.Point(80, 128)
        Me.txtIp.MaxLength = 20
        Me.txtIp.Name = "txtIp"
        Me.txtIp.Size = New System.Drawing.Size(128, 20)
        Me.txtIp.TabIndex = 112
        Me.txtIp.Text = ""
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label33.Location = New System.Drawing.Point(24, 128)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 21)
        Me.Label33.TabIndex = 198
        Me.Label33.Text = "IP адрес"
        '
        'ptcp
        '
        Me.ptcp.Image = CType(resources.GetObject("ptcp.Image"), System.Drawing.Bitmap)
        Me.ptcp.Location = New System.Drawing.Point(408, 152)
        Me.ptcp.Name = "ptcp"
        Me.ptcp.Size = New System.Drawing.Size(24, 24)
        Me.ptcp.TabIndex = 214
        Me.ptcp.TabStop = False
        Me.ptcp.Visible = False
        '
        'TabPage8
        '
        Me.TabPage8.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button86, Me.CheckPublicEMailPlace, Me.CheckLocalEMailPlace, Me.CheckInterNetPlace, Me.CheckBox2, Me.Button33, Me.Button34, Me.Label81, Me.Button35, Me.txtNFileIP, Me.Button27, Me.Button21, Me.txtAddNetP, Me.Label60, Me.Label61, Me.txtEMailP, Me.Label62, Me.txtFaxP, Me.Label63, Me.txtPhoneP, Me.Label64, Me.txtNameP, Me.txtNetNameP, Me.Label65, Me.txtHar, Me.Label66, Me.Label67, Me.txtAdrP, Me.Label68, Me.cmbDomainP, Me.Label69, Me.txtNoteP, Me.Label70, Me.Button22, Me.txtNFileP})
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(443, 337)
        Me.TabPage8.TabIndex = 8
        Me.TabPage8.Text = "Основное"
        '
        'CheckPublicEMailPlace
        '
        Me.CheckPublicEMailPlace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckPublicEMailPlace.Location = New System.Drawing.Point(315, 80)
        Me.CheckPublicEMailPlace.Name = "CheckPublicEMailPlace"
        Me.CheckPublicEMailPlace.Size = New System.Drawing.Size(104, 16)
        Me.CheckPublicEMailPlace.TabIndex = 193
        Me.CheckPublicEMailPlace.Text = "Внешний EMail"
        '
        'CheckLocalEMailPlace
        '
        Me.CheckLocalEMailPlace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckLocalEMailPlace.Location = New System.Drawing.Point(315, 64)
        Me.CheckLocalEMailPlace.Name = "CheckLocalEMailPlace"
        Me.CheckLocalEMailPlace.Size = New System.Drawing.Size(120, 16)
        Me.CheckLocalEMailPlace.TabIndex = 192
        Me.CheckLocalEMailPlace.Text = "Внутренний EMail"
        '
        'CheckInterNetPlace
        '
        Me.CheckInterNetPlace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckInterNetPlace.Location = New System.Drawing.Point(315, 48)
        Me.CheckInterNetPlace.Name = "CheckInterNetPlace"
        Me.CheckInterNetPlace.Size = New System.Drawing.Size(112, 16)
        Me.CheckInterNetPlace.TabIndex = 191
        Me.CheckInterNetPlace.Text = "Наличие Internet"
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox2.Location = New System.Drawing.Point(227, 264)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(200, 16)
        Me.CheckBox2.TabIndex = 29
        Me.CheckBox2.Text = "Учитывать при общем импорте"
        '
        'Label81
        '
        Me.Label81.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label81.Location = New System.Drawing.Point(243, 224)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(96, 16)
        Me.Label81.TabIndex = 190
        Me.Label81.Text = "Файл импорта"
        '
        'txtNFileIP
        '
        Me.txtNFileIP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNFileIP.Location = New System.Drawing.Point(227, 240)
        Me.txtNFileIP.MaxLength = 30
        Me.txtNFileIP.Name = "txtNFileIP"
        Me.txtNFileIP.Size = New System.Drawing.Size(136, 20)
        Me.txtNFileIP.TabIndex = 26
        Me.txtNFileIP.Text = ""
        '
        'txtAddNetP
        '
        Me.txtAddNetP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddNetP.Location = New System.Drawing.Point(8, 240)
        Me.txtAddNetP.MaxLength = 250
        Me.txtAddNetP.Multiline = True
        Me.txtAddNetP.Name = "txtAddNetP"
        Me.txtAddNetP.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddNetP.Size = New System.Drawing.Size(211, 32)
        Me.txtAddNetP.TabIndex = 25
        Me.txtAddNetP.Text = ""
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(24, 224)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(184, 16)
        Me.Label60.TabIndex = 185
        Me.Label60.Text = "Дополнительные сетевые имена"
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(64, 146)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(40, 16)
        Me.Label61.TabIndex = 155
        Me.Label61.Text = "E-Mail"
        '
        'txtEMailP
        '
        Me.txtEMailP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEMailP.Location = New System.Drawing.Point(104, 144)
        Me.txtEMailP.MaxLength = 40
        Me.txtEMailP.Name = "txtEMailP"
        Me.txtEMailP.Size = New System.Drawing.Size(131, 20)
        Me.txtEMailP.TabIndex = 12
        Me.txtEMailP.Text = ""
        '
        'Label62
        '
        Me.Label62.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label62.Location = New System.Drawing.Point(251, 122)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(40, 16)
        Me.Label62.TabIndex = 153
        Me.Label62.Text = "Факс"
        '
        'txtFaxP
        '
        Me.txtFaxP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFaxP.Location = New System.Drawing.Point(291, 120)
        Me.txtFaxP.MaxLength = 40
        Me.txtFaxP.Name = "txtFaxP"
        Me.txtFaxP.Size = New System.Drawing.Size(139, 20)
        Me.txtFaxP.TabIndex = 14
        Me.txtFaxP.Text = ""
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(48, 122)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(56, 16)
        Me.Label63.TabIndex = 151
        Me.Label63.Text = "Телефон"
        '
        'txtPhoneP
        '
        Me.txtPhoneP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhoneP.Location = New System.Drawing.Point(104, 120)
        Me.txtPhoneP.MaxLength = 30
        Me.txtPhoneP.Name = "txtPhoneP"
        Me.txtPhoneP.Size = New System.Drawing.Size(131, 20)
        Me.txtPhoneP.TabIndex = 10
        Me.txtPhoneP.Text = ""
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(16, 18)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(88, 16)
        Me.Label64.TabIndex = 136
        Me.Label64.Text = "Наименование"
        '
        'txtNameP
        '
        Me.txtNameP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNameP.Location = New System.Drawing.Point(104, 16)
        Me.txtNameP.MaxLength = 150
        Me.txtNameP.Name = "txtNameP"
        Me.txtNameP.Size = New System.Drawing.Size(307, 20)
        Me.txtNameP.TabIndex = 4
        Me.txtNameP.Text = ""
        '
        'txtNetNameP
        '
        Me.txtNetNameP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNetNameP.Location = New System.Drawing.Point(8, 200)
        Me.txtNetNameP.MaxLength = 30
        Me.txtNetNameP.Name = "txtNetNameP"
        Me.txtNetNameP.Size = New System.Drawing.Size(211, 20)
        Me.txtNetNameP.TabIndex = 18
        Me.txtNetNameP.Text = ""
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(24, 184)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(128, 21)
        Me.Label65.TabIndex = 137
        Me.Label65.Text = "Основное сетевое имя"
        '
        'txtHar
        '
        Me.txtHar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHar.Location = New System.Drawing.Point(104, 48)
        Me.txtHar.MaxLength = 150
        Me.txtHar.Name = "txtHar"
        Me.txtHar.Size = New System.Drawing.Size(203, 20)
        Me.txtHar.TabIndex = 6
        Me.txtHar.Text = ""
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(8, 50)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(96, 16)
        Me.Label66.TabIndex = 138
        Me.Label66.Text = "Характеристика"
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(16, 82)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(88, 16)
        Me.Label67.TabIndex = 139
        Me.Label67.Text = "Расположение"
        '
        'txtAdrP
        '
        Me.txtAdrP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAdrP.Location = New System.Drawing.Point(104, 80)
        Me.txtAdrP.MaxLength = 40
        Me.txtAdrP.Name = "txtAdrP"
        Me.txtAdrP.Size = New System.Drawing.Size(203, 20)
        Me.txtAdrP.TabIndex = 8
        Me.txtAdrP.Text = ""
        '
        'Label68
        '
        Me.Label68.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label68.Location = New System.Drawing.Point(243, 146)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(48, 16)
        Me.Label68.TabIndex = 147
        Me.Label68.Text = "Домен"
        '
        'cmbDomainP
        '
        Me.cmbDomainP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDomainP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDomainP.Location = New System.Drawing.Point(291, 144)
        Me.cmbDomainP.MaxDropDownItems = 15
        Me.cmbDomainP.Name = "cmbDomainP"
        Me.cmbDomainP.Size = New System.Drawing.Size(120, 20)
        Me.cmbDomainP.TabIndex = 16
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(24, 272)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(72, 16)
        Me.Label69.TabIndex = 140
        Me.Label69.Text = "Примечание"
        '
        'txtNoteP
        '
        Me.txtNoteP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoteP.Location = New System.Drawing.Point(8, 288)
        Me.txtNoteP.MaxLength = 250
        Me.txtNoteP.Multiline = True
        Me.txtNoteP.Name = "txtNoteP"
        Me.txtNoteP.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteP.Size = New System.Drawing.Size(427, 40)
        Me.txtNoteP.TabIndex = 30
        Me.txtNoteP.Text = ""
        '
        'Label70
        '
        Me.Label70.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label70.Location = New System.Drawing.Point(243, 184)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(112, 16)
        Me.Label70.TabIndex = 184
        Me.Label70.Text = "Файл конфигурации"
        '
        'txtNFileP
        '
        Me.txtNFileP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNFileP.Location = New System.Drawing.Point(227, 200)
        Me.txtNFileP.MaxLength = 30
        Me.txtNFileP.Name = "txtNFileP"
        Me.txtNFileP.Size = New System.Drawing.Size(136, 20)
        Me.txtNFileP.TabIndex = 20
        Me.txtNFileP.Text = ""
        '
        'TabPage9
        '
        Me.TabPage9.Controls.AddRange(New System.Windows.Forms.Control() {Me.pctPlaceService, Me.Button67, Me.Button68, Me.trvPlaceService, Me.Label111, Me.TextBox4P, Me.Label75, Me.TextBox11, Me.TextBox12, Me.Button23, Me.Button24, Me.Button25, Me.Button26, Me.TreeView1, Me.TreeView2, Me.Label71, Me.Label72, Me.Label73, Me.Label74})
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(443, 337)
        Me.TabPage9.TabIndex = 9
        Me.TabPage9.Text = "Дополнительно"
        '
        'pctPlaceService
        '
        Me.pctPlaceService.Image = CType(resources.GetObject("pctPlaceService.Image"), System.Drawing.Bitmap)
        Me.pctPlaceService.Location = New System.Drawing.Point(200, 288)
        Me.pctPlaceService.Name = "pctPlaceService"
        Me.pctPlaceService.Size = New System.Drawing.Size(24, 24)
        Me.pctPlaceService.TabIndex = 336
        Me.pctPlaceService.TabStop = False
        Me.pctPlaceService.Visible = False
        '
        'trvPlaceService
        '
        Me.trvPlaceService.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvPlaceService.FullRowSelect = True
        Me.trvPlaceService.HideSelection = False
        Me.trvPlaceService.HotTracking = True
        Me.trvPlaceService.ImageIndex = -1
        Me.trvPlaceService.Location = New System.Drawing.Point(8, 272)
        Me.trvPlaceService.Name = "trvPlaceService"
        Me.trvPlaceService.SelectedImageIndex = -1
        Me.trvPlaceService.Size = New System.Drawing.Size(395, 56)
        Me.trvPlaceService.TabIndex = 64
        '
        'Label111
        '
        Me.Label111.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label111.Location = New System.Drawing.Point(24, 256)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(184, 16)
        Me.Label111.TabIndex = 332
        Me.Label111.Text = "Специалисты по обслуживанию"
        '
        'TextBox4P
        '
        Me.TextBox4P.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox4P.Location = New System.Drawing.Point(371, 144)
        Me.TextBox4P.Name = "TextBox4P"
        Me.TextBox4P.ReadOnly = True
        Me.TextBox4P.Size = New System.Drawing.Size(48, 20)
        Me.TextBox4P.TabIndex = 58
        Me.TextBox4P.Text = ""
        Me.TextBox4P.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label75
        '
        Me.Label75.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label75.Location = New System.Drawing.Point(307, 128)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(128, 16)
        Me.Label75.TabIndex = 169
        Me.Label75.Text = "Количество устройств"
        '
        'TextBox11
        '
        Me.TextBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TextBox11.Location = New System.Drawing.Point(8, 208)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox11.Size = New System.Drawing.Size(427, 48)
        Me.TextBox11.TabIndex = 62
        Me.TextBox11.Text = ""
        '
        'TextBox12
        '
        Me.TextBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox12.Location = New System.Drawing.Point(8, 144)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox12.Size = New System.Drawing.Size(347, 48)
        Me.TextBox12.TabIndex = 60
        Me.TextBox12.Text = ""
        '
        'TreeView1
        '
        Me.TreeView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeView1.FullRowSelect = True
        Me.TreeView1.HideSelection = False
        Me.TreeView1.HotTracking = True
        Me.TreeView1.ImageIndex = -1
        Me.TreeView1.Location = New System.Drawing.Point(8, 80)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = -1
        Me.TreeView1.Size = New System.Drawing.Size(395, 48)
        Me.TreeView1.TabIndex = 52
        '
        'TreeView2
        '
        Me.TreeView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeView2.FullRowSelect = True
        Me.TreeView2.HideSelection = False
        Me.TreeView2.HotTracking = True
        Me.TreeView2.ImageIndex = -1
        Me.TreeView2.Location = New System.Drawing.Point(8, 24)
        Me.TreeView2.Name = "TreeView2"
        Me.TreeView2.SelectedImageIndex = -1
        Me.TreeView2.Size = New System.Drawing.Size(395, 40)
        Me.TreeView2.TabIndex = 46
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(24, 64)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(120, 16)
        Me.Label71.TabIndex = 166
        Me.Label71.Text = "Прочие операторы"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(24, 8)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(120, 16)
        Me.Label72.TabIndex = 165
        Me.Label72.Text = "Основной сотрудник"
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(24, 192)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(112, 16)
        Me.Label73.TabIndex = 5
        Me.Label73.Text = "Серийные номера"
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(24, 128)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(136, 16)
        Me.Label74.TabIndex = 3
        Me.Label74.Text = "Инвентарные номера"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtNoteD, Me.Label79, Me.txtAdrD, Me.Label78, Me.txtFioD, Me.Label77, Me.txtNameD, Me.Label76})
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(443, 337)
        Me.TabPage10.TabIndex = 10
        Me.TabPage10.Text = "Основное"
        '
        'txtNoteD
        '
        Me.txtNoteD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtNoteD.Location = New System.Drawing.Point(48, 208)
        Me.txtNoteD.MaxLength = 30
        Me.txtNoteD.Multiline = True
        Me.txtNoteD.Name = "txtNoteD"
        Me.txtNoteD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteD.Size = New System.Drawing.Size(347, 88)
        Me.txtNoteD.TabIndex = 10
        Me.txtNoteD.Text = ""
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(64, 192)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(80, 16)
        Me.Label79.TabIndex = 9
        Me.Label79.Text = "Примечание"
        '
        'txtAdrD
        '
        Me.txtAdrD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAdrD.Location = New System.Drawing.Point(48, 96)
        Me.txtAdrD.MaxLength = 50
        Me.txtAdrD.Name = "txtAdrD"
        Me.txtAdrD.Size = New System.Drawing.Size(347, 20)
        Me.txtAdrD.TabIndex = 5
        Me.txtAdrD.Text = ""
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(64, 80)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(88, 16)
        Me.Label78.TabIndex = 4
        Me.Label78.Text = "Расположение"
        '
        'txtFioD
        '
        Me.txtFioD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFioD.Location = New System.Drawing.Point(48, 152)
        Me.txtFioD.MaxLength = 30
        Me.txtFioD.Name = "txtFioD"
        Me.txtFioD.Size = New System.Drawing.Size(347, 20)
        Me.txtFioD.TabIndex = 8
        Me.txtFioD.Text = ""
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(64, 136)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(152, 16)
        Me.Label77.TabIndex = 2
        Me.Label77.Text = "Ответственный сотрудник"
        '
        'txtNameD
        '
        Me.txtNameD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNameD.Location = New System.Drawing.Point(48, 40)
        Me.txtNameD.MaxLength = 40
        Me.txtNameD.Name = "txtNameD"
        Me.txtNameD.Size = New System.Drawing.Size(347, 20)
        Me.txtNameD.TabIndex = 1
        Me.txtNameD.Text = ""
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(64, 24)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(88, 16)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "Наименование"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 8
        Me.MenuItem10.Text = "Добавить склад"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "Добавить рабочее место"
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
        Me.trv1.Size = New System.Drawing.Size(303, 312)
        Me.trv1.TabIndex = 1
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6, Me.MenuItem7, Me.MenuItem8, Me.MenuItem10, Me.MenuItem24})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Добавить организацию"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Добавить подразделение"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "Добавить отдел"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "Добавить сотрудника"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 5
        Me.MenuItem6.Text = "Показать устройства"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 6
        Me.MenuItem7.Text = "Установленные программы"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 7
        Me.MenuItem8.Text = "Показать товары"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 9
        Me.MenuItem24.Text = "Переместить"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox3, Me.Button10, Me.TextBoxName})
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(303, 32)
        Me.GroupBox5.TabIndex = 303
        Me.GroupBox5.TabStop = False
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(128, 10)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(184, 16)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "Совпадение первых символов"
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(8, 8)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxName.TabIndex = 0
        Me.TextBoxName.Text = ""
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label119, Me.trv1, Me.GroupBox5})
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(309, 363)
        Me.GroupBox6.TabIndex = 304
        Me.GroupBox6.TabStop = False
        '
        'Label119
        '
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label119.Location = New System.Drawing.Point(10, 6)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(280, 14)
        Me.Label119.TabIndex = 304
        Me.Label119.Text = "Запись блокирована-"
        Me.Label119.Visible = False
        '
        'Splitter2
        '
        Me.Splitter2.Location = New System.Drawing.Point(309, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 363)
        Me.Splitter2.TabIndex = 305
        Me.Splitter2.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 5000
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 500
        '
        'frmSprPeopleNew
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(740, 360)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Splitter2, Me.TabControl1, Me.GroupBox6, Me.GroupBox2})
        Me.Name = "frmSprPeopleNew"
        Me.Text = "Картотека сотрудников ( для добавления записей используйте контекстное меню )"
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
