Partial Class frmShowLicenseFilter
    Inherits parent

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    Friend WithEvents txt_d_x2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_d_x1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOwner As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents checkType As System.Windows.Forms.CheckBox
    Friend WithEvents checkSupp As System.Windows.Forms.CheckBox
    Friend WithEvents checkOwner As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmShowLicenseFilter))
        Me.txt_d_x2 = New System.Windows.Forms.DateTimePicker
        Me.txt_d_x1 = New System.Windows.Forms.DateTimePicker
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.cmbType = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.cmbOwner = New System.Windows.Forms.ComboBox
        Me.cmbSupplier = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.checkType = New System.Windows.Forms.CheckBox
        Me.checkSupp = New System.Windows.Forms.CheckBox
        Me.checkOwner = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'txt_d_x2
        '
        Me.txt_d_x2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txt_d_x2.Location = New System.Drawing.Point(144, 24)
        Me.txt_d_x2.Name = "txt_d_x2"
        Me.txt_d_x2.Size = New System.Drawing.Size(96, 20)
        Me.txt_d_x2.TabIndex = 5
        '
        'txt_d_x1
        '
        Me.txt_d_x1.Checked = False
        Me.txt_d_x1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txt_d_x1.Location = New System.Drawing.Point(32, 24)
        Me.txt_d_x1.Name = "txt_d_x1"
        Me.txt_d_x1.ShowCheckBox = True
        Me.txt_d_x1.Size = New System.Drawing.Size(96, 20)
        Me.txt_d_x1.TabIndex = 3
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Bitmap)
        Me.Button4.Location = New System.Drawing.Point(248, 24)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 20)
        Me.Button4.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Button4, "Выбрать период")
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(144, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Конечная дата"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Начальная дата"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(173, 192)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button1, "Далее >>")
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Bitmap)
        Me.Button6.Location = New System.Drawing.Point(336, 72)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.Button6, "Картотека")
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Bitmap)
        Me.Button3.Location = New System.Drawing.Point(336, 152)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.Button3, "Обновить")
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Bitmap)
        Me.Button2.Location = New System.Drawing.Point(336, 112)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(20, 20)
        Me.Button2.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.Button2, "Картотека")
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.Location = New System.Drawing.Point(32, 72)
        Me.cmbType.MaxDropDownItems = 20
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(304, 21)
        Me.cmbType.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(176, 16)
        Me.Label4.TabIndex = 114
        Me.Label4.Text = "Тип программного обеспечения"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(32, 136)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(116, 16)
        Me.Label34.TabIndex = 163
        Me.Label34.Text = "Владелец лицензии"
        '
        'cmbOwner
        '
        Me.cmbOwner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOwner.Location = New System.Drawing.Point(32, 152)
        Me.cmbOwner.MaxDropDownItems = 40
        Me.cmbOwner.Name = "cmbOwner"
        Me.cmbOwner.Size = New System.Drawing.Size(304, 21)
        Me.cmbOwner.TabIndex = 17
        '
        'cmbSupplier
        '
        Me.cmbSupplier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSupplier.Location = New System.Drawing.Point(32, 112)
        Me.cmbSupplier.MaxDropDownItems = 20
        Me.cmbSupplier.Name = "cmbSupplier"
        Me.cmbSupplier.Size = New System.Drawing.Size(304, 21)
        Me.cmbSupplier.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 166
        Me.Label3.Text = "Поставщик"
        '
        'checkType
        '
        Me.checkType.Location = New System.Drawing.Point(12, 70)
        Me.checkType.Name = "checkType"
        Me.checkType.Size = New System.Drawing.Size(16, 24)
        Me.checkType.TabIndex = 8
        '
        'checkSupp
        '
        Me.checkSupp.Location = New System.Drawing.Point(12, 110)
        Me.checkSupp.Name = "checkSupp"
        Me.checkSupp.Size = New System.Drawing.Size(16, 24)
        Me.checkSupp.TabIndex = 12
        '
        'checkOwner
        '
        Me.checkOwner.Location = New System.Drawing.Point(12, 150)
        Me.checkOwner.Name = "checkOwner"
        Me.checkOwner.Size = New System.Drawing.Size(16, 24)
        Me.checkOwner.TabIndex = 16
        '
        'frmShowLicenseFilter
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(378, 240)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.checkOwner, Me.checkSupp, Me.checkType, Me.Button2, Me.cmbSupplier, Me.Label3, Me.Button3, Me.Label34, Me.cmbOwner, Me.Button6, Me.cmbType, Me.Label4, Me.Button1, Me.txt_d_x2, Me.txt_d_x1, Me.Button4, Me.Label2, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShowLicenseFilter"
        Me.Text = "Выберите конкретные виды лицензий"
        Me.ResumeLayout(False)

    End Sub
End Class
