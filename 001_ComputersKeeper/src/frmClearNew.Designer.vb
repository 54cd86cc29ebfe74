<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClearNew
    Inherits Computers_Keeper.parent

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents ckb9 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb8 As System.Windows.Forms.CheckBox
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents ckb7 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb6 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb5 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb4 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb3 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb2 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb1 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ckb10 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb11 As System.Windows.Forms.CheckBox
    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmClearNew))
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.pct1 = New System.Windows.Forms.PictureBox
        Me.ckb9 = New System.Windows.Forms.CheckBox
        Me.ckb8 = New System.Windows.Forms.CheckBox
        Me.btn1 = New System.Windows.Forms.Button
        Me.ckb7 = New System.Windows.Forms.CheckBox
        Me.ckb6 = New System.Windows.Forms.CheckBox
        Me.ckb5 = New System.Windows.Forms.CheckBox
        Me.ckb4 = New System.Windows.Forms.CheckBox
        Me.ckb3 = New System.Windows.Forms.CheckBox
        Me.ckb2 = New System.Windows.Forms.CheckBox
        Me.ckb1 = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ckb10 = New System.Windows.Forms.CheckBox
        Me.ckb11 = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(360, 16)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = " базы данных. Все данные из таблиц будут безвозвратно удалены."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(368, 16)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = " эксплуатации программы. Рекомендуется сделать резервую копию"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(352, 16)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Выполнение этой операции может быть полезно перед началом"
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Image)
        Me.pct1.Location = New System.Drawing.Point(56, 208)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(16, 16)
        Me.pct1.TabIndex = 30
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        '
        'ckb9
        '
        Me.ckb9.Location = New System.Drawing.Point(96, 224)
        Me.ckb9.Name = "ckb9"
        Me.ckb9.Size = New System.Drawing.Size(176, 16)
        Me.ckb9.TabIndex = 29
        Me.ckb9.Text = "Организации, места, люди"
        '
        'ckb8
        '
        Me.ckb8.Location = New System.Drawing.Point(96, 208)
        Me.ckb8.Name = "ckb8"
        Me.ckb8.Size = New System.Drawing.Size(176, 16)
        Me.ckb8.TabIndex = 28
        Me.ckb8.Text = "Акты"
        '
        'btn1
        '
        Me.btn1.Image = CType(resources.GetObject("btn1.Image"), System.Drawing.Image)
        Me.btn1.Location = New System.Drawing.Point(320, 136)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(32, 32)
        Me.btn1.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.btn1, "Удалить")
        '
        'ckb7
        '
        Me.ckb7.Location = New System.Drawing.Point(96, 192)
        Me.ckb7.Name = "ckb7"
        Me.ckb7.Size = New System.Drawing.Size(176, 16)
        Me.ckb7.TabIndex = 27
        Me.ckb7.Text = "Данные по устройствам"
        '
        'ckb6
        '
        Me.ckb6.Location = New System.Drawing.Point(96, 176)
        Me.ckb6.Name = "ckb6"
        Me.ckb6.Size = New System.Drawing.Size(176, 16)
        Me.ckb6.TabIndex = 26
        Me.ckb6.Text = "Данные о товарах"
        '
        'ckb5
        '
        Me.ckb5.Location = New System.Drawing.Point(96, 160)
        Me.ckb5.Name = "ckb5"
        Me.ckb5.Size = New System.Drawing.Size(176, 16)
        Me.ckb5.TabIndex = 25
        Me.ckb5.Text = "Установленные программы"
        '
        'ckb4
        '
        Me.ckb4.Location = New System.Drawing.Point(96, 144)
        Me.ckb4.Name = "ckb4"
        Me.ckb4.Size = New System.Drawing.Size(176, 16)
        Me.ckb4.TabIndex = 24
        Me.ckb4.Text = "История перемещений"
        '
        'ckb3
        '
        Me.ckb3.Location = New System.Drawing.Point(96, 128)
        Me.ckb3.Name = "ckb3"
        Me.ckb3.Size = New System.Drawing.Size(176, 16)
        Me.ckb3.TabIndex = 23
        Me.ckb3.Text = "Сервисное обслуживание"
        '
        'ckb2
        '
        Me.ckb2.Location = New System.Drawing.Point(80, 104)
        Me.ckb2.Name = "ckb2"
        Me.ckb2.Size = New System.Drawing.Size(192, 16)
        Me.ckb2.TabIndex = 22
        Me.ckb2.Text = "Данные"
        '
        'ckb1
        '
        Me.ckb1.Location = New System.Drawing.Point(80, 80)
        Me.ckb1.Name = "ckb1"
        Me.ckb1.Size = New System.Drawing.Size(192, 16)
        Me.ckb1.TabIndex = 21
        Me.ckb1.Text = "Содержимое картотек"
        '
        'ckb10
        '
        Me.ckb10.Location = New System.Drawing.Point(96, 240)
        Me.ckb10.Name = "ckb10"
        Me.ckb10.Size = New System.Drawing.Size(176, 16)
        Me.ckb10.TabIndex = 30
        Me.ckb10.Text = "Пользователи системы"
        '
        'ckb11
        '
        Me.ckb11.Location = New System.Drawing.Point(96, 256)
        Me.ckb11.Name = "ckb11"
        Me.ckb11.Size = New System.Drawing.Size(176, 16)
        Me.ckb11.TabIndex = 31
        Me.ckb11.Text = "Журналы"
        '
        'frmClearNew
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 288)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ckb11, Me.ckb10, Me.Label4, Me.Label3, Me.Label2, Me.pct1, Me.ckb9, Me.ckb8, Me.btn1, Me.ckb7, Me.ckb6, Me.ckb5, Me.ckb4, Me.ckb3, Me.ckb2, Me.ckb1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmClearNew"
        Me.Text = "Какую информацию Вы хотите удалить?"
        Me.ResumeLayout(False)

    End Sub

End Class
