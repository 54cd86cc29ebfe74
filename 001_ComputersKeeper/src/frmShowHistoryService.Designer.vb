Partial Public Class frmShowHistoryService
    Inherits Computers_Keeper.parent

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
    Friend WithEvents sdaHistory As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents sdaSprService As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_ShowHistory1 As Computers_Keeper.ds_ShowHistory
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents sdaSeleHistory As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_ShowSeleHistory1 As Computers_Keeper.ds_ShowSeleHistory
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtHar As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtOperator As System.Windows.Forms.TextBox
    Friend WithEvents txtD1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtD2 As System.Windows.Forms.DateTimePicker

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmShowHistoryService))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtD2 = New System.Windows.Forms.DateTimePicker
        Me.txtD1 = New System.Windows.Forms.DateTimePicker
        Me.txtOperator = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmb = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtHar = New System.Windows.Forms.TextBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.btnModify = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.pct1 = New System.Windows.Forms.PictureBox
        Me.sdaHistory = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.sdaSprService = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.Ds_ShowHistory1 = New Computers_Keeper.ds_ShowHistory
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.sdaSeleHistory = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.Ds_ShowSeleHistory1 = New Computers_Keeper.ds_ShowSeleHistory
        Me.lsv1 = New System.Windows.Forms.ListView
        Me.GroupBox1.SuspendLayout()
        CType(Me.Ds_ShowHistory1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds_ShowSeleHistory1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtD2, Me.txtD1, Me.txtOperator, Me.Label5, Me.Label1, Me.Label2, Me.cmb, Me.Label3, Me.Label4, Me.txtHar, Me.btnAdd, Me.btnDel, Me.Label6, Me.txtNote, Me.btnModify, Me.BtnCancel, Me.btnSave, Me.pct1})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 195)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 184)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Подробно "
        '
        'txtD2
        '
        Me.txtD2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtD2.Location = New System.Drawing.Point(120, 32)
        Me.txtD2.Name = "txtD2"
        Me.txtD2.Size = New System.Drawing.Size(88, 20)
        Me.txtD2.TabIndex = 3
        '
        'txtD1
        '
        Me.txtD1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtD1.Location = New System.Drawing.Point(16, 32)
        Me.txtD1.Name = "txtD1"
        Me.txtD1.Size = New System.Drawing.Size(88, 20)
        Me.txtD1.TabIndex = 2
        '
        'txtOperator
        '
        Me.txtOperator.Location = New System.Drawing.Point(216, 72)
        Me.txtOperator.MaxLength = 30
        Me.txtOperator.Name = "txtOperator"
        Me.txtOperator.Size = New System.Drawing.Size(120, 20)
        Me.txtOperator.TabIndex = 6
        Me.txtOperator.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(216, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Исполнитель"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Дата начала работ"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(120, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 16)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Дата окончания работ"
        '
        'cmb
        '
        Me.cmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb.Location = New System.Drawing.Point(224, 32)
        Me.cmb.MaxDropDownItems = 20
        Me.cmb.Name = "cmb"
        Me.cmb.Size = New System.Drawing.Size(344, 21)
        Me.cmb.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(256, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 16)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Вид сервисного обслуживания"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(376, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 16)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Описание проведенных работ"
        '
        'txtHar
        '
        Me.txtHar.Location = New System.Drawing.Point(344, 72)
        Me.txtHar.MaxLength = 250
        Me.txtHar.Multiline = True
        Me.txtHar.Name = "txtHar"
        Me.txtHar.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHar.Size = New System.Drawing.Size(240, 56)
        Me.txtHar.TabIndex = 7
        Me.txtHar.Text = ""
        '
        'btnAdd
        '
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Bitmap)
        Me.btnAdd.Location = New System.Drawing.Point(344, 144)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(32, 32)
        Me.btnAdd.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Добавить запись")
        '
        'btnDel
        '
        Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Bitmap)
        Me.btnDel.Location = New System.Drawing.Point(400, 144)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(32, 32)
        Me.btnDel.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnDel, "Удалить запись")
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Примечание"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(16, 72)
        Me.txtNote.MaxLength = 250
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(192, 56)
        Me.txtNote.TabIndex = 5
        Me.txtNote.Text = ""
        '
        'btnModify
        '
        Me.btnModify.Image = CType(resources.GetObject("btnModify.Image"), System.Drawing.Bitmap)
        Me.btnModify.Location = New System.Drawing.Point(176, 144)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(32, 32)
        Me.btnModify.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.btnModify, "Редактировать")
        '
        'BtnCancel
        '
        Me.BtnCancel.Image = CType(resources.GetObject("BtnCancel.Image"), System.Drawing.Bitmap)
        Me.BtnCancel.Location = New System.Drawing.Point(288, 144)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(32, 32)
        Me.BtnCancel.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.BtnCancel, "Отмена")
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Bitmap)
        Me.btnSave.Location = New System.Drawing.Point(232, 144)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(32, 32)
        Me.btnSave.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.btnSave, "OK")
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Bitmap)
        Me.pct1.Location = New System.Drawing.Point(544, 144)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(32, 24)
        Me.pct1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pct1.TabIndex = 36
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        '
        'sdaHistory
        '
        Me.sdaHistory.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaHistory.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblHistoryService", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldKodHistory", "fldKodHistory"), New System.Data.Common.DataColumnMapping("fldD1", "fldD1"), New System.Data.Common.DataColumnMapping("fldD2", "fldD2"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldKodService", "fldKodService"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice"), New System.Data.Common.DataColumnMapping("fldNameService", "fldNameService"), New System.Data.Common.DataColumnMapping("Expr1", "Expr1")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT tblHistoryService.fldKodHistory, tblHistoryService.fldD1, tblHistoryServic" & _
        "e.fldD2, tblHistoryService.fldOperator, tblHistoryService.fldKodService, tblHis" & _
        "toryService.fldNote, tblHistoryService.fldHar, tblHistoryService.fldKodDevice, " & _
        "tblSprService.fldNameService, tblSprService.fldKodService AS Expr1 FROM tblHist" & _
        "oryService INNER JOIN tblSprService ON tblHistoryService.fldKodService = tblSpr" & _
        "Service.fldKodService WHERE (tblHistoryService.fldKodDevice = ?)"
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"))
        '
        'odc
        '
        Me.odc.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & _
        ";User ID=Admin;Data Source=Computers Keeper.mdb;Mode=Share Deny None;Extended " & _
        "Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLE" & _
        "DB:Database Password="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Lockin" & _
        "g Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transaction" & _
        "s=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;J" & _
        "et OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Je" & _
        "t OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
        '
        'sdaSprService
        '
        Me.sdaSprService.DeleteCommand = Me.OleDbDeleteCommand1
        Me.sdaSprService.InsertCommand = Me.OleDbInsertCommand1
        Me.sdaSprService.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaSprService.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprService", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldKodService", "fldKodService"), New System.Data.Common.DataColumnMapping("fldNameService", "fldNameService"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote")})})
        Me.sdaSprService.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tblSprService WHERE (fldKodService = ?) AND (fldNameService = ? OR ?" & _
        " IS NULL AND fldNameService IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote I" & _
        "S NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.odc
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodService", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameService", System.Data.OleDb.OleDbType.VarWChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameService", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameService1", System.Data.OleDb.OleDbType.VarWChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameService", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblSprService(fldKodService, fldNameService, fldOperator, fldNote) VA" & _
        "LUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.odc
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodService"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameService", System.Data.OleDb.OleDbType.VarWChar, 150, "fldNameService"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT fldKodService, fldNameService, fldOperator, fldNote FROM tblSprService"
        Me.OleDbSelectCommand2.Connection = Me.odc
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tblSprService SET fldKodService = ?, fldNameService = ?, fldOperator = ?, " & _
        "fldNote = ? WHERE (fldKodService = ?) AND (fldNameService = ? OR ? IS NULL AND f" & _
        "ldNameService IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote IS NULL) AND (f" & _
        "ldOperator = ? OR ? IS NULL AND fldOperator IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.odc
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodService"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameService", System.Data.OleDb.OleDbType.VarWChar, 150, "fldNameService"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodService", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameService", System.Data.OleDb.OleDbType.VarWChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameService", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameService1", System.Data.OleDb.OleDbType.VarWChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameService", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        '
        'Ds_ShowHistory1
        '
        Me.Ds_ShowHistory1.DataSetName = "ds_ShowHistory"
        Me.Ds_ShowHistory1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_ShowHistory1.Namespace = "http://www.tempuri.org/ds_ShowHistory.xsd"
        '
        'sdaSeleHistory
        '
        Me.sdaSeleHistory.DeleteCommand = Me.OleDbDeleteCommand2
        Me.sdaSeleHistory.InsertCommand = Me.OleDbInsertCommand2
        Me.sdaSeleHistory.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaSeleHistory.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblHistoryService", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldKodHistory", "fldKodHistory"), New System.Data.Common.DataColumnMapping("fldD1", "fldD1"), New System.Data.Common.DataColumnMapping("fldD2", "fldD2"), New System.Data.Common.DataColumnMapping("fldKodService", "fldKodService"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice")})})
        Me.sdaSeleHistory.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tblHistoryService WHERE (fldKodHistory = ?) AND (fldD1 = ? OR ? IS NU" & _
        "LL AND fldD1 IS NULL) AND (fldD2 = ? OR ? IS NULL AND fldD2 IS NULL) AND (fldHar" & _
        " = ? OR ? IS NULL AND fldHar IS NULL) AND (fldKodDevice = ? OR ? IS NULL AND fld" & _
        "KodDevice IS NULL) AND (fldKodService = ? OR ? IS NULL AND fldKodService IS NUL" & _
        "L) AND (fldNote = ? OR ? IS NULL AND fldNote IS NULL) AND (fldOperator = ? OR ?" & _
        " IS NULL AND fldOperator IS NULL)"
        Me.OleDbDeleteCommand2.Connection = Me.odc
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodHistory", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodHistory", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldD1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldD1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldD11", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldD1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldD2", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldD2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldD21", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldD2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodService", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodService1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodService", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tblHistoryService(fldKodHistory, fldD1, fldD2, fldKodService, fldOper" & _
        "ator, fldNote, fldHar, fldKodDevice) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.odc
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodHistory", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodHistory"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodService"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHar", System.Data.OleDb.OleDbType.VarWChar, 250, "fldHar"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT fldKodHistory, fldD1, fldD2, fldKodService, fldOperator, fldNote, fldHar, " & _
        "fldKodDevice FROM tblHistoryService WHERE (fldKodHistory = ?)"
        Me.OleDbSelectCommand3.Connection = Me.odc
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodHistory", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodHistory"))
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tblHistoryService SET fldKodHistory = ?, fldD1 = ?, fldD2 = ?, fldKodServi" & _
        "ce = ?, fldOperator = ?, fldNote = ?, fldHar = ?, fldKodDevice = ? WHERE (fldKod" & _
        "History = ?) AND (fldD1 = ? OR ? IS NULL AND fldD1 IS NULL) AND (fldD2 = ? OR ?" & _
        " IS NULL AND fldD2 IS NULL) AND (fldHar = ? OR ? IS NULL AND fldHar IS NULL) AND" & _
        " (fldKodDevice = ? OR ? IS NULL AND fldKodDevice IS NULL) AND (fldKodService = ?" & _
        " OR ? IS NULL AND fldKodService IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNo" & _
        "te IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL)"
        Me.OleDbUpdateCommand2.Connection = Me.odc
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodHistory", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodHistory"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodService"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHar", System.Data.OleDb.OleDbType.VarWChar, 250, "fldHar"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodHistory", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodHistory", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldD1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldD1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldD11", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldD1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldD2", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldD2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldD21", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldD2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodService", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodService1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodService", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        '
        'Ds_ShowSeleHistory1
        '
        Me.Ds_ShowSeleHistory1.DataSetName = "ds_ShowSeleHistory"
        Me.Ds_ShowSeleHistory1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_ShowSeleHistory1.Namespace = "http://www.tempuri.org/ds_ShowSeleHistory.xsd"
        '
        'lsv1
        '
        Me.lsv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.MultiSelect = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(600, 195)
        Me.lsv1.TabIndex = 1
        '
        'frmShowHistoryService
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(600, 379)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lsv1, Me.GroupBox1})
        Me.MinimizeBox = False
        Me.Name = "frmShowHistoryService"
        Me.Text = "История сервисного обслуживания"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Ds_ShowHistory1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_ShowSeleHistory1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
