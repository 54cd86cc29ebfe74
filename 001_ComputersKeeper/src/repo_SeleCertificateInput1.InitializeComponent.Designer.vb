Partial Public Class repo_SeleCertificateInput1
    Inherits parent

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(repo_SeleCertificateInput1))
        Me.C1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Bank12 = New System.Windows.Forms.TextBox
        Me.Bank11 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Tel1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Adr1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.NameOrg1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dolDir = New System.Windows.Forms.TextBox
        Me.rash = New System.Windows.Forms.TextBox
        Me.Adr2 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.NameOrg2 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.C2 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Bank22 = New System.Windows.Forms.TextBox
        Me.Bank21 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Tel2 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.DolDir1 = New System.Windows.Forms.TextBox
        Me.Rash1 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Osn2 = New System.Windows.Forms.TextBox
        Me.Osn1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Np = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Okfo = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.fldIn = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.fldSn = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.N1 = New System.Windows.Forms.TextBox
        Me.N2 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.M = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Price = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Y = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Har2 = New System.Windows.Forms.TextBox
        Me.Har1 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Tu = New System.Windows.Forms.TextBox
        Me.Dor = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Z1 = New System.Windows.Forms.TextBox
        Me.Z2 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Td = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Fio4 = New System.Windows.Forms.TextBox
        Me.Dol4 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Fio2 = New System.Windows.Forms.TextBox
        Me.Dol2 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Fio1 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Dol1 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Fio6 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Fio5 = New System.Windows.Forms.TextBox
        Me.Dol5 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Fio3 = New System.Windows.Forms.TextBox
        Me.Dol3 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.sdaAkt = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.sdaDevice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.Ds_repo_seleCertificateNew1 = New Computers_Keeper.ds_repo_seleCertificateNew
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Dp = New System.Windows.Forms.DateTimePicker
        CType(Me.Ds_repo_seleCertificateNew1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1
        '
        Me.C1.Location = New System.Drawing.Point(376, 64)
        Me.C1.MaxLength = 40
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(104, 20)
        Me.C1.TabIndex = 12
        Me.C1.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(376, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Подразделение"
        '
        'Bank12
        '
        Me.Bank12.Location = New System.Drawing.Point(488, 64)
        Me.Bank12.MaxLength = 60
        Me.Bank12.Name = "Bank12"
        Me.Bank12.Size = New System.Drawing.Size(264, 20)
        Me.Bank12.TabIndex = 13
        Me.Bank12.Text = ""
        '
        'Bank11
        '
        Me.Bank11.Location = New System.Drawing.Point(376, 24)
        Me.Bank11.MaxLength = 50
        Me.Bank11.Name = "Bank11"
        Me.Bank11.Size = New System.Drawing.Size(376, 20)
        Me.Bank11.TabIndex = 4
        Me.Bank11.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(400, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Банковские реквизиты"
        '
        'Tel1
        '
        Me.Tel1.Location = New System.Drawing.Point(280, 24)
        Me.Tel1.MaxLength = 20
        Me.Tel1.Name = "Tel1"
        Me.Tel1.Size = New System.Drawing.Size(88, 20)
        Me.Tel1.TabIndex = 3
        Me.Tel1.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(288, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Телефон"
        '
        'Adr1
        '
        Me.Adr1.Location = New System.Drawing.Point(176, 64)
        Me.Adr1.MaxLength = 50
        Me.Adr1.Name = "Adr1"
        Me.Adr1.Size = New System.Drawing.Size(192, 20)
        Me.Adr1.TabIndex = 11
        Me.Adr1.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(224, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Адрес"
        '
        'NameOrg1
        '
        Me.NameOrg1.Location = New System.Drawing.Point(8, 64)
        Me.NameOrg1.MaxLength = 40
        Me.NameOrg1.Name = "NameOrg1"
        Me.NameOrg1.Size = New System.Drawing.Size(160, 20)
        Me.NameOrg1.TabIndex = 10
        Me.NameOrg1.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Наименование"
        '
        'dolDir
        '
        Me.dolDir.Location = New System.Drawing.Point(8, 24)
        Me.dolDir.MaxLength = 40
        Me.dolDir.Name = "dolDir"
        Me.dolDir.Size = New System.Drawing.Size(128, 20)
        Me.dolDir.TabIndex = 1
        Me.dolDir.Text = "Генеральный директор"
        '
        'rash
        '
        Me.rash.Location = New System.Drawing.Point(144, 24)
        Me.rash.MaxLength = 40
        Me.rash.Name = "rash"
        Me.rash.Size = New System.Drawing.Size(128, 20)
        Me.rash.TabIndex = 2
        Me.rash.Text = ""
        '
        'Adr2
        '
        Me.Adr2.Location = New System.Drawing.Point(176, 144)
        Me.Adr2.MaxLength = 50
        Me.Adr2.Name = "Adr2"
        Me.Adr2.Size = New System.Drawing.Size(192, 20)
        Me.Adr2.TabIndex = 21
        Me.Adr2.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(224, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Адрес"
        '
        'NameOrg2
        '
        Me.NameOrg2.Location = New System.Drawing.Point(8, 144)
        Me.NameOrg2.MaxLength = 40
        Me.NameOrg2.Name = "NameOrg2"
        Me.NameOrg2.Size = New System.Drawing.Size(160, 20)
        Me.NameOrg2.TabIndex = 20
        Me.NameOrg2.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Наименование"
        '
        'C2
        '
        Me.C2.Location = New System.Drawing.Point(376, 144)
        Me.C2.MaxLength = 40
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(112, 20)
        Me.C2.TabIndex = 22
        Me.C2.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(376, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Подразделение"
        '
        'Bank22
        '
        Me.Bank22.Location = New System.Drawing.Point(496, 144)
        Me.Bank22.MaxLength = 60
        Me.Bank22.Name = "Bank22"
        Me.Bank22.Size = New System.Drawing.Size(256, 20)
        Me.Bank22.TabIndex = 23
        Me.Bank22.Text = ""
        '
        'Bank21
        '
        Me.Bank21.Location = New System.Drawing.Point(376, 104)
        Me.Bank21.MaxLength = 50
        Me.Bank21.Name = "Bank21"
        Me.Bank21.Size = New System.Drawing.Size(376, 20)
        Me.Bank21.TabIndex = 17
        Me.Bank21.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(400, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 16)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Банковские реквизиты"
        '
        'Tel2
        '
        Me.Tel2.Location = New System.Drawing.Point(280, 104)
        Me.Tel2.MaxLength = 20
        Me.Tel2.Name = "Tel2"
        Me.Tel2.Size = New System.Drawing.Size(88, 20)
        Me.Tel2.TabIndex = 16
        Me.Tel2.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(288, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Телефон"
        '
        'DolDir1
        '
        Me.DolDir1.Location = New System.Drawing.Point(8, 104)
        Me.DolDir1.MaxLength = 40
        Me.DolDir1.Name = "DolDir1"
        Me.DolDir1.Size = New System.Drawing.Size(128, 20)
        Me.DolDir1.TabIndex = 14
        Me.DolDir1.Text = "Генеральный директор"
        '
        'Rash1
        '
        Me.Rash1.Location = New System.Drawing.Point(144, 104)
        Me.Rash1.MaxLength = 40
        Me.Rash1.Name = "Rash1"
        Me.Rash1.Size = New System.Drawing.Size(128, 20)
        Me.Rash1.TabIndex = 15
        Me.Rash1.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(136, 232)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Дата"
        '
        'Osn2
        '
        Me.Osn2.Location = New System.Drawing.Point(8, 208)
        Me.Osn2.MaxLength = 60
        Me.Osn2.Name = "Osn2"
        Me.Osn2.Size = New System.Drawing.Size(288, 20)
        Me.Osn2.TabIndex = 27
        Me.Osn2.Text = ""
        '
        'Osn1
        '
        Me.Osn1.Location = New System.Drawing.Point(8, 184)
        Me.Osn1.MaxLength = 40
        Me.Osn1.Name = "Osn1"
        Me.Osn1.Size = New System.Drawing.Size(288, 20)
        Me.Osn1.TabIndex = 24
        Me.Osn1.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 232)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 16)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Номер"
        '
        'Np
        '
        Me.Np.Location = New System.Drawing.Point(8, 248)
        Me.Np.MaxLength = 20
        Me.Np.Name = "Np"
        Me.Np.Size = New System.Drawing.Size(112, 20)
        Me.Np.TabIndex = 35
        Me.Np.Text = ""
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.615385!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.Location = New System.Drawing.Point(224, 232)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 16)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "Код ОКОФ"
        '
        'Okfo
        '
        Me.Okfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.615385!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Okfo.Location = New System.Drawing.Point(216, 248)
        Me.Okfo.MaxLength = 12
        Me.Okfo.Name = "Okfo"
        Me.Okfo.Size = New System.Drawing.Size(96, 19)
        Me.Okfo.TabIndex = 37
        Me.Okfo.Text = ""
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.615385!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.Location = New System.Drawing.Point(320, 232)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 16)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "Инвентарный"
        '
        'fldIn
        '
        Me.fldIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.615385!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fldIn.Location = New System.Drawing.Point(320, 248)
        Me.fldIn.MaxLength = 40
        Me.fldIn.Name = "fldIn"
        Me.fldIn.Size = New System.Drawing.Size(88, 19)
        Me.fldIn.TabIndex = 38
        Me.fldIn.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(416, 232)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "Заводской"
        '
        'fldSn
        '
        Me.fldSn.Location = New System.Drawing.Point(416, 248)
        Me.fldSn.MaxLength = 40
        Me.fldSn.Name = "fldSn"
        Me.fldSn.Size = New System.Drawing.Size(88, 20)
        Me.fldSn.TabIndex = 39
        Me.fldSn.Text = ""
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.615385!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.Location = New System.Drawing.Point(320, 168)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(152, 16)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = " Наименование объекта "
        '
        'N1
        '
        Me.N1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.615385!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.N1.Location = New System.Drawing.Point(304, 184)
        Me.N1.MaxLength = 50
        Me.N1.Name = "N1"
        Me.N1.Size = New System.Drawing.Size(296, 19)
        Me.N1.TabIndex = 25
        Me.N1.Text = ""
        '
        'N2
        '
        Me.N2.Location = New System.Drawing.Point(304, 208)
        Me.N2.MaxLength = 60
        Me.N2.Name = "N2"
        Me.N2.Size = New System.Drawing.Size(296, 20)
        Me.N2.TabIndex = 28
        Me.N2.Text = ""
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(520, 232)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 16)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "Место нахождения "
        '
        'M
        '
        Me.M.Location = New System.Drawing.Point(512, 248)
        Me.M.MaxLength = 40
        Me.M.Name = "M"
        Me.M.Size = New System.Drawing.Size(240, 20)
        Me.M.TabIndex = 40
        Me.M.Text = ""
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.Location = New System.Drawing.Point(552, 272)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 16)
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "Стоимость"
        '
        'Price
        '
        Me.Price.Location = New System.Drawing.Point(552, 288)
        Me.Price.MaxLength = 25
        Me.Price.Name = "Price"
        Me.Price.Size = New System.Drawing.Size(80, 20)
        Me.Price.TabIndex = 44
        Me.Price.Text = ""
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.Location = New System.Drawing.Point(648, 272)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 16)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Срок исп."
        '
        'Y
        '
        Me.Y.Location = New System.Drawing.Point(648, 288)
        Me.Y.MaxLength = 15
        Me.Y.Name = "Y"
        Me.Y.Size = New System.Drawing.Size(72, 20)
        Me.Y.TabIndex = 45
        Me.Y.Text = ""
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(608, 168)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(136, 16)
        Me.Label20.TabIndex = 42
        Me.Label20.Text = "Другие характеристики"
        '
        'Har2
        '
        Me.Har2.Location = New System.Drawing.Point(608, 208)
        Me.Har2.MaxLength = 20
        Me.Har2.Name = "Har2"
        Me.Har2.Size = New System.Drawing.Size(144, 20)
        Me.Har2.TabIndex = 29
        Me.Har2.Text = ""
        '
        'Har1
        '
        Me.Har1.Location = New System.Drawing.Point(608, 184)
        Me.Har1.MaxLength = 50
        Me.Har1.Name = "Har1"
        Me.Har1.Size = New System.Drawing.Size(144, 20)
        Me.Har1.TabIndex = 26
        Me.Har1.Text = ""
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 272)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(128, 16)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "Техническим условиям"
        '
        'Tu
        '
        Me.Tu.Location = New System.Drawing.Point(8, 288)
        Me.Tu.MaxLength = 20
        Me.Tu.Name = "Tu"
        Me.Tu.Size = New System.Drawing.Size(112, 20)
        Me.Tu.TabIndex = 41
        Me.Tu.Text = ""
        '
        'Dor
        '
        Me.Dor.Location = New System.Drawing.Point(128, 288)
        Me.Dor.MaxLength = 20
        Me.Dor.Name = "Dor"
        Me.Dor.Size = New System.Drawing.Size(152, 20)
        Me.Dor.TabIndex = 42
        Me.Dor.Text = ""
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(136, 272)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 16)
        Me.Label22.TabIndex = 47
        Me.Label22.Text = "Доработка"
        '
        'Z1
        '
        Me.Z1.Location = New System.Drawing.Point(288, 288)
        Me.Z1.MaxLength = 50
        Me.Z1.Name = "Z1"
        Me.Z1.Size = New System.Drawing.Size(248, 20)
        Me.Z1.TabIndex = 43
        Me.Z1.Text = ""
        '
        'Z2
        '
        Me.Z2.Location = New System.Drawing.Point(288, 312)
        Me.Z2.MaxLength = 60
        Me.Z2.Name = "Z2"
        Me.Z2.Size = New System.Drawing.Size(248, 20)
        Me.Z2.TabIndex = 47
        Me.Z2.Text = ""
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(304, 272)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(128, 16)
        Me.Label23.TabIndex = 49
        Me.Label23.Text = "Заключение комиссии "
        '
        'Td
        '
        Me.Td.Location = New System.Drawing.Point(128, 312)
        Me.Td.MaxLength = 15
        Me.Td.Name = "Td"
        Me.Td.Size = New System.Drawing.Size(152, 20)
        Me.Td.TabIndex = 46
        Me.Td.Text = ""
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 312)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(112, 16)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "Тех. документация"
        '
        'Fio4
        '
        Me.Fio4.Location = New System.Drawing.Point(640, 352)
        Me.Fio4.MaxLength = 40
        Me.Fio4.Name = "Fio4"
        Me.Fio4.Size = New System.Drawing.Size(112, 20)
        Me.Fio4.TabIndex = 53
        Me.Fio4.Text = ""
        '
        'Dol4
        '
        Me.Dol4.Location = New System.Drawing.Point(512, 352)
        Me.Dol4.MaxLength = 30
        Me.Dol4.Name = "Dol4"
        Me.Dol4.Size = New System.Drawing.Size(120, 20)
        Me.Dol4.TabIndex = 52
        Me.Dol4.Text = ""
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(512, 336)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 16)
        Me.Label27.TabIndex = 62
        Me.Label27.Text = "Сдал"
        '
        'Fio2
        '
        Me.Fio2.Location = New System.Drawing.Point(384, 352)
        Me.Fio2.MaxLength = 40
        Me.Fio2.Name = "Fio2"
        Me.Fio2.Size = New System.Drawing.Size(120, 20)
        Me.Fio2.TabIndex = 51
        Me.Fio2.Text = ""
        '
        'Dol2
        '
        Me.Dol2.Location = New System.Drawing.Point(256, 352)
        Me.Dol2.MaxLength = 30
        Me.Dol2.Name = "Dol2"
        Me.Dol2.Size = New System.Drawing.Size(120, 20)
        Me.Dol2.TabIndex = 50
        Me.Dol2.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(256, 336)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 16)
        Me.Label26.TabIndex = 57
        Me.Label26.Text = "Члены комиссии"
        '
        'Fio1
        '
        Me.Fio1.Location = New System.Drawing.Point(128, 352)
        Me.Fio1.MaxLength = 40
        Me.Fio1.Name = "Fio1"
        Me.Fio1.Size = New System.Drawing.Size(120, 20)
        Me.Fio1.TabIndex = 49
        Me.Fio1.Text = ""
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(88, 336)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 16)
        Me.Label25.TabIndex = 55
        Me.Label25.Text = "Председатель"
        '
        'Dol1
        '
        Me.Dol1.Location = New System.Drawing.Point(8, 352)
        Me.Dol1.MaxLength = 30
        Me.Dol1.Name = "Dol1"
        Me.Dol1.Size = New System.Drawing.Size(112, 20)
        Me.Dol1.TabIndex = 48
        Me.Dol1.Text = ""
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.615385!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label30.Location = New System.Drawing.Point(16, 8)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(152, 16)
        Me.Label30.TabIndex = 55
        Me.Label30.Text = "Организация-получатель"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.615385!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label31.Location = New System.Drawing.Point(16, 88)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(128, 16)
        Me.Label31.TabIndex = 56
        Me.Label31.Text = "Организация-сдатчик"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.615385!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label32.Location = New System.Drawing.Point(16, 168)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(200, 16)
        Me.Label32.TabIndex = 57
        Me.Label32.Text = "Основание для составления акта"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.615385!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label33.Location = New System.Drawing.Point(8, 336)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 16)
        Me.Label33.TabIndex = 70
        Me.Label33.Text = "Комиссия"
        '
        'Fio6
        '
        Me.Fio6.Location = New System.Drawing.Point(128, 392)
        Me.Fio6.MaxLength = 40
        Me.Fio6.Name = "Fio6"
        Me.Fio6.Size = New System.Drawing.Size(120, 20)
        Me.Fio6.TabIndex = 54
        Me.Fio6.Text = ""
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(144, 376)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 16)
        Me.Label29.TabIndex = 76
        Me.Label29.Text = "Гл. бухгалтер"
        '
        'Fio5
        '
        Me.Fio5.Location = New System.Drawing.Point(640, 392)
        Me.Fio5.MaxLength = 40
        Me.Fio5.Name = "Fio5"
        Me.Fio5.Size = New System.Drawing.Size(112, 20)
        Me.Fio5.TabIndex = 58
        Me.Fio5.Text = ""
        '
        'Dol5
        '
        Me.Dol5.Location = New System.Drawing.Point(512, 392)
        Me.Dol5.MaxLength = 30
        Me.Dol5.Name = "Dol5"
        Me.Dol5.Size = New System.Drawing.Size(120, 20)
        Me.Dol5.TabIndex = 57
        Me.Dol5.Text = ""
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(512, 376)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(56, 16)
        Me.Label28.TabIndex = 73
        Me.Label28.Text = "Принял"
        '
        'Fio3
        '
        Me.Fio3.Location = New System.Drawing.Point(384, 392)
        Me.Fio3.MaxLength = 40
        Me.Fio3.Name = "Fio3"
        Me.Fio3.Size = New System.Drawing.Size(120, 20)
        Me.Fio3.TabIndex = 56
        Me.Fio3.Text = ""
        '
        'Dol3
        '
        Me.Dol3.Location = New System.Drawing.Point(256, 392)
        Me.Dol3.MaxLength = 30
        Me.Dol3.Name = "Dol3"
        Me.Dol3.Size = New System.Drawing.Size(120, 20)
        Me.Dol3.TabIndex = 55
        Me.Dol3.Text = ""
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(720, 312)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.Button1, "Далее >>")
        '
        'sdaAkt
        '
        Me.sdaAkt.DeleteCommand = Me.OleDbDeleteCommand1
        Me.sdaAkt.InsertCommand = Me.OleDbInsertCommand1
        Me.sdaAkt.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaAkt.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblCertificate1", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldK", "fldK"), New System.Data.Common.DataColumnMapping("fldDolDir", "fldDolDir"), New System.Data.Common.DataColumnMapping("fldRash", "fldRash"), New System.Data.Common.DataColumnMapping("fldDolDir1", "fldDolDir1"), New System.Data.Common.DataColumnMapping("fldRash1", "fldRash1"), New System.Data.Common.DataColumnMapping("fldNameOrg1", "fldNameOrg1"), New System.Data.Common.DataColumnMapping("fldAdr1", "fldAdr1"), New System.Data.Common.DataColumnMapping("fldTel1", "fldTel1"), New System.Data.Common.DataColumnMapping("fldBank11", "fldBank11"), New System.Data.Common.DataColumnMapping("fldBank12", "fldBank12"), New System.Data.Common.DataColumnMapping("fldC1", "fldC1"), New System.Data.Common.DataColumnMapping("fldNameOrg2", "fldNameOrg2"), New System.Data.Common.DataColumnMapping("fldAdr2", "fldAdr2"), New System.Data.Common.DataColumnMapping("fldTel2", "fldTel2"), New System.Data.Common.DataColumnMapping("fldBank21", "fldBank21"), New System.Data.Common.DataColumnMapping("fldBank22", "fldBank22"), New System.Data.Common.DataColumnMapping("fldC2", "fldC2"), New System.Data.Common.DataColumnMapping("fldNp", "fldNp"), New System.Data.Common.DataColumnMapping("fldDp", "fldDp"), New System.Data.Common.DataColumnMapping("fldOsn1", "fldOsn1"), New System.Data.Common.DataColumnMapping("fldOsn2", "fldOsn2"), New System.Data.Common.DataColumnMapping("fldOkfo", "fldOkfo"), New System.Data.Common.DataColumnMapping("fldIn", "fldIn"), New System.Data.Common.DataColumnMapping("fldSn", "fldSn"), New System.Data.Common.DataColumnMapping("fldN1", "fldN1"), New System.Data.Common.DataColumnMapping("fldN2", "fldN2"), New System.Data.Common.DataColumnMapping("fldM", "fldM"), New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice"), New System.Data.Common.DataColumnMapping("fldY", "fldY"), New System.Data.Common.DataColumnMapping("fldHar1", "fldHar1"), New System.Data.Common.DataColumnMapping("fldHar2", "fldHar2"), New System.Data.Common.DataColumnMapping("fldTu", "fldTu"), New System.Data.Common.DataColumnMapping("fldDor", "fldDor"), New System.Data.Common.DataColumnMapping("fldZ1", "fldZ1"), New System.Data.Common.DataColumnMapping("fldZ2", "fldZ2"), New System.Data.Common.DataColumnMapping("fldTd", "fldTd"), New System.Data.Common.DataColumnMapping("fldDol1", "fldDol1"), New System.Data.Common.DataColumnMapping("fldFio1", "fldFio1"), New System.Data.Common.DataColumnMapping("fldDol2", "fldDol2"), New System.Data.Common.DataColumnMapping("fldFio2", "fldFio2"), New System.Data.Common.DataColumnMapping("fldDol3", "fldDol3"), New System.Data.Common.DataColumnMapping("fldFio3", "fldFio3"), New System.Data.Common.DataColumnMapping("fldDol4", "fldDol4"), New System.Data.Common.DataColumnMapping("fldFio4", "fldFio4"), New System.Data.Common.DataColumnMapping("fldDol5", "fldDol5"), New System.Data.Common.DataColumnMapping("fldFio5", "fldFio5"), New System.Data.Common.DataColumnMapping("fldFio6", "fldFio6")})})
        Me.sdaAkt.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tblCertificate1 WHERE (fldK = ?) AND (fldAdr1 = ? OR ? IS NULL AND f" & _
        "ldAdr1 IS NULL) AND (fldAdr2 = ? OR ? IS NULL AND fldAdr2 IS NULL) AND (fldBank1" & _
        "1 = ? OR ? IS NULL AND fldBank11 IS NULL) AND (fldBank12 = ? OR ? IS NULL AND fl" & _
        "dBank12 IS NULL) AND (fldBank21 = ? OR ? IS NULL AND fldBank21 IS NULL) AND (fldB" & _
        "ank22 = ? OR ? IS NULL AND fldBank22 IS NULL) AND (fldC1 = ? OR ? IS NULL AND fl" & _
        "dC1 IS NULL) AND (fldC2 = ? OR ? IS NULL AND fldC2 IS NULL) AND (fldDol1 = ? OR " & _
        "? IS NULL AND fldDol1 IS NULL) AND (fldDol2 = ? OR ? IS NULL AND fldDol2 IS NULL" & _
        ") AND (fldDol3 = ? OR ? IS NULL AND fldDol3 IS NULL) AND (fldDol4 = ? OR ? IS NU" & _
        "LL AND fldDol4 IS NULL) AND (fldDol5 = ? OR ? IS NULL AND fldDol5 IS NULL) AND (" & _
        "fldDolDir = ? OR ? IS NULL AND fldDolDir IS NULL) AND (fldDolDir1 = ? OR ? IS NU" & _
        "LL AND fldDolDir1 IS NULL) AND (fldDor = ? OR ? IS NULL AND fldDor IS NULL) AND " & _
        "(fldDp = ? OR ? IS NULL AND fldDp IS NULL) AND (fldFio1 = ? OR ? IS NULL AND fld" & _
        "Fio1 IS NULL) AND (fldFio2 = ? OR ? IS NULL AND fldFio2 IS NULL) AND (fldFio3 = " & _
        "? OR ? IS NULL AND fldFio3 IS NULL) AND (fldFio4 = ? OR ? IS NULL AND fldFio4 IS" & _
        " NULL) AND (fldFio5 = ? OR ? IS NULL AND fldFio5 IS NULL) AND (fldFio6 = ? OR ? " & _
        "IS NULL AND fldFio6 IS NULL) AND (fldHar1 = ? OR ? IS NULL AND fldHar1 IS NULL) " & _
        "AND (fldHar2 = ? OR ? IS NULL AND fldHar2 IS NULL) AND (fldIn = ? OR ? IS NULL A" & _
        "ND fldIn IS NULL) AND (fldM = ? OR ? IS NULL AND fldM IS NULL) AND (fldN1 = ? OR" & _
        " ? IS NULL AND fldN1 IS NULL) AND (fldN2 = ? OR ? IS NULL AND fldN2 IS NULL) AND" & _
        " (fldNameOrg1 = ? OR ? IS NULL AND fldNameOrg1 IS NULL) AND (fldNameOrg2 = ? OR " & _
        "? IS NULL AND fldNameOrg2 IS NULL) AND (fldNp = ? OR ? IS NULL AND fldNp IS NULL" & _
        ") AND (fldOkfo = ? OR ? IS NULL AND fldOkfo IS NULL) AND (fldOsn1 = ? OR ? IS NU" & _
        "LL AND fldOsn1 IS NULL) AND (fldOsn2 = ? OR ? IS NULL AND fldOsn2 IS NULL) AND (" & _
        "fldPrice = ? OR ? IS NULL AND fldPrice IS NULL) AND (fldRash = ? OR ? IS NULL AN" & _
        "D fldRash IS NULL) AND (fldRash1 = ? OR ? IS NULL AND fldRash1 IS NULL) AND (fld" & _
        "Sn = ? OR ? IS NULL AND fldSn IS NULL) AND (fldTd = ? OR ? IS NULL AND fldTd IS " & _
        "NULL) AND (fldTel1 = ? OR ? IS NULL AND fldTel1 IS NULL) AND (fldTel2 = ? OR ? I" & _
        "S NULL AND fldTel2 IS NULL) AND (fldTu = ? OR ? IS NULL AND fldTu IS NULL) AND (" & _
        "fldY = ? OR ? IS NULL AND fldY IS NULL) AND (fldZ1 = ? OR ? IS NULL AND fldZ1 IS" & _
        " NULL) AND (fldZ2 = ? OR ? IS NULL AND fldZ2 IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.odc
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldK", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldK", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr11", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr2", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr21", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank11", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank111", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank12", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank121", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank21", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank21", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank211", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank21", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank22", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank22", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank221", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank22", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldC1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldC1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldC11", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldC1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldC2", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldC2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldC21", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldC2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol11", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol2", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol21", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol3", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol31", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol4", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol41", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol5", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol51", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDolDir", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDolDir", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDolDir1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDolDir", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDolDir11", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDolDir1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDolDir12", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDolDir1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDor", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDor1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDp", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDp1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio11", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio2", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio21", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio3", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio31", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio4", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio41", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio5", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio51", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio6", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio61", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar11", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar2", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar21", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldIn", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldIn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldIn1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldIn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldM", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldM", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldM1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldM", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldN1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldN1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldN11", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldN1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldN2", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldN2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldN21", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldN2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameOrg1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameOrg1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameOrg11", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameOrg1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameOrg2", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameOrg2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameOrg21", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameOrg2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNp", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNp1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOkfo", System.Data.OleDb.OleDbType.VarWChar, 12, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOkfo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOkfo1", System.Data.OleDb.OleDbType.VarWChar, 12, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOkfo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOsn1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOsn1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOsn11", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOsn1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOsn2", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOsn2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOsn21", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOsn2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPrice", System.Data.OleDb.OleDbType.VarWChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPrice1", System.Data.OleDb.OleDbType.VarWChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldRash", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRash", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldRash1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRash", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldRash11", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRash1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldRash12", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRash1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSn", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSn1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTd", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTd", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTd1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTd", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTel1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTel1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTel11", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTel1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTel2", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTel2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTel21", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTel2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTu", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTu", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTu1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTu", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldY", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldY", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldY1", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldY", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldZ1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldZ1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldZ11", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldZ1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldZ2", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldZ2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldZ21", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldZ2", System.Data.DataRowVersion.Original, Nothing))
        '
        'odc
        '
        Me.odc.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=Computer" & _
        "s Keeper.mdb;Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System datab" & _
        "ase="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password="""";Jet OLEDB:Eng" & _
        "ine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2" & _
        ";Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLE" & _
        "DB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don'" & _
        "t Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Je" & _
        "t OLEDB:SFP=False"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblCertificate1(fldAdr1, fldAdr2, fldBank11, fldBank12, fldBank21, fl" & _
        "dBank22, fldC1, fldC2, fldDol1, fldDol2, fldDol3, fldDol4, fldDol5, fldDolDir, fl" & _
        "dDolDir1, fldDor, fldDp, fldFio1, fldFio2, fldFio3, fldFio4, fldFio5, fldFio6, fl" & _
        "dHar1, fldHar2, fldIn, fldK, fldM, fldN1, fldN2, fldNameOrg1, fldNameOrg2, fldNp," & _
        " fldOkfo, fldOsn1, fldOsn2, fldPrice, fldRash, fldRash1, fldSn, fldTd, fldTel1, f" & _
        "ldTel2, fldTu, fldY, fldZ1, fldZ2) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
        ", ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.odc
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr2", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBank11", System.Data.OleDb.OleDbType.VarWChar, 50, "fldBank11"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBank12", System.Data.OleDb.OleDbType.VarWChar, 60, "fldBank12"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBank21", System.Data.OleDb.OleDbType.VarWChar, 50, "fldBank21"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBank22", System.Data.OleDb.OleDbType.VarWChar, 60, "fldBank22"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldC1", System.Data.OleDb.OleDbType.VarWChar, 40, "fldC1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldC2", System.Data.OleDb.OleDbType.VarWChar, 40, "fldC2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol1", System.Data.OleDb.OleDbType.VarWChar, 30, "fldDol1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol2", System.Data.OleDb.OleDbType.VarWChar, 30, "fldDol2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol3", System.Data.OleDb.OleDbType.VarWChar, 30, "fldDol3"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol4", System.Data.OleDb.OleDbType.VarWChar, 30, "fldDol4"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol5", System.Data.OleDb.OleDbType.VarWChar, 30, "fldDol5"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDolDir", System.Data.OleDb.OleDbType.VarWChar, 40, "fldDolDir"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDolDir1", System.Data.OleDb.OleDbType.VarWChar, 40, "fldDolDir1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDor", System.Data.OleDb.OleDbType.VarWChar, 20, "fldDor"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDp", System.Data.OleDb.OleDbType.VarWChar, 20, "fldDp"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio1", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio2", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio3", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio3"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio4", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio4"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio5", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio5"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio6", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio6"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHar1", System.Data.OleDb.OleDbType.VarWChar, 50, "fldHar1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHar2", System.Data.OleDb.OleDbType.VarWChar, 20, "fldHar2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldIn", System.Data.OleDb.OleDbType.VarWChar, 40, "fldIn"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldK", System.Data.OleDb.OleDbType.VarWChar, 20, "fldK"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldM", System.Data.OleDb.OleDbType.VarWChar, 40, "fldM"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldN1", System.Data.OleDb.OleDbType.VarWChar, 50, "fldN1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldN2", System.Data.OleDb.OleDbType.VarWChar, 60, "fldN2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameOrg1", System.Data.OleDb.OleDbType.VarWChar, 40, "fldNameOrg1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameOrg2", System.Data.OleDb.OleDbType.VarWChar, 40, "fldNameOrg2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNp", System.Data.OleDb.OleDbType.VarWChar, 20, "fldNp"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOkfo", System.Data.OleDb.OleDbType.VarWChar, 12, "fldOkfo"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOsn1", System.Data.OleDb.OleDbType.VarWChar, 40, "fldOsn1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOsn2", System.Data.OleDb.OleDbType.VarWChar, 60, "fldOsn2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPrice", System.Data.OleDb.OleDbType.VarWChar, 25, "fldPrice"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldRash", System.Data.OleDb.OleDbType.VarWChar, 40, "fldRash"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldRash1", System.Data.OleDb.OleDbType.VarWChar, 40, "fldRash1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldSn", System.Data.OleDb.OleDbType.VarWChar, 40, "fldSn"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTd", System.Data.OleDb.OleDbType.VarWChar, 40, "fldTd"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTel1", System.Data.OleDb.OleDbType.VarWChar, 20, "fldTel1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTel2", System.Data.OleDb.OleDbType.VarWChar, 20, "fldTel2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTu", System.Data.OleDb.OleDbType.VarWChar, 50, "fldTu"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldY", System.Data.OleDb.OleDbType.VarWChar, 15, "fldY"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldZ1", System.Data.OleDb.OleDbType.VarWChar, 50, "fldZ1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldZ2", System.Data.OleDb.OleDbType.VarWChar, 60, "fldZ2"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT fldAdr1, fldAdr2, fldBank11, fldBank12, fldBank21, fldBank22, fldC1, fldC2" & _
        ", fldDol1, fldDol2, fldDol3, fldDol4, fldDol5, fldDolDir, fldDolDir1, fldDor, fld" & _
        "Dp, fldFio1, fldFio2, fldFio3, fldFio4, fldFio5, fldFio6, fldHar1, fldHar2, fldIn" & _
        ", fldK, fldM, fldN1, fldN2, fldNameOrg1, fldNameOrg2, fldNp, fldOkfo, fldOsn1, f" & _
        "ldOsn2, fldPrice, fldRash, fldRash1, fldSn, fldTd, fldTel1, fldTel2, fldTu, fldY" & _
        ", fldZ1, fldZ2 FROM tblCertificate1"
        Me.OleDbSelectCommand1.Connection = Me.odc
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tblCertificate1 SET fldAdr1 = ?, fldAdr2 = ?, fldBank11 = ?, fldBank12 = ?" & _
        ", fldBank21 = ?, fldBank22 = ?, fldC1 = ?, fldC2 = ?, fldDol1 = ?, fldDol2 = ?, f" & _
        "ldDol3 = ?, fldDol4 = ?, fldDol5 = ?, fldDolDir = ?, fldDolDir1 = ?, fldDor = ?, " & _
        "fldDp = ?, fldFio1 = ?, fldFio2 = ?, fldFio3 = ?, fldFio4 = ?, fldFio5 = ?, fldF" & _
        "io6 = ?, fldHar1 = ?, fldHar2 = ?, fldIn = ?, fldK = ?, fldM = ?, fldN1 = ?, fldN" & _
        "2 = ?, fldNameOrg1 = ?, fldNameOrg2 = ?, fldNp = ?, fldOkfo = ?, fldOsn1 = ?, fl" & _
        "dOsn2 = ?, fldPrice = ?, fldRash = ?, fldRash1 = ?, fldSn = ?, fldTd = ?, fldTel" & _
        "1 = ?, fldTel2 = ?, fldTu = ?, fldY = ?, fldZ1 = ?, fldZ2 = ? WHERE (fldK = ?) AN" & _
        "D (fldAdr1 = ? OR ? IS NULL AND fldAdr1 IS NULL) AND (fldAdr2 = ? OR ? IS NULL A" & _
        "ND fldAdr2 IS NULL) AND (fldBank11 = ? OR ? IS NULL AND fldBank11 IS NULL) AND (" & _
        "fldBank12 = ? OR ? IS NULL AND fldBank12 IS NULL) AND (fldBank21 = ? OR ? IS NUL" & _
        "L AND fldBank21 IS NULL) AND (fldBank22 = ? OR ? IS NULL AND fldBank22 IS NULL) " & _
        "AND (fldC1 = ? OR ? IS NULL AND fldC1 IS NULL) AND (fldC2 = ? OR ? IS NULL AND fl" & _
        "dC2 IS NULL) AND (fldDol1 = ? OR ? IS NULL AND fldDol1 IS NULL) AND (fldDol2 = ? " & _
        "OR ? IS NULL AND fldDol2 IS NULL) AND (fldDol3 = ? OR ? IS NULL AND fldDol3 IS N" & _
        "ULL) AND (fldDol4 = ? OR ? IS NULL AND fldDol4 IS NULL) AND (fldDol5 = ? OR ? IS" & _
        " NULL AND fldDol5 IS NULL) AND (fldDolDir = ? OR ? IS NULL AND fldDolDir IS NULL" & _
        ") AND (fldDolDir1 = ? OR ? IS NULL AND fldDolDir1 IS NULL) AND (fldDor = ? OR ? " & _
        "IS NULL AND fldDor IS NULL) AND (fldDp = ? OR ? IS NULL AND fldDp IS NULL) AND (" & _
        "fldFio1 = ? OR ? IS NULL AND fldFio1 IS NULL) AND (fldFio2 = ? OR ? IS NULL AND " & _
        "fldFio2 IS NULL) AND (fldFio3 = ? OR ? IS NULL AND fldFio3 IS NULL) AND (fldFio4" & _
        " = ? OR ? IS NULL AND fldFio4 IS NULL) AND (fldFio5 = ? OR ? IS NULL AND fldFio5" & _
        " IS NULL) AND (fldFio6 = ? OR ? IS NULL AND fldFio6 IS NULL) AND (fldHar1 = ? OR" & _
        " ? IS NULL AND fldHar1 IS NULL) AND (fldHar2 = ? OR ? IS NULL AND fldHar2 IS NUL" & _
        "L) AND (fldIn = ? OR ? IS NULL AND fldIn IS NULL) AND (fldM = ? OR ? IS NULL AND" & _
        " fldM IS NULL) AND (fldN1 = ? OR ? IS NULL AND fldN1 IS NULL) AND (fldN2 = ? OR " & _
        "? IS NULL AND fldN2 IS NULL) AND (fldNameOrg1 = ? OR ? IS NULL AND fldNameOrg1 I" & _
        "S NULL) AND (fldNameOrg2 = ? OR ? IS NULL AND fldNameOrg2 IS NULL) AND (fldNp = " & _
        "? OR ? IS NULL AND fldNp IS NULL) AND (fldOkfo = ? OR ? IS NULL AND fldOkfo IS N" & _
        "ULL) AND (fldOsn1 = ? OR ? IS NULL AND fldOsn1 IS NULL) AND (fldOsn2 = ? OR ? IS" & _
        " NULL AND fldOsn2 IS NULL) AND (fldPrice = ? OR ? IS NULL AND fldPrice IS NULL) A" & _
        "ND (fldRash = ? OR ? IS NULL AND fldRash IS NULL) AND (fldRash1 = ? OR ? IS NULL" & _
        " AND fldRash1 IS NULL) AND (fldSn = ? OR ? IS NULL AND fldSn IS NULL) AND (fldTd" & _
        " = ? OR ? IS NULL AND fldTd IS NULL) AND (fldTel1 = ? OR ? IS NULL AND fldTel1 I" & _
        "S NULL) AND (fldTel2 = ? OR ? IS NULL AND fldTel2 IS NULL) AND (fldTu = ? OR ? I" & _
        "S NULL AND fldTu IS NULL) AND (fldY = ? OR ? IS NULL AND fldY IS NULL) AND (fldZ" & _
        "1 = ? OR ? IS NULL AND fldZ1 IS NULL) AND (fldZ2 = ? OR ? IS NULL AND fldZ2 IS N" & _
        "ULL)"
        Me.OleDbUpdateCommand1.Connection = Me.odc
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr2", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBank11", System.Data.OleDb.OleDbType.VarWChar, 50, "fldBank11"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBank12", System.Data.OleDb.OleDbType.VarWChar, 60, "fldBank12"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBank21", System.Data.OleDb.OleDbType.VarWChar, 50, "fldBank21"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBank22", System.Data.OleDb.OleDbType.VarWChar, 60, "fldBank22"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldC1", System.Data.OleDb.OleDbType.VarWChar, 40, "fldC1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldC2", System.Data.OleDb.OleDbType.VarWChar, 40, "fldC2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol1", System.Data.OleDb.OleDbType.VarWChar, 30, "fldDol1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol2", System.Data.OleDb.OleDbType.VarWChar, 30, "fldDol2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol3", System.Data.OleDb.OleDbType.VarWChar, 30, "fldDol3"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol4", System.Data.OleDb.OleDbType.VarWChar, 30, "fldDol4"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol5", System.Data.OleDb.OleDbType.VarWChar, 30, "fldDol5"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDolDir", System.Data.OleDb.OleDbType.VarWChar, 40, "fldDolDir"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDolDir1", System.Data.OleDb.OleDbType.VarWChar, 40, "fldDolDir1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDor", System.Data.OleDb.OleDbType.VarWChar, 20, "fldDor"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDp", System.Data.OleDb.OleDbType.VarWChar, 20, "fldDp"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio1", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio2", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio3", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio3"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio4", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio4"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio5", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio5"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio6", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio6"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHar1", System.Data.OleDb.OleDbType.VarWChar, 50, "fldHar1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHar2", System.Data.OleDb.OleDbType.VarWChar, 20, "fldHar2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldIn", System.Data.OleDb.OleDbType.VarWChar, 40, "fldIn"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldK", System.Data.OleDb.OleDbType.VarWChar, 20, "fldK"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldM", System.Data.OleDb.OleDbType.VarWChar, 40, "fldM"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldN1", System.Data.OleDb.OleDbType.VarWChar, 50, "fldN1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldN2", System.Data.OleDb.OleDbType.VarWChar, 60, "fldN2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameOrg1", System.Data.OleDb.OleDbType.VarWChar, 40, "fldNameOrg1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameOrg2", System.Data.OleDb.OleDbType.VarWChar, 40, "fldNameOrg2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNp", System.Data.OleDb.OleDbType.VarWChar, 20, "fldNp"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOkfo", System.Data.OleDb.OleDbType.VarWChar, 12, "fldOkfo"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOsn1", System.Data.OleDb.OleDbType.VarWChar, 40, "fldOsn1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOsn2", System.Data.OleDb.OleDbType.VarWChar, 60, "fldOsn2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPrice", System.Data.OleDb.OleDbType.VarWChar, 25, "fldPrice"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldRash", System.Data.OleDb.OleDbType.VarWChar, 40, "fldRash"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldRash1", System.Data.OleDb.OleDbType.VarWChar, 40, "fldRash1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldSn", System.Data.OleDb.OleDbType.VarWChar, 40, "fldSn"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTd", System.Data.OleDb.OleDbType.VarWChar, 40, "fldTd"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTel1", System.Data.OleDb.OleDbType.VarWChar, 20, "fldTel1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTel2", System.Data.OleDb.OleDbType.VarWChar, 20, "fldTel2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTu", System.Data.OleDb.OleDbType.VarWChar, 50, "fldTu"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldY", System.Data.OleDb.OleDbType.VarWChar, 15, "fldY"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldZ1", System.Data.OleDb.OleDbType.VarWChar, 50, "fldZ1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldZ2", System.Data.OleDb.OleDbType.VarWChar, 60, "fldZ2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldK", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldK", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr11", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr2", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr21", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank11", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank111", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank12", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank121", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank21", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank21", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank211", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank21", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank22", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank22", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBank221", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBank22", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldC1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldC1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldC11", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldC1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldC2", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldC2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldC21", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldC2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol11", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol2", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol21", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol3", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol31", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol4", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol41", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol5", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol51", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDolDir", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDolDir", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDolDir1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDolDir", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDolDir11", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDolDir1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDolDir12", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDolDir1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDor", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDor1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDp", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDp1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio11", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio2", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio21", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio3", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio31", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio4", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio41", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio5", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio51", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio6", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio61", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar11", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar2", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar21", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldIn", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldIn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldIn1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldIn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldM", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldM", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldM1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldM", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldN1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldN1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldN11", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldN1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldN2", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldN2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldN21", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldN2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameOrg1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameOrg1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameOrg11", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameOrg1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameOrg2", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameOrg2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameOrg21", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameOrg2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNp", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNp1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOkfo", System.Data.OleDb.OleDbType.VarWChar, 12, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOkfo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOkfo1", System.Data.OleDb.OleDbType.VarWChar, 12, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOkfo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOsn1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOsn1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOsn11", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOsn1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOsn2", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOsn2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOsn21", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOsn2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPrice", System.Data.OleDb.OleDbType.VarWChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPrice1", System.Data.OleDb.OleDbType.VarWChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldRash", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRash", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldRash1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRash", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldRash11", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRash1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldRash12", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRash1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSn", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSn1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTd", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTd", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTd1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTd", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTel1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTel1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTel11", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTel1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTel2", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTel2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTel21", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTel2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTu", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTu", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTu1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTu", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldY", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldY", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldY1", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldY", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldZ1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldZ1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldZ11", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldZ1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldZ2", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldZ2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldZ21", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldZ2", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaDevice
        '
        Me.sdaDevice.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaDevice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType"), New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodType", "fldKodType"), New System.Data.Common.DataColumnMapping("fldKodModel", "fldKodModel"), New System.Data.Common.DataColumnMapping("fldKodSupplier", "fldKodSupplier"), New System.Data.Common.DataColumnMapping("fldSerNom", "fldSerNom"), New System.Data.Common.DataColumnMapping("fldInvNom", "fldInvNom"), New System.Data.Common.DataColumnMapping("fldWayBillNom", "fldWayBillNom"), New System.Data.Common.DataColumnMapping("fldWayBillDate", "fldWayBillDate"), New System.Data.Common.DataColumnMapping("fldBillNom", "fldBillNom"), New System.Data.Common.DataColumnMapping("fldBillDate", "fldBillDate"), New System.Data.Common.DataColumnMapping("fldPayNom", "fldPayNom"), New System.Data.Common.DataColumnMapping("fldPayDate", "fldPayDate"), New System.Data.Common.DataColumnMapping("fldGarNom", "fldGarNom"), New System.Data.Common.DataColumnMapping("fldGarDate", "fldGarDate"), New System.Data.Common.DataColumnMapping("fldGarPeriod", "fldGarPeriod"), New System.Data.Common.DataColumnMapping("fldGarTo", "fldGarTo"), New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice"), New System.Data.Common.DataColumnMapping("fldKodState", "fldKodState"), New System.Data.Common.DataColumnMapping("fldKodDriver", "fldKodDriver"), New System.Data.Common.DataColumnMapping("fldMakeDate", "fldMakeDate"), New System.Data.Common.DataColumnMapping("fldLiquidate", "fldLiquidate"), New System.Data.Common.DataColumnMapping("fldKodLiquidate", "fldKodLiquidate"), New System.Data.Common.DataColumnMapping("fldDatePlacing", "fldDatePlacing"), New System.Data.Common.DataColumnMapping("fldFioPlacing", "fldFioPlacing"), New System.Data.Common.DataColumnMapping("fldKodPlacing", "fldKodPlacing"), New System.Data.Common.DataColumnMapping("fldProf", "fldProf"), New System.Data.Common.DataColumnMapping("fldHistoryProf", "fldHistoryProf"), New System.Data.Common.DataColumnMapping("fldHistoryMove", "fldHistoryMove"), New System.Data.Common.DataColumnMapping("fldKodDevice1", "fldKodDevice1"), New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldDatePost", "fldDatePost"), New System.Data.Common.DataColumnMapping("fldKompl", "fldKompl"), New System.Data.Common.DataColumnMapping("fldRas", "fldRas"), New System.Data.Common.DataColumnMapping("fldKodDeviceOld", "fldKodDeviceOld"), New System.Data.Common.DataColumnMapping("fldCourseU", "fldCourseU"), New System.Data.Common.DataColumnMapping("fldPriceU", "fldPriceU"), New System.Data.Common.DataColumnMapping("fldKodPayer", "fldKodPayer"), New System.Data.Common.DataColumnMapping("fldKodAdd", "fldKodAdd")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprSupplier.fldName, " & _
        "tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice" & _
        ".fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNo" & _
        "m, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDe" & _
        "vice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDat" & _
        "e, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice." & _
        "fldGarTo, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tbl" & _
        "Device.fldMakeDate, tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice" & _
        ".fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, tblDevice.fld" & _
        "Prof, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice" & _
        "1, tblDevice.fldKodDepot, tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fl" & _
        "dDatePost, tblDevice.fldKompl, tblDevice.fldRas, tblDevice.fldKodDeviceOld, tblD" & _
        "evice.fldCourseU, tblDevice.fldPriceU, tblDevice.fldKodPayer, tblDevice.fldKodAd" & _
        "d, tblSprModel.fldKodModel AS Expr1, tblSprSupplier.fldKodSupplier AS Expr2, tbl" & _
        "SprType.fldKodType AS Expr3 FROM tblDevice INNER JOIN tblSprSupplier ON tblDevic" & _
        "e.fldKodSupplier = tblSprSupplier.fldKodSupplier, tblSprModel, tblSprType WHERE " & _
        "(tblDevice.fldKodModel = tblSprModel.fldKodModel) AND (tblDevice.fldKodType = " & _
        "tblSprType.fldKodType) AND (tblDevice.fldKodDevice = ?)"
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"))
        '
        'Ds_repo_seleCertificateNew1
        '
        Me.Ds_repo_seleCertificateNew1.DataSetName = "ds_repo_seleCertificateNew"
        Me.Ds_repo_seleCertificateNew1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_seleCertificateNew1.Namespace = "http://www.tempuri.org/ds_repo_seleCertificateNew.xsd"
        '
        'Dp
        '
        Me.Dp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dp.Location = New System.Drawing.Point(128, 248)
        Me.Dp.Name = "Dp"
        Me.Dp.Size = New System.Drawing.Size(80, 20)
        Me.Dp.TabIndex = 36
        '
        'repo_SeleCertificateInput1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Dp, Me.Button1, Me.Fio6, Me.Label29, Me.Fio5, Me.Dol5, Me.Label28, Me.Fio3, Me.Dol3, Me.Label32, Me.Label31, Me.Label30, Me.Td, Me.Label24, Me.Z1, Me.Z2, Me.Label23, Me.Dor, Me.Label22, Me.Tu, Me.Label21, Me.Har1, Me.Har2, Me.Label20, Me.Y, Me.Label19, Me.Price, Me.Label18, Me.M, Me.Label17, Me.N2, Me.N1, Me.Label16, Me.fldSn, Me.Label15, Me.Label13, Me.Okfo, Me.Label14, Me.fldIn, Me.Label5, Me.C1, Me.Adr1, Me.Label2, Me.NameOrg1, Me.Label1, Me.Bank12, Me.Label4, Me.Bank11, Me.Tel1, Me.Label3, Me.rash, Me.dolDir, Me.Label7, Me.Label8, Me.Bank21, Me.Tel2, Me.Rash1, Me.DolDir1, Me.Label10, Me.NameOrg2, Me.Adr2, Me.Label9, Me.C2, Me.Label6, Me.Bank22, Me.Osn2, Me.Osn1, Me.Np, Me.Label11, Me.Label12, Me.Label33, Me.Label27, Me.Fio4, Me.Dol4, Me.Fio2, Me.Fio1, Me.Dol1, Me.Dol2, Me.Label25, Me.Label26})
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "repo_SeleCertificateInput1"
        Me.Text = "Акт ввода ОС-1 от 21.01.2003 г."
        CType(Me.Ds_repo_seleCertificateNew1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
