<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class repo_SeleDeviceUst
    Inherits Computers_Keeper.parent

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_firm As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_shop As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_site As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_depot As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(repo_SeleDeviceUst))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmb_firm = New System.Windows.Forms.ComboBox
        Me.cmb_shop = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmb_site = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb_depot = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.sdaFirm = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.Ds_repo_SeleDeviceUst1 = New Computers_Keeper.ds_repo_SeleDeviceUst
        Me.sdaDepot = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.sdaShop = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.sdaSite = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.sdaPlacing = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.sdaType = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand
        Me.sdaModel = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.d_x1 = New System.Windows.Forms.DateTimePicker
        Me.d_x2 = New System.Windows.Forms.DateTimePicker
        Me.GroupBox1.SuspendLayout()
        CType(Me.Ds_repo_SeleDeviceUst1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.d_x2, Me.d_x1, Me.Button13, Me.Button7, Me.Button5, Me.Button4, Me.btn5, Me.Button6, Me.Label7, Me.Label6, Me.cmb_firm, Me.cmb_shop, Me.Label4, Me.Label3, Me.Label2, Me.cmb_site, Me.Label1, Me.cmb_depot, Me.Button1})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Location = New System.Drawing.Point(272, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 310)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Задайте период установок "
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(320, 267)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(26, 26)
        Me.Button13.TabIndex = 301
        Me.ToolTip1.SetToolTip(Me.Button13, "Помощь")
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(328, 224)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(20, 20)
        Me.Button7.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.Button7, "Поиск значения")
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(328, 184)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(20, 20)
        Me.Button5.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.Button5, "Поиск значения")
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(328, 144)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 20)
        Me.Button4.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.Button4, "Поиск значения")
        '
        'btn5
        '
        Me.btn5.Image = CType(resources.GetObject("btn5.Image"), System.Drawing.Image)
        Me.btn5.Location = New System.Drawing.Point(328, 104)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(20, 20)
        Me.btn5.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.btn5, "Поиск значения")
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(280, 48)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.Button6, "Выбрать период")
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(192, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "Конечная дата"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(40, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Начальная дата"
        '
        'cmb_firm
        '
        Me.cmb_firm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_firm.Location = New System.Drawing.Point(16, 104)
        Me.cmb_firm.Name = "cmb_firm"
        Me.cmb_firm.Size = New System.Drawing.Size(312, 21)
        Me.cmb_firm.TabIndex = 20
        '
        'cmb_shop
        '
        Me.cmb_shop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_shop.Location = New System.Drawing.Point(16, 144)
        Me.cmb_shop.Name = "cmb_shop"
        Me.cmb_shop.Size = New System.Drawing.Size(312, 21)
        Me.cmb_shop.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(40, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Организация"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(40, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Подразделение"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(40, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Участок"
        '
        'cmb_site
        '
        Me.cmb_site.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_site.Location = New System.Drawing.Point(16, 184)
        Me.cmb_site.Name = "cmb_site"
        Me.cmb_site.Size = New System.Drawing.Size(312, 21)
        Me.cmb_site.TabIndex = 28
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(40, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Склад"
        '
        'cmb_depot
        '
        Me.cmb_depot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_depot.Location = New System.Drawing.Point(16, 224)
        Me.cmb_depot.Name = "cmb_depot"
        Me.cmb_depot.Size = New System.Drawing.Size(312, 21)
        Me.cmb_depot.TabIndex = 37
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(168, 264)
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
        Me.trv1.ImageIndex = -1
        Me.trv1.Name = "trv1"
        Me.trv1.SelectedImageIndex = -1
        Me.trv1.Size = New System.Drawing.Size(272, 310)
        Me.trv1.TabIndex = 40
        '
        'sdaFirm
        '
        Me.sdaFirm.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaFirm.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Table", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameFirm", "fldNameFirm")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT MAX(tblSprFirm.fldName) AS fldNameFirm FROM tblSprFirm, tblSprPlace, tblD" & _
            "evice WHERE (cdate(tblDevice.fldDatePlacing) >= ?) AND (cdate(tblDevice.fldDateP" & _
            "lacing) <= ?) OR (cdate(tblDevice.fldDatePlacing) >= ?) AND (cdate(tblDevice.fld" & _
            "DatePlacing) <= ?) GROUP BY tblSprFirm.fldName"
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param1", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param2", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param3", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param4", System.Data.OleDb.OleDbType.[Date]))
        '
        'odc
        '
        Me.odc.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & _
            ";User ID=Admin;Data Source=Computers Keeper.mdb;Mode=Share Deny None;Extended " & _
            "Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLE" & _
            "DB:Database Password="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode" & _
            "=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet " & _
            "OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:" & _
            "Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Co" & _
            "mpact Without Replica Repair=False;Jet OLEDB:SFP=False"
        '
        'Ds_repo_SeleDeviceUst1
        '
        Me.Ds_repo_SeleDeviceUst1.DataSetName = "ds_repo_SeleDeviceUst"
        Me.Ds_repo_SeleDeviceUst1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_SeleDeviceUst1.Namespace = "http://www.tempuri.org/ds_repo_SeleDeviceUst.xsd"
        '
        'sdaDepot
        '
        Me.sdaDepot.DeleteCommand = Me.OleDbDeleteCommand1
        Me.sdaDepot.InsertCommand = Me.OleDbInsertCommand1
        Me.sdaDepot.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaDepot.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprDepot", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameDepot", "fldNameDepot")})})
        Me.sdaDepot.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tblSprDepot WHERE (fldKodDepot = ?) AND (fldName = ? OR ? IS NULL AND" & _
            " fldName IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.odc
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDepot", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDepot", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblSprDepot(fldName, fldKodDepot) VALUES (?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.odc
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldNameDepot"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT tblSprDepot.fldName AS fldNameDepot FROM tblSprDepot, tblDevice WHERE (cda" & _
            "te(tblDevice.fldDatePlacing) >= ?) AND (cdate(tblDevice.fldDatePlacing) <= ?)"
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param1", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param2", System.Data.OleDb.OleDbType.[Date]))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tblSprDepot SET fldName = ?, fldKodDepot = ? WHERE (fldKodDepot = ?) AND (" & _
            "fldName = ? OR ? IS NULL AND fldName IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.odc
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldNameDepot"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDepot", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameDepot", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaShop
        '
        Me.sdaShop.DeleteCommand = Me.OleDbDeleteCommand2
        Me.sdaShop.InsertCommand = Me.OleDbInsertCommand2
        Me.sdaShop.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaShop.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprShop", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameShop", "fldNameShop")})})
        Me.sdaShop.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tblSprShop WHERE (fldKodShop = ?) AND (fldName = ? OR ? IS NULL AND f" & _
            "ldName IS NULL)"
        Me.OleDbDeleteCommand2.Connection = Me.odc
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameShop", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tblSprShop(fldName, fldKodShop) VALUES (?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.odc
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameShop"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT tblSprShop.fldName AS fldNameShop FROM tblSprShop, tblDevice WHERE (cdate(" & _
            "tblDevice.fldDatePlacing) >= ?) AND (cdate(tblDevice.fldDatePlacing) <= ?) OR (c" & _
            "date(tblDevice.fldDatePlacing) >= ?) AND (cdate(tblDevice.fldDatePlacing) <= ?)"
        Me.OleDbSelectCommand3.Connection = Me.odc
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param1", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param2", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param3", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param4", System.Data.OleDb.OleDbType.[Date]))
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tblSprShop SET fldName = ?, fldKodShop = ? WHERE (fldKodShop = ?) AND (fld" & _
            "Name = ? OR ? IS NULL AND fldName IS NULL)"
        Me.OleDbUpdateCommand2.Connection = Me.odc
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameShop"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameShop", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaSite
        '
        Me.sdaSite.DeleteCommand = Me.OleDbDeleteCommand3
        Me.sdaSite.InsertCommand = Me.OleDbInsertCommand3
        Me.sdaSite.SelectCommand = Me.OleDbSelectCommand4
        Me.sdaSite.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSite", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite")})})
        Me.sdaSite.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tblSite WHERE (fldKodSite = ?) AND (fldNameSite = ? OR ? IS NULL AND " & _
            "fldNameSite IS NULL)"
        Me.OleDbDeleteCommand3.Connection = Me.odc
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameSite", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameSite1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameSite", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO tblSite(fldNameSite, fldKodSite) VALUES (?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.odc
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameSite", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameSite"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT tblSite.fldNameSite FROM tblSite, tblDevice WHERE (cdate(tblDevice.fldDate" & _
            "Placing) >= ?) AND (cdate(tblDevice.fldDatePlacing) <= ?) OR (cdate(tblDevice.fl" & _
            "dDatePlacing) >= ?) AND (cdate(tblDevice.fldDatePlacing) <= ?)"
        Me.OleDbSelectCommand4.Connection = Me.odc
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param1", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param2", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param3", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param4", System.Data.OleDb.OleDbType.[Date]))
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE tblSite SET fldNameSite = ?, fldKodSite = ? WHERE (fldKodSite = ?) AND (fl" & _
            "dNameSite = ? OR ? IS NULL AND fldNameSite IS NULL)"
        Me.OleDbUpdateCommand3.Connection = Me.odc
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameSite", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameSite"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameSite", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameSite1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameSite", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaPlacing
        '
        Me.sdaPlacing.DeleteCommand = Me.OleDbDeleteCommand4
        Me.sdaPlacing.InsertCommand = Me.OleDbInsertCommand4
        Me.sdaPlacing.SelectCommand = Me.OleDbSelectCommand5
        Me.sdaPlacing.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldFioPlacing", "fldFioPlacing")})})
        Me.sdaPlacing.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tblDevice WHERE (fldKodDevice = ?) AND (fldFioPlacing = ? OR ? IS NUL" & _
            "L AND fldFioPlacing IS NULL)"
        Me.OleDbDeleteCommand4.Connection = Me.odc
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFioPlacing", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFioPlacing1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFioPlacing", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO tblDevice(fldFioPlacing, fldKodDevice) VALUES (?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.odc
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, "fldFioPlacing"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"))
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT fldFioPlacing FROM tblDevice WHERE (cdate(fldDatePlacing) >= ?) AND (cdate" & _
            "(fldDatePlacing) <= ?) OR (cdate(fldDatePlacing) >= ?) AND (cdate(fldDatePlacing" & _
            ") <= ?) OR (cdate(fldDatePlacing) >= ?) AND (cdate(fldDatePlacing) <= ?)"
        Me.OleDbSelectCommand5.Connection = Me.odc
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param1", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param2", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param3", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param4", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param5", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param6", System.Data.OleDb.OleDbType.[Date]))
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE tblDevice SET fldFioPlacing = ?, fldKodDevice = ? WHERE (fldKodDevice = ?)" & _
            " AND (fldFioPlacing = ? OR ? IS NULL AND fldFioPlacing IS NULL)"
        Me.OleDbUpdateCommand4.Connection = Me.odc
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, "fldFioPlacing"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFioPlacing", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFioPlacing1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFioPlacing", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaType
        '
        Me.sdaType.DeleteCommand = Me.OleDbDeleteCommand5
        Me.sdaType.InsertCommand = Me.OleDbInsertCommand5
        Me.sdaType.SelectCommand = Me.OleDbSelectCommand6
        Me.sdaType.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprType", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType")})})
        Me.sdaType.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM tblSprType WHERE (fldKodType = ?) AND (fldNameType = ? OR ? IS NULL A" & _
            "ND fldNameType IS NULL)"
        Me.OleDbDeleteCommand5.Connection = Me.odc
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameType", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameType1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameType", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO tblSprType(fldNameType, fldKodType) VALUES (?, ?)"
        Me.OleDbInsertCommand5.Connection = Me.odc
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameType", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameType"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodType"))
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT DISTINCT fldNameType AS fldNameType FROM tblSprType, tblDevice WHERE (cdate(tbldevice.flddatep" & _
            "lacing) >= ?) AND (cdate(tbldevice.flddateplacing) <= ?) OR (cdate(tbldevice.fldd" & _
            "ateplacing) >= ?) AND (cdate(tbldevice.flddateplacing) <= ?) OR (cdate(tbldevice" & _
            ".flddateplacing) >= ?) AND (cdate(tbldevice.flddateplacing) <= ?)"
        Me.OleDbSelectCommand6.Connection = Me.odc
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param1", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param2", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param3", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param4", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param5", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param6", System.Data.OleDb.OleDbType.[Date]))
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = "UPDATE tblSprType SET fldNameType = ?, fldKodType = ? WHERE (fldKodType = ?) AND " & _
            "(fldNameType = ? OR ? IS NULL AND fldNameType IS NULL)"
        Me.OleDbUpdateCommand5.Connection = Me.odc
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameType", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameType"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodType"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameType", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameType1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameType", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaModel
        '
        Me.sdaModel.DeleteCommand = Me.OleDbDeleteCommand6
        Me.sdaModel.InsertCommand = Me.OleDbInsertCommand6
        Me.sdaModel.SelectCommand = Me.OleDbSelectCommand7
        Me.sdaModel.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprModel", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel")})})
        Me.sdaModel.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM tblSprModel WHERE (fldKodModel = ?) AND (fldNameModel = ? OR ? IS NUL" & _
            "L AND fldNameModel IS NULL)"
        Me.OleDbDeleteCommand6.Connection = Me.odc
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodModel", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameModel", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameModel", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameModel1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameModel", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = "INSERT INTO tblSprModel(fldNameModel, fldKodModel) VALUES (?, ?)"
        Me.OleDbInsertCommand6.Connection = Me.odc
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameModel", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameModel"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodModel"))
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT DISTINCT fldNameModel AS fldNameModel FROM tblSprModel, tblDevice WHERE (cdate(tbldevice.fldda" & _
            "teplacing) >= ?) AND (cdate(tbldevice.flddateplacing) <= ?) OR (cdate(tbldevice." & _
            "flddateplacing) >= ?) AND (cdate(tbldevice.flddateplacing) <= ?) OR (cdate(tblde" & _
            "vice.flddateplacing) >= ?) AND (cdate(tbldevice.flddateplacing) <= ?)"
        Me.OleDbSelectCommand7.Connection = Me.odc
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param1", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param2", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param3", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param4", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param5", System.Data.OleDb.OleDbType.[Date]))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Param6", System.Data.OleDb.OleDbType.[Date]))
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = "UPDATE tblSprModel SET fldNameModel = ?, fldKodModel = ? WHERE (fldKodModel = ?) " & _
            "AND (fldNameModel = ? OR ? IS NULL AND fldNameModel IS NULL)"
        Me.OleDbUpdateCommand6.Connection = Me.odc
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameModel", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameModel"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodModel"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodModel", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameModel", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameModel", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameModel1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameModel", System.Data.DataRowVersion.Original, Nothing))
        '
        'd_x1
        '
        Me.d_x1.Checked = False
        Me.d_x1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.d_x1.Location = New System.Drawing.Point(40, 48)
        Me.d_x1.Name = "d_x1"
        Me.d_x1.ShowCheckBox = True
        Me.d_x1.Size = New System.Drawing.Size(96, 20)
        Me.d_x1.TabIndex = 8
        '
        'd_x2
        '
        Me.d_x2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.d_x2.Location = New System.Drawing.Point(184, 48)
        Me.d_x2.Name = "d_x2"
        Me.d_x2.Size = New System.Drawing.Size(88, 20)
        Me.d_x2.TabIndex = 15
        '
        'repo_SeleDeviceUst
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(632, 310)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.trv1, Me.GroupBox1})
        Me.MinimizeBox = False
        Me.Name = "repo_SeleDeviceUst"
        Me.Text = "Выберите устройства"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Ds_repo_SeleDeviceUst1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents sdaFirm As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents Ds_repo_SeleDeviceUst1 As Computers_Keeper.ds_repo_SeleDeviceUst
    Friend WithEvents sdaDepot As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaShop As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaSite As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaPlacing As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaType As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaModel As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents d_x1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents d_x2 As System.Windows.Forms.DateTimePicker
End Class
