<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTree
    Inherits Computers_Keeper.parent

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents pct2 As System.Windows.Forms.PictureBox
    Friend WithEvents pct3 As System.Windows.Forms.PictureBox
    Friend WithEvents pct5 As System.Windows.Forms.PictureBox
    Friend WithEvents pct4 As System.Windows.Forms.PictureBox
    Friend WithEvents pct6 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tName As System.Windows.Forms.TextBox
    Friend WithEvents tHar As System.Windows.Forms.TextBox
    Friend WithEvents tNetName As System.Windows.Forms.TextBox
    Friend WithEvents bPlace As System.Windows.Forms.Button
    Friend WithEvents bPeople As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents trv2 As System.Windows.Forms.TreeView
    Friend WithEvents lAdr As System.Windows.Forms.Label
    Friend WithEvents tAdr As System.Windows.Forms.TextBox
    Friend WithEvents lNetName As System.Windows.Forms.Label
    Friend WithEvents lHar As System.Windows.Forms.Label
    Friend WithEvents lName As System.Windows.Forms.Label
    Friend WithEvents lNote As System.Windows.Forms.Label
    Friend WithEvents tNote As System.Windows.Forms.TextBox
    Friend WithEvents lTn As System.Windows.Forms.Label
    Friend WithEvents tTn As System.Windows.Forms.TextBox
    Friend WithEvents lPhone As System.Windows.Forms.Label
    Friend WithEvents tPhone As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents item_move As System.Windows.Forms.MenuItem
    Friend WithEvents item_remove As System.Windows.Forms.MenuItem
    Friend WithEvents item_Place As System.Windows.Forms.MenuItem
    Friend WithEvents item_People As System.Windows.Forms.MenuItem
    Friend WithEvents item_Depot As System.Windows.Forms.MenuItem
    Friend WithEvents item_Details As System.Windows.Forms.MenuItem
    Friend WithEvents Item_showOutlay As System.Windows.Forms.MenuItem
    Friend WithEvents item_history As System.Windows.Forms.MenuItem
    Friend WithEvents itemHistoryMove As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTree))
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.pct1 = New System.Windows.Forms.PictureBox
        Me.pct2 = New System.Windows.Forms.PictureBox
        Me.pct3 = New System.Windows.Forms.PictureBox
        Me.pct5 = New System.Windows.Forms.PictureBox
        Me.pct4 = New System.Windows.Forms.PictureBox
        Me.pct6 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.lPhone = New System.Windows.Forms.Label
        Me.tPhone = New System.Windows.Forms.TextBox
        Me.lTn = New System.Windows.Forms.Label
        Me.tTn = New System.Windows.Forms.TextBox
        Me.lNote = New System.Windows.Forms.Label
        Me.tNote = New System.Windows.Forms.TextBox
        Me.lAdr = New System.Windows.Forms.Label
        Me.tAdr = New System.Windows.Forms.TextBox
        Me.bPeople = New System.Windows.Forms.Button
        Me.bPlace = New System.Windows.Forms.Button
        Me.lNetName = New System.Windows.Forms.Label
        Me.tNetName = New System.Windows.Forms.TextBox
        Me.lHar = New System.Windows.Forms.Label
        Me.tHar = New System.Windows.Forms.TextBox
        Me.lName = New System.Windows.Forms.Label
        Me.tName = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.trv2 = New System.Windows.Forms.TreeView
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.item_move = New System.Windows.Forms.MenuItem
        Me.item_remove = New System.Windows.Forms.MenuItem
        Me.item_Place = New System.Windows.Forms.MenuItem
        Me.item_People = New System.Windows.Forms.MenuItem
        Me.item_Depot = New System.Windows.Forms.MenuItem
        Me.item_Details = New System.Windows.Forms.MenuItem
        Me.Item_showOutlay = New System.Windows.Forms.MenuItem
        Me.item_history = New System.Windows.Forms.MenuItem
        Me.itemHistoryMove = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.ContextMenu2 = New System.Windows.Forms.ContextMenu
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        CType(Me.pct1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'trv1
        '
        Me.trv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.Location = New System.Drawing.Point(3, 16)
        Me.trv1.Name = "trv1"
        Me.trv1.Size = New System.Drawing.Size(394, 400)
        Me.trv1.TabIndex = 0
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Image)
        Me.pct1.Location = New System.Drawing.Point(144, 120)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(24, 24)
        Me.pct1.TabIndex = 1
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        '
        'pct2
        '
        Me.pct2.Image = CType(resources.GetObject("pct2.Image"), System.Drawing.Image)
        Me.pct2.Location = New System.Drawing.Point(176, 120)
        Me.pct2.Name = "pct2"
        Me.pct2.Size = New System.Drawing.Size(24, 24)
        Me.pct2.TabIndex = 2
        Me.pct2.TabStop = False
        Me.pct2.Visible = False
        '
        'pct3
        '
        Me.pct3.Image = CType(resources.GetObject("pct3.Image"), System.Drawing.Image)
        Me.pct3.Location = New System.Drawing.Point(208, 120)
        Me.pct3.Name = "pct3"
        Me.pct3.Size = New System.Drawing.Size(24, 24)
        Me.pct3.TabIndex = 3
        Me.pct3.TabStop = False
        Me.pct3.Visible = False
        '
        'pct5
        '
        Me.pct5.Image = CType(resources.GetObject("pct5.Image"), System.Drawing.Image)
        Me.pct5.Location = New System.Drawing.Point(264, 120)
        Me.pct5.Name = "pct5"
        Me.pct5.Size = New System.Drawing.Size(24, 24)
        Me.pct5.TabIndex = 5
        Me.pct5.TabStop = False
        Me.pct5.Visible = False
        '
        'pct4
        '
        Me.pct4.Image = CType(resources.GetObject("pct4.Image"), System.Drawing.Image)
        Me.pct4.Location = New System.Drawing.Point(240, 120)
        Me.pct4.Name = "pct4"
        Me.pct4.Size = New System.Drawing.Size(24, 24)
        Me.pct4.TabIndex = 4
        Me.pct4.TabStop = False
        Me.pct4.Visible = False
        '
        'pct6
        '
        Me.pct6.Image = CType(resources.GetObject("pct6.Image"), System.Drawing.Image)
        Me.pct6.Location = New System.Drawing.Point(288, 120)
        Me.pct6.Name = "pct6"
        Me.pct6.Size = New System.Drawing.Size(24, 24)
        Me.pct6.TabIndex = 6
        Me.pct6.TabStop = False
        Me.pct6.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.lPhone)
        Me.GroupBox1.Controls.Add(Me.tPhone)
        Me.GroupBox1.Controls.Add(Me.lTn)
        Me.GroupBox1.Controls.Add(Me.tTn)
        Me.GroupBox1.Controls.Add(Me.lNote)
        Me.GroupBox1.Controls.Add(Me.tNote)
        Me.GroupBox1.Controls.Add(Me.lAdr)
        Me.GroupBox1.Controls.Add(Me.tAdr)
        Me.GroupBox1.Controls.Add(Me.bPeople)
        Me.GroupBox1.Controls.Add(Me.bPlace)
        Me.GroupBox1.Controls.Add(Me.lNetName)
        Me.GroupBox1.Controls.Add(Me.tNetName)
        Me.GroupBox1.Controls.Add(Me.lHar)
        Me.GroupBox1.Controls.Add(Me.tHar)
        Me.GroupBox1.Controls.Add(Me.lName)
        Me.GroupBox1.Controls.Add(Me.tName)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(400, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 208)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Подробно "
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(64, 180)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.Button2, "Свернуть дерево")
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(24, 180)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.Button1, "Развернуть дерево")
        '
        'lPhone
        '
        Me.lPhone.Location = New System.Drawing.Point(88, 136)
        Me.lPhone.Name = "lPhone"
        Me.lPhone.Size = New System.Drawing.Size(64, 16)
        Me.lPhone.TabIndex = 16
        Me.lPhone.Text = "Телефон"
        '
        'tPhone
        '
        Me.tPhone.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tPhone.Location = New System.Drawing.Point(80, 152)
        Me.tPhone.MaxLength = 30
        Me.tPhone.Name = "tPhone"
        Me.tPhone.ReadOnly = True
        Me.tPhone.Size = New System.Drawing.Size(80, 20)
        Me.tPhone.TabIndex = 6
        '
        'lTn
        '
        Me.lTn.Location = New System.Drawing.Point(16, 136)
        Me.lTn.Name = "lTn"
        Me.lTn.Size = New System.Drawing.Size(64, 16)
        Me.lTn.TabIndex = 14
        Me.lTn.Text = "Таб.номер"
        '
        'tTn
        '
        Me.tTn.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tTn.Location = New System.Drawing.Point(8, 152)
        Me.tTn.MaxLength = 6
        Me.tTn.Name = "tTn"
        Me.tTn.ReadOnly = True
        Me.tTn.Size = New System.Drawing.Size(64, 20)
        Me.tTn.TabIndex = 5
        '
        'lNote
        '
        Me.lNote.Location = New System.Drawing.Point(176, 56)
        Me.lNote.Name = "lNote"
        Me.lNote.Size = New System.Drawing.Size(80, 16)
        Me.lNote.TabIndex = 12
        Me.lNote.Text = "Примечание"
        '
        'tNote
        '
        Me.tNote.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tNote.Location = New System.Drawing.Point(168, 72)
        Me.tNote.MaxLength = 250
        Me.tNote.Multiline = True
        Me.tNote.Name = "tNote"
        Me.tNote.ReadOnly = True
        Me.tNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tNote.Size = New System.Drawing.Size(152, 104)
        Me.tNote.TabIndex = 7
        '
        'lAdr
        '
        Me.lAdr.Location = New System.Drawing.Point(176, 16)
        Me.lAdr.Name = "lAdr"
        Me.lAdr.Size = New System.Drawing.Size(56, 16)
        Me.lAdr.TabIndex = 10
        Me.lAdr.Text = "Адрес"
        '
        'tAdr
        '
        Me.tAdr.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tAdr.Location = New System.Drawing.Point(168, 32)
        Me.tAdr.MaxLength = 40
        Me.tAdr.Name = "tAdr"
        Me.tAdr.ReadOnly = True
        Me.tAdr.Size = New System.Drawing.Size(152, 20)
        Me.tAdr.TabIndex = 2
        '
        'bPeople
        '
        Me.bPeople.Image = CType(resources.GetObject("bPeople.Image"), System.Drawing.Image)
        Me.bPeople.Location = New System.Drawing.Point(328, 56)
        Me.bPeople.Name = "bPeople"
        Me.bPeople.Size = New System.Drawing.Size(24, 24)
        Me.bPeople.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.bPeople, "Данные по сотруднику")
        '
        'bPlace
        '
        Me.bPlace.Image = CType(resources.GetObject("bPlace.Image"), System.Drawing.Image)
        Me.bPlace.Location = New System.Drawing.Point(328, 24)
        Me.bPlace.Name = "bPlace"
        Me.bPlace.Size = New System.Drawing.Size(24, 24)
        Me.bPlace.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.bPlace, "Данные по рабочему месту")
        '
        'lNetName
        '
        Me.lNetName.Location = New System.Drawing.Point(16, 96)
        Me.lNetName.Name = "lNetName"
        Me.lNetName.Size = New System.Drawing.Size(96, 16)
        Me.lNetName.TabIndex = 5
        Me.lNetName.Text = "Сетевое имя"
        '
        'tNetName
        '
        Me.tNetName.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tNetName.Location = New System.Drawing.Point(8, 112)
        Me.tNetName.MaxLength = 30
        Me.tNetName.Name = "tNetName"
        Me.tNetName.ReadOnly = True
        Me.tNetName.Size = New System.Drawing.Size(152, 20)
        Me.tNetName.TabIndex = 4
        '
        'lHar
        '
        Me.lHar.Location = New System.Drawing.Point(16, 56)
        Me.lHar.Name = "lHar"
        Me.lHar.Size = New System.Drawing.Size(96, 16)
        Me.lHar.TabIndex = 3
        Me.lHar.Text = "Характеристика"
        '
        'tHar
        '
        Me.tHar.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tHar.Location = New System.Drawing.Point(8, 72)
        Me.tHar.MaxLength = 40
        Me.tHar.Name = "tHar"
        Me.tHar.ReadOnly = True
        Me.tHar.Size = New System.Drawing.Size(152, 20)
        Me.tHar.TabIndex = 3
        '
        'lName
        '
        Me.lName.Location = New System.Drawing.Point(16, 16)
        Me.lName.Name = "lName"
        Me.lName.Size = New System.Drawing.Size(96, 16)
        Me.lName.TabIndex = 1
        Me.lName.Text = "Наименование"
        '
        'tName
        '
        Me.tName.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tName.Location = New System.Drawing.Point(8, 32)
        Me.tName.MaxLength = 40
        Me.tName.Name = "tName"
        Me.tName.ReadOnly = True
        Me.tName.Size = New System.Drawing.Size(152, 20)
        Me.tName.TabIndex = 1
        '
        'trv2
        '
        Me.trv2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv2.FullRowSelect = True
        Me.trv2.HideSelection = False
        Me.trv2.HotTracking = True
        Me.trv2.Location = New System.Drawing.Point(400, 208)
        Me.trv2.Name = "trv2"
        Me.trv2.Size = New System.Drawing.Size(360, 211)
        Me.trv2.TabIndex = 10
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.item_move, Me.item_remove, Me.item_Place, Me.item_People, Me.item_Depot, Me.item_Details, Me.Item_showOutlay, Me.item_history, Me.itemHistoryMove, Me.MenuItem2, Me.MenuItem5})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Захватить обьект"
        '
        'item_move
        '
        Me.item_move.Index = 1
        Me.item_move.Text = "Переместить в контейнер"
        '
        'item_remove
        '
        Me.item_remove.Index = 2
        Me.item_remove.Text = "Убрать из контейнера"
        '
        'item_Place
        '
        Me.item_Place.Index = 3
        Me.item_Place.Text = "Прикрепить к рабочему месту"
        '
        'item_People
        '
        Me.item_People.Index = 4
        Me.item_People.Text = "Прикрепить к сотруднику"
        '
        'item_Depot
        '
        Me.item_Depot.Index = 5
        Me.item_Depot.Text = "Сдать на склад"
        '
        'item_Details
        '
        Me.item_Details.Index = 6
        Me.item_Details.Text = "Подробно"
        '
        'Item_showOutlay
        '
        Me.Item_showOutlay.Index = 7
        Me.Item_showOutlay.Text = "Показать товары"
        '
        'item_history
        '
        Me.item_history.Index = 8
        Me.item_history.Text = "История обслуживания"
        '
        'itemHistoryMove
        '
        Me.itemHistoryMove.Index = 9
        Me.itemHistoryMove.Text = "История перемещений"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 10
        Me.MenuItem2.Text = "Данные по устройству"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 11
        Me.MenuItem5.Text = "Удалить устройство"
        '
        'ContextMenu2
        '
        Me.ContextMenu2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem4, Me.MenuItem6, Me.MenuItem7, Me.MenuItem8})
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "Установленные программы"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "Показать товары"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "Рабочее место"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 3
        Me.MenuItem7.Text = "Сотрудник"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 4
        Me.MenuItem8.Text = "Склад"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.trv1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(400, 419)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        '
        'frmTree
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.Add(Me.trv2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.pct6)
        Me.Controls.Add(Me.pct5)
        Me.Controls.Add(Me.pct4)
        Me.Controls.Add(Me.pct3)
        Me.Controls.Add(Me.pct2)
        Me.Controls.Add(Me.pct1)
        Me.Name = "frmTree"
        Me.Text = "Устройства"
        CType(Me.pct1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
