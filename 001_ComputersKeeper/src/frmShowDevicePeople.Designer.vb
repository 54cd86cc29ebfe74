Partial Class frmShowDevicePeople
    Inherits parent

    'Форма заменяет метод Dispose для очистки списка компонентов.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents trv2 As System.Windows.Forms.TreeView
    Friend WithEvents trv3 As System.Windows.Forms.TreeView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents Button72 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmShowDevicePeople))
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.trv2 = New System.Windows.Forms.TreeView
        Me.ContextMenu2 = New System.Windows.Forms.ContextMenu
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.trv3 = New System.Windows.Forms.TreeView
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button71 = New System.Windows.Forms.Button
        Me.Button72 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.TextBoxName = New System.Windows.Forms.TextBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Выбор устройства"
        '
        'trv2
        '
        Me.trv2.ContextMenu = Me.ContextMenu2
        Me.trv2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv2.FullRowSelect = True
        Me.trv2.HideSelection = False
        Me.trv2.HotTracking = True
        Me.trv2.ImageIndex = -1
        Me.trv2.Location = New System.Drawing.Point(0, 32)
        Me.trv2.Name = "trv2"
        Me.trv2.SelectedImageIndex = -1
        Me.trv2.Size = New System.Drawing.Size(576, 176)
        Me.trv2.TabIndex = 16
        '
        'ContextMenu2
        '
        Me.ContextMenu2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2})
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "Данные о сотруднике"
        '
        'trv3
        '
        Me.trv3.ContextMenu = Me.ContextMenu1
        Me.trv3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.trv3.FullRowSelect = True
        Me.trv3.HideSelection = False
        Me.trv3.HotTracking = True
        Me.trv3.ImageIndex = -1
        Me.trv3.Location = New System.Drawing.Point(0, 211)
        Me.trv3.Name = "trv3"
        Me.trv3.SelectedImageIndex = -1
        Me.trv3.Size = New System.Drawing.Size(576, 88)
        Me.trv3.TabIndex = 17
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 208)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(576, 3)
        Me.Splitter1.TabIndex = 18
        Me.Splitter1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox2, Me.Button3, Me.TextBox1, Me.Button1, Me.Button2, Me.Button71, Me.Button72})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 299)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(576, 48)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(152, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.Button1, "Свернуть дерево устройств")
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Bitmap)
        Me.Button2.Location = New System.Drawing.Point(112, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.Button2, "Развернуть дерево устройств")
        '
        'Button71
        '
        Me.Button71.Image = CType(resources.GetObject("Button71.Image"), System.Drawing.Bitmap)
        Me.Button71.Location = New System.Drawing.Point(64, 16)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(24, 24)
        Me.Button71.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.Button71, "Свернуть дерево сотрудников")
        '
        'Button72
        '
        Me.Button72.Image = CType(resources.GetObject("Button72.Image"), System.Drawing.Bitmap)
        Me.Button72.Location = New System.Drawing.Point(24, 16)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(24, 24)
        Me.Button72.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.Button72, "Развернуть дерево сотрудников")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox1, Me.Button6, Me.TextBoxName})
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(576, 32)
        Me.GroupBox3.TabIndex = 303
        Me.GroupBox3.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(240, 10)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(184, 16)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "Совпадение первых символов"
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Bitmap)
        Me.Button6.Location = New System.Drawing.Point(208, 8)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button6, "Поиск")
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(8, 8)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(200, 20)
        Me.TextBoxName.TabIndex = 0
        Me.TextBoxName.Text = ""
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(376, 20)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(184, 16)
        Me.CheckBox2.TabIndex = 40
        Me.CheckBox2.Text = "Совпадение первых символов"
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Bitmap)
        Me.Button3.Location = New System.Drawing.Point(344, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.Button3, "Поиск")
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(200, 18)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(144, 20)
        Me.TextBox1.TabIndex = 38
        Me.TextBox1.Text = ""
        '
        'frmShowDevicePeople
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(576, 347)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.trv2, Me.GroupBox3, Me.Splitter1, Me.trv3, Me.GroupBox1})
        Me.MinimizeBox = False
        Me.Name = "frmShowDevicePeople"
        Me.Text = "Устройства у сотрудников ( выбор-правая кнопка мыши )"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
