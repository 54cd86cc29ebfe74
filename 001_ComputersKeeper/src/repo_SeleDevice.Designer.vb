Partial Public Class repo_SeleDevice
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ckb1 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb2 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ckb1 = New System.Windows.Forms.CheckBox
        Me.ckb2 = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.ckb2, Me.ckb1})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 72)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Показывать в отчете "
        '
        'ckb1
        '
        Me.ckb1.Checked = True
        Me.ckb1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckb1.Location = New System.Drawing.Point(16, 20)
        Me.ckb1.Name = "ckb1"
        Me.ckb1.Size = New System.Drawing.Size(272, 20)
        Me.ckb1.TabIndex = 0
        Me.ckb1.Text = "Комплектующие в составе устройства"
        '
        'ckb2
        '
        Me.ckb2.Checked = True
        Me.ckb2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckb2.Location = New System.Drawing.Point(16, 44)
        Me.ckb2.Name = "ckb2"
        Me.ckb2.Size = New System.Drawing.Size(272, 20)
        Me.ckb2.TabIndex = 1
        Me.ckb2.Text = "История перемещений устройства"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(192, 88)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 24)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Отчет"
        '
        'repo_SeleDevice
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(314, 122)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.GroupBox1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "repo_SeleDevice"
        Me.Text = "Данные по устройству"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
