Partial Class frmShowPlan
    Inherits Computers_Keeper.parent

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmShowPlan))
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
        Me.Label12 = New System.Windows.Forms.Label
        Me.tNote = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.p1 = New System.Windows.Forms.PictureBox
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtD1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtD2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtCmb = New System.Windows.Forms.TextBox
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.p2 = New System.Windows.Forms.PictureBox
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.tChange, Me.tUser, Me.Label4, Me.tOperator, Me.Label5})
        Me.GroupBox2.Location = New System.Drawing.Point(16, 256)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(472, 56)
        Me.GroupBox2.TabIndex = 251
        Me.GroupBox2.TabStop = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 8)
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
        Me.tChange.TabIndex = 32
        Me.tChange.Text = ""
        '
        'tUser
        '
        Me.tUser.Location = New System.Drawing.Point(128, 24)
        Me.tUser.Name = "tUser"
        Me.tUser.ReadOnly = True
        Me.tUser.Size = New System.Drawing.Size(128, 20)
        Me.tUser.TabIndex = 35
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
        Me.tOperator.TabIndex = 39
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
        Me.txtPay.ReadOnly = True
        Me.txtPay.Size = New System.Drawing.Size(96, 20)
        Me.txtPay.TabIndex = 16
        Me.txtPay.Text = ""
        Me.txtPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(24, 208)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 16)
        Me.Label11.TabIndex = 250
        Me.Label11.Text = "План. зар. плата"
        '
        'txtOperator
        '
        Me.txtOperator.Location = New System.Drawing.Point(16, 184)
        Me.txtOperator.MaxLength = 30
        Me.txtOperator.Name = "txtOperator"
        Me.txtOperator.ReadOnly = True
        Me.txtOperator.Size = New System.Drawing.Size(192, 20)
        Me.txtOperator.TabIndex = 14
        Me.txtOperator.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(24, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 16)
        Me.Label8.TabIndex = 249
        Me.Label8.Text = "Другой исполнитель"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(240, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(176, 16)
        Me.Label9.TabIndex = 247
        Me.Label9.Text = "Описание планируемых работ"
        '
        'txtHar
        '
        Me.txtHar.Location = New System.Drawing.Point(216, 184)
        Me.txtHar.MaxLength = 250
        Me.txtHar.Multiline = True
        Me.txtHar.Name = "txtHar"
        Me.txtHar.ReadOnly = True
        Me.txtHar.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHar.Size = New System.Drawing.Size(272, 64)
        Me.txtHar.TabIndex = 20
        Me.txtHar.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(24, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 16)
        Me.Label12.TabIndex = 245
        Me.Label12.Text = "Планируемый исполнитель"
        '
        'tNote
        '
        Me.tNote.Location = New System.Drawing.Point(504, 184)
        Me.tNote.MaxLength = 250
        Me.tNote.Multiline = True
        Me.tNote.Name = "tNote"
        Me.tNote.ReadOnly = True
        Me.tNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tNote.Size = New System.Drawing.Size(208, 128)
        Me.tNote.TabIndex = 30
        Me.tNote.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(528, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 244
        Me.Label2.Text = "Примечание"
        '
        'p1
        '
        Me.p1.Image = CType(resources.GetObject("p1.Image"), System.Drawing.Bitmap)
        Me.p1.Location = New System.Drawing.Point(256, 128)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(24, 24)
        Me.p1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.p1.TabIndex = 246
        Me.p1.TabStop = False
        Me.p1.Visible = False
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(608, 40)
        Me.txtPrice.MaxLength = 15
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.ReadOnly = True
        Me.txtPrice.Size = New System.Drawing.Size(104, 20)
        Me.txtPrice.TabIndex = 9
        Me.txtPrice.Text = ""
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(584, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 16)
        Me.Label10.TabIndex = 243
        Me.Label10.Text = "План. стоимость работ"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(40, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 240
        Me.Label1.Text = "Дата начала работ"
        '
        'txtD1
        '
        Me.txtD1.Location = New System.Drawing.Point(152, 16)
        Me.txtD1.MaxLength = 10
        Me.txtD1.Name = "txtD1"
        Me.txtD1.ReadOnly = True
        Me.txtD1.Size = New System.Drawing.Size(64, 20)
        Me.txtD1.TabIndex = 1
        Me.txtD1.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 16)
        Me.Label3.TabIndex = 241
        Me.Label3.Text = "Дата окончания работ"
        '
        'txtD2
        '
        Me.txtD2.Location = New System.Drawing.Point(152, 40)
        Me.txtD2.MaxLength = 10
        Me.txtD2.Name = "txtD2"
        Me.txtD2.ReadOnly = True
        Me.txtD2.Size = New System.Drawing.Size(64, 20)
        Me.txtD2.TabIndex = 4
        Me.txtD2.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(256, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(184, 16)
        Me.Label7.TabIndex = 242
        Me.Label7.Text = "Вид сервисного обслуживания"
        '
        'txtCmb
        '
        Me.txtCmb.Location = New System.Drawing.Point(232, 40)
        Me.txtCmb.Name = "txtCmb"
        Me.txtCmb.ReadOnly = True
        Me.txtCmb.Size = New System.Drawing.Size(360, 20)
        Me.txtCmb.TabIndex = 7
        Me.txtCmb.Text = ""
        '
        'trv1
        '
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.ImageIndex = -1
        Me.trv1.Location = New System.Drawing.Point(16, 88)
        Me.trv1.Name = "trv1"
        Me.trv1.SelectedImageIndex = -1
        Me.trv1.Size = New System.Drawing.Size(696, 72)
        Me.trv1.TabIndex = 10
        '
        'p2
        '
        Me.p2.Image = CType(resources.GetObject("p2.Image"), System.Drawing.Bitmap)
        Me.p2.Location = New System.Drawing.Point(408, 112)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(24, 24)
        Me.p2.TabIndex = 252
        Me.p2.TabStop = False
        Me.p2.Visible = False
        '
        'frmShowPlan
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(722, 320)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.trv1, Me.txtCmb, Me.GroupBox2, Me.txtPay, Me.Label11, Me.txtOperator, Me.Label8, Me.Label9, Me.txtHar, Me.Label12, Me.tNote, Me.Label2, Me.p1, Me.txtPrice, Me.Label10, Me.Label1, Me.txtD1, Me.Label3, Me.txtD2, Me.Label7, Me.p2})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShowPlan"
        Me.Text = "Плановое задание"
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tChange As System.Windows.Forms.TextBox
    Friend WithEvents tUser As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tOperator As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPay As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtOperator As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtHar As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tNote As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtD1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtD2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents txtCmb As System.Windows.Forms.TextBox
    Friend WithEvents p2 As System.Windows.Forms.PictureBox
End Class
