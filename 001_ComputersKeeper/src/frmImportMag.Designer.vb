Partial Public Class frmImportMag
    Inherits parent

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmImportMag))
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.pgr1 = New System.Windows.Forms.ProgressBar
        Me.pgr2 = New System.Windows.Forms.ProgressBar
        Me.lsv1 = New System.Windows.Forms.ListView
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.tTime = New System.Windows.Forms.TextBox
        Me.cTime = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Up = New System.Windows.Forms.DomainUpDown
        Me.cAuto = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.p1 = New System.Windows.Forms.PictureBox
        Me.p2 = New System.Windows.Forms.PictureBox
        Me.p7 = New System.Windows.Forms.PictureBox
        Me.p6 = New System.Windows.Forms.PictureBox
        Me.p5 = New System.Windows.Forms.PictureBox
        Me.p4 = New System.Windows.Forms.PictureBox
        Me.p3 = New System.Windows.Forms.PictureBox
        Me.p8 = New System.Windows.Forms.PictureBox
        Me.pp1 = New System.Windows.Forms.PictureBox
        Me.pp2 = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.Location = New System.Drawing.Point(504, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Сравнение рабочих мест"
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox2.Location = New System.Drawing.Point(504, 40)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox2.TabIndex = 5
        Me.CheckBox2.Text = "Сравнение сотрудников"
        '
        'CheckBox3
        '
        Me.CheckBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox3.Location = New System.Drawing.Point(16, 16)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox3.TabIndex = 10
        Me.CheckBox3.Text = "Устройства "
        '
        'CheckBox4
        '
        Me.CheckBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox4.Location = New System.Drawing.Point(120, 40)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(88, 16)
        Me.CheckBox4.TabIndex = 12
        Me.CheckBox4.Text = "Добавлять"
        '
        'CheckBox5
        '
        Me.CheckBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox5.Location = New System.Drawing.Point(120, 80)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(80, 16)
        Me.CheckBox5.TabIndex = 16
        Me.CheckBox5.Text = "Удалять"
        '
        'CheckBox8
        '
        Me.CheckBox8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox8.Location = New System.Drawing.Point(16, 16)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox8.TabIndex = 24
        Me.CheckBox8.Text = "Программы "
        '
        'pgr1
        '
        Me.pgr1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgr1.Location = New System.Drawing.Point(8, 32)
        Me.pgr1.Name = "pgr1"
        Me.pgr1.Size = New System.Drawing.Size(472, 16)
        Me.pgr1.TabIndex = 52
        '
        'pgr2
        '
        Me.pgr2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgr2.Location = New System.Drawing.Point(8, 8)
        Me.pgr2.Name = "pgr2"
        Me.pgr2.Size = New System.Drawing.Size(472, 16)
        Me.pgr2.TabIndex = 50
        '
        'lsv1
        '
        Me.lsv1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lsv1.ContextMenu = Me.ContextMenu1
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.Location = New System.Drawing.Point(8, 72)
        Me.lsv1.MultiSelect = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(472, 336)
        Me.lsv1.TabIndex = 1
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Подробно"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Список объектов"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 16)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Журнал текущих событий импорта"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(680, 382)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.Button1, "Старт процедуры общего импорта")
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Bitmap)
        Me.Button2.Location = New System.Drawing.Point(720, 382)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.Button2, "Остановить процесс")
        '
        'tTime
        '
        Me.tTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tTime.Location = New System.Drawing.Point(600, 384)
        Me.tTime.MaxLength = 8
        Me.tTime.Name = "tTime"
        Me.tTime.Size = New System.Drawing.Size(56, 20)
        Me.tTime.TabIndex = 40
        Me.tTime.Text = ""
        '
        'cTime
        '
        Me.cTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cTime.Location = New System.Drawing.Point(536, 386)
        Me.cTime.Name = "cTime"
        Me.cTime.Size = New System.Drawing.Size(64, 16)
        Me.cTime.TabIndex = 38
        Me.cTime.Text = "Время"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(688, 344)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "часов"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Location = New System.Drawing.Point(552, 344)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Повтор через"
        '
        'Up
        '
        Me.Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Up.Location = New System.Drawing.Point(632, 342)
        Me.Up.Name = "Up"
        Me.Up.ReadOnly = True
        Me.Up.Size = New System.Drawing.Size(48, 20)
        Me.Up.TabIndex = 36
        '
        'cAuto
        '
        Me.cAuto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cAuto.Image = CType(resources.GetObject("cAuto.Image"), System.Drawing.Bitmap)
        Me.cAuto.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cAuto.Location = New System.Drawing.Point(496, 340)
        Me.cAuto.Name = "cAuto"
        Me.cAuto.Size = New System.Drawing.Size(40, 24)
        Me.cAuto.TabIndex = 34
        Me.cAuto.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'CheckBox15
        '
        Me.CheckBox15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox15.Location = New System.Drawing.Point(120, 56)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(128, 16)
        Me.CheckBox15.TabIndex = 14
        Me.CheckBox15.Text = "Отметка в журнале"
        '
        'CheckBox16
        '
        Me.CheckBox16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox16.Location = New System.Drawing.Point(120, 96)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(128, 16)
        Me.CheckBox16.TabIndex = 20
        Me.CheckBox16.Text = "Отметка в журнале"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(24, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Не найденные"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Location = New System.Drawing.Point(24, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Отсутствующие"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Location = New System.Drawing.Point(24, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 16)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Отсутствующие"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.Location = New System.Drawing.Point(24, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Не найденные"
        '
        'CheckBox6
        '
        Me.CheckBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox6.Location = New System.Drawing.Point(120, 96)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(128, 16)
        Me.CheckBox6.TabIndex = 32
        Me.CheckBox6.Text = "Отметка в журнале"
        '
        'CheckBox7
        '
        Me.CheckBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox7.Location = New System.Drawing.Point(120, 56)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(128, 16)
        Me.CheckBox7.TabIndex = 28
        Me.CheckBox7.Text = "Отметка в журнале"
        '
        'CheckBox17
        '
        Me.CheckBox17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox17.Location = New System.Drawing.Point(120, 80)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(80, 16)
        Me.CheckBox17.TabIndex = 30
        Me.CheckBox17.Text = "Удалять"
        '
        'CheckBox9
        '
        Me.CheckBox9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox9.Location = New System.Drawing.Point(120, 40)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(88, 16)
        Me.CheckBox9.TabIndex = 26
        Me.CheckBox9.Text = "Добавлять"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.CheckBox8, Me.CheckBox9, Me.CheckBox17, Me.CheckBox7, Me.CheckBox6, Me.Label7})
        Me.GroupBox1.Location = New System.Drawing.Point(488, 192)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 128)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.Label3, Me.CheckBox4, Me.CheckBox16, Me.CheckBox5, Me.CheckBox3, Me.CheckBox15})
        Me.GroupBox2.Location = New System.Drawing.Point(488, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(264, 128)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        '
        'p1
        '
        Me.p1.Image = CType(resources.GetObject("p1.Image"), System.Drawing.Bitmap)
        Me.p1.Location = New System.Drawing.Point(192, 208)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(24, 24)
        Me.p1.TabIndex = 53
        Me.p1.TabStop = False
        Me.p1.Visible = False
        '
        'p2
        '
        Me.p2.Image = CType(resources.GetObject("p2.Image"), System.Drawing.Bitmap)
        Me.p2.Location = New System.Drawing.Point(224, 208)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(24, 24)
        Me.p2.TabIndex = 54
        Me.p2.TabStop = False
        Me.p2.Visible = False
        '
        'p7
        '
        Me.p7.Image = CType(resources.GetObject("p7.Image"), System.Drawing.Bitmap)
        Me.p7.Location = New System.Drawing.Point(368, 208)
        Me.p7.Name = "p7"
        Me.p7.Size = New System.Drawing.Size(24, 24)
        Me.p7.TabIndex = 55
        Me.p7.TabStop = False
        Me.p7.Visible = False
        '
        'p6
        '
        Me.p6.Image = CType(resources.GetObject("p6.Image"), System.Drawing.Bitmap)
        Me.p6.Location = New System.Drawing.Point(344, 208)
        Me.p6.Name = "p6"
        Me.p6.Size = New System.Drawing.Size(24, 24)
        Me.p6.TabIndex = 56
        Me.p6.TabStop = False
        Me.p6.Visible = False
        '
        'p5
        '
        Me.p5.Image = CType(resources.GetObject("p5.Image"), System.Drawing.Bitmap)
        Me.p5.Location = New System.Drawing.Point(312, 208)
        Me.p5.Name = "p5"
        Me.p5.Size = New System.Drawing.Size(24, 24)
        Me.p5.TabIndex = 57
        Me.p5.TabStop = False
        Me.p5.Visible = False
        '
        'p4
        '
        Me.p4.Image = CType(resources.GetObject("p4.Image"), System.Drawing.Bitmap)
        Me.p4.Location = New System.Drawing.Point(288, 208)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(24, 24)
        Me.p4.TabIndex = 58
        Me.p4.TabStop = False
        Me.p4.Visible = False
        '
        'p3
        '
        Me.p3.Image = CType(resources.GetObject("p3.Image"), System.Drawing.Bitmap)
        Me.p3.Location = New System.Drawing.Point(248, 208)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(24, 24)
        Me.p3.TabIndex = 59
        Me.p3.TabStop = False
        Me.p3.Visible = False
        '
        'p8
        '
        Me.p8.Image = CType(resources.GetObject("p8.Image"), System.Drawing.Bitmap)
        Me.p8.Location = New System.Drawing.Point(392, 208)
        Me.p8.Name = "p8"
        Me.p8.Size = New System.Drawing.Size(24, 24)
        Me.p8.TabIndex = 60
        Me.p8.TabStop = False
        Me.p8.Visible = False
        '
        'pp1
        '
        Me.pp1.Image = CType(resources.GetObject("pp1.Image"), System.Drawing.Bitmap)
        Me.pp1.Location = New System.Drawing.Point(264, 304)
        Me.pp1.Name = "pp1"
        Me.pp1.Size = New System.Drawing.Size(24, 24)
        Me.pp1.TabIndex = 61
        Me.pp1.TabStop = False
        Me.pp1.Visible = False
        '
        'pp2
        '
        Me.pp2.Image = CType(resources.GetObject("pp2.Image"), System.Drawing.Bitmap)
        Me.pp2.Location = New System.Drawing.Point(304, 304)
        Me.pp2.Name = "pp2"
        Me.pp2.Size = New System.Drawing.Size(24, 24)
        Me.pp2.TabIndex = 62
        Me.pp2.TabStop = False
        Me.pp2.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Bitmap)
        Me.Button3.Location = New System.Drawing.Point(720, 24)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(26, 26)
        Me.Button3.TabIndex = 300
        Me.ToolTip1.SetToolTip(Me.Button3, "Помощь")
        '
        'frmImportMag
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button3, Me.pp2, Me.pp1, Me.p8, Me.p3, Me.p4, Me.p5, Me.p6, Me.p7, Me.p2, Me.p1, Me.GroupBox2, Me.GroupBox1, Me.tTime, Me.cTime, Me.Label2, Me.Label4, Me.Up, Me.cAuto, Me.Button2, Me.Button1, Me.Label1, Me.pgr2, Me.pgr1, Me.CheckBox2, Me.CheckBox1, Me.lsv1})
        Me.Name = "frmImportMag"
        Me.Text = "Общий импорт"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#Region " Event Handling from Thread "
    'Multithread
    Friend WithEvents pp2 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button3 As System.Windows.Forms.Button
    ' thread will marshal this invokation back to the Main Thread so it can update
    ' the progress dialog
    Protected Sub jobHandler()
        Me.BeginInvoke(New JHandler(AddressOf J1Handler), New Object() {})
    End Sub

    ' thread will marshal this invokation back to the Main Thread so it can update
    ' the progress dialog
    Protected Sub jobSayHandler(ByVal kod As String, ByVal kodPlace As String, ByVal kodPeople As String, ByVal Pmess As String, ByVal mess As String, ByVal fldDo As Boolean, ByVal trv2Dev As System.Windows.Forms.TreeView, ByVal trv3Dev As System.Windows.Forms.TreeView, ByVal trv2Prog As System.Windows.Forms.TreeView, ByVal trv3Prog As System.Windows.Forms.TreeView)
        ' Invoke waits until the journal has read the trees, which the job clears or prunes right after.
        Me.Invoke(New JSayHandler(AddressOf J2Handler), New Object() {kod, kodPlace, kodPeople, Pmess, mess, fldDo, trv2Dev, trv3Dev, trv2Prog, trv3Prog})
    End Sub

    ' thread will marshal this invokation back to the Main Thread so it can update
    ' the progress dialog
    Protected Sub jobPgr1Handler(ByVal k As Integer)
        Me.BeginInvoke(New JPgr1Handler(AddressOf J3Handler), New Object() {k})
    End Sub

    ' thread will marshal this invokation back to the Main Thread so it can update
    ' the progress dialog
    Protected Sub jobPgr2Handler(ByVal k As Integer)
        Me.BeginInvoke(New JPgr2Handler(AddressOf J4Handler), New Object() {k})
    End Sub
#End Region

End Class
