Partial Public Class frmDetailsDevice
    Inherits parent

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtType As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtModel As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSerNom As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtInvNom As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBillNom As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBillDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtGarNom As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtGarDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtGarPeriod As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtGarTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbState As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtType = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtModel = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSerNom = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtInvNom = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtBillNom = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtBillDate = New System.Windows.Forms.DateTimePicker
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtGarNom = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtGarDate = New System.Windows.Forms.DateTimePicker
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtGarPeriod = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtGarTo = New System.Windows.Forms.DateTimePicker
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmbState = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 16)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "Тип"
        '
        'txtType
        '
        Me.txtType.Location = New System.Drawing.Point(160, 16)
        Me.txtType.Name = "txtType"
        Me.txtType.ReadOnly = True
        Me.txtType.Size = New System.Drawing.Size(240, 20)
        Me.txtType.TabIndex = 0
        Me.txtType.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 16)
        Me.Label2.TabIndex = 101
        Me.Label2.Text = "Модель"
        '
        'txtModel
        '
        Me.txtModel.Location = New System.Drawing.Point(160, 42)
        Me.txtModel.Name = "txtModel"
        Me.txtModel.ReadOnly = True
        Me.txtModel.Size = New System.Drawing.Size(240, 20)
        Me.txtModel.TabIndex = 1
        Me.txtModel.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 16)
        Me.Label4.TabIndex = 102
        Me.Label4.Text = "Серийный номер"
        '
        'txtSerNom
        '
        Me.txtSerNom.Location = New System.Drawing.Point(160, 68)
        Me.txtSerNom.Name = "txtSerNom"
        Me.txtSerNom.MaxLength = 40
        Me.txtSerNom.Size = New System.Drawing.Size(240, 20)
        Me.txtSerNom.TabIndex = 2
        Me.txtSerNom.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 16)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "Инвентарный номер"
        '
        'txtInvNom
        '
        Me.txtInvNom.Location = New System.Drawing.Point(160, 94)
        Me.txtInvNom.Name = "txtInvNom"
        Me.txtInvNom.MaxLength = 40
        Me.txtInvNom.Size = New System.Drawing.Size(240, 20)
        Me.txtInvNom.TabIndex = 3
        Me.txtInvNom.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 16)
        Me.Label6.TabIndex = 104
        Me.Label6.Text = "Номер счета"
        '
        'txtBillNom
        '
        Me.txtBillNom.Location = New System.Drawing.Point(160, 120)
        Me.txtBillNom.Name = "txtBillNom"
        Me.txtBillNom.MaxLength = 30
        Me.txtBillNom.Size = New System.Drawing.Size(240, 20)
        Me.txtBillNom.TabIndex = 4
        Me.txtBillNom.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 16)
        Me.Label7.TabIndex = 105
        Me.Label7.Text = "Дата счета"
        '
        'txtBillDate
        '
        Me.txtBillDate.Checked = False
        Me.txtBillDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtBillDate.ShowCheckBox = True
        Me.txtBillDate.Location = New System.Drawing.Point(160, 146)
        Me.txtBillDate.Name = "txtBillDate"
        Me.txtBillDate.Size = New System.Drawing.Size(120, 20)
        Me.txtBillDate.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 175)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(136, 16)
        Me.Label16.TabIndex = 106
        Me.Label16.Text = "Цена"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(160, 172)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(240, 20)
        Me.txtPrice.TabIndex = 6
        Me.txtPrice.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 201)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 16)
        Me.Label12.TabIndex = 107
        Me.Label12.Text = "Гарантийный талон"
        '
        'txtGarNom
        '
        Me.txtGarNom.Location = New System.Drawing.Point(160, 198)
        Me.txtGarNom.Name = "txtGarNom"
        Me.txtGarNom.MaxLength = 30
        Me.txtGarNom.Size = New System.Drawing.Size(240, 20)
        Me.txtGarNom.TabIndex = 7
        Me.txtGarNom.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 227)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(136, 16)
        Me.Label13.TabIndex = 108
        Me.Label13.Text = "Дата талона"
        '
        'txtGarDate
        '
        Me.txtGarDate.Checked = False
        Me.txtGarDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtGarDate.ShowCheckBox = True
        Me.txtGarDate.Location = New System.Drawing.Point(160, 224)
        Me.txtGarDate.Name = "txtGarDate"
        Me.txtGarDate.Size = New System.Drawing.Size(120, 20)
        Me.txtGarDate.TabIndex = 8
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 253)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(136, 16)
        Me.Label14.TabIndex = 109
        Me.Label14.Text = "Срок гарантии"
        '
        'txtGarPeriod
        '
        Me.txtGarPeriod.Location = New System.Drawing.Point(160, 250)
        Me.txtGarPeriod.Name = "txtGarPeriod"
        Me.txtGarPeriod.MaxLength = 20
        Me.txtGarPeriod.Size = New System.Drawing.Size(240, 20)
        Me.txtGarPeriod.TabIndex = 9
        Me.txtGarPeriod.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 279)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(136, 16)
        Me.Label15.TabIndex = 110
        Me.Label15.Text = "Дата окончания"
        '
        'txtGarTo
        '
        Me.txtGarTo.Checked = False
        Me.txtGarTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtGarTo.ShowCheckBox = True
        Me.txtGarTo.Location = New System.Drawing.Point(160, 276)
        Me.txtGarTo.Name = "txtGarTo"
        Me.txtGarTo.Size = New System.Drawing.Size(120, 20)
        Me.txtGarTo.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 305)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(136, 16)
        Me.Label17.TabIndex = 111
        Me.Label17.Text = "Состояние устройства"
        '
        'cmbState
        '
        Me.cmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbState.Location = New System.Drawing.Point(160, 302)
        Me.cmbState.Name = "cmbState"
        Me.cmbState.Size = New System.Drawing.Size(240, 20)
        Me.cmbState.TabIndex = 11
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(16, 331)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(136, 16)
        Me.Label30.TabIndex = 112
        Me.Label30.Text = "Примечание"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(160, 328)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.MaxLength = 250
        Me.txtNote.Size = New System.Drawing.Size(240, 20)
        Me.txtNote.TabIndex = 12
        Me.txtNote.Text = ""
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(160, 362)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(112, 24)
        Me.btnSave.TabIndex = 13
        Me.btnSave.Text = "Сохранить"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(288, 362)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(112, 24)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Отмена"
        '
        'frmDetailsDevice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(416, 402)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtType, Me.Label2, Me.txtModel, Me.Label4, Me.txtSerNom, Me.Label5, Me.txtInvNom, Me.Label6, Me.txtBillNom, Me.Label7, Me.txtBillDate, Me.Label16, Me.txtPrice, Me.Label12, Me.txtGarNom, Me.Label13, Me.txtGarDate, Me.Label14, Me.txtGarPeriod, Me.Label15, Me.txtGarTo, Me.Label17, Me.cmbState, Me.Label30, Me.txtNote, Me.btnSave, Me.btnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmDetailsDevice"
        Me.Text = "Данные по устройству"
        Me.ResumeLayout(False)

    End Sub

End Class
