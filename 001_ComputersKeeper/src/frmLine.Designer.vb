Partial Class frmLine
    Inherits parent

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

#Region " Windows Form Designer generated code "
    Friend WithEvents pgr As System.Windows.Forms.ProgressBar

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLine))
        Me.pgr = New System.Windows.Forms.ProgressBar
        Me.SuspendLayout()
        '
        'pgr
        '
        Me.pgr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pgr.Name = "pgr"
        Me.pgr.Size = New System.Drawing.Size(470, 25)
        Me.pgr.TabIndex = 0
        '
        'frmLine
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(470, 25)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pgr})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLine"
        Me.Text = "Подождите, идёт подготовка данных"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
