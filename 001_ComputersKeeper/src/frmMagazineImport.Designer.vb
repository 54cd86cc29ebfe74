<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMagazineImport
    Inherits parent

    'Переопределяет метод Dispose форму для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents p8 As System.Windows.Forms.PictureBox
    Friend WithEvents p3 As System.Windows.Forms.PictureBox
    Friend WithEvents p4 As System.Windows.Forms.PictureBox
    Friend WithEvents p5 As System.Windows.Forms.PictureBox
    Friend WithEvents p6 As System.Windows.Forms.PictureBox
    Friend WithEvents p7 As System.Windows.Forms.PictureBox
    Friend WithEvents p2 As System.Windows.Forms.PictureBox
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMagazineImport))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lsv1 = New System.Windows.Forms.ListView()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.p8 = New System.Windows.Forms.PictureBox()
        Me.p3 = New System.Windows.Forms.PictureBox()
        Me.p4 = New System.Windows.Forms.PictureBox()
        Me.p5 = New System.Windows.Forms.PictureBox()
        Me.p6 = New System.Windows.Forms.PictureBox()
        Me.p7 = New System.Windows.Forms.PictureBox()
        Me.p2 = New System.Windows.Forms.PictureBox()
        Me.p1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(16, 192)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.Button1, "Очистить весь журнал")
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Bitmap)
        Me.Button4.Location = New System.Drawing.Point(16, 144)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 32)
        Me.Button4.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.Button4, "Очистить журнал по выбранному фильтру")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.Button4})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Location = New System.Drawing.Point(696, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(64, 419)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'lsv1
        '
        Me.lsv1.ContextMenu = Me.ContextMenu1
        Me.lsv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(696, 419)
        Me.lsv1.TabIndex = 4
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Подробно"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Список объектов"
        '
        'p8
        '
        Me.p8.Image = CType(resources.GetObject("p8.Image"), System.Drawing.Bitmap)
        Me.p8.Location = New System.Drawing.Point(464, 197)
        Me.p8.Name = "p8"
        Me.p8.Size = New System.Drawing.Size(24, 24)
        Me.p8.TabIndex = 68
        Me.p8.TabStop = False
        Me.p8.Visible = False
        '
        'p3
        '
        Me.p3.Image = CType(resources.GetObject("p3.Image"), System.Drawing.Bitmap)
        Me.p3.Location = New System.Drawing.Point(328, 197)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(24, 24)
        Me.p3.TabIndex = 67
        Me.p3.TabStop = False
        Me.p3.Visible = False
        '
        'p4
        '
        Me.p4.Image = CType(resources.GetObject("p4.Image"), System.Drawing.Bitmap)
        Me.p4.Location = New System.Drawing.Point(368, 197)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(24, 24)
        Me.p4.TabIndex = 66
        Me.p4.TabStop = False
        Me.p4.Visible = False
        '
        'p5
        '
        Me.p5.Image = CType(resources.GetObject("p5.Image"), System.Drawing.Bitmap)
        Me.p5.Location = New System.Drawing.Point(392, 197)
        Me.p5.Name = "p5"
        Me.p5.Size = New System.Drawing.Size(24, 24)
        Me.p5.TabIndex = 65
        Me.p5.TabStop = False
        Me.p5.Visible = False
        '
        'p6
        '
        Me.p6.Image = CType(resources.GetObject("p6.Image"), System.Drawing.Bitmap)
        Me.p6.Location = New System.Drawing.Point(424, 197)
        Me.p6.Name = "p6"
        Me.p6.Size = New System.Drawing.Size(24, 24)
        Me.p6.TabIndex = 64
        Me.p6.TabStop = False
        Me.p6.Visible = False
        '
        'p7
        '
        Me.p7.Image = CType(resources.GetObject("p7.Image"), System.Drawing.Bitmap)
        Me.p7.Location = New System.Drawing.Point(448, 197)
        Me.p7.Name = "p7"
        Me.p7.Size = New System.Drawing.Size(24, 24)
        Me.p7.TabIndex = 63
        Me.p7.TabStop = False
        Me.p7.Visible = False
        '
        'p2
        '
        Me.p2.Image = CType(resources.GetObject("p2.Image"), System.Drawing.Bitmap)
        Me.p2.Location = New System.Drawing.Point(304, 197)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(24, 24)
        Me.p2.TabIndex = 62
        Me.p2.TabStop = False
        Me.p2.Visible = False
        '
        'p1
        '
        Me.p1.Image = CType(resources.GetObject("p1.Image"), System.Drawing.Bitmap)
        Me.p1.Location = New System.Drawing.Point(272, 197)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(24, 24)
        Me.p1.TabIndex = 61
        Me.p1.TabStop = False
        Me.p1.Visible = False
        '
        'frmMagazineImport
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.p8, Me.p3, Me.p4, Me.p5, Me.p6, Me.p7, Me.p2, Me.p1, Me.lsv1, Me.GroupBox1})
        Me.Name = "frmMagazineImport"
        Me.Text = "Журнал импорта"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
