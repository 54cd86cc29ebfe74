Partial Public Class frmSeekSpr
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
    Friend WithEvents lsv As System.Windows.Forms.ListView
    Friend WithEvents pct As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSeekSpr))
        Me.lsv = New System.Windows.Forms.ListView
        Me.pct = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'lsv
        '
        Me.lsv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsv.FullRowSelect = True
        Me.lsv.GridLines = True
        Me.lsv.HideSelection = False
        Me.lsv.MultiSelect = False
        Me.lsv.Name = "lsv"
        Me.lsv.Size = New System.Drawing.Size(528, 325)
        Me.lsv.TabIndex = 0
        '
        'pct
        '
        Me.pct.Image = CType(resources.GetObject("pct.Image"), System.Drawing.Bitmap)
        Me.pct.Location = New System.Drawing.Point(400, 224)
        Me.pct.Name = "pct"
        Me.pct.Size = New System.Drawing.Size(24, 24)
        Me.pct.TabIndex = 1
        Me.pct.TabStop = False
        Me.pct.Visible = False
        '
        'frmSeekSpr
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(528, 325)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pct, Me.lsv})
        Me.MinimizeBox = False
        Me.Name = "frmSeekSpr"
        Me.Text = "Результаты поиска (Выбор строки - двойным щелчком левой кнопки мыши)"
        Me.ResumeLayout(False)

    End Sub

End Class
