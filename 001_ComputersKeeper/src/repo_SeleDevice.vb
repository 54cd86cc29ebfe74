Option Strict Off
Option Explicit On 
''' <summary>
''' Filter of the device card report. The caller sets strKodDevice; the ticks go to eckb1
''' (components, report parameter p1) and eckb2 (move history, p2), which repo_harDevice reads
''' while it is built.
''' </summary>
Partial Public Class repo_SeleDevice

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Private Sub init_comp()
        If Lang = "2" Then
            Me.Text = "The data on the device"
            GroupBox1.Text = " Show in the report "
            ckb1.Text = "Components of the device"
            ckb2.Text = "History of removals of the device"
            Button1.Text = "Report"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        eckb1 = ckb1.Checked
        eckb2 = ckb2.Checked
        Dim f As New repo_harDevice
        ' The callers are MDI children, so the report joins their MDI parent as the other reports
        ' do; a caller outside MDI gets a window of its own.
        If Me.Owner IsNot Nothing AndAlso Me.Owner.MdiParent IsNot Nothing Then f.MdiParent = Me.Owner.MdiParent
        f.Show()
        Me.Close()
    End Sub

End Class
