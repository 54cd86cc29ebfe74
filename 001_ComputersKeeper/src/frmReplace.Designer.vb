Partial Class frmReplace
    Inherits Computers_Keeper.parent

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbSite As System.Windows.Forms.ComboBox
    Friend WithEvents cmbShop As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFirm As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cmbPeople As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPlace As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSite1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbShop1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFirm1 As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button5 As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReplace))
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbSite = New System.Windows.Forms.ComboBox
        Me.cmbShop = New System.Windows.Forms.ComboBox
        Me.cmbFirm = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbPeople = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbPlace = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbSite1 = New System.Windows.Forms.ComboBox
        Me.cmbShop1 = New System.Windows.Forms.ComboBox
        Me.cmbFirm1 = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button5 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 16)
        Me.Label13.TabIndex = 63
        Me.Label13.Text = "Отделы"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 16)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "Подразделение"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "Организация"
        '
        'cmbSite
        '
        Me.cmbSite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSite.Location = New System.Drawing.Point(16, 104)
        Me.cmbSite.Name = "cmbSite"
        Me.cmbSite.Size = New System.Drawing.Size(208, 21)
        Me.cmbSite.TabIndex = 60
        '
        'cmbShop
        '
        Me.cmbShop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShop.Location = New System.Drawing.Point(16, 64)
        Me.cmbShop.Name = "cmbShop"
        Me.cmbShop.Size = New System.Drawing.Size(208, 21)
        Me.cmbShop.TabIndex = 59
        '
        'cmbFirm
        '
        Me.cmbFirm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFirm.Location = New System.Drawing.Point(16, 24)
        Me.cmbFirm.Name = "cmbFirm"
        Me.cmbFirm.Size = New System.Drawing.Size(208, 21)
        Me.cmbFirm.TabIndex = 58
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Сотрудники"
        '
        'cmbPeople
        '
        Me.cmbPeople.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPeople.Location = New System.Drawing.Point(16, 144)
        Me.cmbPeople.Name = "cmbPeople"
        Me.cmbPeople.Size = New System.Drawing.Size(208, 21)
        Me.cmbPeople.TabIndex = 65
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "Рабочие места"
        '
        'cmbPlace
        '
        Me.cmbPlace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlace.Location = New System.Drawing.Point(16, 184)
        Me.cmbPlace.Name = "cmbPlace"
        Me.cmbPlace.Size = New System.Drawing.Size(208, 21)
        Me.cmbPlace.TabIndex = 67
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(240, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Отделы"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(240, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 16)
        Me.Label4.TabIndex = 72
        Me.Label4.Text = "Подразделение"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(240, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 71
        Me.Label5.Text = "Организация"
        '
        'cmbSite1
        '
        Me.cmbSite1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSite1.Location = New System.Drawing.Point(240, 104)
        Me.cmbSite1.Name = "cmbSite1"
        Me.cmbSite1.Size = New System.Drawing.Size(208, 21)
        Me.cmbSite1.TabIndex = 70
        '
        'cmbShop1
        '
        Me.cmbShop1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShop1.Location = New System.Drawing.Point(240, 64)
        Me.cmbShop1.Name = "cmbShop1"
        Me.cmbShop1.Size = New System.Drawing.Size(208, 21)
        Me.cmbShop1.TabIndex = 69
        '
        'cmbFirm1
        '
        Me.cmbFirm1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFirm1.Location = New System.Drawing.Point(240, 24)
        Me.cmbFirm1.Name = "cmbFirm1"
        Me.cmbFirm1.Size = New System.Drawing.Size(208, 21)
        Me.cmbFirm1.TabIndex = 68
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(264, 136)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 32)
        Me.Button1.TabIndex = 74
        Me.ToolTip1.SetToolTip(Me.Button1, "Переместить подразделение")
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Bitmap)
        Me.Button2.Location = New System.Drawing.Point(360, 136)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 32)
        Me.Button2.TabIndex = 75
        Me.ToolTip1.SetToolTip(Me.Button2, "Переместить отдел")
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Bitmap)
        Me.Button3.Location = New System.Drawing.Point(264, 176)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(56, 32)
        Me.Button3.TabIndex = 76
        Me.ToolTip1.SetToolTip(Me.Button3, "Переместить сотрудника")
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Bitmap)
        Me.Button4.Location = New System.Drawing.Point(360, 176)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(56, 32)
        Me.Button4.TabIndex = 77
        Me.ToolTip1.SetToolTip(Me.Button4, "Переместить место")
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Bitmap)
        Me.Button5.Location = New System.Drawing.Point(432, 182)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(26, 26)
        Me.Button5.TabIndex = 300
        Me.ToolTip1.SetToolTip(Me.Button5, "Помощь")
        '
        'frmReplace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(466, 220)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button5, Me.Button4, Me.Button3, Me.Button2, Me.Button1, Me.Label3, Me.Label4, Me.Label5, Me.cmbSite1, Me.cmbShop1, Me.cmbFirm1, Me.cmbPlace, Me.Label2, Me.cmbPeople, Me.Label1, Me.Label13, Me.Label12, Me.Label11, Me.cmbSite, Me.cmbShop, Me.cmbFirm})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReplace"
        Me.Text = "Перемещение "
        Me.ResumeLayout(False)

    End Sub
End Class
