<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowLicenseDetail
    Inherits Computers_Keeper.parent

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents checkBindHard As CheckBox
    Friend WithEvents checkHasp As CheckBox
    Friend WithEvents checkAct As CheckBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents txtQUsers As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents txtBuyVer As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents txtCurVer As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents txtInvNom As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents txtNLicense As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtNameL As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtKeyL As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtQ As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents txtNameP As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txtDateR As TextBox
    Friend WithEvents txtDateKey As TextBox
    Friend WithEvents txtDateLicense As TextBox
    Friend WithEvents txtDatePlacing As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtPayNom As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtWayBillNom As TextBox
    Friend WithEvents txtBillNom As TextBox
    Friend WithEvents txtSum As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtSum1 As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents txtCourseU As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents txtSumU As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents txtType As TextBox
    Friend WithEvents txtPlacing As TextBox
    Friend WithEvents txtState As TextBox
    Friend WithEvents txtCorp As TextBox
    Friend WithEvents txtSupp As TextBox
    Friend WithEvents txtFirm1 As TextBox
    Friend WithEvents txtBillDate As TextBox
    Friend WithEvents txtWayBillDate As TextBox
    Friend WithEvents txtPayDate As TextBox
    Friend WithEvents txtAdd As TextBox
    Friend WithEvents Label59 As Label
    Friend WithEvents txtOBillNom As TextBox
    Friend WithEvents Label58 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents txtONDog As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents txtOName As TextBox
    Friend WithEvents Label49 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents txtNote As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents txtMol As TextBox
    Friend WithEvents txtODateDog As TextBox
    Friend WithEvents txtOBillDate As TextBox
    Friend WithEvents txtDLiquidate As TextBox
    Friend WithEvents txtPayer As TextBox
    Friend WithEvents txtLiquidate As TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.checkBindHard = New System.Windows.Forms.CheckBox
        Me.checkHasp = New System.Windows.Forms.CheckBox
        Me.checkAct = New System.Windows.Forms.CheckBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtQUsers = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtBuyVer = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtCurVer = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtInvNom = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtNLicense = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNameL = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtKeyL = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtQ = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtNameP = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtDateR = New System.Windows.Forms.TextBox
        Me.txtDateKey = New System.Windows.Forms.TextBox
        Me.txtDateLicense = New System.Windows.Forms.TextBox
        Me.txtDatePlacing = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPayNom = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtWayBillNom = New System.Windows.Forms.TextBox
        Me.txtBillNom = New System.Windows.Forms.TextBox
        Me.txtSum = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtSum1 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtCourseU = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtSumU = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtType = New System.Windows.Forms.TextBox
        Me.txtPlacing = New System.Windows.Forms.TextBox
        Me.txtState = New System.Windows.Forms.TextBox
        Me.txtCorp = New System.Windows.Forms.TextBox
        Me.txtSupp = New System.Windows.Forms.TextBox
        Me.txtFirm1 = New System.Windows.Forms.TextBox
        Me.txtBillDate = New System.Windows.Forms.TextBox
        Me.txtWayBillDate = New System.Windows.Forms.TextBox
        Me.txtPayDate = New System.Windows.Forms.TextBox
        Me.txtAdd = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtOBillNom = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtONDog = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtOName = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtMol = New System.Windows.Forms.TextBox
        Me.txtODateDog = New System.Windows.Forms.TextBox
        Me.txtOBillDate = New System.Windows.Forms.TextBox
        Me.txtDLiquidate = New System.Windows.Forms.TextBox
        Me.txtPayer = New System.Windows.Forms.TextBox
        Me.txtLiquidate = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'checkBindHard
        '
        Me.checkBindHard.Location = New System.Drawing.Point(8, 128)
        Me.checkBindHard.Name = "checkBindHard"
        Me.checkBindHard.Size = New System.Drawing.Size(264, 16)
        Me.checkBindHard.TabIndex = 24
        Me.checkBindHard.Text = "Привязывается к аппаратному обеспечению"
        '
        'checkHasp
        '
        Me.checkHasp.Location = New System.Drawing.Point(8, 112)
        Me.checkHasp.Name = "checkHasp"
        Me.checkHasp.Size = New System.Drawing.Size(144, 16)
        Me.checkHasp.TabIndex = 22
        Me.checkHasp.Text = "Есть аппаратный ключ"
        '
        'checkAct
        '
        Me.checkAct.Location = New System.Drawing.Point(8, 96)
        Me.checkAct.Name = "checkAct"
        Me.checkAct.Size = New System.Drawing.Size(144, 16)
        Me.checkAct.TabIndex = 20
        Me.checkAct.Text = "Требуется активация"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(168, 16)
        Me.Label31.TabIndex = 341
        Me.Label31.Text = "Срок бесплатного обновления"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(432, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 16)
        Me.Label16.TabIndex = 339
        Me.Label16.Text = "Дата лицензии"
        '
        'txtQUsers
        '
        Me.txtQUsers.BackColor = System.Drawing.SystemColors.Window
        Me.txtQUsers.Location = New System.Drawing.Point(664, 104)
        Me.txtQUsers.MaxLength = 15
        Me.txtQUsers.Name = "txtQUsers"
        Me.txtQUsers.ReadOnly = True
        Me.txtQUsers.Size = New System.Drawing.Size(48, 20)
        Me.txtQUsers.TabIndex = 32
        Me.txtQUsers.Text = ""
        Me.txtQUsers.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(624, 88)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(128, 16)
        Me.Label28.TabIndex = 337
        Me.Label28.Text = "Кол-во пользователей"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(520, 48)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(120, 16)
        Me.Label27.TabIndex = 335
        Me.Label27.Text = "№ купленной версии"
        '
        'txtBuyVer
        '
        Me.txtBuyVer.BackColor = System.Drawing.SystemColors.Window
        Me.txtBuyVer.Location = New System.Drawing.Point(552, 64)
        Me.txtBuyVer.MaxLength = 20
        Me.txtBuyVer.Name = "txtBuyVer"
        Me.txtBuyVer.ReadOnly = True
        Me.txtBuyVer.Size = New System.Drawing.Size(48, 20)
        Me.txtBuyVer.TabIndex = 16
        Me.txtBuyVer.Tag = "xxx"
        Me.txtBuyVer.Text = ""
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(520, 88)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 16)
        Me.Label25.TabIndex = 333
        Me.Label25.Text = "№ текущей версии"
        '
        'txtCurVer
        '
        Me.txtCurVer.BackColor = System.Drawing.SystemColors.Window
        Me.txtCurVer.Location = New System.Drawing.Point(552, 104)
        Me.txtCurVer.MaxLength = 20
        Me.txtCurVer.Name = "txtCurVer"
        Me.txtCurVer.ReadOnly = True
        Me.txtCurVer.Size = New System.Drawing.Size(48, 20)
        Me.txtCurVer.TabIndex = 30
        Me.txtCurVer.Tag = "xxx"
        Me.txtCurVer.Text = ""
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(432, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(88, 16)
        Me.Label23.TabIndex = 331
        Me.Label23.Text = "Инвент. номер"
        '
        'txtInvNom
        '
        Me.txtInvNom.BackColor = System.Drawing.SystemColors.Window
        Me.txtInvNom.Location = New System.Drawing.Point(424, 64)
        Me.txtInvNom.MaxLength = 30
        Me.txtInvNom.Name = "txtInvNom"
        Me.txtInvNom.ReadOnly = True
        Me.txtInvNom.Size = New System.Drawing.Size(72, 20)
        Me.txtInvNom.TabIndex = 14
        Me.txtInvNom.Tag = "xxx"
        Me.txtInvNom.Text = ""
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(536, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 16)
        Me.Label22.TabIndex = 329
        Me.Label22.Text = "Номер лицензии"
        '
        'txtNLicense
        '
        Me.txtNLicense.BackColor = System.Drawing.SystemColors.Window
        Me.txtNLicense.Location = New System.Drawing.Point(528, 24)
        Me.txtNLicense.MaxLength = 80
        Me.txtNLicense.Name = "txtNLicense"
        Me.txtNLicense.ReadOnly = True
        Me.txtNLicense.Size = New System.Drawing.Size(208, 20)
        Me.txtNLicense.TabIndex = 8
        Me.txtNLicense.Tag = "xxx"
        Me.txtNLicense.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(184, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 322
        Me.Label1.Text = "Наименование лицензии"
        '
        'txtNameL
        '
        Me.txtNameL.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameL.Location = New System.Drawing.Point(152, 24)
        Me.txtNameL.MaxLength = 150
        Me.txtNameL.Name = "txtNameL"
        Me.txtNameL.ReadOnly = True
        Me.txtNameL.Size = New System.Drawing.Size(264, 20)
        Me.txtNameL.TabIndex = 4
        Me.txtNameL.Tag = "xxx"
        Me.txtNameL.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(184, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 16)
        Me.Label2.TabIndex = 323
        Me.Label2.Text = "Регистрационный ключ"
        '
        'txtKeyL
        '
        Me.txtKeyL.BackColor = System.Drawing.SystemColors.Window
        Me.txtKeyL.Location = New System.Drawing.Point(152, 64)
        Me.txtKeyL.MaxLength = 150
        Me.txtKeyL.Name = "txtKeyL"
        Me.txtKeyL.ReadOnly = True
        Me.txtKeyL.Size = New System.Drawing.Size(264, 20)
        Me.txtKeyL.TabIndex = 12
        Me.txtKeyL.Tag = "xxx"
        Me.txtKeyL.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(144, 16)
        Me.Label13.TabIndex = 325
        Me.Label13.Text = "Дата окончания лицензии"
        '
        'txtQ
        '
        Me.txtQ.BackColor = System.Drawing.SystemColors.Window
        Me.txtQ.Location = New System.Drawing.Point(664, 64)
        Me.txtQ.MaxLength = 250
        Me.txtQ.Name = "txtQ"
        Me.txtQ.ReadOnly = True
        Me.txtQ.Size = New System.Drawing.Size(48, 20)
        Me.txtQ.TabIndex = 18
        Me.txtQ.Text = ""
        Me.txtQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(640, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 324
        Me.Label5.Text = "Кол-во лицензий"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(184, 88)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(240, 16)
        Me.Label32.TabIndex = 327
        Me.Label32.Text = "Наименование программного обеспечения"
        '
        'txtNameP
        '
        Me.txtNameP.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameP.Location = New System.Drawing.Point(152, 104)
        Me.txtNameP.MaxLength = 150
        Me.txtNameP.Name = "txtNameP"
        Me.txtNameP.ReadOnly = True
        Me.txtNameP.Size = New System.Drawing.Size(264, 20)
        Me.txtNameP.TabIndex = 26
        Me.txtNameP.Tag = "xxx"
        Me.txtNameP.Text = ""
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(424, 88)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 16)
        Me.Label18.TabIndex = 346
        Me.Label18.Text = "Дата установки"
        '
        'txtDateR
        '
        Me.txtDateR.BackColor = System.Drawing.SystemColors.Window
        Me.txtDateR.Location = New System.Drawing.Point(32, 24)
        Me.txtDateR.MaxLength = 30
        Me.txtDateR.Name = "txtDateR"
        Me.txtDateR.ReadOnly = True
        Me.txtDateR.Size = New System.Drawing.Size(72, 20)
        Me.txtDateR.TabIndex = 2
        Me.txtDateR.Tag = "xxx"
        Me.txtDateR.Text = ""
        '
        'txtDateKey
        '
        Me.txtDateKey.BackColor = System.Drawing.SystemColors.Window
        Me.txtDateKey.Location = New System.Drawing.Point(32, 64)
        Me.txtDateKey.MaxLength = 30
        Me.txtDateKey.Name = "txtDateKey"
        Me.txtDateKey.ReadOnly = True
        Me.txtDateKey.Size = New System.Drawing.Size(72, 20)
        Me.txtDateKey.TabIndex = 10
        Me.txtDateKey.Tag = "xxx"
        Me.txtDateKey.Text = ""
        '
        'txtDateLicense
        '
        Me.txtDateLicense.BackColor = System.Drawing.SystemColors.Window
        Me.txtDateLicense.Location = New System.Drawing.Point(424, 24)
        Me.txtDateLicense.MaxLength = 30
        Me.txtDateLicense.Name = "txtDateLicense"
        Me.txtDateLicense.ReadOnly = True
        Me.txtDateLicense.Size = New System.Drawing.Size(72, 20)
        Me.txtDateLicense.TabIndex = 6
        Me.txtDateLicense.Tag = "xxx"
        Me.txtDateLicense.Text = ""
        '
        'txtDatePlacing
        '
        Me.txtDatePlacing.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatePlacing.Location = New System.Drawing.Point(424, 104)
        Me.txtDatePlacing.MaxLength = 30
        Me.txtDatePlacing.Name = "txtDatePlacing"
        Me.txtDatePlacing.ReadOnly = True
        Me.txtDatePlacing.Size = New System.Drawing.Size(72, 20)
        Me.txtDatePlacing.TabIndex = 28
        Me.txtDatePlacing.Tag = "xxx"
        Me.txtDatePlacing.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(400, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 366
        Me.Label6.Text = "Номер счета"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(504, 232)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 371
        Me.Label11.Text = "От"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(400, 192)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 368
        Me.Label8.Text = "Накладная"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(496, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 16)
        Me.Label7.TabIndex = 367
        Me.Label7.Text = "Дата счета"
        '
        'txtPayNom
        '
        Me.txtPayNom.BackColor = System.Drawing.SystemColors.Window
        Me.txtPayNom.Location = New System.Drawing.Point(392, 248)
        Me.txtPayNom.MaxLength = 30
        Me.txtPayNom.Name = "txtPayNom"
        Me.txtPayNom.ReadOnly = True
        Me.txtPayNom.Size = New System.Drawing.Size(80, 20)
        Me.txtPayNom.TabIndex = 62
        Me.txtPayNom.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(400, 232)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 370
        Me.Label10.Text = "Платёжка"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(504, 192)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.TabIndex = 369
        Me.Label9.Text = "От"
        '
        'txtWayBillNom
        '
        Me.txtWayBillNom.BackColor = System.Drawing.SystemColors.Window
        Me.txtWayBillNom.Location = New System.Drawing.Point(392, 208)
        Me.txtWayBillNom.MaxLength = 30
        Me.txtWayBillNom.Name = "txtWayBillNom"
        Me.txtWayBillNom.ReadOnly = True
        Me.txtWayBillNom.Size = New System.Drawing.Size(80, 20)
        Me.txtWayBillNom.TabIndex = 50
        Me.txtWayBillNom.Text = ""
        '
        'txtBillNom
        '
        Me.txtBillNom.BackColor = System.Drawing.SystemColors.Window
        Me.txtBillNom.Location = New System.Drawing.Point(392, 168)
        Me.txtBillNom.MaxLength = 30
        Me.txtBillNom.Name = "txtBillNom"
        Me.txtBillNom.ReadOnly = True
        Me.txtBillNom.Size = New System.Drawing.Size(80, 20)
        Me.txtBillNom.TabIndex = 38
        Me.txtBillNom.Text = ""
        '
        'txtSum
        '
        Me.txtSum.BackColor = System.Drawing.SystemColors.Window
        Me.txtSum.Location = New System.Drawing.Point(584, 168)
        Me.txtSum.MaxLength = 15
        Me.txtSum.Name = "txtSum"
        Me.txtSum.ReadOnly = True
        Me.txtSum.Size = New System.Drawing.Size(72, 20)
        Me.txtSum.TabIndex = 42
        Me.txtSum.Text = ""
        Me.txtSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(592, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 16)
        Me.Label12.TabIndex = 374
        Me.Label12.Text = "Стоимость"
        '
        'txtSum1
        '
        Me.txtSum1.BackColor = System.Drawing.SystemColors.Window
        Me.txtSum1.Location = New System.Drawing.Point(664, 168)
        Me.txtSum1.MaxLength = 15
        Me.txtSum1.Name = "txtSum1"
        Me.txtSum1.ReadOnly = True
        Me.txtSum1.Size = New System.Drawing.Size(72, 20)
        Me.txtSum1.TabIndex = 44
        Me.txtSum1.Text = ""
        Me.txtSum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(664, 152)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 16)
        Me.Label21.TabIndex = 381
        Me.Label21.Text = "Стоимость1"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(592, 192)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 16)
        Me.Label26.TabIndex = 375
        Me.Label26.Text = "Курс У.Е."
        '
        'txtCourseU
        '
        Me.txtCourseU.BackColor = System.Drawing.SystemColors.Window
        Me.txtCourseU.Location = New System.Drawing.Point(584, 208)
        Me.txtCourseU.MaxLength = 15
        Me.txtCourseU.Name = "txtCourseU"
        Me.txtCourseU.ReadOnly = True
        Me.txtCourseU.Size = New System.Drawing.Size(72, 20)
        Me.txtCourseU.TabIndex = 54
        Me.txtCourseU.Text = ""
        Me.txtCourseU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(656, 192)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 16)
        Me.Label29.TabIndex = 376
        Me.Label29.Text = "Стоимость в У.Е."
        '
        'txtSumU
        '
        Me.txtSumU.BackColor = System.Drawing.SystemColors.Window
        Me.txtSumU.Location = New System.Drawing.Point(664, 208)
        Me.txtSumU.MaxLength = 15
        Me.txtSumU.Name = "txtSumU"
        Me.txtSumU.ReadOnly = True
        Me.txtSumU.Size = New System.Drawing.Size(72, 20)
        Me.txtSumU.TabIndex = 56
        Me.txtSumU.Text = ""
        Me.txtSumU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(208, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 373
        Me.Label4.Text = "Производитель"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(16, 152)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(176, 16)
        Me.Label33.TabIndex = 382
        Me.Label33.Text = "Тип программного обеспечения"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(16, 192)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(112, 16)
        Me.Label34.TabIndex = 385
        Me.Label34.Text = "Причина установки"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(16, 232)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(88, 16)
        Me.Label36.TabIndex = 388
        Me.Label36.Text = "Состояние"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(208, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 372
        Me.Label3.Text = "Поставщик"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(208, 232)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(116, 16)
        Me.Label38.TabIndex = 391
        Me.Label38.Text = "Владелец лицензии"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(592, 232)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(80, 16)
        Me.Label35.TabIndex = 377
        Me.Label35.Text = "Дополнение"
        '
        'txtType
        '
        Me.txtType.BackColor = System.Drawing.SystemColors.Window
        Me.txtType.Location = New System.Drawing.Point(8, 168)
        Me.txtType.MaxLength = 250
        Me.txtType.Name = "txtType"
        Me.txtType.ReadOnly = True
        Me.txtType.Size = New System.Drawing.Size(160, 20)
        Me.txtType.TabIndex = 34
        Me.txtType.Tag = "xxx"
        Me.txtType.Text = ""
        '
        'txtPlacing
        '
        Me.txtPlacing.BackColor = System.Drawing.SystemColors.Window
        Me.txtPlacing.Location = New System.Drawing.Point(8, 208)
        Me.txtPlacing.MaxLength = 250
        Me.txtPlacing.Name = "txtPlacing"
        Me.txtPlacing.ReadOnly = True
        Me.txtPlacing.Size = New System.Drawing.Size(160, 20)
        Me.txtPlacing.TabIndex = 46
        Me.txtPlacing.Tag = "xxx"
        Me.txtPlacing.Text = ""
        '
        'txtState
        '
        Me.txtState.BackColor = System.Drawing.SystemColors.Window
        Me.txtState.Location = New System.Drawing.Point(8, 248)
        Me.txtState.MaxLength = 250
        Me.txtState.Name = "txtState"
        Me.txtState.ReadOnly = True
        Me.txtState.Size = New System.Drawing.Size(160, 20)
        Me.txtState.TabIndex = 58
        Me.txtState.Tag = "xxx"
        Me.txtState.Text = ""
        '
        'txtCorp
        '
        Me.txtCorp.BackColor = System.Drawing.SystemColors.Window
        Me.txtCorp.Location = New System.Drawing.Point(200, 168)
        Me.txtCorp.MaxLength = 250
        Me.txtCorp.Name = "txtCorp"
        Me.txtCorp.ReadOnly = True
        Me.txtCorp.Size = New System.Drawing.Size(160, 20)
        Me.txtCorp.TabIndex = 36
        Me.txtCorp.Tag = "xxx"
        Me.txtCorp.Text = ""
        '
        'txtSupp
        '
        Me.txtSupp.BackColor = System.Drawing.SystemColors.Window
        Me.txtSupp.Location = New System.Drawing.Point(200, 208)
        Me.txtSupp.MaxLength = 250
        Me.txtSupp.Name = "txtSupp"
        Me.txtSupp.ReadOnly = True
        Me.txtSupp.Size = New System.Drawing.Size(160, 20)
        Me.txtSupp.TabIndex = 48
        Me.txtSupp.Tag = "xxx"
        Me.txtSupp.Text = ""
        '
        'txtFirm1
        '
        Me.txtFirm1.BackColor = System.Drawing.SystemColors.Window
        Me.txtFirm1.Location = New System.Drawing.Point(200, 248)
        Me.txtFirm1.MaxLength = 250
        Me.txtFirm1.Name = "txtFirm1"
        Me.txtFirm1.ReadOnly = True
        Me.txtFirm1.Size = New System.Drawing.Size(160, 20)
        Me.txtFirm1.TabIndex = 60
        Me.txtFirm1.Tag = "xxx"
        Me.txtFirm1.Text = ""
        '
        'txtBillDate
        '
        Me.txtBillDate.BackColor = System.Drawing.SystemColors.Window
        Me.txtBillDate.Location = New System.Drawing.Point(480, 168)
        Me.txtBillDate.MaxLength = 30
        Me.txtBillDate.Name = "txtBillDate"
        Me.txtBillDate.ReadOnly = True
        Me.txtBillDate.Size = New System.Drawing.Size(72, 20)
        Me.txtBillDate.TabIndex = 40
        Me.txtBillDate.Tag = "xxx"
        Me.txtBillDate.Text = ""
        '
        'txtWayBillDate
        '
        Me.txtWayBillDate.BackColor = System.Drawing.SystemColors.Window
        Me.txtWayBillDate.Location = New System.Drawing.Point(480, 208)
        Me.txtWayBillDate.MaxLength = 30
        Me.txtWayBillDate.Name = "txtWayBillDate"
        Me.txtWayBillDate.ReadOnly = True
        Me.txtWayBillDate.Size = New System.Drawing.Size(72, 20)
        Me.txtWayBillDate.TabIndex = 52
        Me.txtWayBillDate.Tag = "xxx"
        Me.txtWayBillDate.Text = ""
        '
        'txtPayDate
        '
        Me.txtPayDate.BackColor = System.Drawing.SystemColors.Window
        Me.txtPayDate.Location = New System.Drawing.Point(480, 248)
        Me.txtPayDate.MaxLength = 30
        Me.txtPayDate.Name = "txtPayDate"
        Me.txtPayDate.ReadOnly = True
        Me.txtPayDate.Size = New System.Drawing.Size(72, 20)
        Me.txtPayDate.TabIndex = 64
        Me.txtPayDate.Tag = "xxx"
        Me.txtPayDate.Text = ""
        '
        'txtAdd
        '
        Me.txtAdd.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdd.Location = New System.Drawing.Point(584, 248)
        Me.txtAdd.MaxLength = 250
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.ReadOnly = True
        Me.txtAdd.Size = New System.Drawing.Size(152, 20)
        Me.txtAdd.TabIndex = 66
        Me.txtAdd.Tag = "xxx"
        Me.txtAdd.Text = ""
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(424, 272)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(72, 16)
        Me.Label59.TabIndex = 420
        Me.Label59.Text = "Дата счёта"
        '
        'txtOBillNom
        '
        Me.txtOBillNom.BackColor = System.Drawing.SystemColors.Window
        Me.txtOBillNom.Location = New System.Drawing.Point(320, 288)
        Me.txtOBillNom.MaxLength = 30
        Me.txtOBillNom.Name = "txtOBillNom"
        Me.txtOBillNom.ReadOnly = True
        Me.txtOBillNom.Size = New System.Drawing.Size(88, 20)
        Me.txtOBillNom.TabIndex = 74
        Me.txtOBillNom.Text = ""
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(336, 272)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 16)
        Me.Label58.TabIndex = 419
        Me.Label58.Text = "№ счёта"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(240, 272)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(23, 16)
        Me.Label51.TabIndex = 418
        Me.Label51.Text = "от"
        '
        'txtONDog
        '
        Me.txtONDog.BackColor = System.Drawing.SystemColors.Window
        Me.txtONDog.Location = New System.Drawing.Point(152, 288)
        Me.txtONDog.MaxLength = 10
        Me.txtONDog.Name = "txtONDog"
        Me.txtONDog.ReadOnly = True
        Me.txtONDog.Size = New System.Drawing.Size(56, 20)
        Me.txtONDog.TabIndex = 70
        Me.txtONDog.Text = ""
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(168, 272)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(24, 16)
        Me.Label50.TabIndex = 417
        Me.Label50.Text = "№"
        '
        'txtOName
        '
        Me.txtOName.BackColor = System.Drawing.SystemColors.Window
        Me.txtOName.Location = New System.Drawing.Point(8, 288)
        Me.txtOName.MaxLength = 150
        Me.txtOName.Name = "txtOName"
        Me.txtOName.ReadOnly = True
        Me.txtOName.Size = New System.Drawing.Size(136, 20)
        Me.txtOName.TabIndex = 68
        Me.txtOName.Text = ""
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(16, 272)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(56, 16)
        Me.Label49.TabIndex = 416
        Me.Label49.Text = "Договор"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(16, 312)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 16)
        Me.Label30.TabIndex = 408
        Me.Label30.Text = "Примечание"
        '
        'txtNote
        '
        Me.txtNote.BackColor = System.Drawing.SystemColors.Window
        Me.txtNote.Location = New System.Drawing.Point(8, 328)
        Me.txtNote.MaxLength = 250
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ReadOnly = True
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(296, 64)
        Me.txtNote.TabIndex = 80
        Me.txtNote.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(560, 272)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 16)
        Me.Label19.TabIndex = 422
        Me.Label19.Text = "Дата ликвидации"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(560, 312)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(120, 16)
        Me.Label37.TabIndex = 425
        Me.Label37.Text = "Причина ликвидации"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(328, 312)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 16)
        Me.Label20.TabIndex = 411
        Me.Label20.Text = "Плательщик"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(328, 352)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(128, 16)
        Me.Label24.TabIndex = 413
        Me.Label24.Text = "Ответственное лицо"
        '
        'txtMol
        '
        Me.txtMol.BackColor = System.Drawing.SystemColors.Window
        Me.txtMol.Location = New System.Drawing.Point(320, 368)
        Me.txtMol.MaxLength = 80
        Me.txtMol.Name = "txtMol"
        Me.txtMol.ReadOnly = True
        Me.txtMol.Size = New System.Drawing.Size(392, 20)
        Me.txtMol.TabIndex = 86
        Me.txtMol.Tag = "xxx"
        Me.txtMol.Text = ""
        '
        'txtODateDog
        '
        Me.txtODateDog.BackColor = System.Drawing.SystemColors.Window
        Me.txtODateDog.Location = New System.Drawing.Point(216, 288)
        Me.txtODateDog.MaxLength = 30
        Me.txtODateDog.Name = "txtODateDog"
        Me.txtODateDog.ReadOnly = True
        Me.txtODateDog.Size = New System.Drawing.Size(72, 20)
        Me.txtODateDog.TabIndex = 72
        Me.txtODateDog.Tag = "xxx"
        Me.txtODateDog.Text = ""
        '
        'txtOBillDate
        '
        Me.txtOBillDate.BackColor = System.Drawing.SystemColors.Window
        Me.txtOBillDate.Location = New System.Drawing.Point(416, 288)
        Me.txtOBillDate.MaxLength = 30
        Me.txtOBillDate.Name = "txtOBillDate"
        Me.txtOBillDate.ReadOnly = True
        Me.txtOBillDate.Size = New System.Drawing.Size(72, 20)
        Me.txtOBillDate.TabIndex = 76
        Me.txtOBillDate.Tag = "xxx"
        Me.txtOBillDate.Text = ""
        '
        'txtDLiquidate
        '
        Me.txtDLiquidate.BackColor = System.Drawing.SystemColors.Window
        Me.txtDLiquidate.Location = New System.Drawing.Point(552, 288)
        Me.txtDLiquidate.Name = "txtDLiquidate"
        Me.txtDLiquidate.ReadOnly = True
        Me.txtDLiquidate.Size = New System.Drawing.Size(72, 20)
        Me.txtDLiquidate.TabIndex = 78
        Me.txtDLiquidate.Text = ""
        '
        'txtPayer
        '
        Me.txtPayer.BackColor = System.Drawing.SystemColors.Window
        Me.txtPayer.Location = New System.Drawing.Point(320, 328)
        Me.txtPayer.MaxLength = 250
        Me.txtPayer.Name = "txtPayer"
        Me.txtPayer.ReadOnly = True
        Me.txtPayer.Size = New System.Drawing.Size(168, 20)
        Me.txtPayer.TabIndex = 82
        Me.txtPayer.Tag = "xxx"
        Me.txtPayer.Text = ""
        '
        'txtLiquidate
        '
        Me.txtLiquidate.BackColor = System.Drawing.SystemColors.Window
        Me.txtLiquidate.Location = New System.Drawing.Point(552, 328)
        Me.txtLiquidate.MaxLength = 250
        Me.txtLiquidate.Name = "txtLiquidate"
        Me.txtLiquidate.ReadOnly = True
        Me.txtLiquidate.Size = New System.Drawing.Size(160, 20)
        Me.txtLiquidate.TabIndex = 84
        Me.txtLiquidate.Tag = "xxx"
        Me.txtLiquidate.Text = ""
        '
        'frmShowLicenseDetail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(754, 408)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtLiquidate, Me.txtPayer, Me.txtDLiquidate, Me.txtOBillDate, Me.txtODateDog, Me.Label59, Me.txtOBillNom, Me.Label58, Me.Label51, Me.txtONDog, Me.Label50, Me.txtOName, Me.Label49, Me.Label30, Me.txtNote, Me.Label19, Me.Label37, Me.Label20, Me.Label24, Me.txtMol, Me.txtAdd, Me.txtPayDate, Me.txtWayBillDate, Me.txtBillDate, Me.txtFirm1, Me.txtSupp, Me.txtCorp, Me.txtState, Me.txtPlacing, Me.txtType, Me.Label6, Me.Label11, Me.Label8, Me.Label7, Me.txtPayNom, Me.Label10, Me.Label9, Me.txtWayBillNom, Me.txtBillNom, Me.txtSum, Me.Label12, Me.txtSum1, Me.Label21, Me.Label26, Me.txtCourseU, Me.Label29, Me.txtSumU, Me.Label4, Me.Label33, Me.Label34, Me.Label36, Me.Label3, Me.Label38, Me.Label35, Me.txtDatePlacing, Me.txtDateLicense, Me.txtDateKey, Me.txtDateR, Me.checkBindHard, Me.checkHasp, Me.checkAct, Me.Label31, Me.Label16, Me.txtQUsers, Me.Label28, Me.Label27, Me.txtBuyVer, Me.Label25, Me.txtCurVer, Me.Label23, Me.txtInvNom, Me.Label22, Me.txtNLicense, Me.Label1, Me.txtNameL, Me.Label2, Me.txtKeyL, Me.Label13, Me.txtQ, Me.Label5, Me.Label32, Me.txtNameP, Me.Label18})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShowLicenseDetail"
        Me.Text = "Сведения о лицензии"
        Me.ResumeLayout(False)

    End Sub
End Class
