<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClear
    Inherits Computers_Keeper.parent


    'Форма переопределяет _Dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmClear))
        Me.ckb1 = New System.Windows.Forms.CheckBox
        Me.ckb2 = New System.Windows.Forms.CheckBox
        Me.ckb3 = New System.Windows.Forms.CheckBox
        Me.ckb4 = New System.Windows.Forms.CheckBox
        Me.ckb5 = New System.Windows.Forms.CheckBox
        Me.ckb6 = New System.Windows.Forms.CheckBox
        Me.ckb7 = New System.Windows.Forms.CheckBox
        Me.btn1 = New System.Windows.Forms.Button
        Me.ckb8 = New System.Windows.Forms.CheckBox
        Me.ckb9 = New System.Windows.Forms.CheckBox
        Me.pct1 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ckb1
        '
        Me.ckb1.Location = New System.Drawing.Point(80, 72)
        Me.ckb1.Name = "ckb1"
        Me.ckb1.Size = New System.Drawing.Size(184, 16)
        Me.ckb1.TabIndex = 0
        Me.ckb1.Text = "Содержимое картотек"
        '
        'ckb2
        '
        Me.ckb2.Location = New System.Drawing.Point(80, 96)
        Me.ckb2.Name = "ckb2"
        Me.ckb2.Size = New System.Drawing.Size(192, 16)
        Me.ckb2.TabIndex = 1
        Me.ckb2.Text = "Данные"
        '
        'ckb3
        '
        Me.ckb3.Location = New System.Drawing.Point(96, 120)
        Me.ckb3.Name = "ckb3"
        Me.ckb3.Size = New System.Drawing.Size(176, 16)
        Me.ckb3.TabIndex = 2
        Me.ckb3.Text = "Сервисное обслуживание"
        '
        'ckb4
        '
        Me.ckb4.Location = New System.Drawing.Point(96, 136)
        Me.ckb4.Name = "ckb4"
        Me.ckb4.Size = New System.Drawing.Size(168, 16)
        Me.ckb4.TabIndex = 3
        Me.ckb4.Text = "История перемещений"
        '
        'ckb5
        '
        Me.ckb5.Location = New System.Drawing.Point(96, 152)
        Me.ckb5.Name = "ckb5"
        Me.ckb5.Size = New System.Drawing.Size(176, 16)
        Me.ckb5.TabIndex = 4
        Me.ckb5.Text = "Установленные программы"
        '
        'ckb6
        '
        Me.ckb6.Location = New System.Drawing.Point(96, 168)
        Me.ckb6.Name = "ckb6"
        Me.ckb6.Size = New System.Drawing.Size(176, 16)
        Me.ckb6.TabIndex = 5
        Me.ckb6.Text = "Данные о товарах"
        '
        'ckb7
        '
        Me.ckb7.Location = New System.Drawing.Point(96, 184)
        Me.ckb7.Name = "ckb7"
        Me.ckb7.Size = New System.Drawing.Size(176, 16)
        Me.ckb7.TabIndex = 6
        Me.ckb7.Text = "Данные по устройствам"
        '
        'btn1
        '
        Me.btn1.Image = CType(resources.GetObject("btn1.Image"), System.Drawing.Image)
        Me.btn1.Location = New System.Drawing.Point(320, 128)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(32, 32)
        Me.btn1.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.btn1, "Удалить")
        '
        'ckb8
        '
        Me.ckb8.Location = New System.Drawing.Point(96, 200)
        Me.ckb8.Name = "ckb8"
        Me.ckb8.Size = New System.Drawing.Size(176, 16)
        Me.ckb8.TabIndex = 9
        Me.ckb8.Text = "Акты"
        '
        'ckb9
        '
        Me.ckb9.Location = New System.Drawing.Point(96, 216)
        Me.ckb9.Name = "ckb9"
        Me.ckb9.Size = New System.Drawing.Size(176, 16)
        Me.ckb9.TabIndex = 10
        Me.ckb9.Text = "Организации, места, люди"
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Image)
        Me.pct1.Location = New System.Drawing.Point(56, 200)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(16, 16)
        Me.pct1.TabIndex = 11
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(352, 16)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Выполнение этой операции может быть полезно перед началом"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(368, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = " эксплуатации программы. Рекомендуется сделать резервую копию"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(360, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = " базы данных. Все данные из таблиц будут безвозвратно удалены."
        '
        'frmClear
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(378, 256)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.Label3, Me.Label2, Me.pct1, Me.ckb9, Me.ckb8, Me.btn1, Me.ckb7, Me.ckb6, Me.ckb5, Me.ckb4, Me.ckb3, Me.ckb2, Me.ckb1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmClear"
        Me.Text = "Какую информацию Вы хотите удалить?"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ckb1 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb2 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb3 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb4 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb5 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb6 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb7 As System.Windows.Forms.CheckBox
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents ckb8 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb9 As System.Windows.Forms.CheckBox
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
