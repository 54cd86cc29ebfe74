Partial Public Class frmArrivalOrder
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
    Friend WithEvents txtNom As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFirm As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNom = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDate = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFirm = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtFrom = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtTo = New System.Windows.Forms.TextBox
        Me.lsv1 = New System.Windows.Forms.ListView
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Номер документа"
        '
        'txtNom
        '
        Me.txtNom.Location = New System.Drawing.Point(144, 12)
        Me.txtNom.Name = "txtNom"
        Me.txtNom.Size = New System.Drawing.Size(400, 20)
        Me.txtNom.TabIndex = 0
        Me.txtNom.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Дата"
        '
        'txtDate
        '
        Me.txtDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtDate.Location = New System.Drawing.Point(144, 38)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(120, 20)
        Me.txtDate.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Организация"
        '
        'txtFirm
        '
        Me.txtFirm.Location = New System.Drawing.Point(144, 64)
        Me.txtFirm.Name = "txtFirm"
        Me.txtFirm.Size = New System.Drawing.Size(400, 20)
        Me.txtFirm.TabIndex = 2
        Me.txtFirm.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 16)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Поставщик"
        '
        'txtFrom
        '
        Me.txtFrom.Location = New System.Drawing.Point(144, 90)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(400, 20)
        Me.txtFrom.TabIndex = 3
        Me.txtFrom.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 16)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Склад"
        '
        'txtTo
        '
        Me.txtTo.Location = New System.Drawing.Point(144, 116)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(400, 20)
        Me.txtTo.TabIndex = 4
        Me.txtTo.Text = ""
        '
        'lsv1
        '
        Me.lsv1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsv1.FullRowSelect = True
        Me.lsv1.Location = New System.Drawing.Point(16, 146)
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(712, 232)
        Me.lsv1.TabIndex = 5
        Me.lsv1.View = System.Windows.Forms.View.Details
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(584, 386)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 24)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Экспорт в Excel"
        '
        'frmArrivalOrder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(744, 422)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtNom, Me.Label2, Me.txtDate, Me.Label3, Me.txtFirm, Me.Label4, Me.txtFrom, Me.Label5, Me.txtTo, Me.lsv1, Me.Button1})
        Me.Name = "frmArrivalOrder"
        Me.Text = "Приходный ордер"
        Me.ResumeLayout(False)

    End Sub

End Class
