<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArrivalOutlay
    Inherits Computers_Keeper.parent

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmArrivalOutlay))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtDate = New System.Windows.Forms.DateTimePicker
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtType = New System.Windows.Forms.TextBox
        Me.btnS = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtModel = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbEdizm = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtQuantity = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbSupp = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.txtSum = New System.Windows.Forms.TextBox
        Me.txtPriceU = New System.Windows.Forms.TextBox
        Me.txtCourseU = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtPayDate = New System.Windows.Forms.DateTimePicker
        Me.txtWayBillDate = New System.Windows.Forms.DateTimePicker
        Me.txtBillDate = New System.Windows.Forms.DateTimePicker
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPayNom = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtWayBillNom = New System.Windows.Forms.TextBox
        Me.txtBillNom = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.cmbAdd = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.cmbPayer = New System.Windows.Forms.ComboBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txt_OBillDate = New System.Windows.Forms.DateTimePicker
        Me.txt_ODateDog = New System.Windows.Forms.DateTimePicker
        Me.txt_Price3 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txt_Price2 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txt_ONote = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.txt_ONGtd = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.txt_OCountry = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.txt_ONDS = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.txt_OA = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txt_ONP = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.txt_OBillNom = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.txt_ONDog = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txt_OName = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.tChange = New System.Windows.Forms.TextBox
        Me.tUser = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.tOperator = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.lsv1 = New System.Windows.Forms.ListView
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.itemDepot = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button5, Me.TabControl1, Me.GroupBox2})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 171)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 248)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Bitmap)
        Me.Button5.Location = New System.Drawing.Point(728, 9)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(26, 26)
        Me.Button5.TabIndex = 300
        Me.ToolTip1.SetToolTip(Me.Button5, "Помощь")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(3, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(754, 176)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.txtDate, Me.Button6, Me.Label1, Me.txtType, Me.btnS, Me.Label2, Me.txtModel, Me.Label13, Me.cmbEdizm, Me.Label4, Me.txtQuantity, Me.Label16, Me.Label5, Me.Label12, Me.cmbSupp, Me.Label3, Me.txtPrice, Me.txtSum, Me.txtPriceU, Me.txtCourseU, Me.Label26, Me.Label29})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(746, 150)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Детальная информация"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(712, 72)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 20)
        Me.Button1.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.Button1, "Картотека")
        '
        'txtDate
        '
        Me.txtDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtDate.Location = New System.Drawing.Point(8, 72)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(88, 20)
        Me.txtDate.TabIndex = 12
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Bitmap)
        Me.Button6.Location = New System.Drawing.Point(332, 72)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.Button6, "Картотека")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 95
        Me.Label1.Text = "Тип товара"
        '
        'txtType
        '
        Me.txtType.BackColor = System.Drawing.SystemColors.Window
        Me.txtType.Location = New System.Drawing.Point(8, 24)
        Me.txtType.MaxLength = 60
        Me.txtType.Name = "txtType"
        Me.txtType.ReadOnly = True
        Me.txtType.Size = New System.Drawing.Size(344, 20)
        Me.txtType.TabIndex = 5
        Me.txtType.Tag = "xxx"
        Me.txtType.Text = "?"
        '
        'btnS
        '
        Me.btnS.Image = CType(resources.GetObject("btnS.Image"), System.Drawing.Bitmap)
        Me.btnS.Location = New System.Drawing.Point(712, 22)
        Me.btnS.Name = "btnS"
        Me.btnS.Size = New System.Drawing.Size(24, 24)
        Me.btnS.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnS, "Выбор вида товаров")
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(376, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 96
        Me.Label2.Text = "Вид товара"
        '
        'txtModel
        '
        Me.txtModel.BackColor = System.Drawing.SystemColors.Window
        Me.txtModel.Location = New System.Drawing.Point(368, 24)
        Me.txtModel.MaxLength = 60
        Me.txtModel.Name = "txtModel"
        Me.txtModel.ReadOnly = True
        Me.txtModel.Size = New System.Drawing.Size(344, 20)
        Me.txtModel.TabIndex = 8
        Me.txtModel.Tag = "xxx"
        Me.txtModel.Text = "?"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 16)
        Me.Label13.TabIndex = 117
        Me.Label13.Text = "Дата поступления"
        '
        'cmbEdizm
        '
        Me.cmbEdizm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEdizm.Location = New System.Drawing.Point(112, 72)
        Me.cmbEdizm.MaxDropDownItems = 20
        Me.cmbEdizm.Name = "cmbEdizm"
        Me.cmbEdizm.Size = New System.Drawing.Size(220, 21)
        Me.cmbEdizm.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(144, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 16)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "Единица измерения"
        '
        'txtQuantity
        '
        Me.txtQuantity.Location = New System.Drawing.Point(8, 120)
        Me.txtQuantity.MaxLength = 15
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(88, 20)
        Me.txtQuantity.TabIndex = 20
        Me.txtQuantity.Text = "0"
        Me.txtQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(224, 104)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 16)
        Me.Label16.TabIndex = 103
        Me.Label16.Text = "Цена"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 113
        Me.Label5.Text = "Количество"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(120, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 16)
        Me.Label12.TabIndex = 114
        Me.Label12.Text = "Сумма"
        '
        'cmbSupp
        '
        Me.cmbSupp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSupp.Location = New System.Drawing.Point(368, 72)
        Me.cmbSupp.MaxDropDownItems = 40
        Me.cmbSupp.Name = "cmbSupp"
        Me.cmbSupp.Size = New System.Drawing.Size(344, 21)
        Me.cmbSupp.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(376, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 105
        Me.Label3.Text = "Поставщик"
        '
        'txtPrice
        '
        Me.txtPrice.Enabled = False
        Me.txtPrice.Location = New System.Drawing.Point(216, 120)
        Me.txtPrice.MaxLength = 15
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(80, 20)
        Me.txtPrice.TabIndex = 24
        Me.txtPrice.Text = "0"
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSum
        '
        Me.txtSum.Location = New System.Drawing.Point(112, 120)
        Me.txtSum.MaxLength = 15
        Me.txtSum.Name = "txtSum"
        Me.txtSum.Size = New System.Drawing.Size(80, 20)
        Me.txtSum.TabIndex = 22
        Me.txtSum.Text = "0"
        Me.txtSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPriceU
        '
        Me.txtPriceU.Location = New System.Drawing.Point(424, 120)
        Me.txtPriceU.MaxLength = 15
        Me.txtPriceU.Name = "txtPriceU"
        Me.txtPriceU.Size = New System.Drawing.Size(80, 20)
        Me.txtPriceU.TabIndex = 28
        Me.txtPriceU.Text = "0"
        Me.txtPriceU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourseU
        '
        Me.txtCourseU.Location = New System.Drawing.Point(320, 120)
        Me.txtCourseU.MaxLength = 15
        Me.txtCourseU.Name = "txtCourseU"
        Me.txtCourseU.Size = New System.Drawing.Size(80, 20)
        Me.txtCourseU.TabIndex = 26
        Me.txtCourseU.Text = "0"
        Me.txtCourseU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(328, 104)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(72, 16)
        Me.Label26.TabIndex = 158
        Me.Label26.Text = "Курс У.Е."
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(432, 104)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 16)
        Me.Label29.TabIndex = 159
        Me.Label29.Text = "Цена в У.Е."
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button3, Me.txtPayDate, Me.txtWayBillDate, Me.txtBillDate, Me.Button8, Me.Label30, Me.txtNote, Me.Label6, Me.Label11, Me.Label8, Me.Label7, Me.txtPayNom, Me.Label10, Me.Label9, Me.txtWayBillNom, Me.txtBillNom, Me.Label34, Me.cmbAdd, Me.Label35, Me.cmbPayer})
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(746, 150)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Дополнительно"
        '
        'txtPayDate
        '
        Me.txtPayDate.Checked = False
        Me.txtPayDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtPayDate.Location = New System.Drawing.Point(640, 24)
        Me.txtPayDate.Name = "txtPayDate"
        Me.txtPayDate.ShowCheckBox = True
        Me.txtPayDate.Size = New System.Drawing.Size(96, 20)
        Me.txtPayDate.TabIndex = 46
        '
        'txtWayBillDate
        '
        Me.txtWayBillDate.Checked = False
        Me.txtWayBillDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtWayBillDate.Location = New System.Drawing.Point(448, 24)
        Me.txtWayBillDate.Name = "txtWayBillDate"
        Me.txtWayBillDate.ShowCheckBox = True
        Me.txtWayBillDate.Size = New System.Drawing.Size(96, 20)
        Me.txtWayBillDate.TabIndex = 40
        '
        'txtBillDate
        '
        Me.txtBillDate.Checked = False
        Me.txtBillDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtBillDate.Location = New System.Drawing.Point(176, 24)
        Me.txtBillDate.Name = "txtBillDate"
        Me.txtBillDate.ShowCheckBox = True
        Me.txtBillDate.Size = New System.Drawing.Size(96, 20)
        Me.txtBillDate.TabIndex = 34
        '
        'Button8
        '
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Bitmap)
        Me.Button8.Location = New System.Drawing.Point(248, 112)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(20, 20)
        Me.Button8.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.Button8, "Картотека")
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(288, 56)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 16)
        Me.Label30.TabIndex = 108
        Me.Label30.Text = "Примечание"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(280, 72)
        Me.txtNote.MaxLength = 255
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(456, 64)
        Me.txtNote.TabIndex = 56
        Me.txtNote.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 16)
        Me.Label6.TabIndex = 87
        Me.Label6.Text = "Номер счета"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(664, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 100
        Me.Label11.Text = "От"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(288, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 89
        Me.Label8.Text = "Накладная"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(192, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 16)
        Me.Label7.TabIndex = 88
        Me.Label7.Text = "Дата счета"
        '
        'txtPayNom
        '
        Me.txtPayNom.Location = New System.Drawing.Point(552, 24)
        Me.txtPayNom.MaxLength = 30
        Me.txtPayNom.Name = "txtPayNom"
        Me.txtPayNom.Size = New System.Drawing.Size(80, 20)
        Me.txtPayNom.TabIndex = 44
        Me.txtPayNom.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(560, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 99
        Me.Label10.Text = "Платёжка"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(464, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.TabIndex = 90
        Me.Label9.Text = "От"
        '
        'txtWayBillNom
        '
        Me.txtWayBillNom.Location = New System.Drawing.Point(280, 24)
        Me.txtWayBillNom.MaxLength = 30
        Me.txtWayBillNom.Name = "txtWayBillNom"
        Me.txtWayBillNom.Size = New System.Drawing.Size(160, 20)
        Me.txtWayBillNom.TabIndex = 38
        Me.txtWayBillNom.Text = ""
        '
        'txtBillNom
        '
        Me.txtBillNom.Location = New System.Drawing.Point(8, 24)
        Me.txtBillNom.MaxLength = 30
        Me.txtBillNom.Name = "txtBillNom"
        Me.txtBillNom.Size = New System.Drawing.Size(160, 20)
        Me.txtBillNom.TabIndex = 32
        Me.txtBillNom.Text = ""
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(16, 56)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(116, 16)
        Me.Label34.TabIndex = 160
        Me.Label34.Text = "Плательщик"
        '
        'cmbAdd
        '
        Me.cmbAdd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAdd.Location = New System.Drawing.Point(8, 112)
        Me.cmbAdd.MaxDropDownItems = 40
        Me.cmbAdd.Name = "cmbAdd"
        Me.cmbAdd.Size = New System.Drawing.Size(240, 21)
        Me.cmbAdd.TabIndex = 54
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(16, 96)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(88, 16)
        Me.Label35.TabIndex = 161
        Me.Label35.Text = "Дополнение"
        '
        'cmbPayer
        '
        Me.cmbPayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPayer.Location = New System.Drawing.Point(8, 72)
        Me.cmbPayer.MaxDropDownItems = 40
        Me.cmbPayer.Name = "cmbPayer"
        Me.cmbPayer.Size = New System.Drawing.Size(240, 21)
        Me.cmbPayer.TabIndex = 50
        '
        'TabPage3
        '
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.txt_OBillDate, Me.txt_ODateDog, Me.txt_Price3, Me.Label19, Me.txt_Price2, Me.Label18, Me.txt_ONote, Me.Label53, Me.txt_ONGtd, Me.Label57, Me.txt_OCountry, Me.Label56, Me.txt_ONDS, Me.Label55, Me.txt_OA, Me.Label54, Me.txt_ONP, Me.Label52, Me.Label59, Me.txt_OBillNom, Me.Label58, Me.Label51, Me.txt_ONDog, Me.Label50, Me.txt_OName, Me.Label49})
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(746, 150)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Операции"
        '
        'txt_OBillDate
        '
        Me.txt_OBillDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txt_OBillDate.Location = New System.Drawing.Point(648, 24)
        Me.txt_OBillDate.Name = "txt_OBillDate"
        Me.txt_OBillDate.Size = New System.Drawing.Size(88, 20)
        Me.txt_OBillDate.TabIndex = 50
        '
        'txt_ODateDog
        '
        Me.txt_ODateDog.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txt_ODateDog.Location = New System.Drawing.Point(464, 24)
        Me.txt_ODateDog.Name = "txt_ODateDog"
        Me.txt_ODateDog.Size = New System.Drawing.Size(88, 20)
        Me.txt_ODateDog.TabIndex = 44
        '
        'txt_Price3
        '
        Me.txt_Price3.Location = New System.Drawing.Point(648, 112)
        Me.txt_Price3.MaxLength = 14
        Me.txt_Price3.Name = "txt_Price3"
        Me.txt_Price3.Size = New System.Drawing.Size(64, 20)
        Me.txt_Price3.TabIndex = 65
        Me.txt_Price3.Text = ""
        Me.txt_Price3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(656, 96)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 16)
        Me.Label19.TabIndex = 336
        Me.Label19.Text = "Цена 2"
        '
        'txt_Price2
        '
        Me.txt_Price2.Location = New System.Drawing.Point(576, 112)
        Me.txt_Price2.MaxLength = 14
        Me.txt_Price2.Name = "txt_Price2"
        Me.txt_Price2.Size = New System.Drawing.Size(56, 20)
        Me.txt_Price2.TabIndex = 64
        Me.txt_Price2.Text = ""
        Me.txt_Price2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(584, 96)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 16)
        Me.Label18.TabIndex = 334
        Me.Label18.Text = "Цена 1"
        '
        'txt_ONote
        '
        Me.txt_ONote.Location = New System.Drawing.Point(16, 104)
        Me.txt_ONote.MaxLength = 250
        Me.txt_ONote.Multiline = True
        Me.txt_ONote.Name = "txt_ONote"
        Me.txt_ONote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_ONote.Size = New System.Drawing.Size(512, 33)
        Me.txt_ONote.TabIndex = 63
        Me.txt_ONote.Text = ""
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(40, 88)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(72, 16)
        Me.Label53.TabIndex = 332
        Me.Label53.Text = "Примечание"
        '
        'txt_ONGtd
        '
        Me.txt_ONGtd.Location = New System.Drawing.Point(224, 64)
        Me.txt_ONGtd.MaxLength = 70
        Me.txt_ONGtd.Name = "txt_ONGtd"
        Me.txt_ONGtd.Size = New System.Drawing.Size(144, 20)
        Me.txt_ONGtd.TabIndex = 56
        Me.txt_ONGtd.Text = ""
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(256, 48)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(48, 16)
        Me.Label57.TabIndex = 326
        Me.Label57.Text = "№ ГТД"
        '
        'txt_OCountry
        '
        Me.txt_OCountry.Location = New System.Drawing.Point(16, 64)
        Me.txt_OCountry.MaxLength = 100
        Me.txt_OCountry.Name = "txt_OCountry"
        Me.txt_OCountry.Size = New System.Drawing.Size(200, 20)
        Me.txt_OCountry.TabIndex = 54
        Me.txt_OCountry.Text = ""
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(40, 48)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(136, 16)
        Me.Label56.TabIndex = 325
        Me.Label56.Text = "Страна происхождения"
        '
        'txt_ONDS
        '
        Me.txt_ONDS.Location = New System.Drawing.Point(576, 64)
        Me.txt_ONDS.MaxLength = 14
        Me.txt_ONDS.Name = "txt_ONDS"
        Me.txt_ONDS.Size = New System.Drawing.Size(56, 20)
        Me.txt_ONDS.TabIndex = 62
        Me.txt_ONDS.Text = ""
        Me.txt_ONDS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(544, 48)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(152, 16)
        Me.Label55.TabIndex = 324
        Me.Label55.Text = "Налоговая ставка (НДС) %"
        '
        'txt_OA
        '
        Me.txt_OA.Location = New System.Drawing.Point(464, 64)
        Me.txt_OA.MaxLength = 14
        Me.txt_OA.Name = "txt_OA"
        Me.txt_OA.Size = New System.Drawing.Size(64, 20)
        Me.txt_OA.TabIndex = 60
        Me.txt_OA.Text = ""
        Me.txt_OA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(472, 48)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(56, 16)
        Me.Label54.TabIndex = 323
        Me.Label54.Text = "Акциз %"
        '
        'txt_ONP
        '
        Me.txt_ONP.Location = New System.Drawing.Point(392, 64)
        Me.txt_ONP.MaxLength = 14
        Me.txt_ONP.Name = "txt_ONP"
        Me.txt_ONP.Size = New System.Drawing.Size(56, 20)
        Me.txt_ONP.TabIndex = 58
        Me.txt_ONP.Text = ""
        Me.txt_ONP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(408, 48)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 16)
        Me.Label52.TabIndex = 322
        Me.Label52.Text = "НП %"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(648, 8)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(72, 16)
        Me.Label59.TabIndex = 315
        Me.Label59.Text = "Дата счёта"
        '
        'txt_OBillNom
        '
        Me.txt_OBillNom.Location = New System.Drawing.Point(576, 24)
        Me.txt_OBillNom.MaxLength = 70
        Me.txt_OBillNom.Name = "txt_OBillNom"
        Me.txt_OBillNom.Size = New System.Drawing.Size(56, 20)
        Me.txt_OBillNom.TabIndex = 48
        Me.txt_OBillNom.Text = ""
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(584, 8)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 16)
        Me.Label58.TabIndex = 314
        Me.Label58.Text = "№ счёта"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(488, 8)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(23, 16)
        Me.Label51.TabIndex = 313
        Me.Label51.Text = "от"
        '
        'txt_ONDog
        '
        Me.txt_ONDog.Location = New System.Drawing.Point(392, 24)
        Me.txt_ONDog.MaxLength = 10
        Me.txt_ONDog.Name = "txt_ONDog"
        Me.txt_ONDog.Size = New System.Drawing.Size(56, 20)
        Me.txt_ONDog.TabIndex = 42
        Me.txt_ONDog.Text = ""
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(408, 8)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(24, 16)
        Me.Label50.TabIndex = 312
        Me.Label50.Text = "№"
        '
        'txt_OName
        '
        Me.txt_OName.Location = New System.Drawing.Point(16, 24)
        Me.txt_OName.MaxLength = 150
        Me.txt_OName.Name = "txt_OName"
        Me.txt_OName.Size = New System.Drawing.Size(352, 20)
        Me.txt_OName.TabIndex = 40
        Me.txt_OName.Text = ""
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(40, 8)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(56, 16)
        Me.Label49.TabIndex = 301
        Me.Label49.Text = "Договор"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label14, Me.tChange, Me.tUser, Me.Label15, Me.tOperator, Me.Label17, Me.btnAdd, Me.btnDel, Me.btnSave})
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(3, 189)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(754, 56)
        Me.GroupBox2.TabIndex = 60
        Me.GroupBox2.TabStop = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(72, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 16)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "Дата модификации"
        '
        'tChange
        '
        Me.tChange.Location = New System.Drawing.Point(56, 24)
        Me.tChange.Name = "tChange"
        Me.tChange.ReadOnly = True
        Me.tChange.Size = New System.Drawing.Size(112, 20)
        Me.tChange.TabIndex = 64
        Me.tChange.Text = ""
        '
        'tUser
        '
        Me.tUser.Location = New System.Drawing.Point(176, 24)
        Me.tUser.Name = "tUser"
        Me.tUser.ReadOnly = True
        Me.tUser.Size = New System.Drawing.Size(128, 20)
        Me.tUser.TabIndex = 66
        Me.tUser.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(200, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 16)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Пользователь"
        '
        'tOperator
        '
        Me.tOperator.Location = New System.Drawing.Point(312, 24)
        Me.tOperator.Name = "tOperator"
        Me.tOperator.ReadOnly = True
        Me.tOperator.Size = New System.Drawing.Size(200, 20)
        Me.tOperator.TabIndex = 68
        Me.tOperator.Text = ""
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(336, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 16)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "Оператор"
        '
        'btnAdd
        '
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Bitmap)
        Me.btnAdd.Location = New System.Drawing.Point(600, 16)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(32, 32)
        Me.btnAdd.TabIndex = 72
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Добавить запись")
        '
        'btnDel
        '
        Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Bitmap)
        Me.btnDel.Location = New System.Drawing.Point(640, 16)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(32, 32)
        Me.btnDel.TabIndex = 76
        Me.ToolTip1.SetToolTip(Me.btnDel, "Удалить запись")
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Bitmap)
        Me.btnSave.Location = New System.Drawing.Point(560, 16)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(32, 32)
        Me.btnSave.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.btnSave, "Сохранить изменения")
        '
        'lsv1
        '
        Me.lsv1.ContextMenu = Me.ContextMenu1
        Me.lsv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.MultiSelect = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(760, 171)
        Me.lsv1.TabIndex = 1
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.itemDepot, Me.MenuItem1})
        '
        'itemDepot
        '
        Me.itemDepot.Index = 0
        Me.itemDepot.Text = "Сдать на склад"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "Экспорт в Excel"
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Bitmap)
        Me.Button3.Location = New System.Drawing.Point(248, 72)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.Button3, "Обновить")
        '
        'frmArrivalOutlay
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lsv1, Me.GroupBox1})
        Me.Name = "frmArrivalOutlay"
        Me.Text = "Картотека поступлений товаров ( сдача на склад-правая кнопка мыши )"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtType As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtModel As System.Windows.Forms.TextBox
    Friend WithEvents btnS As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtQuantity As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSum As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents cmbSupp As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbEdizm As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents itemDepot As System.Windows.Forms.MenuItem
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmbAdd As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPayer As System.Windows.Forms.ComboBox
    Friend WithEvents txtCourseU As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtPriceU As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tChange As System.Windows.Forms.TextBox
    Friend WithEvents tUser As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tOperator As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtWayBillNom As System.Windows.Forms.TextBox
    Friend WithEvents txtBillNom As System.Windows.Forms.TextBox
    Friend WithEvents txtPayNom As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents txt_OName As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txt_OBillNom As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txt_ONDog As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txt_ONGtd As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txt_OCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txt_ONDS As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txt_OA As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txt_ONP As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txt_ONote As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txt_Price2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_Price3 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents txtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_ODateDog As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_OBillDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtBillDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtWayBillDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPayDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
