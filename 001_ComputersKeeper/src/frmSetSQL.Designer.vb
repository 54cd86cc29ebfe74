<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetSQL
    Inherits parent

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents r_database As System.Windows.Forms.Button
    Friend WithEvents r_sql As System.Windows.Forms.Button
    Friend WithEvents cmbDatabase As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents rbtSql As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNt As System.Windows.Forms.RadioButton
    Friend WithEvents cmbServer As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSetSQL))
        Me.r_database = New System.Windows.Forms.Button
        Me.r_sql = New System.Windows.Forms.Button
        Me.cmbDatabase = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.rbtSql = New System.Windows.Forms.RadioButton
        Me.rbtNt = New System.Windows.Forms.RadioButton
        Me.cmbServer = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'r_database
        '
        Me.r_database.Image = CType(resources.GetObject("r_database.Image"), System.Drawing.Image)
        Me.r_database.Location = New System.Drawing.Point(312, 220)
        Me.r_database.Name = "r_database"
        Me.r_database.Size = New System.Drawing.Size(24, 24)
        Me.r_database.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.r_database, "Обновить")
        '
        'r_sql
        '
        Me.r_sql.Image = CType(resources.GetObject("r_sql.Image"), System.Drawing.Image)
        Me.r_sql.Location = New System.Drawing.Point(312, 28)
        Me.r_sql.Name = "r_sql"
        Me.r_sql.Size = New System.Drawing.Size(24, 24)
        Me.r_sql.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.r_sql, "Обновить")
        '
        'cmbDatabase
        '
        Me.cmbDatabase.Location = New System.Drawing.Point(32, 224)
        Me.cmbDatabase.Name = "cmbDatabase"
        Me.cmbDatabase.Size = New System.Drawing.Size(280, 21)
        Me.cmbDatabase.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(48, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 16)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "База данных на сервере"
        '
        'txtPass
        '
        Me.txtPass.Location = New System.Drawing.Point(32, 184)
        Me.txtPass.MaxLength = 200
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(272, 20)
        Me.txtPass.TabIndex = 12
        Me.txtPass.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(48, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "Пароль"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(48, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 16)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Пользователь"
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(32, 144)
        Me.txtUser.MaxLength = 200
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(272, 20)
        Me.txtUser.TabIndex = 10
        Me.txtUser.Text = ""
        '
        'rbtSql
        '
        Me.rbtSql.Location = New System.Drawing.Point(32, 96)
        Me.rbtSql.Name = "rbtSql"
        Me.rbtSql.Size = New System.Drawing.Size(304, 24)
        Me.rbtSql.TabIndex = 8
        Me.rbtSql.Text = "проверка подлинности учётной записи SQL Server"
        '
        'rbtNt
        '
        Me.rbtNt.Location = New System.Drawing.Point(32, 72)
        Me.rbtNt.Name = "rbtNt"
        Me.rbtNt.Size = New System.Drawing.Size(304, 24)
        Me.rbtNt.TabIndex = 6
        Me.rbtNt.Text = "проверка подлинности учётной записи Windows NT"
        '
        'cmbServer
        '
        Me.cmbServer.Location = New System.Drawing.Point(32, 32)
        Me.cmbServer.Name = "cmbServer"
        Me.cmbServer.Size = New System.Drawing.Size(280, 21)
        Me.cmbServer.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(48, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Имя SQL сервера"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(360, 72)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.Button1, "Сохранить настройку")
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(360, 128)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.Button2, "Отмена")
        '
        'frmSetSQL
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(418, 268)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.Button1, Me.r_database, Me.r_sql, Me.cmbDatabase, Me.Label7, Me.txtPass, Me.Label6, Me.Label5, Me.txtUser, Me.rbtSql, Me.rbtNt, Me.cmbServer, Me.Label4})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetSQL"
        Me.Text = "Настройте параметры соединения с SQL"
        Me.ResumeLayout(False)

    End Sub

End Class
