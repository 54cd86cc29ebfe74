<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFilter
    Inherits Computers_Keeper.parent

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents trv2 As System.Windows.Forms.TreeView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer
    Friend WithEvents txtObject As System.Windows.Forms.TextBox
    Friend WithEvents txtAddition As System.Windows.Forms.TextBox
    Friend WithEvents pctUser As System.Windows.Forms.PictureBox
    Friend WithEvents pctEvent As System.Windows.Forms.PictureBox
    Friend WithEvents txtDX1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDX2 As System.Windows.Forms.DateTimePicker
    'NOTE: Для следующей процедуры требуется форма Windows Forms
    'Может быть изменена с помощью конструктора форм Windows Form.  
    'Не изменяйте ее с помощью редактора исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFilter))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.trv2 = New System.Windows.Forms.TreeView
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtObject = New System.Windows.Forms.TextBox
        Me.txtAddition = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pctUser = New System.Windows.Forms.PictureBox
        Me.pctEvent = New System.Windows.Forms.PictureBox
        Me.txtDX1 = New System.Windows.Forms.DateTimePicker
        Me.txtDX2 = New System.Windows.Forms.DateTimePicker
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Период событий"
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(368, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.Button3, "Выбрать период")
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(32, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Пользователь - оператор"
        '
        'trv1
        '
        Me.trv1.CheckBoxes = True
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.ImageIndex = -1
        Me.trv1.Location = New System.Drawing.Point(8, 64)
        Me.trv1.Name = "trv1"
        Me.trv1.SelectedImageIndex = -1
        Me.trv1.Size = New System.Drawing.Size(240, 184)
        Me.trv1.TabIndex = 30
        '
        'trv2
        '
        Me.trv2.CheckBoxes = True
        Me.trv2.FullRowSelect = True
        Me.trv2.HideSelection = False
        Me.trv2.HotTracking = True
        Me.trv2.ImageIndex = -1
        Me.trv2.Location = New System.Drawing.Point(256, 64)
        Me.trv2.Name = "trv2"
        Me.trv2.SelectedImageIndex = -1
        Me.trv2.Size = New System.Drawing.Size(240, 184)
        Me.trv2.TabIndex = 34
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(280, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "События"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 256)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Объект системы"
        '
        'txtObject
        '
        Me.txtObject.Location = New System.Drawing.Point(8, 272)
        Me.txtObject.MaxLength = 50
        Me.txtObject.Name = "txtObject"
        Me.txtObject.Size = New System.Drawing.Size(432, 20)
        Me.txtObject.TabIndex = 36
        Me.txtObject.Text = ""
        '
        'txtAddition
        '
        Me.txtAddition.Location = New System.Drawing.Point(8, 312)
        Me.txtAddition.MaxLength = 250
        Me.txtAddition.Name = "txtAddition"
        Me.txtAddition.Size = New System.Drawing.Size(432, 20)
        Me.txtAddition.TabIndex = 38
        Me.txtAddition.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(32, 296)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Дополнительная информация"
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(456, 288)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 32)
        Me.Button4.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.Button4, "Далее")
        '
        'pctUser
        '
        Me.pctUser.Image = CType(resources.GetObject("pctUser.Image"), System.Drawing.Image)
        Me.pctUser.Location = New System.Drawing.Point(408, 40)
        Me.pctUser.Name = "pctUser"
        Me.pctUser.Size = New System.Drawing.Size(24, 24)
        Me.pctUser.TabIndex = 40
        Me.pctUser.TabStop = False
        Me.pctUser.Visible = False
        '
        'pctEvent
        '
        Me.pctEvent.Image = CType(resources.GetObject("pctEvent.Image"), System.Drawing.Image)
        Me.pctEvent.Location = New System.Drawing.Point(440, 40)
        Me.pctEvent.Name = "pctEvent"
        Me.pctEvent.Size = New System.Drawing.Size(24, 24)
        Me.pctEvent.TabIndex = 41
        Me.pctEvent.TabStop = False
        Me.pctEvent.Visible = False
        '
        'txtDX1
        '
        Me.txtDX1.Checked = False
        Me.txtDX1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDX1.Location = New System.Drawing.Point(136, 16)
        Me.txtDX1.Name = "txtDX1"
        Me.txtDX1.ShowCheckBox = True
        Me.txtDX1.Size = New System.Drawing.Size(96, 20)
        Me.txtDX1.TabIndex = 1
        '
        'txtDX2
        '
        Me.txtDX2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDX2.Location = New System.Drawing.Point(248, 16)
        Me.txtDX2.Name = "txtDX2"
        Me.txtDX2.Size = New System.Drawing.Size(96, 20)
        Me.txtDX2.TabIndex = 6
        '
        'frmFilter
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(506, 344)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtDX2, Me.txtDX1, Me.pctEvent, Me.pctUser, Me.Button4, Me.txtAddition, Me.Label5, Me.txtObject, Me.Label4, Me.trv2, Me.Label3, Me.trv1, Me.Label2, Me.Button3, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFilter"
        Me.Text = "Фильтр журнала регистрации пользователей"
        Me.ResumeLayout(False)

    End Sub

End Class
