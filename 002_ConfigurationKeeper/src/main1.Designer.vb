Partial Class main1
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents p16 As System.Windows.Forms.PictureBox
    Friend WithEvents p12 As System.Windows.Forms.PictureBox
    Friend WithEvents p13 As System.Windows.Forms.PictureBox
    Friend WithEvents p14 As System.Windows.Forms.PictureBox
    Friend WithEvents p15 As System.Windows.Forms.PictureBox
    Friend WithEvents p8 As System.Windows.Forms.PictureBox
    Friend WithEvents p9 As System.Windows.Forms.PictureBox
    Friend WithEvents p10 As System.Windows.Forms.PictureBox
    Friend WithEvents p11 As System.Windows.Forms.PictureBox
    Friend WithEvents p3 As System.Windows.Forms.PictureBox
    Friend WithEvents p4 As System.Windows.Forms.PictureBox
    Friend WithEvents p2 As System.Windows.Forms.PictureBox
    Friend WithEvents p5 As System.Windows.Forms.PictureBox
    Friend WithEvents p6 As System.Windows.Forms.PictureBox
    Friend WithEvents p7 As System.Windows.Forms.PictureBox
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents p0 As System.Windows.Forms.PictureBox
    Friend WithEvents tR As System.Windows.Forms.TreeView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_comp As System.Windows.Forms.TextBox
    Friend WithEvents p17 As System.Windows.Forms.PictureBox
    Friend WithEvents p18 As System.Windows.Forms.PictureBox
    Friend WithEvents p19 As System.Windows.Forms.PictureBox
    Friend WithEvents p20 As System.Windows.Forms.PictureBox
    Friend WithEvents p21 As System.Windows.Forms.PictureBox
    Friend WithEvents p22 As System.Windows.Forms.PictureBox
    Friend WithEvents p23 As System.Windows.Forms.PictureBox
    Friend WithEvents p24 As System.Windows.Forms.PictureBox
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(main1))
        Me.p16 = New System.Windows.Forms.PictureBox
        Me.p12 = New System.Windows.Forms.PictureBox
        Me.p13 = New System.Windows.Forms.PictureBox
        Me.p14 = New System.Windows.Forms.PictureBox
        Me.p15 = New System.Windows.Forms.PictureBox
        Me.p8 = New System.Windows.Forms.PictureBox
        Me.p9 = New System.Windows.Forms.PictureBox
        Me.p10 = New System.Windows.Forms.PictureBox
        Me.p11 = New System.Windows.Forms.PictureBox
        Me.p3 = New System.Windows.Forms.PictureBox
        Me.p4 = New System.Windows.Forms.PictureBox
        Me.p2 = New System.Windows.Forms.PictureBox
        Me.p5 = New System.Windows.Forms.PictureBox
        Me.p6 = New System.Windows.Forms.PictureBox
        Me.p7 = New System.Windows.Forms.PictureBox
        Me.p1 = New System.Windows.Forms.PictureBox
        Me.p0 = New System.Windows.Forms.PictureBox
        Me.tR = New System.Windows.Forms.TreeView
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_comp = New System.Windows.Forms.TextBox
        Me.p17 = New System.Windows.Forms.PictureBox
        Me.p18 = New System.Windows.Forms.PictureBox
        Me.p19 = New System.Windows.Forms.PictureBox
        Me.p20 = New System.Windows.Forms.PictureBox
        Me.p21 = New System.Windows.Forms.PictureBox
        Me.p22 = New System.Windows.Forms.PictureBox
        Me.p23 = New System.Windows.Forms.PictureBox
        Me.p24 = New System.Windows.Forms.PictureBox
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.SuspendLayout()
        '
        'p16
        '
        Me.p16.Image = CType(resources.GetObject("p16.Image"), System.Drawing.Bitmap)
        Me.p16.Location = New System.Drawing.Point(560, 352)
        Me.p16.Name = "p16"
        Me.p16.Size = New System.Drawing.Size(32, 24)
        Me.p16.TabIndex = 46
        Me.p16.TabStop = False
        '
        'p12
        '
        Me.p12.Image = CType(resources.GetObject("p12.Image"), System.Drawing.Bitmap)
        Me.p12.Location = New System.Drawing.Point(560, 312)
        Me.p12.Name = "p12"
        Me.p12.Size = New System.Drawing.Size(24, 24)
        Me.p12.TabIndex = 45
        Me.p12.TabStop = False
        '
        'p13
        '
        Me.p13.Image = CType(resources.GetObject("p13.Image"), System.Drawing.Bitmap)
        Me.p13.Location = New System.Drawing.Point(600, 312)
        Me.p13.Name = "p13"
        Me.p13.Size = New System.Drawing.Size(24, 24)
        Me.p13.TabIndex = 44
        Me.p13.TabStop = False
        '
        'p14
        '
        Me.p14.Image = CType(resources.GetObject("p14.Image"), System.Drawing.Bitmap)
        Me.p14.Location = New System.Drawing.Point(640, 312)
        Me.p14.Name = "p14"
        Me.p14.Size = New System.Drawing.Size(24, 24)
        Me.p14.TabIndex = 43
        Me.p14.TabStop = False
        '
        'p15
        '
        Me.p15.Image = CType(resources.GetObject("p15.Image"), System.Drawing.Bitmap)
        Me.p15.Location = New System.Drawing.Point(680, 312)
        Me.p15.Name = "p15"
        Me.p15.Size = New System.Drawing.Size(24, 24)
        Me.p15.TabIndex = 42
        Me.p15.TabStop = False
        '
        'p8
        '
        Me.p8.Image = CType(resources.GetObject("p8.Image"), System.Drawing.Bitmap)
        Me.p8.Location = New System.Drawing.Point(560, 280)
        Me.p8.Name = "p8"
        Me.p8.Size = New System.Drawing.Size(24, 24)
        Me.p8.TabIndex = 41
        Me.p8.TabStop = False
        '
        'p9
        '
        Me.p9.Image = CType(resources.GetObject("p9.Image"), System.Drawing.Bitmap)
        Me.p9.Location = New System.Drawing.Point(600, 280)
        Me.p9.Name = "p9"
        Me.p9.Size = New System.Drawing.Size(24, 24)
        Me.p9.TabIndex = 40
        Me.p9.TabStop = False
        '
        'p10
        '
        Me.p10.Image = CType(resources.GetObject("p10.Image"), System.Drawing.Bitmap)
        Me.p10.Location = New System.Drawing.Point(640, 280)
        Me.p10.Name = "p10"
        Me.p10.Size = New System.Drawing.Size(24, 24)
        Me.p10.TabIndex = 39
        Me.p10.TabStop = False
        '
        'p11
        '
        Me.p11.Image = CType(resources.GetObject("p11.Image"), System.Drawing.Bitmap)
        Me.p11.Location = New System.Drawing.Point(680, 280)
        Me.p11.Name = "p11"
        Me.p11.Size = New System.Drawing.Size(24, 24)
        Me.p11.TabIndex = 38
        Me.p11.TabStop = False
        '
        'p3
        '
        Me.p3.Image = CType(resources.GetObject("p3.Image"), System.Drawing.Bitmap)
        Me.p3.Location = New System.Drawing.Point(680, 208)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(24, 24)
        Me.p3.TabIndex = 37
        Me.p3.TabStop = False
        '
        'p4
        '
        Me.p4.Image = CType(resources.GetObject("p4.Image"), System.Drawing.Bitmap)
        Me.p4.Location = New System.Drawing.Point(560, 248)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(24, 24)
        Me.p4.TabIndex = 36
        Me.p4.TabStop = False
        '
        'p2
        '
        Me.p2.Image = CType(resources.GetObject("p2.Image"), System.Drawing.Bitmap)
        Me.p2.Location = New System.Drawing.Point(632, 216)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(28, 24)
        Me.p2.TabIndex = 35
        Me.p2.TabStop = False
        '
        'p5
        '
        Me.p5.Image = CType(resources.GetObject("p5.Image"), System.Drawing.Bitmap)
        Me.p5.Location = New System.Drawing.Point(600, 248)
        Me.p5.Name = "p5"
        Me.p5.Size = New System.Drawing.Size(24, 24)
        Me.p5.TabIndex = 34
        Me.p5.TabStop = False
        '
        'p6
        '
        Me.p6.Image = CType(resources.GetObject("p6.Image"), System.Drawing.Bitmap)
        Me.p6.Location = New System.Drawing.Point(640, 248)
        Me.p6.Name = "p6"
        Me.p6.Size = New System.Drawing.Size(24, 24)
        Me.p6.TabIndex = 33
        Me.p6.TabStop = False
        '
        'p7
        '
        Me.p7.Image = CType(resources.GetObject("p7.Image"), System.Drawing.Bitmap)
        Me.p7.Location = New System.Drawing.Point(680, 248)
        Me.p7.Name = "p7"
        Me.p7.Size = New System.Drawing.Size(24, 24)
        Me.p7.TabIndex = 32
        Me.p7.TabStop = False
        '
        'p1
        '
        Me.p1.Image = CType(resources.GetObject("p1.Image"), System.Drawing.Bitmap)
        Me.p1.Location = New System.Drawing.Point(600, 216)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(24, 24)
        Me.p1.TabIndex = 31
        Me.p1.TabStop = False
        '
        'p0
        '
        Me.p0.Image = CType(resources.GetObject("p0.Image"), System.Drawing.Bitmap)
        Me.p0.Location = New System.Drawing.Point(560, 216)
        Me.p0.Name = "p0"
        Me.p0.Size = New System.Drawing.Size(24, 24)
        Me.p0.TabIndex = 30
        Me.p0.TabStop = False
        '
        'tR
        '
        Me.tR.ImageIndex = -1
        Me.tR.Location = New System.Drawing.Point(16, 48)
        Me.tR.Name = "tR"
        Me.tR.SelectedImageIndex = -1
        Me.tR.Size = New System.Drawing.Size(224, 352)
        Me.tR.Sorted = True
        Me.tR.TabIndex = 47
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Компьютер"
        '
        't_comp
        '
        Me.t_comp.Location = New System.Drawing.Point(104, 16)
        Me.t_comp.Name = "t_comp"
        Me.t_comp.Size = New System.Drawing.Size(96, 20)
        Me.t_comp.TabIndex = 52
        Me.t_comp.Text = ""
        '
        'p17
        '
        Me.p17.Image = CType(resources.GetObject("p17.Image"), System.Drawing.Bitmap)
        Me.p17.Location = New System.Drawing.Point(608, 352)
        Me.p17.Name = "p17"
        Me.p17.Size = New System.Drawing.Size(16, 16)
        Me.p17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.p17.TabIndex = 54
        Me.p17.TabStop = False
        '
        'p18
        '
        Me.p18.Image = CType(resources.GetObject("p18.Image"), System.Drawing.Bitmap)
        Me.p18.Location = New System.Drawing.Point(648, 352)
        Me.p18.Name = "p18"
        Me.p18.Size = New System.Drawing.Size(24, 24)
        Me.p18.TabIndex = 55
        Me.p18.TabStop = False
        '
        'p19
        '
        Me.p19.Image = CType(resources.GetObject("p19.Image"), System.Drawing.Bitmap)
        Me.p19.Location = New System.Drawing.Point(680, 344)
        Me.p19.Name = "p19"
        Me.p19.Size = New System.Drawing.Size(24, 24)
        Me.p19.TabIndex = 56
        Me.p19.TabStop = False
        '
        'p20
        '
        Me.p20.Image = CType(resources.GetObject("p20.Image"), System.Drawing.Bitmap)
        Me.p20.Location = New System.Drawing.Point(560, 384)
        Me.p20.Name = "p20"
        Me.p20.Size = New System.Drawing.Size(24, 24)
        Me.p20.TabIndex = 59
        Me.p20.TabStop = False
        '
        'p21
        '
        Me.p21.Image = CType(resources.GetObject("p21.Image"), System.Drawing.Bitmap)
        Me.p21.Location = New System.Drawing.Point(600, 384)
        Me.p21.Name = "p21"
        Me.p21.Size = New System.Drawing.Size(24, 24)
        Me.p21.TabIndex = 60
        Me.p21.TabStop = False
        '
        'p22
        '
        Me.p22.Image = CType(resources.GetObject("p22.Image"), System.Drawing.Bitmap)
        Me.p22.Location = New System.Drawing.Point(640, 384)
        Me.p22.Name = "p22"
        Me.p22.Size = New System.Drawing.Size(24, 24)
        Me.p22.TabIndex = 61
        Me.p22.TabStop = False
        '
        'p23
        '
        Me.p23.Image = CType(resources.GetObject("p23.Image"), System.Drawing.Bitmap)
        Me.p23.Location = New System.Drawing.Point(672, 384)
        Me.p23.Name = "p23"
        Me.p23.Size = New System.Drawing.Size(24, 24)
        Me.p23.TabIndex = 62
        Me.p23.TabStop = False
        '
        'p24
        '
        Me.p24.Image = CType(resources.GetObject("p24.Image"), System.Drawing.Bitmap)
        Me.p24.Location = New System.Drawing.Point(560, 416)
        Me.p24.Name = "p24"
        Me.p24.Size = New System.Drawing.Size(24, 24)
        Me.p24.TabIndex = 63
        Me.p24.TabStop = False
        '
        'TreeView1
        '
        Me.TreeView1.ImageIndex = -1
        Me.TreeView1.Location = New System.Drawing.Point(256, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = -1
        Me.TreeView1.Size = New System.Drawing.Size(280, 560)
        Me.TreeView1.Sorted = True
        Me.TreeView1.TabIndex = 64
        '
        'main1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(776, 572)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TreeView1, Me.p24, Me.p23, Me.p22, Me.p21, Me.p20, Me.p19, Me.p18, Me.p17, Me.p16, Me.p12, Me.p13, Me.p14, Me.p15, Me.p8, Me.p9, Me.p10, Me.p11, Me.p3, Me.p4, Me.p2, Me.p5, Me.p6, Me.p7, Me.p1, Me.p0, Me.tR, Me.t_comp, Me.Label1})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "main1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "main1"
        Me.ResumeLayout(False)

    End Sub

End Class
