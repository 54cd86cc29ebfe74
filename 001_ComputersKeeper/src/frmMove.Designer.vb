Partial Class frmMove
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

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.
    'Не изменяйте ее в редакторе исходного кода.
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents deviceDepot As System.Windows.Forms.MenuItem
    Friend WithEvents devicePeople As System.Windows.Forms.MenuItem
    Friend WithEvents devicePlace As System.Windows.Forms.MenuItem
    Friend WithEvents People As System.Windows.Forms.MenuItem
    Friend WithEvents Place As System.Windows.Forms.MenuItem
    Friend WithEvents Depot As System.Windows.Forms.MenuItem
    Friend WithEvents lblDepot As System.Windows.Forms.Label
    Friend WithEvents cmbDepot As System.Windows.Forms.ComboBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents txtQ As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_Price3 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txt_Price2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtDate As System.Windows.Forms.DateTimePicker
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.deviceDepot = New System.Windows.Forms.MenuItem
        Me.devicePeople = New System.Windows.Forms.MenuItem
        Me.devicePlace = New System.Windows.Forms.MenuItem
        Me.People = New System.Windows.Forms.MenuItem
        Me.Place = New System.Windows.Forms.MenuItem
        Me.Depot = New System.Windows.Forms.MenuItem
        Me.lblDepot = New System.Windows.Forms.Label
        Me.cmbDepot = New System.Windows.Forms.ComboBox
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.txtQ = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_Price3 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txt_Price2 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtDate = New System.Windows.Forms.DateTimePicker
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.People, Me.Place, Me.Depot})
        Me.MenuItem1.Text = "Перемещение"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.deviceDepot, Me.devicePeople, Me.devicePlace})
        Me.MenuItem2.Text = "К устройству"
        '
        'deviceDepot
        '
        Me.deviceDepot.Index = 0
        Me.deviceDepot.Text = "На складе"
        '
        'devicePeople
        '
        Me.devicePeople.Index = 1
        Me.devicePeople.Text = "У сотрудника"
        '
        'devicePlace
        '
        Me.devicePlace.Index = 2
        Me.devicePlace.Text = "На рабочем месте"
        '
        'People
        '
        Me.People.Index = 1
        Me.People.Text = "Выдать сотруднику"
        '
        'Place
        '
        Me.Place.Index = 2
        Me.Place.Text = "Выдать на рабочее место"
        '
        'Depot
        '
        Me.Depot.Index = 3
        Me.Depot.Text = "Сдать на склад"
        '
        'lblDepot
        '
        Me.lblDepot.Location = New System.Drawing.Point(48, 114)
        Me.lblDepot.Name = "lblDepot"
        Me.lblDepot.Size = New System.Drawing.Size(40, 16)
        Me.lblDepot.TabIndex = 18
        Me.lblDepot.Text = "Склад"
        '
        'cmbDepot
        '
        Me.cmbDepot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDepot.Location = New System.Drawing.Point(96, 112)
        Me.cmbDepot.Name = "cmbDepot"
        Me.cmbDepot.Size = New System.Drawing.Size(192, 21)
        Me.cmbDepot.TabIndex = 22
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(96, 144)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(192, 48)
        Me.txtNote.TabIndex = 24
        Me.txtNote.Text = ""
        '
        'txtQ
        '
        Me.txtQ.Location = New System.Drawing.Point(96, 48)
        Me.txtQ.Name = "txtQ"
        Me.txtQ.Size = New System.Drawing.Size(72, 20)
        Me.txtQ.TabIndex = 17
        Me.txtQ.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Примечание"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Количество"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(56, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Дата"
        '
        'txt_Price3
        '
        Me.txt_Price3.Location = New System.Drawing.Point(224, 80)
        Me.txt_Price3.MaxLength = 14
        Me.txt_Price3.Name = "txt_Price3"
        Me.txt_Price3.Size = New System.Drawing.Size(64, 20)
        Me.txt_Price3.TabIndex = 19
        Me.txt_Price3.Text = ""
        Me.txt_Price3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(176, 82)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 16)
        Me.Label19.TabIndex = 340
        Me.Label19.Text = "Цена 2"
        '
        'txt_Price2
        '
        Me.txt_Price2.Location = New System.Drawing.Point(96, 80)
        Me.txt_Price2.MaxLength = 14
        Me.txt_Price2.Name = "txt_Price2"
        Me.txt_Price2.Size = New System.Drawing.Size(72, 20)
        Me.txt_Price2.TabIndex = 18
        Me.txt_Price2.Text = ""
        Me.txt_Price2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(48, 82)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 16)
        Me.Label18.TabIndex = 339
        Me.Label18.Text = "Цена 1"
        '
        'txtDate
        '
        Me.txtDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDate.Location = New System.Drawing.Point(96, 16)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(88, 20)
        Me.txtDate.TabIndex = 14
        '
        'frmMove
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(298, 203)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtDate, Me.txt_Price3, Me.Label19, Me.txt_Price2, Me.Label18, Me.lblDepot, Me.cmbDepot, Me.txtNote, Me.txtQ, Me.Label3, Me.Label2, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "frmMove"
        Me.Text = "Перемещение товаров"
        Me.ResumeLayout(False)

    End Sub

End Class
