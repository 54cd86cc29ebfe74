Partial Class frmSprModelOutlay
#Region " Windows Form Designer generated code "

    'Шаблон dispose, вставленный Windows Form Designer.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Необходимо для конструктора форм Windows Forms.
    Private components As System.ComponentModel.IContainer
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnImg1 As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents sdaModelOutlay As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnAddModel As System.Windows.Forms.Button
    Friend WithEvents btnOK1 As System.Windows.Forms.Button
    Friend WithEvents sdaSprCorp As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnDelModel As System.Windows.Forms.Button
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents txtNoteModel As System.Windows.Forms.TextBox
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents txtNameModel As System.Windows.Forms.TextBox
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents txtNameType1 As System.Windows.Forms.TextBox
    Friend WithEvents cmbCorp As System.Windows.Forms.ComboBox
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents tpg3 As System.Windows.Forms.TabPage
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnDelType As System.Windows.Forms.Button
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnAddType As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnImg As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtNameType As System.Windows.Forms.TextBox
    Friend WithEvents tpg2 As System.Windows.Forms.TabPage
    Friend WithEvents trvType As System.Windows.Forms.TreeView
    Friend WithEvents tpg1 As System.Windows.Forms.TabPage
    Friend WithEvents tct1 As System.Windows.Forms.TabControl
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents sdaTypeOutlay As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents scModel As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_SprOutlay1 As ds_SprOutlay
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents sdaSprEdizm As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEdizm As System.Windows.Forms.ComboBox
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
#End Region

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSprModelOutlay))
        Me.odc = New System.Data.OleDb.OleDbConnection()
        Me.sdaTypeOutlay = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.sdaModelOutlay = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.sdaSprCorp = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.sdaSprEdizm = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.scModel = New System.Data.OleDb.OleDbCommand()
        Me.Ds_SprOutlay1 = New Computers_Keeper.ds_SprOutlay()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.tct1 = New System.Windows.Forms.TabControl()
        Me.tpg1 = New System.Windows.Forms.TabPage()
        Me.trvType = New System.Windows.Forms.TreeView()
        Me.tpg2 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNameType = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.btnAddType = New System.Windows.Forms.Button()
        Me.btnDelType = New System.Windows.Forms.Button()
        Me.btnImg = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.tpg3 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtNameType1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNameModel = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbCorp = New System.Windows.Forms.ComboBox()
        Me.cmbEdizm = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNoteModel = New System.Windows.Forms.TextBox()
        Me.btnAddModel = New System.Windows.Forms.Button()
        Me.btnDelModel = New System.Windows.Forms.Button()
        Me.btnImg1 = New System.Windows.Forms.Button()
        Me.btnOK1 = New System.Windows.Forms.Button()
        Me.pct1 = New System.Windows.Forms.PictureBox()
        CType(Me.Ds_SprOutlay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sdaTypeOutlay
        '
        Me.sdaTypeOutlay.DeleteCommand = Me.OleDbDeleteCommand1
        Me.sdaTypeOutlay.InsertCommand = Me.OleDbInsertCommand1
        Me.sdaTypeOutlay.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaTypeOutlay.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblTypeOutlay")})
        Me.sdaTypeOutlay.UpdateCommand = Me.OleDbUpdateCommand1
        Me.OleDbSelectCommand1.CommandText = "SELECT fldKodTypeOutlay, fldNameTypeOutlay, fldIcoTypeOutlay, fldOperator, fldNote FROM tb" & _
            "lTypeOutlay"
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblTypeOutlay(fldKodTypeOutlay, fldNameTypeOutlay, fldIcoTypeOutlay, fldOperat" & _
            "or, fldNote) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.odc
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodTypeOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldNameTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 50, "fldNameTypeOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldIcoTypeOutlay", System.Data.OleDb.OleDbType.VarBinary, 0, "fldIcoTypeOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 255, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 255, "fldNote")})
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tblTypeOutlay SET fldKodTypeOutlay = ?, fldNameTypeOutlay = ?, fldIcoTypeOutlay = ?" & _
            ", fldOperator = ?, fldNote = ? WHERE (fldKodTypeOutlay = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.odc
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodTypeOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldNameTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 50, "fldNameTypeOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldIcoTypeOutlay", System.Data.OleDb.OleDbType.VarBinary, 0, "fldIcoTypeOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 255, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 255, "fldNote"), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodTypeOutlay", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tblTypeOutlay WHERE (fldKodTypeOutlay = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.odc
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("Original_fldKodTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodTypeOutlay", System.Data.DataRowVersion.Original, Nothing)})
        '
        'sdaModelOutlay
        '
        Me.sdaModelOutlay.DeleteCommand = Me.OleDbDeleteCommand2
        Me.sdaModelOutlay.InsertCommand = Me.OleDbInsertCommand2
        Me.sdaModelOutlay.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaModelOutlay.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblModelOutlay")})
        Me.sdaModelOutlay.UpdateCommand = Me.OleDbUpdateCommand2
        Me.OleDbSelectCommand2.CommandText = "SELECT fldKodModelOutlay, fldNameModelOutlay, fldKodTypeOutlay, fldKodCorp, fldKodEdizm, f" & _
            "ldIcoModelOutlay, fldOperator, fldNote FROM tblModelOutlay"
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tblModelOutlay(fldKodModelOutlay, fldNameModelOutlay, fldKodTypeOutlay, fldKod" & _
            "Corp, fldKodEdizm, fldIcoModelOutlay, fldOperator, fldNote) VALUES (?, ?, ?, ?, ?, ?, ?, ?" & _
            ")"
        Me.OleDbInsertCommand2.Connection = Me.odc
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodModelOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldNameModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 50, "fldNameModelOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldKodTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodTypeOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldKodCorp", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodCorp"), _
            New System.Data.OleDb.OleDbParameter("fldKodEdizm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodEdizm"), _
            New System.Data.OleDb.OleDbParameter("fldIcoModelOutlay", System.Data.OleDb.OleDbType.VarBinary, 0, "fldIcoModelOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 255, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 255, "fldNote")})
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tblModelOutlay SET fldKodModelOutlay = ?, fldNameModelOutlay = ?, fldKodTypeOutlay " & _
            "= ?, fldKodCorp = ?, fldKodEdizm = ?, fldIcoModelOutlay = ?, fldOperator = ?, fldNote = ? " & _
            "WHERE (fldKodModelOutlay = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.odc
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodModelOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldNameModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 50, "fldNameModelOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldKodTypeOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodTypeOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldKodCorp", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodCorp"), _
            New System.Data.OleDb.OleDbParameter("fldKodEdizm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodEdizm"), _
            New System.Data.OleDb.OleDbParameter("fldIcoModelOutlay", System.Data.OleDb.OleDbType.VarBinary, 0, "fldIcoModelOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 255, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 255, "fldNote"), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodModelOutlay", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tblModelOutlay WHERE (fldKodModelOutlay = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.odc
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("Original_fldKodModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodModelOutlay", System.Data.DataRowVersion.Original, Nothing)})
        '
        'sdaSprCorp
        '
        Me.sdaSprCorp.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaSprCorp.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprCorp")})
        Me.OleDbSelectCommand3.CommandText = "SELECT fldKodCorp, fldName, fldWww, fldNote, fldOperator FROM tblSprCorp"
        Me.OleDbSelectCommand3.Connection = Me.odc
        '
        'sdaSprEdizm
        '
        Me.sdaSprEdizm.SelectCommand = Me.OleDbSelectCommand4
        Me.sdaSprEdizm.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblEdizm")})
        Me.OleDbSelectCommand4.CommandText = "SELECT fldKodEdizm, fldName, fldNote, fldOperator FROM tblEdizm"
        Me.OleDbSelectCommand4.Connection = Me.odc
        '
        'scModel
        '
        Me.scModel.CommandText = "SELECT fldKodArrivalOutlay FROM tblArrivalOutlay WHERE (fldKodModelOutlay = ?)"
        Me.scModel.Connection = Me.odc
        Me.scModel.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodModelOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodModelOutlay")})
        '
        'Ds_SprOutlay1
        '
        Me.Ds_SprOutlay1.DataSetName = "ds_SprOutlay"
        Me.Ds_SprOutlay1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.tct1.SuspendLayout()
        Me.tpg1.SuspendLayout()
        Me.tpg2.SuspendLayout()
        Me.tpg3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Выбрать вид товара"
        '
        'tct1
        '
        Me.tct1.Controls.Add(Me.tpg1)
        Me.tct1.Controls.Add(Me.tpg2)
        Me.tct1.Controls.Add(Me.tpg3)
        Me.tct1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tct1.SelectedIndex = 0
        Me.tct1.Location = New System.Drawing.Point(0, 0)
        Me.tct1.Name = "tct1"
        Me.tct1.Size = New System.Drawing.Size(400, 360)
        Me.tct1.TabIndex = 0
        '
        'tpg1
        '
        Me.tpg1.Controls.Add(Me.trvType)
        Me.tpg1.Text = "Типы, виды"
        Me.tpg1.Location = New System.Drawing.Point(4, 22)
        Me.tpg1.Name = "tpg1"
        Me.tpg1.Size = New System.Drawing.Size(392, 334)
        Me.tpg1.TabIndex = 0
        '
        'trvType
        '
        Me.trvType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvType.HideSelection = False
        Me.trvType.Location = New System.Drawing.Point(0, 0)
        Me.trvType.Name = "trvType"
        Me.trvType.Size = New System.Drawing.Size(392, 334)
        Me.trvType.TabIndex = 0
        '
        'tpg2
        '
        Me.tpg2.Controls.Add(Me.GroupBox1)
        Me.tpg2.Text = "Типы подробно"
        Me.tpg2.Location = New System.Drawing.Point(4, 22)
        Me.tpg2.Name = "tpg2"
        Me.tpg2.Size = New System.Drawing.Size(392, 334)
        Me.tpg2.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtNameType)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtNote)
        Me.GroupBox1.Controls.Add(Me.btnAddType)
        Me.GroupBox1.Controls.Add(Me.btnDelType)
        Me.GroupBox1.Controls.Add(Me.btnImg)
        Me.GroupBox1.Controls.Add(Me.btnOK)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Типы"
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 200)
        Me.GroupBox1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Text = "Наименование"
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 16)
        Me.Label1.TabIndex = 0
        '
        'txtNameType
        '
        Me.txtNameType.Location = New System.Drawing.Point(8, 36)
        Me.txtNameType.Name = "txtNameType"
        Me.txtNameType.Size = New System.Drawing.Size(360, 20)
        Me.txtNameType.TabIndex = 1
        Me.txtNameType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprOutlay1, "tblTypeOutlay.fldNameTypeOutlay"))
        '
        'Label3
        '
        Me.Label3.Text = "Примечание"
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 16)
        Me.Label3.TabIndex = 2
        '
        'txtNote
        '
        Me.txtNote.Multiline = True
        Me.txtNote.Location = New System.Drawing.Point(8, 80)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(360, 60)
        Me.txtNote.TabIndex = 3
        Me.txtNote.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprOutlay1, "tblTypeOutlay.fldNote"))
        '
        'btnAddType
        '
        Me.btnAddType.Image = CType(resources.GetObject("btnAddType.Image"), System.Drawing.Image)
        Me.btnAddType.Location = New System.Drawing.Point(8, 160)
        Me.btnAddType.Name = "btnAddType"
        Me.btnAddType.Size = New System.Drawing.Size(24, 24)
        Me.btnAddType.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.btnAddType, "Добавить тип")
        '
        'btnDelType
        '
        Me.btnDelType.Image = CType(resources.GetObject("btnDelType.Image"), System.Drawing.Image)
        Me.btnDelType.Location = New System.Drawing.Point(40, 160)
        Me.btnDelType.Name = "btnDelType"
        Me.btnDelType.Size = New System.Drawing.Size(24, 24)
        Me.btnDelType.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.btnDelType, "Удалить тип")
        '
        'btnImg
        '
        Me.btnImg.Image = CType(resources.GetObject("btnImg.Image"), System.Drawing.Image)
        Me.btnImg.Location = New System.Drawing.Point(72, 160)
        Me.btnImg.Name = "btnImg"
        Me.btnImg.Size = New System.Drawing.Size(24, 24)
        Me.btnImg.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.btnImg, "Заменить значок")
        '
        'btnOK
        '
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(344, 160)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(24, 24)
        Me.btnOK.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.btnOK, "OK")
        '
        'tpg3
        '
        Me.tpg3.Controls.Add(Me.GroupBox2)
        Me.tpg3.Text = "Виды подробно"
        Me.tpg3.Location = New System.Drawing.Point(4, 22)
        Me.tpg3.Name = "tpg3"
        Me.tpg3.Size = New System.Drawing.Size(392, 334)
        Me.tpg3.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtNameType1)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtNameModel)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.cmbCorp)
        Me.GroupBox2.Controls.Add(Me.cmbEdizm)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtNoteModel)
        Me.GroupBox2.Controls.Add(Me.btnAddModel)
        Me.GroupBox2.Controls.Add(Me.btnDelModel)
        Me.GroupBox2.Controls.Add(Me.btnImg1)
        Me.GroupBox2.Controls.Add(Me.btnOK1)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Виды"
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(376, 320)
        Me.GroupBox2.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Text = "Тип"
        Me.Label7.Location = New System.Drawing.Point(8, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 16)
        Me.Label7.TabIndex = 0
        '
        'txtNameType1
        '
        Me.txtNameType1.ReadOnly = True
        Me.txtNameType1.Location = New System.Drawing.Point(8, 36)
        Me.txtNameType1.Name = "txtNameType1"
        Me.txtNameType1.Size = New System.Drawing.Size(360, 20)
        Me.txtNameType1.TabIndex = 1
        Me.txtNameType1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprOutlay1, "tblTypeOutlay.fldNameTypeOutlay"))
        '
        'Label6
        '
        Me.Label6.Text = "Наименование вида"
        Me.Label6.Location = New System.Drawing.Point(8, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 16)
        Me.Label6.TabIndex = 2
        '
        'txtNameModel
        '
        Me.txtNameModel.Location = New System.Drawing.Point(8, 80)
        Me.txtNameModel.Name = "txtNameModel"
        Me.txtNameModel.Size = New System.Drawing.Size(360, 20)
        Me.txtNameModel.TabIndex = 3
        Me.txtNameModel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprOutlay1, "tblModelOutlay.fldNameModelOutlay"))
        '
        'Label8
        '
        Me.Label8.Text = "Производитель"
        Me.Label8.Location = New System.Drawing.Point(8, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 16)
        Me.Label8.TabIndex = 4
        '
        'cmbCorp
        '
        Me.cmbCorp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCorp.Location = New System.Drawing.Point(8, 124)
        Me.cmbCorp.Name = "cmbCorp"
        Me.cmbCorp.Size = New System.Drawing.Size(176, 21)
        Me.cmbCorp.TabIndex = 5
        '
        'cmbEdizm
        '
        Me.cmbEdizm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEdizm.Location = New System.Drawing.Point(192, 124)
        Me.cmbEdizm.Name = "cmbEdizm"
        Me.cmbEdizm.Size = New System.Drawing.Size(176, 21)
        Me.cmbEdizm.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Text = "Примечание"
        Me.Label4.Location = New System.Drawing.Point(8, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 16)
        Me.Label4.TabIndex = 7
        '
        'txtNoteModel
        '
        Me.txtNoteModel.Multiline = True
        Me.txtNoteModel.Location = New System.Drawing.Point(8, 168)
        Me.txtNoteModel.Name = "txtNoteModel"
        Me.txtNoteModel.Size = New System.Drawing.Size(360, 60)
        Me.txtNoteModel.TabIndex = 8
        Me.txtNoteModel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprOutlay1, "tblModelOutlay.fldNote"))
        '
        'btnAddModel
        '
        Me.btnAddModel.Image = CType(resources.GetObject("btnAddModel.Image"), System.Drawing.Image)
        Me.btnAddModel.Location = New System.Drawing.Point(8, 280)
        Me.btnAddModel.Name = "btnAddModel"
        Me.btnAddModel.Size = New System.Drawing.Size(24, 24)
        Me.btnAddModel.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.btnAddModel, "Добавить вид товара")
        '
        'btnDelModel
        '
        Me.btnDelModel.Image = CType(resources.GetObject("btnDelModel.Image"), System.Drawing.Image)
        Me.btnDelModel.Location = New System.Drawing.Point(40, 280)
        Me.btnDelModel.Name = "btnDelModel"
        Me.btnDelModel.Size = New System.Drawing.Size(24, 24)
        Me.btnDelModel.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnDelModel, "Удалить вид товара")
        '
        'btnImg1
        '
        Me.btnImg1.Image = CType(resources.GetObject("btnImg1.Image"), System.Drawing.Image)
        Me.btnImg1.Location = New System.Drawing.Point(72, 280)
        Me.btnImg1.Name = "btnImg1"
        Me.btnImg1.Size = New System.Drawing.Size(24, 24)
        Me.btnImg1.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnImg1, "Заменить значок")
        '
        'btnOK1
        '
        Me.btnOK1.Image = CType(resources.GetObject("btnOK1.Image"), System.Drawing.Image)
        Me.btnOK1.Location = New System.Drawing.Point(344, 280)
        Me.btnOK1.Name = "btnOK1"
        Me.btnOK1.Size = New System.Drawing.Size(24, 24)
        Me.btnOK1.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnOK1, "OK")
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Image)
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        Me.pct1.Location = New System.Drawing.Point(8, 330)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(16, 16)
        Me.pct1.TabIndex = 9
        '
        'frmSprModelOutlay
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(400, 360)
        Me.Controls.Add(Me.tct1)
        Me.Controls.Add(Me.pct1)
        Me.Name = "frmSprModelOutlay"
        Me.Text = "Картотека видов товаров (выбор - правая кнопка мыши)"
        CType(Me.Ds_SprOutlay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tct1.ResumeLayout(False)
        Me.tpg1.ResumeLayout(False)
        Me.tpg2.ResumeLayout(False)
        Me.tpg3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
