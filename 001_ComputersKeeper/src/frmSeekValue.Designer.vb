Partial Public Class frmSeekValue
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
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckToch As System.Windows.Forms.CheckBox
    Friend WithEvents CheckPerv As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSeekValue))
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckToch = New System.Windows.Forms.CheckBox
        Me.CheckPerv = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(16, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(504, 20)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = ""
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(600, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Button1, "Далее")
        '
        'CheckToch
        '
        Me.CheckToch.Checked = False
        Me.CheckToch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckToch.Location = New System.Drawing.Point(536, 8)
        Me.CheckToch.Name = "CheckToch"
        Me.CheckToch.Size = New System.Drawing.Size(56, 16)
        Me.CheckToch.TabIndex = 2
        Me.CheckToch.Text = "Точн"
        '
        'CheckPerv
        '
        Me.CheckPerv.Location = New System.Drawing.Point(536, 24)
        Me.CheckPerv.Name = "CheckPerv"
        Me.CheckPerv.Size = New System.Drawing.Size(56, 16)
        Me.CheckPerv.TabIndex = 3
        Me.CheckPerv.Text = "Перв"
        '
        'frmSeekValue
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(642, 48)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckPerv, Me.CheckToch, Me.Button1, Me.TextBox1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSeekValue"
        Me.Text = "Введите значение поля"
        Me.ResumeLayout(False)

    End Sub

End Class
