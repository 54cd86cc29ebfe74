<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class repo_CertificateInput
    Inherits parent_repo

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Ds_repo_CertificateInput1 As Computers_Keeper.ds_repo_CertificateInput

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Ds_repo_CertificateInput1 = New Computers_Keeper.ds_repo_CertificateInput
        CType(Me.Ds_repo_CertificateInput1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Ds_repo_CertificateInput1
        '
        Me.Ds_repo_CertificateInput1.DataSetName = "ds_repo_CertificateInput"
        Me.Ds_repo_CertificateInput1.Locale = New System.Globalization.CultureInfo("ru-RU")
        '
        'repo_CertificateInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1232, 827)
        Me.Name = "repo_CertificateInput"
        Me.Text = "Акт ввода ОС-1"
        CType(Me.Ds_repo_CertificateInput1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
