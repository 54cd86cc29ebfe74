Partial Class frmPeriodImpMag
    Inherits Computers_Keeper.parent

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPeriodImpMag))
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.pctEvent = New System.Windows.Forms.PictureBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.trv2 = New System.Windows.Forms.TreeView
        Me.Label3 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtDX1 = New System.Windows.Forms.DateTimePicker
        Me.txtDX2 = New System.Windows.Forms.DateTimePicker
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(360, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.Button3, "Выбрать период")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Период событий"
        '
        'pctEvent
        '
        Me.pctEvent.Image = CType(resources.GetObject("pctEvent.Image"), System.Drawing.Image)
        Me.pctEvent.Location = New System.Drawing.Point(368, 112)
        Me.pctEvent.Name = "pctEvent"
        Me.pctEvent.Size = New System.Drawing.Size(24, 24)
        Me.pctEvent.TabIndex = 44
        Me.pctEvent.TabStop = False
        Me.pctEvent.Visible = False
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(360, 184)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 32)
        Me.Button4.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.Button4, "Далее >>")
        '
        'trv2
        '
        Me.trv2.CheckBoxes = True
        Me.trv2.FullRowSelect = True
        Me.trv2.HideSelection = False
        Me.trv2.HotTracking = True
        Me.trv2.ImageIndex = -1
        Me.trv2.Location = New System.Drawing.Point(8, 72)
        Me.trv2.Name = "trv2"
        Me.trv2.SelectedImageIndex = -1
        Me.trv2.Size = New System.Drawing.Size(344, 264)
        Me.trv2.TabIndex = 42
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "События"
        '
        'txtDX1
        '
        Me.txtDX1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDX1.Location = New System.Drawing.Point(136, 16)
        Me.txtDX1.Name = "txtDX1"
        Me.txtDX1.ShowCheckBox = True
        Me.txtDX1.Size = New System.Drawing.Size(104, 20)
        Me.txtDX1.TabIndex = 22
        '
        'txtDX2
        '
        Me.txtDX2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDX2.Location = New System.Drawing.Point(256, 16)
        Me.txtDX2.Name = "txtDX2"
        Me.txtDX2.Size = New System.Drawing.Size(96, 20)
        Me.txtDX2.TabIndex = 24
        '
        'frmPeriodImpMag
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(400, 350)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtDX2, Me.txtDX1, Me.Label3, Me.pctEvent, Me.Button4, Me.trv2, Me.Button3, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPeriodImpMag"
        Me.Text = "Фильтр журнала импорта"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pctEvent As System.Windows.Forms.PictureBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents trv2 As System.Windows.Forms.TreeView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtDX1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDX2 As System.Windows.Forms.DateTimePicker
End Class
