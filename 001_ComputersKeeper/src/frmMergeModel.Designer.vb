Partial Public Class frmMergeModel
    Inherits parent

    'Форма переопределяет метод Dispose для очистки списка компонентов.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents txtNoteModel As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCapacity As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbEdizm As System.Windows.Forms.ComboBox
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents txtNFile As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbCorp As System.Windows.Forms.ComboBox
    Friend WithEvents txtNameModel As System.Windows.Forms.TextBox
    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMergeModel))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.btnNo = New System.Windows.Forms.Button
        Me.btnOpen = New System.Windows.Forms.Button
        Me.btnShow = New System.Windows.Forms.Button
        Me.lsv1 = New System.Windows.Forms.ListView
        Me.Label1 = New System.Windows.Forms.Label
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNoteModel = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCapacity = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbEdizm = New System.Windows.Forms.ComboBox
        Me.txtNFile = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbCorp = New System.Windows.Forms.ComboBox
        Me.txtNameModel = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(464, 272)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 160
        Me.ToolTip1.SetToolTip(Me.Button1, "Объединить модели устройств")
        '
        'btnNo
        '
        Me.btnNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNo.Image = CType(resources.GetObject("btnNo.Image"), System.Drawing.Image)
        Me.btnNo.Location = New System.Drawing.Point(584, 214)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(24, 24)
        Me.btnNo.TabIndex = 158
        Me.ToolTip1.SetToolTip(Me.btnNo, "Нет рисунка")
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.Location = New System.Drawing.Point(560, 214)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(24, 24)
        Me.btnOpen.TabIndex = 157
        Me.ToolTip1.SetToolTip(Me.btnOpen, "Открыть файл")
        '
        'btnShow
        '
        Me.btnShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShow.Image = CType(resources.GetObject("btnShow.Image"), System.Drawing.Image)
        Me.btnShow.Location = New System.Drawing.Point(608, 214)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(24, 24)
        Me.btnShow.TabIndex = 159
        Me.ToolTip1.SetToolTip(Me.btnShow, "Просмотр рисунка")
        '
        'lsv1
        '
        Me.lsv1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.Location = New System.Drawing.Point(8, 24)
        Me.lsv1.MultiSelect = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(288, 168)
        Me.lsv1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Типы устройств"
        '
        'trv1
        '
        Me.trv1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trv1.CheckBoxes = True
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.ImageIndex = -1
        Me.trv1.Location = New System.Drawing.Point(8, 216)
        Me.trv1.Name = "trv1"
        Me.trv1.SelectedImageIndex = -1
        Me.trv1.Size = New System.Drawing.Size(288, 112)
        Me.trv1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(32, 200)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Модели устройств"
        '
        'txtNoteModel
        '
        Me.txtNoteModel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoteModel.Location = New System.Drawing.Point(304, 144)
        Me.txtNoteModel.MaxLength = 250
        Me.txtNoteModel.Multiline = True
        Me.txtNoteModel.Name = "txtNoteModel"
        Me.txtNoteModel.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteModel.Size = New System.Drawing.Size(328, 48)
        Me.txtNoteModel.TabIndex = 154
        Me.txtNoteModel.Text = ""
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Location = New System.Drawing.Point(328, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 162
        Me.Label5.Text = "Ёмкость"
        '
        'txtCapacity
        '
        Me.txtCapacity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCapacity.Location = New System.Drawing.Point(304, 104)
        Me.txtCapacity.MaxLength = 12
        Me.txtCapacity.Name = "txtCapacity"
        Me.txtCapacity.Size = New System.Drawing.Size(80, 20)
        Me.txtCapacity.TabIndex = 150
        Me.txtCapacity.Text = ""
        Me.txtCapacity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(432, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 161
        Me.Label3.Text = "Единица измерения"
        '
        'cmbEdizm
        '
        Me.cmbEdizm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbEdizm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEdizm.Location = New System.Drawing.Point(392, 104)
        Me.cmbEdizm.Name = "cmbEdizm"
        Me.cmbEdizm.Size = New System.Drawing.Size(240, 21)
        Me.cmbEdizm.TabIndex = 152
        '
        'txtNFile
        '
        Me.txtNFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNFile.Location = New System.Drawing.Point(304, 216)
        Me.txtNFile.Name = "txtNFile"
        Me.txtNFile.ReadOnly = True
        Me.txtNFile.Size = New System.Drawing.Size(256, 20)
        Me.txtNFile.TabIndex = 156
        Me.txtNFile.Text = ""
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Location = New System.Drawing.Point(328, 200)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 160
        Me.Label9.Text = "Файл рисунка"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Location = New System.Drawing.Point(328, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 153
        Me.Label4.Text = "Примечание"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Location = New System.Drawing.Point(328, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 16)
        Me.Label6.TabIndex = 151
        Me.Label6.Text = "Наименование модели"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.Location = New System.Drawing.Point(328, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 16)
        Me.Label8.TabIndex = 155
        Me.Label8.Text = "Производитель"
        '
        'cmbCorp
        '
        Me.cmbCorp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCorp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCorp.Location = New System.Drawing.Point(304, 64)
        Me.cmbCorp.Name = "cmbCorp"
        Me.cmbCorp.Size = New System.Drawing.Size(328, 21)
        Me.cmbCorp.TabIndex = 149
        '
        'txtNameModel
        '
        Me.txtNameModel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNameModel.Location = New System.Drawing.Point(304, 24)
        Me.txtNameModel.MaxLength = 70
        Me.txtNameModel.Name = "txtNameModel"
        Me.txtNameModel.Size = New System.Drawing.Size(328, 20)
        Me.txtNameModel.TabIndex = 148
        Me.txtNameModel.Text = ""
        '
        'frmMergeModel
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(648, 334)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtNoteModel, Me.Label5, Me.txtCapacity, Me.Label3, Me.cmbEdizm, Me.btnNo, Me.btnOpen, Me.txtNFile, Me.Label9, Me.btnShow, Me.Label4, Me.Label6, Me.Label8, Me.cmbCorp, Me.txtNameModel, Me.Button1, Me.Label2, Me.trv1, Me.Label1, Me.lsv1})
        Me.Name = "frmMergeModel"
        Me.Text = "Объединение моделей устройств"
        Me.ResumeLayout(False)

    End Sub

End Class
