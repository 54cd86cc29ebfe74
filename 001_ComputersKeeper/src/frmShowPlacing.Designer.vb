Partial Class frmShowPlacing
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
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents cmbState As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmbLiquidate As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtFioPlacing As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmbPlacing As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CDatePlacing As System.Windows.Forms.CheckBox
    Friend WithEvents CFioPlacing As System.Windows.Forms.CheckBox
    Friend WithEvents cKodPlacing As System.Windows.Forms.CheckBox
    Friend WithEvents cKodState As System.Windows.Forms.CheckBox
    Friend WithEvents CKodLiquidate As System.Windows.Forms.CheckBox
    Friend WithEvents cLiquidate As System.Windows.Forms.CheckBox
    Friend WithEvents cNote As System.Windows.Forms.CheckBox
    Friend WithEvents txtDatePlacing As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtLiquidate As System.Windows.Forms.DateTimePicker
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmShowPlacing))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.cmbState = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.cmbLiquidate = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtFioPlacing = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cmbPlacing = New System.Windows.Forms.ComboBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CDatePlacing = New System.Windows.Forms.CheckBox
        Me.CFioPlacing = New System.Windows.Forms.CheckBox
        Me.cKodPlacing = New System.Windows.Forms.CheckBox
        Me.cKodState = New System.Windows.Forms.CheckBox
        Me.CKodLiquidate = New System.Windows.Forms.CheckBox
        Me.cLiquidate = New System.Windows.Forms.CheckBox
        Me.cNote = New System.Windows.Forms.CheckBox
        Me.txtDatePlacing = New System.Windows.Forms.DateTimePicker
        Me.txtLiquidate = New System.Windows.Forms.DateTimePicker
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(480, 144)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button1, "Далее>>")
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(40, 112)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 16)
        Me.Label30.TabIndex = 165
        Me.Label30.Text = "Примечание"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(32, 128)
        Me.txtNote.MaxLength = 250
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(320, 56)
        Me.txtNote.TabIndex = 182
        Me.txtNote.Text = ""
        '
        'cmbState
        '
        Me.cmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbState.Location = New System.Drawing.Point(32, 80)
        Me.cmbState.MaxDropDownItems = 30
        Me.cmbState.Name = "cmbState"
        Me.cmbState.Size = New System.Drawing.Size(200, 21)
        Me.cmbState.TabIndex = 166
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(40, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 16)
        Me.Label17.TabIndex = 162
        Me.Label17.Text = "Данные о состоянии"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(256, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 16)
        Me.Label20.TabIndex = 163
        Me.Label20.Text = "Дата ликвидации"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(392, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(120, 16)
        Me.Label21.TabIndex = 164
        Me.Label21.Text = "Причина ликвидации"
        '
        'cmbLiquidate
        '
        Me.cmbLiquidate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLiquidate.Location = New System.Drawing.Point(376, 80)
        Me.cmbLiquidate.MaxDropDownItems = 30
        Me.cmbLiquidate.Name = "cmbLiquidate"
        Me.cmbLiquidate.Size = New System.Drawing.Size(240, 21)
        Me.cmbLiquidate.TabIndex = 176
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(40, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 16)
        Me.Label22.TabIndex = 159
        Me.Label22.Text = "Дата установки"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(168, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(128, 16)
        Me.Label23.TabIndex = 160
        Me.Label23.Text = "Кто произв. установку"
        '
        'txtFioPlacing
        '
        Me.txtFioPlacing.Location = New System.Drawing.Point(152, 32)
        Me.txtFioPlacing.MaxLength = 30
        Me.txtFioPlacing.Name = "txtFioPlacing"
        Me.txtFioPlacing.Size = New System.Drawing.Size(200, 20)
        Me.txtFioPlacing.TabIndex = 153
        Me.txtFioPlacing.Text = ""
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(392, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(112, 16)
        Me.Label24.TabIndex = 161
        Me.Label24.Text = "Причина установки"
        '
        'cmbPlacing
        '
        Me.cmbPlacing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlacing.Location = New System.Drawing.Point(376, 32)
        Me.cmbPlacing.MaxDropDownItems = 30
        Me.cmbPlacing.Name = "cmbPlacing"
        Me.cmbPlacing.Size = New System.Drawing.Size(240, 21)
        Me.cmbPlacing.TabIndex = 162
        '
        'CDatePlacing
        '
        Me.CDatePlacing.Location = New System.Drawing.Point(16, 34)
        Me.CDatePlacing.Name = "CDatePlacing"
        Me.CDatePlacing.Size = New System.Drawing.Size(16, 16)
        Me.CDatePlacing.TabIndex = 149
        '
        'CFioPlacing
        '
        Me.CFioPlacing.Location = New System.Drawing.Point(136, 34)
        Me.CFioPlacing.Name = "CFioPlacing"
        Me.CFioPlacing.Size = New System.Drawing.Size(16, 16)
        Me.CFioPlacing.TabIndex = 152
        '
        'cKodPlacing
        '
        Me.cKodPlacing.Location = New System.Drawing.Point(360, 34)
        Me.cKodPlacing.Name = "cKodPlacing"
        Me.cKodPlacing.Size = New System.Drawing.Size(16, 16)
        Me.cKodPlacing.TabIndex = 160
        '
        'cKodState
        '
        Me.cKodState.Location = New System.Drawing.Point(16, 82)
        Me.cKodState.Name = "cKodState"
        Me.cKodState.Size = New System.Drawing.Size(16, 16)
        Me.cKodState.TabIndex = 164
        '
        'CKodLiquidate
        '
        Me.CKodLiquidate.Location = New System.Drawing.Point(360, 82)
        Me.CKodLiquidate.Name = "CKodLiquidate"
        Me.CKodLiquidate.Size = New System.Drawing.Size(16, 16)
        Me.CKodLiquidate.TabIndex = 174
        '
        'cLiquidate
        '
        Me.cLiquidate.Location = New System.Drawing.Point(240, 82)
        Me.cLiquidate.Name = "cLiquidate"
        Me.cLiquidate.Size = New System.Drawing.Size(16, 16)
        Me.cLiquidate.TabIndex = 168
        '
        'cNote
        '
        Me.cNote.Location = New System.Drawing.Point(16, 128)
        Me.cNote.Name = "cNote"
        Me.cNote.Size = New System.Drawing.Size(16, 16)
        Me.cNote.TabIndex = 180
        '
        'txtDatePlacing
        '
        Me.txtDatePlacing.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDatePlacing.Location = New System.Drawing.Point(40, 32)
        Me.txtDatePlacing.Name = "txtDatePlacing"
        Me.txtDatePlacing.Size = New System.Drawing.Size(88, 20)
        Me.txtDatePlacing.TabIndex = 150
        '
        'txtLiquidate
        '
        Me.txtLiquidate.Checked = False
        Me.txtLiquidate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtLiquidate.Location = New System.Drawing.Point(256, 80)
        Me.txtLiquidate.Name = "txtLiquidate"
        Me.txtLiquidate.ShowCheckBox = True
        Me.txtLiquidate.Size = New System.Drawing.Size(96, 20)
        Me.txtLiquidate.TabIndex = 170
        '
        'frmShowPlacing
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(626, 192)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtLiquidate, Me.txtDatePlacing, Me.cNote, Me.cLiquidate, Me.CKodLiquidate, Me.cKodState, Me.cKodPlacing, Me.CFioPlacing, Me.CDatePlacing, Me.Button1, Me.Label30, Me.txtNote, Me.cmbState, Me.Label17, Me.Label20, Me.Label21, Me.cmbLiquidate, Me.Label22, Me.Label23, Me.txtFioPlacing, Me.Label24, Me.cmbPlacing})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShowPlacing"
        Me.Text = "Отметка о перемещении ( при снятой галочке изменения выполнены не будут )"
        Me.ResumeLayout(False)

    End Sub

End Class
