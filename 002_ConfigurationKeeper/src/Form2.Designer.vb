Partial Class Form2
    Inherits parent

    'Форма моет очистить список переопределений, используется только для размещения компонентов.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Требуется для конструктора форм Windows Forms.
    Private components As System.ComponentModel.IContainer

    'Примечание: для следующей процедуры обязательна
    'Она может быть изменена с помощью конструктор форм Windows Form. 
    'Не изменяйте ее с помощью редактора кода.
    Friend WithEvents l1 As System.Windows.Forms.Label
    Friend WithEvents t1 As System.Windows.Forms.TextBox
    Friend WithEvents b1 As System.Windows.Forms.Button
    Friend WithEvents b2 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.b1 = New System.Windows.Forms.Button
        Me.l1 = New System.Windows.Forms.Label
        Me.t1 = New System.Windows.Forms.TextBox
        Me.b2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'b1
        '
        Me.b1.Location = New System.Drawing.Point(512, 248)
        Me.b1.Name = "b1"
        Me.b1.Size = New System.Drawing.Size(56, 32)
        Me.b1.TabIndex = 0
        Me.b1.Text = "Button1"
        '
        'l1
        '
        Me.l1.Location = New System.Drawing.Point(496, 184)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(88, 16)
        Me.l1.TabIndex = 1
        Me.l1.Text = "Label1"
        '
        't1
        '
        Me.t1.Location = New System.Drawing.Point(496, 208)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(96, 20)
        Me.t1.TabIndex = 2
        Me.t1.Text = ""
        '
        'b2
        '
        Me.b2.Location = New System.Drawing.Point(512, 296)
        Me.b2.Name = "b2"
        Me.b2.Size = New System.Drawing.Size(56, 32)
        Me.b2.TabIndex = 3
        Me.b2.Text = "Отмена"
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(632, 371)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.b2, Me.t1, Me.l1, Me.b1})
        Me.Name = "Form2"
        Me.ResumeLayout(False)

    End Sub

End Class
