Partial Class frmCompareDevice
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

    ' Примечание: следующая процедура является обязательной для конструктора форм Windows Forms.
    ' Для его изменения используйте конструктор форм Windows Form.  
    ' Не изменяйте его в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.trv = New System.Windows.Forms.TreeView
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.ContextMenu2 = New System.Windows.Forms.ContextMenu
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.trv3 = New System.Windows.Forms.TreeView
        Me.ContextMenu4 = New System.Windows.Forms.ContextMenu
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.Label3 = New System.Windows.Forms.Label
        Me.trv2 = New System.Windows.Forms.TreeView
        Me.ContextMenu3 = New System.Windows.Forms.ContextMenu
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.trv})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 131)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Устройства "
        '
        'trv
        '
        Me.trv.CheckBoxes = True
        Me.trv.ContextMenu = Me.ContextMenu1
        Me.trv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv.FullRowSelect = True
        Me.trv.HideSelection = False
        Me.trv.HotTracking = True
        Me.trv.ImageIndex = -1
        Me.trv.Location = New System.Drawing.Point(3, 16)
        Me.trv.Name = "trv"
        Me.trv.SelectedImageIndex = -1
        Me.trv.Size = New System.Drawing.Size(754, 112)
        Me.trv.TabIndex = 1
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Удалить устройства"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.trv1, Me.Label4, Me.Label2, Me.trv3, Me.Label3, Me.trv2})
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 131)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(760, 288)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        '
        'trv1
        '
        Me.trv1.CheckBoxes = True
        Me.trv1.ContextMenu = Me.ContextMenu2
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.ImageIndex = -1
        Me.trv1.Location = New System.Drawing.Point(8, 24)
        Me.trv1.Name = "trv1"
        Me.trv1.SelectedImageIndex = -1
        Me.trv1.Size = New System.Drawing.Size(240, 256)
        Me.trv1.TabIndex = 18
        '
        'ContextMenu2
        '
        Me.ContextMenu2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2})
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "Сохранить данные импорта"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Location = New System.Drawing.Point(520, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(216, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Устройства, отсутствующие в импорте"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Данные импорта"
        '
        'trv3
        '
        Me.trv3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.trv3.CheckBoxes = True
        Me.trv3.ContextMenu = Me.ContextMenu4
        Me.trv3.FullRowSelect = True
        Me.trv3.HideSelection = False
        Me.trv3.HotTracking = True
        Me.trv3.ImageIndex = -1
        Me.trv3.Location = New System.Drawing.Point(504, 24)
        Me.trv3.Name = "trv3"
        Me.trv3.SelectedImageIndex = -1
        Me.trv3.Size = New System.Drawing.Size(240, 256)
        Me.trv3.TabIndex = 22
        '
        'ContextMenu4
        '
        Me.ContextMenu4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4})
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "Удалить устройства, отсутствующие в импорте"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.Location = New System.Drawing.Point(272, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Не найдены устройства"
        '
        'trv2
        '
        Me.trv2.CheckBoxes = True
        Me.trv2.ContextMenu = Me.ContextMenu3
        Me.trv2.FullRowSelect = True
        Me.trv2.HideSelection = False
        Me.trv2.HotTracking = True
        Me.trv2.ImageIndex = -1
        Me.trv2.Location = New System.Drawing.Point(256, 24)
        Me.trv2.Name = "trv2"
        Me.trv2.SelectedImageIndex = -1
        Me.trv2.Size = New System.Drawing.Size(240, 256)
        Me.trv2.TabIndex = 20
        '
        'ContextMenu3
        '
        Me.ContextMenu3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3})
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "Добавить не найденные устройства"
        '
        'frmCompareDevice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.GroupBox2})
        Me.Name = "frmCompareDevice"
        Me.Text = "Сравнение устройств ( контекстное меню-правая кнопка мыши )"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents trv As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents trv3 As System.Windows.Forms.TreeView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents trv2 As System.Windows.Forms.TreeView
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu3 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu4 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
End Class
