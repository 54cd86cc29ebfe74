Partial Class frmSprShop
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAdr As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbFirm As System.Windows.Forms.ComboBox
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents sdaSprFirm As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents Ds_SprShop1 As ds_SprShop
    Friend WithEvents sdaSelect As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Ds_SprShopSelect1 As ds_SprShopSelect
    Friend WithEvents sdaSprShop As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents scmSelect As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSprShop))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAdr = New System.Windows.Forms.TextBox
        Me.Ds_SprShopSelect1 = New ds_SprShopSelect
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.pct1 = New System.Windows.Forms.PictureBox
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbFirm = New System.Windows.Forms.ComboBox
        Me.lsv1 = New System.Windows.Forms.ListView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.sdaSprFirm = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.Ds_SprShop1 = New ds_SprShop
        Me.sdaSelect = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.scmSelect = New System.Data.OleDb.OleDbCommand
        Me.sdaSprShop = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.GroupBox1.SuspendLayout()
        CType(Me.Ds_SprShopSelect1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Ds_SprShop1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtAdr)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.txtNote)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtPhone)
        Me.GroupBox1.Controls.Add(Me.pct1)
        Me.GroupBox1.Controls.Add(Me.btnDel)
        Me.GroupBox1.Controls.Add(Me.btnAdd)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Location = New System.Drawing.Point(256, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 331)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Подробная информация"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Расположение"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAdr
        '
        Me.txtAdr.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprShopSelect1, "tblSprShop.fldAdr", True))
        Me.txtAdr.Location = New System.Drawing.Point(96, 64)
        Me.txtAdr.MaxLength = 50
        Me.txtAdr.Name = "txtAdr"
        Me.txtAdr.Size = New System.Drawing.Size(256, 20)
        Me.txtAdr.TabIndex = 22
        '
        'Ds_SprShopSelect1
        '
        Me.Ds_SprShopSelect1.DataSetName = "ds_SprShopSelect"
        Me.Ds_SprShopSelect1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_SprShopSelect1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(18, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Примечание"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(34, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Телефон"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtName
        '
        Me.txtName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprShopSelect1, "tblSprShop.fldName", True))
        Me.txtName.Location = New System.Drawing.Point(96, 32)
        Me.txtName.MaxLength = 30
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(256, 20)
        Me.txtName.TabIndex = 21
        '
        'txtNote
        '
        Me.txtNote.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprShopSelect1, "tblSprShop.fldNote", True))
        Me.txtNote.Location = New System.Drawing.Point(96, 128)
        Me.txtNote.MaxLength = 250
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(256, 128)
        Me.txtNote.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(7, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 16)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Наименование"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPhone
        '
        Me.txtPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprShopSelect1, "tblSprShop.fldPhone", True))
        Me.txtPhone.Location = New System.Drawing.Point(96, 96)
        Me.txtPhone.MaxLength = 30
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(192, 20)
        Me.txtPhone.TabIndex = 23
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Image)
        Me.pct1.Location = New System.Drawing.Point(320, 96)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(16, 16)
        Me.pct1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pct1.TabIndex = 25
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        '
        'btnDel
        '
        Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Image)
        Me.btnDel.Location = New System.Drawing.Point(196, 280)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(32, 32)
        Me.btnDel.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.btnDel, "Удалить запись")
        '
        'btnAdd
        '
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.Location = New System.Drawing.Point(140, 280)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(32, 32)
        Me.btnAdd.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Добавить запись")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cmbFirm)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 56)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Организации"
        '
        'cmbFirm
        '
        Me.cmbFirm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFirm.Location = New System.Drawing.Point(8, 24)
        Me.cmbFirm.MaxDropDownItems = 25
        Me.cmbFirm.Name = "cmbFirm"
        Me.cmbFirm.Size = New System.Drawing.Size(240, 21)
        Me.cmbFirm.TabIndex = 3
        '
        'lsv1
        '
        Me.lsv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.Location = New System.Drawing.Point(0, 56)
        Me.lsv1.MultiSelect = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(256, 275)
        Me.lsv1.TabIndex = 2
        Me.lsv1.UseCompatibleStateImageBehavior = False
        '
        'sdaSprFirm
        '
        Me.sdaSprFirm.DeleteCommand = Me.OleDbDeleteCommand1
        Me.sdaSprFirm.InsertCommand = Me.OleDbInsertCommand1
        Me.sdaSprFirm.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaSprFirm.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprFirm", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldEmail", "fldEmail"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldPhone", "fldPhone")})})
        Me.sdaSprFirm.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.odc
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldEmail1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing)})
        '
        'odc
        '
        Me.odc.ConnectionString = resources.GetString("odc.ConnectionString")
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblSprFirm(fldAdr, fldEmail, fldKodFirm, fldName, fldNote, fldOperator" & _
            ", fldPhone) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.odc
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"), New System.Data.OleDb.OleDbParameter("fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, "fldEmail"), New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, "fldKodFirm"), New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 50, "fldName"), New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"), New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 20, "fldPhone")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT fldAdr, fldEmail, fldKodFirm, fldName, fldNote, fldOperator, fldPhone FROM " & _
            "tblSprFirm ORDER BY fldName"
        Me.OleDbSelectCommand1.Connection = Me.odc
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.odc
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"), New System.Data.OleDb.OleDbParameter("fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, "fldEmail"), New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, "fldKodFirm"), New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 50, "fldName"), New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"), New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 20, "fldPhone"), New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldEmail1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Ds_SprShop1
        '
        Me.Ds_SprShop1.DataSetName = "ds_SprShop"
        Me.Ds_SprShop1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_SprShop1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'sdaSelect
        '
        Me.sdaSelect.DeleteCommand = Me.OleDbDeleteCommand3
        Me.sdaSelect.InsertCommand = Me.OleDbInsertCommand3
        Me.sdaSelect.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaSelect.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprShop", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldEmail", "fldEmail"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldPhone", "fldPhone")})})
        Me.sdaSelect.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = resources.GetString("OleDbDeleteCommand3.CommandText")
        Me.OleDbDeleteCommand3.Connection = Me.odc
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldEmail1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO tblSprShop(fldAdr, fldEmail, fldKodFirm, fldKodShop, fldName, fldNote," & _
            " fldOperator, fldPhone) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.odc
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"), New System.Data.OleDb.OleDbParameter("fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, "fldEmail"), New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"), New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"), New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldName"), New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"), New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPhone")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT fldAdr, fldEmail, fldKodFirm, fldKodShop, fldName, fldNote, fldOperator, f" & _
            "ldPhone FROM tblSprShop WHERE (fldKodFirm = ?) AND (fldKodShop = ?)"
        Me.OleDbSelectCommand3.Connection = Me.odc
        Me.OleDbSelectCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"), New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop")})
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = resources.GetString("OleDbUpdateCommand3.CommandText")
        Me.OleDbUpdateCommand3.Connection = Me.odc
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"), New System.Data.OleDb.OleDbParameter("fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, "fldEmail"), New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"), New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"), New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldName"), New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"), New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPhone"), New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldEmail1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing)})
        '
        'scmSelect
        '
        Me.scmSelect.CommandText = "SELECT tblSite.* FROM tblSite WHERE (fldKodFirm = ?) AND (fldKodShop = ?)"
        Me.scmSelect.Connection = Me.odc
        Me.scmSelect.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"), New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop")})
        '
        'sdaSprShop
        '
        Me.sdaSprShop.DeleteCommand = Me.OleDbDeleteCommand2
        Me.sdaSprShop.InsertCommand = Me.OleDbInsertCommand2
        Me.sdaSprShop.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaSprShop.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprShop", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldEmail", "fldEmail"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldPhone", "fldPhone")})})
        Me.sdaSprShop.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = resources.GetString("OleDbDeleteCommand2.CommandText")
        Me.OleDbDeleteCommand2.Connection = Me.odc
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldEmail1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tblSprShop(fldAdr, fldEmail, fldKodFirm, fldKodShop, fldName, fldNote," & _
            " fldOperator, fldPhone) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.odc
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"), New System.Data.OleDb.OleDbParameter("fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, "fldEmail"), New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"), New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"), New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldName"), New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"), New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPhone")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT fldAdr, fldEmail, fldKodFirm, fldKodShop, fldName, fldNote, fldOperator, f" & _
            "ldPhone FROM tblSprShop WHERE (fldKodFirm = ?) ORDER BY fldName"
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbSelectCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm")})
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Connection = Me.odc
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"), New System.Data.OleDb.OleDbParameter("fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, "fldEmail"), New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"), New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"), New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldName"), New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"), New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPhone"), New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldEmail", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldEmail1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldEmail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing)})
        '
        'frmSprShop
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(624, 331)
        Me.Controls.Add(Me.lsv1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmSprShop"
        Me.Text = "Список подразделений организации "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Ds_SprShopSelect1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.Ds_SprShop1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
