<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSprSupplierNew
    Inherits Computers_Keeper.parent

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not (components Is Nothing)) Then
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSprSupplierNew))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtUAdr = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.txtAdr = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tChange = New System.Windows.Forms.TextBox()
        Me.tUser = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tOperator = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.txtEMail = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.p1 = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtBoss = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtBux = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtKs = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtBik = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtRs = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtBank = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtKPP = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtOKNX = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtOKpo = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtInn = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lsv1 = New System.Windows.Forms.ListView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button5, Me.TabControl1})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 203)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 216)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(728, 9)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(26, 26)
        Me.Button5.TabIndex = 300
        Me.ToolTip1.SetToolTip(Me.Button5, "Помощь")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(754, 197)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button4, Me.Label3, Me.txtUAdr, Me.Label7, Me.Label8, Me.Label9, Me.txtPhone, Me.txtAdr, Me.txtName, Me.GroupBox2, Me.txtNote, Me.txtEMail, Me.Label1, Me.Button1, Me.Button2, Me.Button3, Me.Label2, Me.p1})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(746, 171)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Основные данные"
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(688, 128)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 32)
        Me.Button4.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.Button4, "Экспорт в Excel")
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(256, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Юридический адрес"
        '
        'txtUAdr
        '
        Me.txtUAdr.Location = New System.Drawing.Point(240, 32)
        Me.txtUAdr.MaxLength = 50
        Me.txtUAdr.Name = "txtUAdr"
        Me.txtUAdr.Size = New System.Drawing.Size(248, 20)
        Me.txtUAdr.TabIndex = 8
        Me.txtUAdr.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(384, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Телефон"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(32, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Почтовый адрес"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(32, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 16)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Наименование"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(368, 80)
        Me.txtPhone.MaxLength = 40
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(120, 20)
        Me.txtPhone.TabIndex = 14
        Me.txtPhone.Text = ""
        '
        'txtAdr
        '
        Me.txtAdr.Location = New System.Drawing.Point(16, 80)
        Me.txtAdr.MaxLength = 50
        Me.txtAdr.Name = "txtAdr"
        Me.txtAdr.Size = New System.Drawing.Size(216, 20)
        Me.txtAdr.TabIndex = 10
        Me.txtAdr.Text = ""
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(16, 32)
        Me.txtName.MaxLength = 40
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(216, 20)
        Me.txtName.TabIndex = 5
        Me.txtName.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.tChange, Me.tUser, Me.Label4, Me.tOperator, Me.Label5})
        Me.GroupBox2.Location = New System.Drawing.Point(8, 112)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(472, 48)
        Me.GroupBox2.TabIndex = 19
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
        Me.tUser.TabIndex = 21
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
        Me.tOperator.TabIndex = 25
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
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(496, 32)
        Me.txtNote.MaxLength = 250
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(240, 72)
        Me.txtNote.TabIndex = 16
        Me.txtNote.Text = ""
        '
        'txtEMail
        '
        Me.txtEMail.Location = New System.Drawing.Point(240, 80)
        Me.txtEMail.MaxLength = 80
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(120, 20)
        Me.txtEMail.TabIndex = 11
        Me.txtEMail.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(256, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "E-Mail"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(560, 128)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.Button1, "Сохранить изменения")
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(640, 128)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.Button2, "Удалить запись")
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(600, 128)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.Button3, "Добавить запись")
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(512, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Примечание"
        '
        'p1
        '
        Me.p1.Image = CType(resources.GetObject("p1.Image"), System.Drawing.Image)
        Me.p1.Location = New System.Drawing.Point(560, 56)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(24, 24)
        Me.p1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.p1.TabIndex = 34
        Me.p1.TabStop = False
        Me.p1.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtBoss, Me.Label11, Me.txtBux, Me.Label10, Me.txtKs, Me.Label16, Me.txtBik, Me.Label17, Me.txtRs, Me.Label18, Me.txtBank, Me.Label19, Me.txtKPP, Me.Label15, Me.txtOKNX, Me.Label14, Me.txtOKpo, Me.Label13, Me.txtInn, Me.Label12})
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(746, 171)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Дополнительно"
        '
        'txtBoss
        '
        Me.txtBoss.Location = New System.Drawing.Point(128, 48)
        Me.txtBoss.MaxLength = 50
        Me.txtBoss.Name = "txtBoss"
        Me.txtBoss.Size = New System.Drawing.Size(232, 20)
        Me.txtBoss.TabIndex = 42
        Me.txtBoss.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(40, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 116
        Me.Label11.Text = "Руководитель"
        '
        'txtBux
        '
        Me.txtBux.Location = New System.Drawing.Point(128, 16)
        Me.txtBux.MaxLength = 50
        Me.txtBux.Name = "txtBux"
        Me.txtBux.Size = New System.Drawing.Size(232, 20)
        Me.txtBux.TabIndex = 40
        Me.txtBux.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 16)
        Me.Label10.TabIndex = 114
        Me.Label10.Text = "Главный бухгалтер"
        '
        'txtKs
        '
        Me.txtKs.Location = New System.Drawing.Point(448, 144)
        Me.txtKs.MaxLength = 20
        Me.txtKs.Name = "txtKs"
        Me.txtKs.Size = New System.Drawing.Size(200, 20)
        Me.txtKs.TabIndex = 58
        Me.txtKs.Text = ""
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(376, 144)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 16)
        Me.Label16.TabIndex = 112
        Me.Label16.Text = "Корр. счёт"
        '
        'txtBik
        '
        Me.txtBik.Location = New System.Drawing.Point(448, 112)
        Me.txtBik.MaxLength = 10
        Me.txtBik.Name = "txtBik"
        Me.txtBik.Size = New System.Drawing.Size(136, 20)
        Me.txtBik.TabIndex = 56
        Me.txtBik.Text = ""
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(408, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 16)
        Me.Label17.TabIndex = 110
        Me.Label17.Text = "БИК"
        '
        'txtRs
        '
        Me.txtRs.Location = New System.Drawing.Point(448, 80)
        Me.txtRs.MaxLength = 20
        Me.txtRs.Name = "txtRs"
        Me.txtRs.Size = New System.Drawing.Size(200, 20)
        Me.txtRs.TabIndex = 54
        Me.txtRs.Text = ""
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(376, 80)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 16)
        Me.Label18.TabIndex = 108
        Me.Label18.Text = "Расч. счёт"
        '
        'txtBank
        '
        Me.txtBank.Location = New System.Drawing.Point(448, 48)
        Me.txtBank.MaxLength = 200
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Size = New System.Drawing.Size(280, 20)
        Me.txtBank.TabIndex = 52
        Me.txtBank.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(408, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 16)
        Me.Label19.TabIndex = 106
        Me.Label19.Text = "Банк"
        '
        'txtKPP
        '
        Me.txtKPP.Location = New System.Drawing.Point(448, 16)
        Me.txtKPP.MaxLength = 20
        Me.txtKPP.Name = "txtKPP"
        Me.txtKPP.Size = New System.Drawing.Size(200, 20)
        Me.txtKPP.TabIndex = 50
        Me.txtKPP.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(408, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 16)
        Me.Label15.TabIndex = 104
        Me.Label15.Text = "КПП"
        '
        'txtOKNX
        '
        Me.txtOKNX.Location = New System.Drawing.Point(128, 144)
        Me.txtOKNX.MaxLength = 10
        Me.txtOKNX.Name = "txtOKNX"
        Me.txtOKNX.Size = New System.Drawing.Size(136, 20)
        Me.txtOKNX.TabIndex = 48
        Me.txtOKNX.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(80, 146)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 16)
        Me.Label14.TabIndex = 102
        Me.Label14.Text = "ОКНХ"
        '
        'txtOKpo
        '
        Me.txtOKpo.Location = New System.Drawing.Point(128, 112)
        Me.txtOKpo.MaxLength = 10
        Me.txtOKpo.Name = "txtOKpo"
        Me.txtOKpo.Size = New System.Drawing.Size(136, 20)
        Me.txtOKpo.TabIndex = 46
        Me.txtOKpo.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(80, 114)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 100
        Me.Label13.Text = "ОКПО"
        '
        'txtInn
        '
        Me.txtInn.Location = New System.Drawing.Point(128, 80)
        Me.txtInn.MaxLength = 20
        Me.txtInn.Name = "txtInn"
        Me.txtInn.Size = New System.Drawing.Size(200, 20)
        Me.txtInn.TabIndex = 44
        Me.txtInn.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(88, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 16)
        Me.Label12.TabIndex = 98
        Me.Label12.Text = "ИНН"
        '
        'lsv1
        '
        Me.lsv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.MultiSelect = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(760, 203)
        Me.lsv1.TabIndex = 1
        '
        'frmSprSupplierNew
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lsv1, Me.GroupBox1})
        Me.Name = "frmSprSupplierNew"
        Me.Text = "Картотека контрагентов ( поставщиков ) - для сортировки выберите заголовок столб" & _
            "ца"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tChange As System.Windows.Forms.TextBox
    Friend WithEvents tUser As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tOperator As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtAdr As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtKs As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtBik As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtRs As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtBank As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtKPP As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtOKNX As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtOKpo As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtInn As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBux As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtUAdr As System.Windows.Forms.TextBox
    Friend WithEvents txtEMail As System.Windows.Forms.TextBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents txtBoss As System.Windows.Forms.TextBox
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button

End Class
