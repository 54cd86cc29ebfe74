<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWorkBook
    Inherits parent

    'Форма переопределяет метод Dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtDateUv As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDatePr As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents txtNoteW As System.Windows.Forms.TextBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents cmbPost As System.Windows.Forms.ComboBox
    Friend WithEvents Button85 As System.Windows.Forms.Button
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmWorkBook))
        Me.txtDateUv = New System.Windows.Forms.DateTimePicker
        Me.txtDatePr = New System.Windows.Forms.DateTimePicker
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.txtNoteW = New System.Windows.Forms.TextBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.cmbPost = New System.Windows.Forms.ComboBox
        Me.Button85 = New System.Windows.Forms.Button
        Me.Label102 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtDateUv
        '
        Me.txtDateUv.Checked = False
        Me.txtDateUv.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDateUv.Location = New System.Drawing.Point(128, 24)
        Me.txtDateUv.Name = "txtDateUv"
        Me.txtDateUv.ShowCheckBox = True
        Me.txtDateUv.Size = New System.Drawing.Size(104, 20)
        Me.txtDateUv.TabIndex = 338
        '
        'txtDatePr
        '
        Me.txtDatePr.Checked = False
        Me.txtDatePr.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDatePr.Location = New System.Drawing.Point(8, 24)
        Me.txtDatePr.Name = "txtDatePr"
        Me.txtDatePr.ShowCheckBox = True
        Me.txtDatePr.Size = New System.Drawing.Size(104, 20)
        Me.txtDatePr.TabIndex = 337
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(136, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 16)
        Me.Label26.TabIndex = 340
        Me.Label26.Text = "Дата увольнения"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(16, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 16)
        Me.Label25.TabIndex = 339
        Me.Label25.Text = "Дата приёма"
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(8, 64)
        Me.txtCompany.MaxLength = 100
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(272, 20)
        Me.txtCompany.TabIndex = 347
        Me.txtCompany.Text = ""
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(16, 48)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(80, 16)
        Me.Label118.TabIndex = 351
        Me.Label118.Text = "Организация"
        '
        'txtNoteW
        '
        Me.txtNoteW.Location = New System.Drawing.Point(8, 144)
        Me.txtNoteW.MaxLength = 250
        Me.txtNoteW.Multiline = True
        Me.txtNoteW.Name = "txtNoteW"
        Me.txtNoteW.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteW.Size = New System.Drawing.Size(272, 56)
        Me.txtNoteW.TabIndex = 358
        Me.txtNoteW.Text = ""
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(16, 128)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(96, 16)
        Me.Label99.TabIndex = 352
        Me.Label99.Text = "Дополнительно"
        '
        'cmbPost
        '
        Me.cmbPost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPost.Location = New System.Drawing.Point(8, 104)
        Me.cmbPost.MaxDropDownItems = 40
        Me.cmbPost.Name = "cmbPost"
        Me.cmbPost.Size = New System.Drawing.Size(272, 21)
        Me.cmbPost.TabIndex = 355
        '
        'Button85
        '
        Me.Button85.Image = CType(resources.GetObject("Button85.Image"), System.Drawing.Image)
        Me.Button85.Location = New System.Drawing.Point(280, 104)
        Me.Button85.Name = "Button85"
        Me.Button85.Size = New System.Drawing.Size(21, 21)
        Me.Button85.TabIndex = 356
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(16, 88)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(72, 16)
        Me.Label102.TabIndex = 354
        Me.Label102.Text = "Должность"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(137, 208)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 359
        Me.ToolTip1.SetToolTip(Me.Button1, "Далее >>")
        '
        'frmWorkBook
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(306, 248)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.cmbPost, Me.Button85, Me.Label102, Me.txtNoteW, Me.Label99, Me.txtCompany, Me.Label118, Me.txtDateUv, Me.txtDatePr, Me.Label26, Me.Label25})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWorkBook"
        Me.Text = "Отметка в трудовой деятельности"
        Me.ResumeLayout(False)

    End Sub

End Class
