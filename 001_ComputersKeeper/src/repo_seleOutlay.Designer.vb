<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class repo_SeleOutlay
    Inherits Computers_Keeper.parent

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(repo_SeleOutlay))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ckb1 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.txt_d_x1_r = New System.Windows.Forms.DateTimePicker
        Me.txt_d_x2_r = New System.Windows.Forms.DateTimePicker
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_billnom = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_d_x1 = New System.Windows.Forms.DateTimePicker
        Me.txt_d_x2 = New System.Windows.Forms.DateTimePicker
        Me.txt_billdate = New System.Windows.Forms.DateTimePicker
        Me.Button1 = New System.Windows.Forms.Button
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.sdaType = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.sdaModel = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.sdaItog = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.Ds_repo_seleOutlayM1 = New Computers_Keeper.ds_repo_seleOutlayM
        Me.Ds_repo_seleOutlayItog1 = New Computers_Keeper.ds_repo_seleOutlayItog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Ds_repo_seleOutlayM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds_repo_seleOutlayItog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Location = New System.Drawing.Point(376, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 371)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(144, 331)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(26, 26)
        Me.Button13.TabIndex = 301
        Me.ToolTip1.SetToolTip(Me.Button13, "Помощь")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.ckb1)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Button7)
        Me.GroupBox3.Controls.Add(Me.txt_d_x1_r)
        Me.GroupBox3.Controls.Add(Me.txt_d_x2_r)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 176)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(168, 144)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Период расхода "
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 11)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Начальная дата"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(32, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 11)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Конечная дата"
        '
        'ckb1
        '
        Me.ckb1.Location = New System.Drawing.Point(16, 24)
        Me.ckb1.Name = "ckb1"
        Me.ckb1.Size = New System.Drawing.Size(16, 16)
        Me.ckb1.TabIndex = 32
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(40, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Показать расход"
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(136, 64)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(20, 20)
        Me.Button7.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.Button7, "Выбрать период")
        '
        'txt_d_x1_r
        '
        Me.txt_d_x1_r.Checked = False
        Me.txt_d_x1_r.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txt_d_x1_r.Location = New System.Drawing.Point(32, 64)
        Me.txt_d_x1_r.Name = "txt_d_x1_r"
        Me.txt_d_x1_r.ShowCheckBox = True
        Me.txt_d_x1_r.Size = New System.Drawing.Size(96, 20)
        Me.txt_d_x1_r.TabIndex = 34
        '
        'txt_d_x2_r
        '
        Me.txt_d_x2_r.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txt_d_x2_r.Location = New System.Drawing.Point(32, 104)
        Me.txt_d_x2_r.Name = "txt_d_x2_r"
        Me.txt_d_x2_r.Size = New System.Drawing.Size(96, 20)
        Me.txt_d_x2_r.TabIndex = 40
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txt_billnom)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txt_d_x1)
        Me.GroupBox2.Controls.Add(Me.txt_d_x2)
        Me.GroupBox2.Controls.Add(Me.txt_billdate)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(168, 152)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Период поступлений "
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(136, 40)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.Button6, "Выбрать период")
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(88, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "от"
        '
        'txt_billnom
        '
        Me.txt_billnom.Location = New System.Drawing.Point(8, 120)
        Me.txt_billnom.Name = "txt_billnom"
        Me.txt_billnom.Size = New System.Drawing.Size(48, 20)
        Me.txt_billnom.TabIndex = 26
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Счет №"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 11)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Начальная дата"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(32, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 11)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Конечная дата"
        '
        'txt_d_x1
        '
        Me.txt_d_x1.Checked = False
        Me.txt_d_x1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txt_d_x1.Location = New System.Drawing.Point(32, 40)
        Me.txt_d_x1.Name = "txt_d_x1"
        Me.txt_d_x1.ShowCheckBox = True
        Me.txt_d_x1.Size = New System.Drawing.Size(96, 20)
        Me.txt_d_x1.TabIndex = 18
        '
        'txt_d_x2
        '
        Me.txt_d_x2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txt_d_x2.Location = New System.Drawing.Point(32, 80)
        Me.txt_d_x2.Name = "txt_d_x2"
        Me.txt_d_x2.Size = New System.Drawing.Size(96, 20)
        Me.txt_d_x2.TabIndex = 22
        '
        'txt_billdate
        '
        Me.txt_billdate.Checked = False
        Me.txt_billdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txt_billdate.Location = New System.Drawing.Point(64, 120)
        Me.txt_billdate.Name = "txt_billdate"
        Me.txt_billdate.ShowCheckBox = True
        Me.txt_billdate.Size = New System.Drawing.Size(96, 20)
        Me.txt_billdate.TabIndex = 28
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(64, 328)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button1, "Далее >>")
        '
        'trv1
        '
        Me.trv1.CheckBoxes = True
        Me.trv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.Location = New System.Drawing.Point(0, 0)
        Me.trv1.Name = "trv1"
        Me.trv1.Size = New System.Drawing.Size(376, 371)
        Me.trv1.TabIndex = 4
        '
        'sdaType
        '
        Me.sdaType.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaType.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Table", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameTypeOutlay", "fldNameTypeOutlay")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldDate", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"), New System.Data.OleDb.OleDbParameter("fldDate1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate")})
        '
        'odc
        '
        Me.odc.ConnectionString = resources.GetString("odc.ConnectionString")
        '
        'sdaModel
        '
        Me.sdaModel.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaModel.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Table", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameModelOutlay", "fldNameModelOutlay")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbSelectCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldDate", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"), New System.Data.OleDb.OleDbParameter("fldDate1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate")})
        '
        'sdaItog
        '
        Me.sdaItog.InsertCommand = Me.OleDbInsertCommand1
        Me.sdaItog.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaItog.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblModelOutlay", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameModelOutlay", "fldNameModelOutlay")})})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblModelOutlay(fldNameModelOutlay) VALUES (?)"
        Me.OleDbInsertCommand1.Connection = Me.odc
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Insert3_fldNameModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 50, "fldNameModelOutlay")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
        Me.OleDbSelectCommand3.Connection = Me.odc
        Me.OleDbSelectCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldDate", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate"), New System.Data.OleDb.OleDbParameter("fldDate1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDate")})
        '
        'Ds_repo_seleOutlayM1
        '
        Me.Ds_repo_seleOutlayM1.DataSetName = "ds_repo_seleOutlayM"
        Me.Ds_repo_seleOutlayM1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_seleOutlayM1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Ds_repo_seleOutlayItog1
        '
        Me.Ds_repo_seleOutlayItog1.DataSetName = "ds_repo_seleOutlayItog"
        Me.Ds_repo_seleOutlayItog1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_seleOutlayItog1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'repo_SeleOutlay
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(560, 371)
        Me.Controls.Add(Me.trv1)
        Me.Controls.Add(Me.GroupBox1)
        Me.MinimizeBox = False
        Me.Name = "repo_SeleOutlay"
        Me.Text = "Выберите товары"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Ds_repo_seleOutlayM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_repo_seleOutlayItog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ckb1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_billnom As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents sdaType As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents sdaModel As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaItog As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_repo_seleOutlayM1 As Computers_Keeper.ds_repo_seleOutlayM
    Friend WithEvents Ds_repo_seleOutlayItog1 As Computers_Keeper.ds_repo_seleOutlayItog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents txt_d_x1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_d_x2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_billdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_d_x1_r As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_d_x2_r As System.Windows.Forms.DateTimePicker
End Class
