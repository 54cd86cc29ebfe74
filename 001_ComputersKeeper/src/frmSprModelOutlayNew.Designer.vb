Partial Class frmSprModelOutlayNew
    Inherits Computers_Keeper.parent

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents trvType As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNameType As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNameModel As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnAddModel As System.Windows.Forms.Button
    Friend WithEvents btnDelModel As System.Windows.Forms.Button
    Friend WithEvents btnImg1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbCorp As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tChange As System.Windows.Forms.TextBox
    Friend WithEvents tUser As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tOperator As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnSaveModel As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents txtNoteModel As System.Windows.Forms.TextBox
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents txtNFile As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSprModelOutlayNew))
        Me.trvType = New System.Windows.Forms.TreeView
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.pct1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.txtNameType = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Button3 = New System.Windows.Forms.Button
        Me.btnNo = New System.Windows.Forms.Button
        Me.btnOpen = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtNameModel = New System.Windows.Forms.TextBox
        Me.txtNFile = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbCorp = New System.Windows.Forms.ComboBox
        Me.txtNoteModel = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnShow = New System.Windows.Forms.Button
        Me.btnSaveModel = New System.Windows.Forms.Button
        Me.btnAddModel = New System.Windows.Forms.Button
        Me.btnDelModel = New System.Windows.Forms.Button
        Me.btnImg1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tChange = New System.Windows.Forms.TextBox
        Me.tUser = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tOperator = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'trvType
        '
        Me.trvType.ContextMenu = Me.ContextMenu1
        Me.trvType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvType.FullRowSelect = True
        Me.trvType.HideSelection = False
        Me.trvType.HotTracking = True
        Me.trvType.ImageIndex = -1
        Me.trvType.Name = "trvType"
        Me.trvType.SelectedImageIndex = -1
        Me.trvType.Size = New System.Drawing.Size(336, 262)
        Me.trvType.TabIndex = 1
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Выбрать вид товара"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Добавить тип товара"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "Добавить вид товара"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button4, Me.TabControl1})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Location = New System.Drawing.Point(336, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 262)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(328, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(26, 26)
        Me.Button4.TabIndex = 100
        Me.ToolTip1.SetToolTip(Me.Button4, "Помощь")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(354, 243)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.pct1, Me.Label1, Me.txtNote, Me.txtNameType, Me.Label3})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(346, 217)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Типы подробно"
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Image)
        Me.pct1.Location = New System.Drawing.Point(216, 8)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(24, 24)
        Me.pct1.TabIndex = 36
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Наименование типа"
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(8, 80)
        Me.txtNote.MaxLength = 250
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(328, 120)
        Me.txtNote.TabIndex = 32
        Me.txtNote.Text = ""
        '
        'txtNameType
        '
        Me.txtNameType.Location = New System.Drawing.Point(8, 32)
        Me.txtNameType.MaxLength = 50
        Me.txtNameType.Name = "txtNameType"
        Me.txtNameType.Size = New System.Drawing.Size(328, 20)
        Me.txtNameType.TabIndex = 31
        Me.txtNameType.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Примечание"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button3, Me.btnNo, Me.btnOpen, Me.Label4, Me.txtNameModel, Me.txtNFile, Me.Label6, Me.cmbCorp, Me.txtNoteModel, Me.Label8, Me.Label9, Me.btnShow})
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(346, 217)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Виды подробно"
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(312, 64)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.Button3, "Картотека")
        '
        'btnNo
        '
        Me.btnNo.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnNo.Image = CType(resources.GetObject("btnNo.Image"), System.Drawing.Image)
        Me.btnNo.Location = New System.Drawing.Point(288, 182)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(24, 24)
        Me.btnNo.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.btnNo, "Нет рисунка")
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.Location = New System.Drawing.Point(264, 182)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(24, 24)
        Me.btnOpen.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.btnOpen, "Открыть файл")
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "Примечание"
        '
        'txtNameModel
        '
        Me.txtNameModel.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameModel.Location = New System.Drawing.Point(8, 24)
        Me.txtNameModel.MaxLength = 50
        Me.txtNameModel.Name = "txtNameModel"
        Me.txtNameModel.Size = New System.Drawing.Size(328, 20)
        Me.txtNameModel.TabIndex = 10
        Me.txtNameModel.Text = ""
        '
        'txtNFile
        '
        Me.txtNFile.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.txtNFile.Location = New System.Drawing.Point(8, 184)
        Me.txtNFile.Name = "txtNFile"
        Me.txtNFile.ReadOnly = True
        Me.txtNFile.Size = New System.Drawing.Size(256, 20)
        Me.txtNFile.TabIndex = 16
        Me.txtNFile.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(32, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 16)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "Наименование вида"
        '
        'cmbCorp
        '
        Me.cmbCorp.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCorp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCorp.Location = New System.Drawing.Point(8, 64)
        Me.cmbCorp.MaxDropDownItems = 50
        Me.cmbCorp.Name = "cmbCorp"
        Me.cmbCorp.Size = New System.Drawing.Size(304, 21)
        Me.cmbCorp.TabIndex = 12
        '
        'txtNoteModel
        '
        Me.txtNoteModel.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left)
        Me.txtNoteModel.BackColor = System.Drawing.SystemColors.Window
        Me.txtNoteModel.Location = New System.Drawing.Point(8, 104)
        Me.txtNoteModel.MaxLength = 250
        Me.txtNoteModel.Multiline = True
        Me.txtNoteModel.Name = "txtNoteModel"
        Me.txtNoteModel.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteModel.Size = New System.Drawing.Size(328, 64)
        Me.txtNoteModel.TabIndex = 14
        Me.txtNoteModel.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(32, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "Производитель"
        '
        'Label9
        '
        Me.Label9.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Label9.Location = New System.Drawing.Point(32, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 138
        Me.Label9.Text = "Файл рисунка"
        '
        'btnShow
        '
        Me.btnShow.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnShow.Image = CType(resources.GetObject("btnShow.Image"), System.Drawing.Image)
        Me.btnShow.Location = New System.Drawing.Point(312, 182)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(24, 24)
        Me.btnShow.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.btnShow, "Просмотр рисунка")
        '
        'btnSaveModel
        '
        Me.btnSaveModel.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnSaveModel.Image = CType(resources.GetObject("btnSaveModel.Image"), System.Drawing.Image)
        Me.btnSaveModel.Location = New System.Drawing.Point(512, 24)
        Me.btnSaveModel.Name = "btnSaveModel"
        Me.btnSaveModel.Size = New System.Drawing.Size(32, 32)
        Me.btnSaveModel.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.btnSaveModel, "Сохранить изменения")
        '
        'btnAddModel
        '
        Me.btnAddModel.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnAddModel.Image = CType(resources.GetObject("btnAddModel.Image"), System.Drawing.Image)
        Me.btnAddModel.Location = New System.Drawing.Point(552, 24)
        Me.btnAddModel.Name = "btnAddModel"
        Me.btnAddModel.Size = New System.Drawing.Size(32, 32)
        Me.btnAddModel.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.btnAddModel, "Добавить запись")
        '
        'btnDelModel
        '
        Me.btnDelModel.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnDelModel.Image = CType(resources.GetObject("btnDelModel.Image"), System.Drawing.Image)
        Me.btnDelModel.Location = New System.Drawing.Point(592, 24)
        Me.btnDelModel.Name = "btnDelModel"
        Me.btnDelModel.Size = New System.Drawing.Size(32, 32)
        Me.btnDelModel.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.btnDelModel, "Удалить запись")
        '
        'btnImg1
        '
        Me.btnImg1.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnImg1.Image = CType(resources.GetObject("btnImg1.Image"), System.Drawing.Image)
        Me.btnImg1.Location = New System.Drawing.Point(640, 24)
        Me.btnImg1.Name = "btnImg1"
        Me.btnImg1.Size = New System.Drawing.Size(32, 32)
        Me.btnImg1.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.btnImg1, "Сменить значок")
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(16, 30)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 74
        Me.ToolTip1.SetToolTip(Me.Button1, "Развернуть дерево")
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(56, 30)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 75
        Me.ToolTip1.SetToolTip(Me.Button2, "Свернуть дерево")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.Button1, Me.Label2, Me.tChange, Me.tUser, Me.Label5, Me.tOperator, Me.Label7, Me.btnSaveModel, Me.btnAddModel, Me.btnDelModel, Me.btnImg1})
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox4.Location = New System.Drawing.Point(0, 262)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(696, 64)
        Me.GroupBox4.TabIndex = 40
        Me.GroupBox4.TabStop = False
        '
        'Label2
        '
        Me.Label2.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label2.Location = New System.Drawing.Point(104, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Дата модификации"
        '
        'tChange
        '
        Me.tChange.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.tChange.Location = New System.Drawing.Point(96, 32)
        Me.tChange.Name = "tChange"
        Me.tChange.ReadOnly = True
        Me.tChange.Size = New System.Drawing.Size(112, 20)
        Me.tChange.TabIndex = 76
        Me.tChange.Text = ""
        '
        'tUser
        '
        Me.tUser.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.tUser.Location = New System.Drawing.Point(216, 32)
        Me.tUser.Name = "tUser"
        Me.tUser.ReadOnly = True
        Me.tUser.Size = New System.Drawing.Size(112, 20)
        Me.tUser.TabIndex = 78
        Me.tUser.Text = ""
        '
        'Label5
        '
        Me.Label5.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label5.Location = New System.Drawing.Point(224, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Пользователь"
        '
        'tOperator
        '
        Me.tOperator.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.tOperator.Location = New System.Drawing.Point(336, 32)
        Me.tOperator.Name = "tOperator"
        Me.tOperator.ReadOnly = True
        Me.tOperator.Size = New System.Drawing.Size(152, 20)
        Me.tOperator.TabIndex = 80
        Me.tOperator.Text = ""
        '
        'Label7
        '
        Me.Label7.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label7.Location = New System.Drawing.Point(344, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Оператор"
        '
        'frmSprModelOutlayNew
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(696, 326)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.trvType, Me.GroupBox1, Me.GroupBox4})
        Me.Name = "frmSprModelOutlayNew"
        Me.Text = "Картотека видов товаров"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
