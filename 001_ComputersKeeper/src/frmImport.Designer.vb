Partial Public Class frmImport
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
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents trv2 As System.Windows.Forms.TreeView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.trv2 = New System.Windows.Forms.TreeView
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(600, 16)
        Me.Label1.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(296, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Устройства"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(320, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(296, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Программы"
        '
        'trv1
        '
        Me.trv1.Location = New System.Drawing.Point(16, 48)
        Me.trv1.Name = "trv1"
        Me.trv1.Size = New System.Drawing.Size(296, 320)
        Me.trv1.TabIndex = 0
        '
        'trv2
        '
        Me.trv2.Location = New System.Drawing.Point(320, 48)
        Me.trv2.Name = "trv2"
        Me.trv2.Size = New System.Drawing.Size(296, 320)
        Me.trv2.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 376)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(296, 24)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Сравнить устройства"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(320, 376)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(296, 24)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Сравнить программы"
        '
        'frmImport
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(632, 410)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.Button1, Me.trv2, Me.trv1, Me.Label3, Me.Label2, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmImport"
        Me.Text = "Импорт данных из файла"
        Me.ResumeLayout(False)

    End Sub

End Class
