<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class repo_SeleDeactivating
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtNameOrg As System.Windows.Forms.TextBox
    Friend WithEvents txtNp As System.Windows.Forms.TextBox
    Friend WithEvents txtMol As System.Windows.Forms.TextBox
    Friend WithEvents txtDolDir As System.Windows.Forms.TextBox
    Friend WithEvents txtRash As System.Windows.Forms.TextBox
    Friend WithEvents txtOsn As System.Windows.Forms.TextBox
    Friend WithEvents txtReason As System.Windows.Forms.TextBox
    Friend WithEvents txtN1 As System.Windows.Forms.TextBox
    Friend WithEvents txtN4 As System.Windows.Forms.TextBox
    Friend WithEvents txtN3 As System.Windows.Forms.TextBox
    Friend WithEvents txtN2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInv2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInv3 As System.Windows.Forms.TextBox
    Friend WithEvents txtInv4 As System.Windows.Forms.TextBox
    Friend WithEvents txtInv1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSn2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSn3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSn4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSn1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCost2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCost3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCost4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCost1 As System.Windows.Forms.TextBox
    Friend WithEvents txtZ2 As System.Windows.Forms.TextBox
    Friend WithEvents txtZ1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDol As System.Windows.Forms.TextBox
    Friend WithEvents txtFio As System.Windows.Forms.TextBox
    Friend WithEvents txtDol1 As System.Windows.Forms.TextBox
    Friend WithEvents txtFio1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDol2 As System.Windows.Forms.TextBox
    Friend WithEvents txtFio2 As System.Windows.Forms.TextBox
    Friend WithEvents txtD As System.Windows.Forms.TextBox
    Friend WithEvents txtDol3 As System.Windows.Forms.TextBox
    Friend WithEvents txtFio3 As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNameOrg = New System.Windows.Forms.TextBox
        Me.txtNp = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMol = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDolDir = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtRash = New System.Windows.Forms.TextBox
        Me.txtOsn = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtReason = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtN1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtN4 = New System.Windows.Forms.TextBox
        Me.txtN3 = New System.Windows.Forms.TextBox
        Me.txtN2 = New System.Windows.Forms.TextBox
        Me.txtInv2 = New System.Windows.Forms.TextBox
        Me.txtInv3 = New System.Windows.Forms.TextBox
        Me.txtInv4 = New System.Windows.Forms.TextBox
        Me.txtInv1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtSn2 = New System.Windows.Forms.TextBox
        Me.txtSn3 = New System.Windows.Forms.TextBox
        Me.txtSn4 = New System.Windows.Forms.TextBox
        Me.txtSn1 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtCost2 = New System.Windows.Forms.TextBox
        Me.txtCost3 = New System.Windows.Forms.TextBox
        Me.txtCost4 = New System.Windows.Forms.TextBox
        Me.txtCost1 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtZ2 = New System.Windows.Forms.TextBox
        Me.txtZ1 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtDol = New System.Windows.Forms.TextBox
        Me.txtFio = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtDol1 = New System.Windows.Forms.TextBox
        Me.txtFio1 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtDol2 = New System.Windows.Forms.TextBox
        Me.txtFio2 = New System.Windows.Forms.TextBox
        Me.txtD = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtDol3 = New System.Windows.Forms.TextBox
        Me.txtFio3 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Организация"
        '
        'txtNameOrg
        '
        Me.txtNameOrg.Location = New System.Drawing.Point(8, 24)
        Me.txtNameOrg.MaxLength = 40
        Me.txtNameOrg.Name = "txtNameOrg"
        Me.txtNameOrg.Size = New System.Drawing.Size(144, 20)
        Me.txtNameOrg.TabIndex = 1
        Me.txtNameOrg.Text = ""
        '
        'txtNp
        '
        Me.txtNp.Location = New System.Drawing.Point(160, 24)
        Me.txtNp.MaxLength = 20
        Me.txtNp.Name = "txtNp"
        Me.txtNp.Size = New System.Drawing.Size(152, 20)
        Me.txtNp.TabIndex = 3
        Me.txtNp.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(120, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Структурное подразделение"
        '
        'txtMol
        '
        Me.txtMol.Location = New System.Drawing.Point(464, 24)
        Me.txtMol.MaxLength = 40
        Me.txtMol.Name = "txtMol"
        Me.txtMol.Size = New System.Drawing.Size(120, 20)
        Me.txtMol.TabIndex = 15
        Me.txtMol.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(456, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Мат. ответственное лицо"
        '
        'txtDolDir
        '
        Me.txtDolDir.Location = New System.Drawing.Point(8, 64)
        Me.txtDolDir.MaxLength = 40
        Me.txtDolDir.Name = "txtDolDir"
        Me.txtDolDir.Size = New System.Drawing.Size(144, 20)
        Me.txtDolDir.TabIndex = 20
        Me.txtDolDir.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Руководитель"
        '
        'txtRash
        '
        Me.txtRash.Location = New System.Drawing.Point(160, 64)
        Me.txtRash.MaxLength = 40
        Me.txtRash.Name = "txtRash"
        Me.txtRash.Size = New System.Drawing.Size(152, 20)
        Me.txtRash.TabIndex = 22
        Me.txtRash.Text = ""
        '
        'txtOsn
        '
        Me.txtOsn.Location = New System.Drawing.Point(320, 24)
        Me.txtOsn.MaxLength = 40
        Me.txtOsn.Name = "txtOsn"
        Me.txtOsn.Size = New System.Drawing.Size(136, 20)
        Me.txtOsn.TabIndex = 11
        Me.txtOsn.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(328, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Основание для акта"
        '
        'txtReason
        '
        Me.txtReason.Location = New System.Drawing.Point(320, 64)
        Me.txtReason.MaxLength = 40
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(136, 20)
        Me.txtReason.TabIndex = 24
        Me.txtReason.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(328, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Причина списания"
        '
        'txtN1
        '
        Me.txtN1.Location = New System.Drawing.Point(8, 112)
        Me.txtN1.MaxLength = 80
        Me.txtN1.Name = "txtN1"
        Me.txtN1.Size = New System.Drawing.Size(304, 20)
        Me.txtN1.TabIndex = 26
        Me.txtN1.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(24, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Наименование объекта ОС"
        '
        'txtN4
        '
        Me.txtN4.Location = New System.Drawing.Point(8, 184)
        Me.txtN4.MaxLength = 80
        Me.txtN4.Name = "txtN4"
        Me.txtN4.Size = New System.Drawing.Size(304, 20)
        Me.txtN4.TabIndex = 54
        Me.txtN4.Text = ""
        '
        'txtN3
        '
        Me.txtN3.Location = New System.Drawing.Point(8, 160)
        Me.txtN3.MaxLength = 80
        Me.txtN3.Name = "txtN3"
        Me.txtN3.Size = New System.Drawing.Size(304, 20)
        Me.txtN3.TabIndex = 46
        Me.txtN3.Text = ""
        '
        'txtN2
        '
        Me.txtN2.Location = New System.Drawing.Point(8, 136)
        Me.txtN2.MaxLength = 80
        Me.txtN2.Name = "txtN2"
        Me.txtN2.Size = New System.Drawing.Size(304, 20)
        Me.txtN2.TabIndex = 36
        Me.txtN2.Text = ""
        '
        'txtInv2
        '
        Me.txtInv2.Location = New System.Drawing.Point(320, 136)
        Me.txtInv2.MaxLength = 40
        Me.txtInv2.Name = "txtInv2"
        Me.txtInv2.Size = New System.Drawing.Size(72, 20)
        Me.txtInv2.TabIndex = 38
        Me.txtInv2.Text = ""
        '
        'txtInv3
        '
        Me.txtInv3.Location = New System.Drawing.Point(320, 160)
        Me.txtInv3.MaxLength = 40
        Me.txtInv3.Name = "txtInv3"
        Me.txtInv3.Size = New System.Drawing.Size(72, 20)
        Me.txtInv3.TabIndex = 48
        Me.txtInv3.Text = ""
        '
        'txtInv4
        '
        Me.txtInv4.Location = New System.Drawing.Point(320, 184)
        Me.txtInv4.MaxLength = 40
        Me.txtInv4.Name = "txtInv4"
        Me.txtInv4.Size = New System.Drawing.Size(72, 20)
        Me.txtInv4.TabIndex = 56
        Me.txtInv4.Text = ""
        '
        'txtInv1
        '
        Me.txtInv1.Location = New System.Drawing.Point(320, 112)
        Me.txtInv1.MaxLength = 40
        Me.txtInv1.Name = "txtInv1"
        Me.txtInv1.Size = New System.Drawing.Size(72, 20)
        Me.txtInv1.TabIndex = 28
        Me.txtInv1.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(328, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Инв. номер"
        '
        'txtSn2
        '
        Me.txtSn2.Location = New System.Drawing.Point(400, 136)
        Me.txtSn2.MaxLength = 40
        Me.txtSn2.Name = "txtSn2"
        Me.txtSn2.Size = New System.Drawing.Size(104, 20)
        Me.txtSn2.TabIndex = 40
        Me.txtSn2.Text = ""
        '
        'txtSn3
        '
        Me.txtSn3.Location = New System.Drawing.Point(400, 160)
        Me.txtSn3.MaxLength = 40
        Me.txtSn3.Name = "txtSn3"
        Me.txtSn3.Size = New System.Drawing.Size(104, 20)
        Me.txtSn3.TabIndex = 50
        Me.txtSn3.Text = ""
        '
        'txtSn4
        '
        Me.txtSn4.Location = New System.Drawing.Point(400, 184)
        Me.txtSn4.MaxLength = 40
        Me.txtSn4.Name = "txtSn4"
        Me.txtSn4.Size = New System.Drawing.Size(104, 20)
        Me.txtSn4.TabIndex = 58
        Me.txtSn4.Text = ""
        '
        'txtSn1
        '
        Me.txtSn1.Location = New System.Drawing.Point(400, 112)
        Me.txtSn1.MaxLength = 40
        Me.txtSn1.Name = "txtSn1"
        Me.txtSn1.Size = New System.Drawing.Size(104, 20)
        Me.txtSn1.TabIndex = 30
        Me.txtSn1.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(408, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 16)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Заводской номер"
        '
        'txtCost2
        '
        Me.txtCost2.Location = New System.Drawing.Point(512, 136)
        Me.txtCost2.MaxLength = 15
        Me.txtCost2.Name = "txtCost2"
        Me.txtCost2.Size = New System.Drawing.Size(72, 20)
        Me.txtCost2.TabIndex = 44
        Me.txtCost2.Text = ""
        '
        'txtCost3
        '
        Me.txtCost3.Location = New System.Drawing.Point(512, 160)
        Me.txtCost3.MaxLength = 15
        Me.txtCost3.Name = "txtCost3"
        Me.txtCost3.Size = New System.Drawing.Size(72, 20)
        Me.txtCost3.TabIndex = 52
        Me.txtCost3.Text = ""
        '
        'txtCost4
        '
        Me.txtCost4.Location = New System.Drawing.Point(512, 184)
        Me.txtCost4.MaxLength = 15
        Me.txtCost4.Name = "txtCost4"
        Me.txtCost4.Size = New System.Drawing.Size(72, 20)
        Me.txtCost4.TabIndex = 60
        Me.txtCost4.Text = ""
        '
        'txtCost1
        '
        Me.txtCost1.Location = New System.Drawing.Point(512, 112)
        Me.txtCost1.MaxLength = 15
        Me.txtCost1.Name = "txtCost1"
        Me.txtCost1.Size = New System.Drawing.Size(72, 20)
        Me.txtCost1.TabIndex = 34
        Me.txtCost1.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(520, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Стоимость"
        '
        'txtZ2
        '
        Me.txtZ2.Location = New System.Drawing.Point(8, 248)
        Me.txtZ2.MaxLength = 80
        Me.txtZ2.Name = "txtZ2"
        Me.txtZ2.Size = New System.Drawing.Size(304, 20)
        Me.txtZ2.TabIndex = 66
        Me.txtZ2.Text = ""
        '
        'txtZ1
        '
        Me.txtZ1.Location = New System.Drawing.Point(8, 224)
        Me.txtZ1.MaxLength = 80
        Me.txtZ1.Name = "txtZ1"
        Me.txtZ1.Size = New System.Drawing.Size(304, 20)
        Me.txtZ1.TabIndex = 62
        Me.txtZ1.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(24, 208)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(168, 16)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Заключение комиссии"
        '
        'txtDol
        '
        Me.txtDol.Location = New System.Drawing.Point(168, 288)
        Me.txtDol.MaxLength = 30
        Me.txtDol.Name = "txtDol"
        Me.txtDol.Size = New System.Drawing.Size(144, 20)
        Me.txtDol.TabIndex = 70
        Me.txtDol.Text = ""
        '
        'txtFio
        '
        Me.txtFio.Location = New System.Drawing.Point(8, 288)
        Me.txtFio.MaxLength = 40
        Me.txtFio.Name = "txtFio"
        Me.txtFio.Size = New System.Drawing.Size(152, 20)
        Me.txtFio.TabIndex = 68
        Me.txtFio.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(24, 272)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 16)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "Председатель комиссии"
        '
        'txtDol1
        '
        Me.txtDol1.Location = New System.Drawing.Point(456, 288)
        Me.txtDol1.MaxLength = 30
        Me.txtDol1.Name = "txtDol1"
        Me.txtDol1.Size = New System.Drawing.Size(128, 20)
        Me.txtDol1.TabIndex = 74
        Me.txtDol1.Text = ""
        '
        'txtFio1
        '
        Me.txtFio1.Location = New System.Drawing.Point(320, 288)
        Me.txtFio1.MaxLength = 40
        Me.txtFio1.Name = "txtFio1"
        Me.txtFio1.Size = New System.Drawing.Size(128, 20)
        Me.txtFio1.TabIndex = 72
        Me.txtFio1.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(328, 272)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(168, 16)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Члены комиссии"
        '
        'txtDol2
        '
        Me.txtDol2.Location = New System.Drawing.Point(456, 328)
        Me.txtDol2.MaxLength = 30
        Me.txtDol2.Name = "txtDol2"
        Me.txtDol2.Size = New System.Drawing.Size(128, 20)
        Me.txtDol2.TabIndex = 82
        Me.txtDol2.Text = ""
        '
        'txtFio2
        '
        Me.txtFio2.Location = New System.Drawing.Point(320, 328)
        Me.txtFio2.MaxLength = 40
        Me.txtFio2.Name = "txtFio2"
        Me.txtFio2.Size = New System.Drawing.Size(128, 20)
        Me.txtFio2.TabIndex = 80
        Me.txtFio2.Text = ""
        '
        'txtD
        '
        Me.txtD.Location = New System.Drawing.Point(320, 224)
        Me.txtD.MaxLength = 60
        Me.txtD.Name = "txtD"
        Me.txtD.Size = New System.Drawing.Size(264, 20)
        Me.txtD.TabIndex = 64
        Me.txtD.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(328, 208)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(200, 16)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "Перечень прилагаемых документов"
        '
        'txtDol3
        '
        Me.txtDol3.Location = New System.Drawing.Point(168, 328)
        Me.txtDol3.MaxLength = 30
        Me.txtDol3.Name = "txtDol3"
        Me.txtDol3.Size = New System.Drawing.Size(144, 20)
        Me.txtDol3.TabIndex = 78
        Me.txtDol3.Text = ""
        Me.txtDol3.Visible = False
        '
        'txtFio3
        '
        Me.txtFio3.Location = New System.Drawing.Point(8, 328)
        Me.txtFio3.MaxLength = 40
        Me.txtFio3.Name = "txtFio3"
        Me.txtFio3.Size = New System.Drawing.Size(152, 20)
        Me.txtFio3.TabIndex = 76
        Me.txtFio3.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(24, 312)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 16)
        Me.Label15.TabIndex = 48
        Me.Label15.Text = "Главный бухгалтер"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(520, 256)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 24)
        Me.Button1.TabIndex = 90
        Me.Button1.Text = "Далее >>"
        '
        'repo_SeleDeactivating
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(594, 359)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.txtDol3, Me.txtFio3, Me.Label15, Me.txtD, Me.Label14, Me.txtDol2, Me.txtFio2, Me.txtDol1, Me.txtFio1, Me.Label13, Me.txtDol, Me.txtFio, Me.Label12, Me.txtZ2, Me.txtZ1, Me.Label11, Me.txtCost2, Me.txtCost3, Me.txtCost4, Me.txtCost1, Me.Label10, Me.txtSn2, Me.txtSn3, Me.txtSn4, Me.txtSn1, Me.Label9, Me.txtInv2, Me.txtInv3, Me.txtInv4, Me.txtInv1, Me.Label8, Me.txtN2, Me.txtN3, Me.txtN4, Me.txtN1, Me.Label7, Me.txtReason, Me.Label6, Me.txtOsn, Me.Label5, Me.txtRash, Me.txtDolDir, Me.Label4, Me.txtMol, Me.Label3, Me.txtNp, Me.Label2, Me.txtNameOrg, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "repo_SeleDeactivating"
        Me.Text = "Акт списания ОС-4"
        Me.ResumeLayout(False)

    End Sub
End Class
