<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSprPlan
    Inherits parent

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lsv2 As System.Windows.Forms.ListView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tNote As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtPay As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtOperator As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtHar As System.Windows.Forms.TextBox
    Friend WithEvents p As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tChange As System.Windows.Forms.TextBox
    Friend WithEvents tUser As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tOperator As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtD1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtD2 As System.Windows.Forms.DateTimePicker

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSprPlan))
        Me.lsv1 = New System.Windows.Forms.ListView
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tChange = New System.Windows.Forms.TextBox
        Me.tUser = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tOperator = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtPay = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtOperator = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtHar = New System.Windows.Forms.TextBox
        Me.p = New System.Windows.Forms.PictureBox
        Me.lsv2 = New System.Windows.Forms.ListView
        Me.Label12 = New System.Windows.Forms.Label
        Me.tNote = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.p1 = New System.Windows.Forms.PictureBox
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmb = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtD1 = New System.Windows.Forms.DateTimePicker
        Me.txtD2 = New System.Windows.Forms.DateTimePicker
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lsv1
        '
        Me.lsv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.MultiSelect = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(760, 107)
        Me.lsv1.TabIndex = 1
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Выбрать сотрудника"
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(712, 264)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(32, 32)
        Me.Button5.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.Button5, "Фактически выполненные работы")
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(608, 264)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.Button3, "Добавить запись")
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(648, 264)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.Button2, "Удалить запись")
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(568, 264)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.Button1, "Сохранить изменения")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtD2, Me.txtD1, Me.GroupBox2, Me.Button5, Me.Button3, Me.Button2, Me.Button1, Me.txtPay, Me.Label11, Me.txtOperator, Me.Label8, Me.Label9, Me.txtHar, Me.p, Me.lsv2, Me.Label12, Me.tNote, Me.Label2, Me.p1, Me.txtPrice, Me.Label10, Me.Label1, Me.Label3, Me.cmb, Me.Label7})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 107)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 312)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Подробно "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.tChange, Me.tUser, Me.Label4, Me.tOperator, Me.Label5})
        Me.GroupBox2.Location = New System.Drawing.Point(8, 248)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(472, 56)
        Me.GroupBox2.TabIndex = 224
        Me.GroupBox2.TabStop = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 8)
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
        Me.tChange.TabIndex = 41
        Me.tChange.Text = ""
        '
        'tUser
        '
        Me.tUser.Location = New System.Drawing.Point(128, 24)
        Me.tUser.Name = "tUser"
        Me.tUser.ReadOnly = True
        Me.tUser.Size = New System.Drawing.Size(128, 20)
        Me.tUser.TabIndex = 45
        Me.tUser.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(144, 8)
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
        Me.tOperator.TabIndex = 48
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
        'txtPay
        '
        Me.txtPay.Location = New System.Drawing.Point(16, 224)
        Me.txtPay.MaxLength = 15
        Me.txtPay.Name = "txtPay"
        Me.txtPay.Size = New System.Drawing.Size(96, 20)
        Me.txtPay.TabIndex = 20
        Me.txtPay.Text = ""
        Me.txtPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(24, 208)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 16)
        Me.Label11.TabIndex = 222
        Me.Label11.Text = "План. зар. плата"
        '
        'txtOperator
        '
        Me.txtOperator.Location = New System.Drawing.Point(16, 184)
        Me.txtOperator.MaxLength = 30
        Me.txtOperator.Name = "txtOperator"
        Me.txtOperator.Size = New System.Drawing.Size(192, 20)
        Me.txtOperator.TabIndex = 18
        Me.txtOperator.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(24, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 16)
        Me.Label8.TabIndex = 221
        Me.Label8.Text = "Другой исполнитель"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(248, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(176, 16)
        Me.Label9.TabIndex = 218
        Me.Label9.Text = "Описание планируемых работ"
        '
        'txtHar
        '
        Me.txtHar.Location = New System.Drawing.Point(224, 184)
        Me.txtHar.MaxLength = 250
        Me.txtHar.Multiline = True
        Me.txtHar.Name = "txtHar"
        Me.txtHar.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHar.Size = New System.Drawing.Size(288, 64)
        Me.txtHar.TabIndex = 24
        Me.txtHar.Text = ""
        '
        'p
        '
        Me.p.Image = CType(resources.GetObject("p.Image"), System.Drawing.Image)
        Me.p.Location = New System.Drawing.Point(432, 200)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(24, 24)
        Me.p.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.p.TabIndex = 219
        Me.p.TabStop = False
        Me.p.Visible = False
        '
        'lsv2
        '
        Me.lsv2.CheckBoxes = True
        Me.lsv2.FullRowSelect = True
        Me.lsv2.GridLines = True
        Me.lsv2.HideSelection = False
        Me.lsv2.LabelEdit = True
        Me.lsv2.Location = New System.Drawing.Point(16, 86)
        Me.lsv2.MultiSelect = False
        Me.lsv2.Name = "lsv2"
        Me.lsv2.Size = New System.Drawing.Size(728, 78)
        Me.lsv2.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(24, 70)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 16)
        Me.Label12.TabIndex = 214
        Me.Label12.Text = "Планируемый исполнитель"
        '
        'tNote
        '
        Me.tNote.Location = New System.Drawing.Point(528, 184)
        Me.tNote.MaxLength = 250
        Me.tNote.Multiline = True
        Me.tNote.Name = "tNote"
        Me.tNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tNote.Size = New System.Drawing.Size(216, 64)
        Me.tNote.TabIndex = 27
        Me.tNote.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(544, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 212
        Me.Label2.Text = "Примечание"
        '
        'p1
        '
        Me.p1.Image = CType(resources.GetObject("p1.Image"), System.Drawing.Image)
        Me.p1.Location = New System.Drawing.Point(280, 112)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(24, 24)
        Me.p1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.p1.TabIndex = 216
        Me.p1.TabStop = False
        Me.p1.Visible = False
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(642, 38)
        Me.txtPrice.MaxLength = 15
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(104, 20)
        Me.txtPrice.TabIndex = 14
        Me.txtPrice.Text = ""
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(626, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 16)
        Me.Label10.TabIndex = 210
        Me.Label10.Text = "План. стоимость работ"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 205
        Me.Label1.Text = "Дата начала работ"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(122, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 16)
        Me.Label3.TabIndex = 206
        Me.Label3.Text = "Дата окончания работ"
        '
        'cmb
        '
        Me.cmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb.Location = New System.Drawing.Point(226, 38)
        Me.cmb.MaxDropDownItems = 30
        Me.cmb.Name = "cmb"
        Me.cmb.Size = New System.Drawing.Size(392, 21)
        Me.cmb.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(258, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(184, 16)
        Me.Label7.TabIndex = 207
        Me.Label7.Text = "Вид сервисного обслуживания"
        '
        'txtD1
        '
        Me.txtD1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtD1.Location = New System.Drawing.Point(16, 38)
        Me.txtD1.Name = "txtD1"
        Me.txtD1.Size = New System.Drawing.Size(88, 20)
        Me.txtD1.TabIndex = 4
        '
        'txtD2
        '
        Me.txtD2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtD2.Location = New System.Drawing.Point(120, 38)
        Me.txtD2.Name = "txtD2"
        Me.txtD2.Size = New System.Drawing.Size(88, 20)
        Me.txtD2.TabIndex = 9
        '
        'frmSprPlan
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lsv1, Me.GroupBox1})
        Me.MinimumSize = New System.Drawing.Size(768, 453)
        Me.Name = "frmSprPlan"
        Me.Text = "Планируемое обслуживание ( для сортировки выберите заголовок столбца )"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
