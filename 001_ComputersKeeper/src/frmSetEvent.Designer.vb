Partial Class frmSetEvent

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
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tRasd1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmb1 As System.Windows.Forms.ComboBox
    Friend WithEvents tf As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lsv2 As System.Windows.Forms.ListView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t_Gr As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents t_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents t_Par As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents t_T As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents btn_Del As System.Windows.Forms.Button
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Img As System.Windows.Forms.Button
    Friend WithEvents p2 As System.Windows.Forms.PictureBox
    Friend WithEvents t_Razd As System.Windows.Forms.TextBox
    Friend WithEvents t_V As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSetEvent))
        Me.lsv1 = New System.Windows.Forms.ListView()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tName = New System.Windows.Forms.TextBox()
        Me.tRasd1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tf = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb1 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.p1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.btn_Del = New System.Windows.Forms.Button()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.btn_Img = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lsv2 = New System.Windows.Forms.ListView()
        Me.p2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.t_V = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.t_T = New System.Windows.Forms.TextBox()
        Me.t_Gr = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.t_Razd = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.t_Name = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.t_Par = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lsv1
        '
        Me.lsv1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.Location = New System.Drawing.Point(3, 16)
        Me.lsv1.MultiSelect = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(754, 72)
        Me.lsv1.TabIndex = 2
        '
        'btnAdd
        '
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Bitmap)
        Me.btnAdd.Location = New System.Drawing.Point(648, 104)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(32, 32)
        Me.btnAdd.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Добавить запись")
        '
        'btnDel
        '
        Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Bitmap)
        Me.btnDel.Location = New System.Drawing.Point(696, 104)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(32, 32)
        Me.btnDel.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.btnDel, "Удалить запись")
        '
        'btnOk
        '
        Me.btnOk.Image = CType(resources.GetObject("btnOk.Image"), System.Drawing.Bitmap)
        Me.btnOk.Location = New System.Drawing.Point(600, 104)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(32, 32)
        Me.btnOk.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.btnOk, "OK")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Наименование"
        '
        'tName
        '
        Me.tName.Location = New System.Drawing.Point(8, 112)
        Me.tName.MaxLength = 150
        Me.tName.Name = "tName"
        Me.tName.Size = New System.Drawing.Size(144, 20)
        Me.tName.TabIndex = 3
        Me.tName.Text = ""
        '
        'tRasd1
        '
        Me.tRasd1.Location = New System.Drawing.Point(208, 112)
        Me.tRasd1.MaxLength = 150
        Me.tRasd1.Name = "tRasd1"
        Me.tRasd1.Size = New System.Drawing.Size(184, 20)
        Me.tRasd1.TabIndex = 5
        Me.tRasd1.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(232, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Признак группы"
        '
        'tf
        '
        Me.tf.Location = New System.Drawing.Point(160, 112)
        Me.tf.MaxLength = 3
        Me.tf.Name = "tf"
        Me.tf.Size = New System.Drawing.Size(44, 20)
        Me.tf.TabIndex = 4
        Me.tf.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(160, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Файлы"
        '
        'cmb1
        '
        Me.cmb1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb1.Location = New System.Drawing.Point(400, 112)
        Me.cmb1.Name = "cmb1"
        Me.cmb1.Size = New System.Drawing.Size(136, 21)
        Me.cmb1.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(408, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Кодировка файла"
        '
        'p1
        '
        Me.p1.Image = CType(resources.GetObject("p1.Image"), System.Drawing.Bitmap)
        Me.p1.Location = New System.Drawing.Point(336, 56)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(24, 24)
        Me.p1.TabIndex = 12
        Me.p1.TabStop = False
        Me.p1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lsv1, Me.Label2, Me.tf, Me.Label4, Me.btnAdd, Me.btnDel, Me.btnOk, Me.Label3, Me.tName, Me.Label1, Me.tRasd1, Me.cmb1})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 144)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Типы файлов "
        '
        'btn_Add
        '
        Me.btn_Add.Image = CType(resources.GetObject("btn_Add.Image"), System.Drawing.Bitmap)
        Me.btn_Add.Location = New System.Drawing.Point(648, 24)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(32, 32)
        Me.btn_Add.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.btn_Add, "Добавить запись")
        '
        'btn_Del
        '
        Me.btn_Del.Image = CType(resources.GetObject("btn_Del.Image"), System.Drawing.Bitmap)
        Me.btn_Del.Location = New System.Drawing.Point(696, 24)
        Me.btn_Del.Name = "btn_Del"
        Me.btn_Del.Size = New System.Drawing.Size(32, 32)
        Me.btn_Del.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.btn_Del, "Удалить запись")
        '
        'btn_OK
        '
        Me.btn_OK.Image = CType(resources.GetObject("btn_OK.Image"), System.Drawing.Bitmap)
        Me.btn_OK.Location = New System.Drawing.Point(552, 24)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(32, 32)
        Me.btn_OK.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.btn_OK, "OK")
        '
        'btn_Img
        '
        Me.btn_Img.Image = CType(resources.GetObject("btn_Img.Image"), System.Drawing.Bitmap)
        Me.btn_Img.Location = New System.Drawing.Point(600, 24)
        Me.btn_Img.Name = "btn_Img"
        Me.btn_Img.Size = New System.Drawing.Size(32, 32)
        Me.btn_Img.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.btn_Img, "Сменить значок")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.lsv2, Me.p2, Me.GroupBox3})
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(760, 275)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " События/Данные "
        '
        'lsv2
        '
        Me.lsv2.CheckBoxes = True
        Me.lsv2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsv2.FullRowSelect = True
        Me.lsv2.GridLines = True
        Me.lsv2.HideSelection = False
        Me.lsv2.Location = New System.Drawing.Point(3, 16)
        Me.lsv2.MultiSelect = False
        Me.lsv2.Name = "lsv2"
        Me.lsv2.Size = New System.Drawing.Size(754, 192)
        Me.lsv2.TabIndex = 15
        '
        'p2
        '
        Me.p2.Image = CType(resources.GetObject("p2.Image"), System.Drawing.Bitmap)
        Me.p2.Location = New System.Drawing.Point(464, 88)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(32, 32)
        Me.p2.TabIndex = 23
        Me.p2.TabStop = False
        Me.p2.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.t_V, Me.Label10, Me.btn_Img, Me.Label5, Me.t_T, Me.t_Gr, Me.Label9, Me.t_Razd, Me.Label6, Me.t_Name, Me.Label7, Me.t_Par, Me.Label8, Me.btn_Add, Me.btn_Del, Me.btn_OK})
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox3.Location = New System.Drawing.Point(3, 208)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(754, 64)
        Me.GroupBox3.TabIndex = 22
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Подробно "
        '
        't_V
        '
        Me.t_V.Location = New System.Drawing.Point(440, 32)
        Me.t_V.MaxLength = 150
        Me.t_V.Name = "t_V"
        Me.t_V.Size = New System.Drawing.Size(96, 20)
        Me.t_V.TabIndex = 22
        Me.t_V.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(456, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 16)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Значение"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(232, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Параметр"
        '
        't_T
        '
        Me.t_T.Location = New System.Drawing.Point(408, 32)
        Me.t_T.MaxLength = 1
        Me.t_T.Name = "t_T"
        Me.t_T.Size = New System.Drawing.Size(24, 20)
        Me.t_T.TabIndex = 21
        Me.t_T.Text = ""
        '
        't_Gr
        '
        Me.t_Gr.Location = New System.Drawing.Point(112, 32)
        Me.t_Gr.MaxLength = 200
        Me.t_Gr.Name = "t_Gr"
        Me.t_Gr.Size = New System.Drawing.Size(96, 20)
        Me.t_Gr.TabIndex = 17
        Me.t_Gr.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(392, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 16)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Точность"
        '
        't_Razd
        '
        Me.t_Razd.Location = New System.Drawing.Point(320, 32)
        Me.t_Razd.MaxLength = 200
        Me.t_Razd.Name = "t_Razd"
        Me.t_Razd.Size = New System.Drawing.Size(80, 20)
        Me.t_Razd.TabIndex = 19
        Me.t_Razd.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(128, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Группа"
        '
        't_Name
        '
        Me.t_Name.Location = New System.Drawing.Point(8, 32)
        Me.t_Name.MaxLength = 40
        Me.t_Name.Name = "t_Name"
        Me.t_Name.Size = New System.Drawing.Size(96, 20)
        Me.t_Name.TabIndex = 16
        Me.t_Name.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(24, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Название"
        '
        't_Par
        '
        Me.t_Par.Location = New System.Drawing.Point(216, 32)
        Me.t_Par.MaxLength = 200
        Me.t_Par.Name = "t_Par"
        Me.t_Par.Size = New System.Drawing.Size(96, 20)
        Me.t_Par.TabIndex = 18
        Me.t_Par.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(312, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Разделитель"
        '
        'frmSetEvent
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox2, Me.GroupBox1, Me.p1})
        Me.Name = "frmSetEvent"
        Me.Text = "Настройка поиска событий/данных"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
