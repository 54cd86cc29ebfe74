<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowMerge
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

    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pct4 As System.Windows.Forms.PictureBox
    Friend WithEvents pct3 As System.Windows.Forms.PictureBox
    Friend WithEvents pct2 As System.Windows.Forms.PictureBox
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents t_dx1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents t_dx2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents tt_dx1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents tt_dx2 As System.Windows.Forms.DateTimePicker


    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmShowMerge))
        Me.lsv1 = New System.Windows.Forms.ListView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_dx1 = New System.Windows.Forms.DateTimePicker
        Me.t_dx2 = New System.Windows.Forms.DateTimePicker
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tt_dx1 = New System.Windows.Forms.DateTimePicker
        Me.tt_dx2 = New System.Windows.Forms.DateTimePicker
        Me.pct4 = New System.Windows.Forms.PictureBox
        Me.pct3 = New System.Windows.Forms.PictureBox
        Me.pct2 = New System.Windows.Forms.PictureBox
        Me.pct1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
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
        Me.lsv1.Size = New System.Drawing.Size(576, 400)
        Me.lsv1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button3, Me.Button2, Me.Label2, Me.Label1, Me.t_dx1, Me.t_dx2})
        Me.GroupBox1.Location = New System.Drawing.Point(592, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 128)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Период событий "
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(120, 38)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 24)
        Me.Button3.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Button3, "Обновить журнал")
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(122, 88)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(20, 20)
        Me.Button2.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.Button2, "Выбрать период")
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Конечная дата"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Начальная дата"
        '
        't_dx1
        '
        Me.t_dx1.Checked = False
        Me.t_dx1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.t_dx1.Location = New System.Drawing.Point(16, 40)
        Me.t_dx1.Name = "t_dx1"
        Me.t_dx1.ShowCheckBox = True
        Me.t_dx1.Size = New System.Drawing.Size(96, 20)
        Me.t_dx1.TabIndex = 2
        '
        't_dx2
        '
        Me.t_dx2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.t_dx2.Location = New System.Drawing.Point(16, 88)
        Me.t_dx2.Name = "t_dx2"
        Me.t_dx2.Size = New System.Drawing.Size(96, 20)
        Me.t_dx2.TabIndex = 8
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(120, 38)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(24, 24)
        Me.Button4.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.Button4, "Очистить журнал")
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(122, 88)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(20, 20)
        Me.Button5.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.Button5, "Выбрать период")
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button4, Me.Button5, Me.Label3, Me.Label4, Me.tt_dx1, Me.tt_dx2})
        Me.GroupBox2.Location = New System.Drawing.Point(592, 208)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(160, 128)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Период очистки"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Конечная дата"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Начальная дата"
        '
        'tt_dx1
        '
        Me.tt_dx1.Checked = False
        Me.tt_dx1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.tt_dx1.Location = New System.Drawing.Point(16, 40)
        Me.tt_dx1.Name = "tt_dx1"
        Me.tt_dx1.ShowCheckBox = True
        Me.tt_dx1.Size = New System.Drawing.Size(96, 20)
        Me.tt_dx1.TabIndex = 16
        '
        'tt_dx2
        '
        Me.tt_dx2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.tt_dx2.Location = New System.Drawing.Point(16, 88)
        Me.tt_dx2.Name = "tt_dx2"
        Me.tt_dx2.Size = New System.Drawing.Size(96, 20)
        Me.tt_dx2.TabIndex = 22
        '
        'pct4
        '
        Me.pct4.Image = CType(resources.GetObject("pct4.Image"), System.Drawing.Image)
        Me.pct4.Location = New System.Drawing.Point(664, 368)
        Me.pct4.Name = "pct4"
        Me.pct4.Size = New System.Drawing.Size(24, 24)
        Me.pct4.TabIndex = 25
        Me.pct4.TabStop = False
        Me.pct4.Visible = False
        '
        'pct3
        '
        Me.pct3.Image = CType(resources.GetObject("pct3.Image"), System.Drawing.Image)
        Me.pct3.Location = New System.Drawing.Point(688, 368)
        Me.pct3.Name = "pct3"
        Me.pct3.Size = New System.Drawing.Size(24, 24)
        Me.pct3.TabIndex = 24
        Me.pct3.TabStop = False
        Me.pct3.Visible = False
        '
        'pct2
        '
        Me.pct2.Image = CType(resources.GetObject("pct2.Image"), System.Drawing.Image)
        Me.pct2.Location = New System.Drawing.Point(616, 368)
        Me.pct2.Name = "pct2"
        Me.pct2.Size = New System.Drawing.Size(24, 24)
        Me.pct2.TabIndex = 23
        Me.pct2.TabStop = False
        Me.pct2.Visible = False
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Image)
        Me.pct1.Location = New System.Drawing.Point(640, 368)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(24, 24)
        Me.pct1.TabIndex = 22
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        '
        'frmShowMerge
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pct4, Me.pct3, Me.pct2, Me.pct1, Me.GroupBox1, Me.lsv1, Me.GroupBox2})
        Me.Name = "frmShowMerge"
        Me.Text = "Журнал объединения баз"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
