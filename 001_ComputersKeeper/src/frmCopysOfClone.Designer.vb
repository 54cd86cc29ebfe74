Partial Class frmCopysOfClone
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

    Friend WithEvents btn As System.Windows.Forms.Button
    Friend WithEvents txt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCopysOfClone))
        Me.btn = New System.Windows.Forms.Button
        Me.txt = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'btn
        '
        Me.btn.Image = CType(resources.GetObject("btn.Image"), System.Drawing.Bitmap)
        Me.btn.Location = New System.Drawing.Point(200, 14)
        Me.btn.Name = "btn"
        Me.btn.Size = New System.Drawing.Size(32, 32)
        Me.btn.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.btn, "Далее >>")
        '
        'txt
        '
        Me.txt.Location = New System.Drawing.Point(112, 20)
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(56, 20)
        Me.txt.TabIndex = 4
        Me.txt.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Число копий"
        '
        'frmCopysOfClone
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(274, 61)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btn, Me.txt, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCopysOfClone"
        Me.Text = "Выбор числа копий"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
