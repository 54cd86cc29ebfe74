Partial Class frmCP
    Inherits Computers_Keeper.parent

#Region " Windows Form Designer generated code "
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents tP1 As System.Windows.Forms.TextBox
    Friend WithEvents tP2 As System.Windows.Forms.TextBox
    Friend WithEvents tP3 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCP))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tP1 = New System.Windows.Forms.TextBox
        Me.tP2 = New System.Windows.Forms.TextBox
        Me.tP3 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(40, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Старый пароль"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(40, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Новый пароль"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Подтверждение"
        '
        'tP1
        '
        Me.tP1.Location = New System.Drawing.Point(128, 16)
        Me.tP1.MaxLength = 30
        Me.tP1.Name = "tP1"
        Me.tP1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tP1.Size = New System.Drawing.Size(160, 20)
        Me.tP1.TabIndex = 3
        Me.tP1.Text = ""
        '
        'tP2
        '
        Me.tP2.Location = New System.Drawing.Point(128, 40)
        Me.tP2.MaxLength = 30
        Me.tP2.Name = "tP2"
        Me.tP2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tP2.Size = New System.Drawing.Size(160, 20)
        Me.tP2.TabIndex = 4
        Me.tP2.Text = ""
        '
        'tP3
        '
        Me.tP3.Location = New System.Drawing.Point(128, 64)
        Me.tP3.MaxLength = 30
        Me.tP3.Name = "tP3"
        Me.tP3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tP3.Size = New System.Drawing.Size(160, 20)
        Me.tP3.TabIndex = 5
        Me.tP3.Text = ""
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Bitmap)
        Me.Button2.Location = New System.Drawing.Point(320, 56)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Button2, "Отмена")
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(320, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Button1, "OK")
        '
        'frmCP
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(378, 102)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.Button1, Me.tP3, Me.tP2, Me.tP1, Me.Label3, Me.Label2, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCP"
        Me.Text = "Смена пароля"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
