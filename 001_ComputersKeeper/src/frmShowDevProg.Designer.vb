<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowDevProg
    Inherits Computers_Keeper.parent

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'trv1
        '
        Me.trv1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.ImageIndex = -1
        Me.trv1.Location = New System.Drawing.Point(8, 32)
        Me.trv1.Name = "trv1"
        Me.trv1.SelectedImageIndex = -1
        Me.trv1.Size = New System.Drawing.Size(448, 320)
        Me.trv1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(424, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Устройства"
        '
        'frmShowDevProg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(464, 358)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.trv1})
        Me.MinimizeBox = False
        Me.Name = "frmShowDevProg"
        Me.Text = "Список объектов"
        Me.ResumeLayout(False)

    End Sub

End Class
