<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRemove
    Inherits Computers_Keeper.parent

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents r_database As System.Windows.Forms.Button
    Friend WithEvents r_sql As System.Windows.Forms.Button
    Friend WithEvents btnCheck As System.Windows.Forms.Button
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRemove))
        Me.r_database = New System.Windows.Forms.Button
        Me.r_sql = New System.Windows.Forms.Button
        Me.btnCheck = New System.Windows.Forms.Button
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
        Me.SuspendLayout()
        '
        'r_database
        '
        Me.r_database.Image = CType(resources.GetObject("r_database.Image"), System.Drawing.Image)
        Me.r_database.Location = New System.Drawing.Point(416, 166)
        Me.r_database.Name = "r_database"
        Me.r_database.Size = New System.Drawing.Size(24, 24)
        Me.r_database.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.r_database, "Обновить")
        '
        'r_sql
        '
        Me.r_sql.Image = CType(resources.GetObject("r_sql.Image"), System.Drawing.Image)
        Me.r_sql.Location = New System.Drawing.Point(416, 14)
        Me.r_sql.Name = "r_sql"
        Me.r_sql.Size = New System.Drawing.Size(24, 24)
        Me.r_sql.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.r_sql, "Обновить")
        '
        'btnCheck
        '
        Me.btnCheck.Image = CType(resources.GetObject("btnCheck.Image"), System.Drawing.Image)
        Me.btnCheck.Location = New System.Drawing.Point(232, 208)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(32, 32)
        Me.btnCheck.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnCheck, "Далее >>")
        '
        'cmbDatabase
        '
        Me.cmbDatabase.Location = New System.Drawing.Point(152, 168)
        Me.cmbDatabase.Name = "cmbDatabase"
        Me.cmbDatabase.Size = New System.Drawing.Size(256, 21)
        Me.cmbDatabase.TabIndex = 50
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 16)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "База данных на сервере"
        '
        'txtPass
        '
        Me.txtPass.Location = New System.Drawing.Point(152, 136)
        Me.txtPass.MaxLength = 100
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(200, 20)
        Me.txtPass.TabIndex = 47
        Me.txtPass.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(96, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "Пароль"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(64, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Пользователь"
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(152, 104)
        Me.txtUser.MaxLength = 100
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(200, 20)
        Me.txtUser.TabIndex = 45
        Me.txtUser.Text = ""
        '
        'rbtSql
        '
        Me.rbtSql.Location = New System.Drawing.Point(152, 72)
        Me.rbtSql.Name = "rbtSql"
        Me.rbtSql.Size = New System.Drawing.Size(304, 24)
        Me.rbtSql.TabIndex = 42
        Me.rbtSql.Text = "проверка подлинности учётной записи SQL Server"
        '
        'rbtNt
        '
        Me.rbtNt.Location = New System.Drawing.Point(152, 48)
        Me.rbtNt.Name = "rbtNt"
        Me.rbtNt.Size = New System.Drawing.Size(304, 24)
        Me.rbtNt.TabIndex = 40
        Me.rbtNt.Text = "проверка подлинности учётной записи Windows NT"
        '
        'cmbServer
        '
        Me.cmbServer.Location = New System.Drawing.Point(152, 16)
        Me.cmbServer.Name = "cmbServer"
        Me.cmbServer.Size = New System.Drawing.Size(256, 21)
        Me.cmbServer.TabIndex = 34
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(40, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Имя SQL сервера"
        '
        'frmRemove
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(496, 246)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.r_database, Me.r_sql, Me.btnCheck, Me.cmbDatabase, Me.Label7, Me.txtPass, Me.Label6, Me.Label5, Me.txtUser, Me.rbtSql, Me.rbtNt, Me.cmbServer, Me.Label4})
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRemove"
        Me.Text = "Перенос данных. Выберите базу данных источника."
        Me.ResumeLayout(False)

    End Sub

End Class
