Partial Class frmPict
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPict))
        Me.pct = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'pct
        '
        Me.pct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pct.Name = "pct"
        Me.pct.Size = New System.Drawing.Size(504, 341)
        Me.pct.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pct.TabIndex = 0
        Me.pct.TabStop = False
        '
        'frmPict
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(504, 341)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pct})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPict"
        Me.Text = "Изображение"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pct As System.Windows.Forms.PictureBox
End Class
