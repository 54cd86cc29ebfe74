Partial Class frmSprModel
    Inherits Computers_Keeper.parent

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents sdaSprCorp As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaSprModel As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaSprType As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents tct1 As System.Windows.Forms.TabControl
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents tpg1 As System.Windows.Forms.TabPage
    Friend WithEvents trvType As System.Windows.Forms.TreeView
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents tpg2 As System.Windows.Forms.TabPage
    Friend WithEvents txtNameType As System.Windows.Forms.TextBox
    Friend WithEvents btnOK1 As System.Windows.Forms.Button
    Friend WithEvents btnImg As System.Windows.Forms.Button
    Friend WithEvents btnAddType As System.Windows.Forms.Button
    Friend WithEvents btnDelType As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents tpg3 As System.Windows.Forms.TabPage
    Friend WithEvents cmbCorp As System.Windows.Forms.ComboBox
    Friend WithEvents txtNameType1 As System.Windows.Forms.TextBox
    Friend WithEvents scDeviceModel As System.Data.OleDb.OleDbCommand
    Friend WithEvents txtNameModel As System.Windows.Forms.TextBox
    Friend WithEvents txtNoteModel As System.Windows.Forms.TextBox
    Friend WithEvents cbx1 As System.Windows.Forms.CheckBox
    Friend WithEvents scDeviceType As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnDelModel As System.Windows.Forms.Button
    Friend WithEvents btnAddModel As System.Windows.Forms.Button
    Friend WithEvents btnImg1 As System.Windows.Forms.Button
    Friend WithEvents Ds_SprModel1 As Computers_Keeper.ds_SprModel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSprModel))
        Me.odc = New System.Data.OleDb.OleDbConnection()
        Me.sdaSprCorp = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.sdaSprModel = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.sdaSprType = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.scDeviceType = New System.Data.OleDb.OleDbCommand()
        Me.scDeviceModel = New System.Data.OleDb.OleDbCommand()
        Me.Ds_SprModel1 = New Computers_Keeper.ds_SprModel()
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNoteModel = New System.Windows.Forms.TextBox()
        Me.cbx1 = New System.Windows.Forms.CheckBox()
        Me.btnAddModel = New System.Windows.Forms.Button()
        Me.btnDelModel = New System.Windows.Forms.Button()
        Me.btnImg1 = New System.Windows.Forms.Button()
        Me.btnOK1 = New System.Windows.Forms.Button()
        Me.pct1 = New System.Windows.Forms.PictureBox()
        CType(Me.Ds_SprModel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sdaSprCorp
        '
        Me.sdaSprCorp.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaSprCorp.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprCorp")})
        Me.OleDbSelectCommand1.CommandText = "SELECT fldKodCorp, fldName, fldWww, fldNote, fldOperator FROM tblSprCorp"
        Me.OleDbSelectCommand1.Connection = Me.odc
        '
        'sdaSprModel
        '
        Me.sdaSprModel.DeleteCommand = Me.OleDbDeleteCommand2
        Me.sdaSprModel.InsertCommand = Me.OleDbInsertCommand2
        Me.sdaSprModel.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaSprModel.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprModel")})
        Me.sdaSprModel.UpdateCommand = Me.OleDbUpdateCommand2
        Me.OleDbSelectCommand2.CommandText = "SELECT fldKodModel, fldKodType, fldKodCorp, fldNameModel, fldKodEdizm, fldKompl, fldIcoMod" & _
            "el, fldOperator, fldNote FROM tblSprModel"
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tblSprModel(fldKodModel, fldKodType, fldKodCorp, fldNameModel, fldKodEdizm, fl" & _
            "dKompl, fldIcoModel, fldOperator, fldNote) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.odc
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodModel"), _
            New System.Data.OleDb.OleDbParameter("fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodType"), _
            New System.Data.OleDb.OleDbParameter("fldKodCorp", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodCorp"), _
            New System.Data.OleDb.OleDbParameter("fldNameModel", System.Data.OleDb.OleDbType.VarWChar, 70, "fldNameModel"), _
            New System.Data.OleDb.OleDbParameter("fldKodEdizm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodEdizm"), _
            New System.Data.OleDb.OleDbParameter("fldKompl", System.Data.OleDb.OleDbType.[Boolean], 2, "fldKompl"), _
            New System.Data.OleDb.OleDbParameter("fldIcoModel", System.Data.OleDb.OleDbType.VarBinary, 0, "fldIcoModel"), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 255, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 255, "fldNote")})
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tblSprModel SET fldKodModel = ?, fldKodType = ?, fldKodCorp = ?, fldNameModel = ?, " & _
            "fldKodEdizm = ?, fldKompl = ?, fldIcoModel = ?, fldOperator = ?, fldNote = ? WHERE (fldKod" & _
            "Model = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.odc
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodModel"), _
            New System.Data.OleDb.OleDbParameter("fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodType"), _
            New System.Data.OleDb.OleDbParameter("fldKodCorp", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodCorp"), _
            New System.Data.OleDb.OleDbParameter("fldNameModel", System.Data.OleDb.OleDbType.VarWChar, 70, "fldNameModel"), _
            New System.Data.OleDb.OleDbParameter("fldKodEdizm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodEdizm"), _
            New System.Data.OleDb.OleDbParameter("fldKompl", System.Data.OleDb.OleDbType.[Boolean], 2, "fldKompl"), _
            New System.Data.OleDb.OleDbParameter("fldIcoModel", System.Data.OleDb.OleDbType.VarBinary, 0, "fldIcoModel"), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 255, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 255, "fldNote"), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodModel", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tblSprModel WHERE (fldKodModel = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.odc
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("Original_fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodModel", System.Data.DataRowVersion.Original, Nothing)})
        '
        'sdaSprType
        '
        Me.sdaSprType.DeleteCommand = Me.OleDbDeleteCommand3
        Me.sdaSprType.InsertCommand = Me.OleDbInsertCommand3
        Me.sdaSprType.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaSprType.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprType")})
        Me.sdaSprType.UpdateCommand = Me.OleDbUpdateCommand3
        Me.OleDbSelectCommand3.CommandText = "SELECT fldKodType, fldNameType, fldIcoType, fldOperator, fldNote FROM tblSprType"
        Me.OleDbSelectCommand3.Connection = Me.odc
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO tblSprType(fldKodType, fldNameType, fldIcoType, fldOperator, fldNote) VALUES (" & _
            "?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.odc
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodType"), _
            New System.Data.OleDb.OleDbParameter("fldNameType", System.Data.OleDb.OleDbType.VarWChar, 70, "fldNameType"), _
            New System.Data.OleDb.OleDbParameter("fldIcoType", System.Data.OleDb.OleDbType.VarBinary, 0, "fldIcoType"), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 255, "fldNote")})
        Me.OleDbUpdateCommand3.CommandText = "UPDATE tblSprType SET fldKodType = ?, fldNameType = ?, fldIcoType = ?, fldOperator = ?, fl" & _
            "dNote = ? WHERE (fldKodType = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.odc
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodType"), _
            New System.Data.OleDb.OleDbParameter("fldNameType", System.Data.OleDb.OleDbType.VarWChar, 70, "fldNameType"), _
            New System.Data.OleDb.OleDbParameter("fldIcoType", System.Data.OleDb.OleDbType.VarBinary, 0, "fldIcoType"), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 255, "fldNote"), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodType", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tblSprType WHERE (fldKodType = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.odc
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("Original_fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodType", System.Data.DataRowVersion.Original, Nothing)})
        '
        'scDeviceType
        '
        Me.scDeviceType.CommandText = "SELECT fldKodDevice FROM tblDevice WHERE (fldKodType = ?)"
        Me.scDeviceType.Connection = Me.odc
        Me.scDeviceType.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodType")})
        '
        'scDeviceModel
        '
        Me.scDeviceModel.CommandText = "SELECT fldKodDevice FROM tblDevice WHERE (fldKodModel = ?)"
        Me.scDeviceModel.Connection = Me.odc
        Me.scDeviceModel.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodModel")})
        '
        'Ds_SprModel1
        '
        Me.Ds_SprModel1.DataSetName = "ds_SprModel"
        Me.Ds_SprModel1.Locale = New System.Globalization.CultureInfo("ru-RU")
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
        Me.MenuItem1.Text = "Выбрать модель"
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
        Me.tpg1.Text = "Типы и модели"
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
        Me.GroupBox1.Text = " Типы "
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 200)
        Me.GroupBox1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Text = "Наименование типа"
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
        Me.txtNameType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprModel1, "tblSprType.fldNameType"))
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
        Me.txtNote.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprModel1, "tblSprType.fldNote"))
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
        Me.tpg3.Text = "Модели подробно"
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
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtNoteModel)
        Me.GroupBox2.Controls.Add(Me.cbx1)
        Me.GroupBox2.Controls.Add(Me.btnAddModel)
        Me.GroupBox2.Controls.Add(Me.btnDelModel)
        Me.GroupBox2.Controls.Add(Me.btnImg1)
        Me.GroupBox2.Controls.Add(Me.btnOK1)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Модели "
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
        Me.txtNameType1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprModel1, "tblSprType.fldNameType"))
        '
        'Label6
        '
        Me.Label6.Text = "Наименование модели"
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
        Me.txtNameModel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprModel1, "tblSprModel.fldNameModel"))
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
        'Label4
        '
        Me.Label4.Text = "Примечание"
        Me.Label4.Location = New System.Drawing.Point(8, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 16)
        Me.Label4.TabIndex = 6
        '
        'txtNoteModel
        '
        Me.txtNoteModel.Multiline = True
        Me.txtNoteModel.Location = New System.Drawing.Point(8, 168)
        Me.txtNoteModel.Name = "txtNoteModel"
        Me.txtNoteModel.Size = New System.Drawing.Size(360, 60)
        Me.txtNoteModel.TabIndex = 7
        Me.txtNoteModel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_SprModel1, "tblSprModel.fldNote"))
        '
        'cbx1
        '
        Me.cbx1.Text = "Контейнер"
        Me.cbx1.Location = New System.Drawing.Point(8, 236)
        Me.cbx1.Name = "cbx1"
        Me.cbx1.Size = New System.Drawing.Size(200, 20)
        Me.cbx1.TabIndex = 8
        Me.cbx1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.Ds_SprModel1, "tblSprModel.fldKompl"))
        '
        'btnAddModel
        '
        Me.btnAddModel.Image = CType(resources.GetObject("btnAddModel.Image"), System.Drawing.Image)
        Me.btnAddModel.Location = New System.Drawing.Point(8, 280)
        Me.btnAddModel.Name = "btnAddModel"
        Me.btnAddModel.Size = New System.Drawing.Size(24, 24)
        Me.btnAddModel.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.btnAddModel, "Добавить модель")
        '
        'btnDelModel
        '
        Me.btnDelModel.Image = CType(resources.GetObject("btnDelModel.Image"), System.Drawing.Image)
        Me.btnDelModel.Location = New System.Drawing.Point(40, 280)
        Me.btnDelModel.Name = "btnDelModel"
        Me.btnDelModel.Size = New System.Drawing.Size(24, 24)
        Me.btnDelModel.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnDelModel, "Удалить модель")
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
        'frmSprModel
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(400, 360)
        Me.Controls.Add(Me.tct1)
        Me.Controls.Add(Me.pct1)
        Me.Name = "frmSprModel"
        Me.Text = "Картотека моделей устройств (выбор - правая кнопка мыши)"
        CType(Me.Ds_SprModel1, System.ComponentModel.ISupportInitialize).EndInit()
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
