Partial Class repo_SeleService
    Inherits parent 'System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(repo_SeleService))
        Me.cmb_service = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmb_Operator = New System.Windows.Forms.ComboBox
        Me.cmb_type = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmb_device = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmb_supplier = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmb_depot = New System.Windows.Forms.ComboBox
        Me.cmb_people = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb_site = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmb_firm = New System.Windows.Forms.ComboBox
        Me.cmb_shop = New System.Windows.Forms.ComboBox
        Me.cmb_place = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.sdaFirm = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.Ds_repo_seleService1 = New Computers_Keeper.ds_repo_seleService
        Me.sdaDepot = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.sdaShop = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.sdaSite = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.sdaPlace = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.sdaPeople = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.sdaSupp = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.sdaType = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.sdaDevice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand
        Me.sdaOperator = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand
        Me.sdaService = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand
        Me.sdaAll = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand12 = New System.Data.OleDb.OleDbCommand
        Me.Ds_repo_seleServiceSupp1 = New Computers_Keeper.ds_repo_seleServiceSupp
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button4 = New System.Windows.Forms.Button
        Me.btn1 = New System.Windows.Forms.Button
        Me.btn2 = New System.Windows.Forms.Button
        Me.btn3 = New System.Windows.Forms.Button
        Me.btn7 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn9 = New System.Windows.Forms.Button
        Me.btn10 = New System.Windows.Forms.Button
        Me.btn11 = New System.Windows.Forms.Button
        Me.btn4 = New System.Windows.Forms.Button
        Me.btn6 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.t_dx1 = New System.Windows.Forms.DateTimePicker
        Me.t_dx2 = New System.Windows.Forms.DateTimePicker
        CType(Me.Ds_repo_seleService1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds_repo_seleServiceSupp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmb_service
        '
        Me.cmb_service.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_service.Location = New System.Drawing.Point(104, 232)
        Me.cmb_service.Name = "cmb_service"
        Me.cmb_service.Size = New System.Drawing.Size(360, 21)
        Me.cmb_service.TabIndex = 68
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(40, 234)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 16)
        Me.Label14.TabIndex = 87
        Me.Label14.Text = "Вид работ"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(24, 210)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 16)
        Me.Label15.TabIndex = 85
        Me.Label15.Text = "Исполнитель"
        '
        'cmb_Operator
        '
        Me.cmb_Operator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Operator.Location = New System.Drawing.Point(104, 208)
        Me.cmb_Operator.Name = "cmb_Operator"
        Me.cmb_Operator.Size = New System.Drawing.Size(360, 21)
        Me.cmb_Operator.TabIndex = 64
        '
        'cmb_type
        '
        Me.cmb_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_type.Location = New System.Drawing.Point(104, 160)
        Me.cmb_type.Name = "cmb_type"
        Me.cmb_type.Size = New System.Drawing.Size(472, 21)
        Me.cmb_type.TabIndex = 50
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(24, 186)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 83
        Me.Label12.Text = "Устройство"
        '
        'cmb_device
        '
        Me.cmb_device.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_device.Location = New System.Drawing.Point(104, 184)
        Me.cmb_device.Name = "cmb_device"
        Me.cmb_device.Size = New System.Drawing.Size(472, 21)
        Me.cmb_device.TabIndex = 54
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 162)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 81
        Me.Label11.Text = "Тип устройства"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(32, 138)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 79
        Me.Label10.Text = "Поставщик"
        '
        'cmb_supplier
        '
        Me.cmb_supplier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_supplier.Location = New System.Drawing.Point(104, 136)
        Me.cmb_supplier.Name = "cmb_supplier"
        Me.cmb_supplier.Size = New System.Drawing.Size(472, 21)
        Me.cmb_supplier.TabIndex = 44
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(496, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(8, 16)
        Me.Label9.TabIndex = 77
        Me.Label9.Text = "с"
        '
        'cmb_depot
        '
        Me.cmb_depot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_depot.Location = New System.Drawing.Point(424, 104)
        Me.cmb_depot.Name = "cmb_depot"
        Me.cmb_depot.Size = New System.Drawing.Size(184, 21)
        Me.cmb_depot.TabIndex = 40
        '
        'cmb_people
        '
        Me.cmb_people.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_people.Location = New System.Drawing.Point(216, 104)
        Me.cmb_people.Name = "cmb_people"
        Me.cmb_people.Size = New System.Drawing.Size(184, 21)
        Me.cmb_people.TabIndex = 36
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(456, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 16)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "Склад"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(256, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "Сотрудник"
        '
        'cmb_site
        '
        Me.cmb_site.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_site.Location = New System.Drawing.Point(104, 64)
        Me.cmb_site.Name = "cmb_site"
        Me.cmb_site.Size = New System.Drawing.Size(360, 21)
        Me.cmb_site.TabIndex = 15
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(504, 224)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button1, "Далее")
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(488, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 71
        Me.Label7.Text = "по "
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(512, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 16)
        Me.Label6.TabIndex = 68
        Me.Label6.Text = "Дата работ:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(48, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 67
        Me.Label5.Text = "Рабочее место"
        '
        'cmb_firm
        '
        Me.cmb_firm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_firm.Location = New System.Drawing.Point(104, 16)
        Me.cmb_firm.Name = "cmb_firm"
        Me.cmb_firm.Size = New System.Drawing.Size(360, 21)
        Me.cmb_firm.TabIndex = 5
        '
        'cmb_shop
        '
        Me.cmb_shop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_shop.Location = New System.Drawing.Point(104, 40)
        Me.cmb_shop.Name = "cmb_shop"
        Me.cmb_shop.Size = New System.Drawing.Size(360, 21)
        Me.cmb_shop.TabIndex = 10
        '
        'cmb_place
        '
        Me.cmb_place.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_place.Location = New System.Drawing.Point(8, 104)
        Me.cmb_place.Name = "cmb_place"
        Me.cmb_place.Size = New System.Drawing.Size(184, 21)
        Me.cmb_place.TabIndex = 32
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "Организация"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 62
        Me.Label3.Text = "Подразделение"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(48, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = "Участок"
        '
        'sdaFirm
        '
        Me.sdaFirm.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaFirm.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprFirm", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("k", "k")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT tblSprFirm.fldName, COUNT(tblSprFirm.fldKodFirm) AS k FROM tblSprFirm, tbl" & _
            "HistoryService WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2" & _
            " >= ?) AND (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) GROU" & _
            "P BY tblSprFirm.fldName"
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD11", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD21", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        '
        'odc
        '
        Me.odc.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & _
            ";User ID=Admin;Data Source=Computers Keeper.mdb;Mode=Share Deny None;Extended P" & _
            "roperties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Data" & _
            "base Password="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet" & _
            " OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:" & _
            "New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt " & _
            "Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Wi" & _
            "thout Replica Repair=False;Jet OLEDB:SFP=False"
        '
        'Ds_repo_seleService1
        '
        Me.Ds_repo_seleService1.DataSetName = "ds_repo_seleService"
        Me.Ds_repo_seleService1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_seleService1.Namespace = "http://www.tempuri.org/ds_repo_seleService.xsd"
        '
        'sdaDepot
        '
        Me.sdaDepot.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaDepot.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprDepot", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("k", "k")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT tblSprDepot.fldName, COUNT(tblSprDepot.fldKodDepot) AS k FROM tblHistorySe" & _
            "rvice INNER JOIN tblDevice ON tblHistoryService.fldKodDevice = tblDevice.fldKodDe" & _
            "vice, tblSprDepot WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fl" & _
            "dD2 >= ?) GROUP BY tblSprDepot.fldName"
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        '
        'sdaShop
        '
        Me.sdaShop.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaShop.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprShop", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("k", "k")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT tblSprShop.fldName, COUNT(tblSprShop.fldKodShop) AS k FROM tblSprShop, tbl" & _
            "HistoryService WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2" & _
            " >= ?) AND (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) GROU" & _
            "P BY tblSprShop.fldName"
        Me.OleDbSelectCommand3.Connection = Me.odc
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD11", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD21", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        '
        'sdaSite
        '
        Me.sdaSite.SelectCommand = Me.OleDbSelectCommand4
        Me.sdaSite.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSite", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite"), New System.Data.Common.DataColumnMapping("k", "k")})})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT tblSite.fldNameSite, COUNT(tblSite.fldKodSite) AS k FROM tblSite, tblHisto" & _
            "ryService WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?" & _
            ") AND (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) GROUP BY " & _
            "tblSite.fldNameSite"
        Me.OleDbSelectCommand4.Connection = Me.odc
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD11", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD21", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        '
        'sdaPlace
        '
        Me.sdaPlace.SelectCommand = Me.OleDbSelectCommand5
        Me.sdaPlace.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPlace", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("k", "k")})})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT tblSprPlace.fldName, COUNT(tblSprPlace.fldKodPlace) AS k FROM tblSprPlace," & _
            " tblHistoryService WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.f" & _
            "ldD2 >= ?) GROUP BY tblSprPlace.fldName"
        Me.OleDbSelectCommand5.Connection = Me.odc
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        '
        'sdaPeople
        '
        Me.sdaPeople.SelectCommand = Me.OleDbSelectCommand6
        Me.sdaPeople.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPeople", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldFio", "fldFio"), New System.Data.Common.DataColumnMapping("k", "k")})})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT tblSprPeople.fldFio, COUNT(tblSprPeople.fldKodPeople) AS k FROM tblSprPeop" & _
            "le, tblHistoryService WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService" & _
            ".fldD2 >= ?) GROUP BY tblSprPeople.fldFio"
        Me.OleDbSelectCommand6.Connection = Me.odc
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        '
        'sdaSupp
        '
        Me.sdaSupp.SelectCommand = Me.OleDbSelectCommand7
        Me.sdaSupp.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprSupplier", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("k", "k"), New System.Data.Common.DataColumnMapping("fldName", "fldName")})})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT COUNT(tblSprSupplier.fldKodSupplier) AS k, tblSprSupplier.fldName FROM tbl" & _
            "SprSupplier, tblHistoryService WHERE (tblHistoryService.fldD1 <= ?) AND (tblHist" & _
            "oryService.fldD2 >= ?) AND (tblHistoryService.fldD1 <= ?) AND (tblHistoryService" & _
            ".fldD2 >= ?) AND (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?" & _
            ") GROUP BY tblSprSupplier.fldName"
        Me.OleDbSelectCommand7.Connection = Me.odc
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD11", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD21", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD12", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD22", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        '
        'sdaType
        '
        Me.sdaType.SelectCommand = Me.OleDbSelectCommand8
        Me.sdaType.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprType", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("k", "k"), New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType")})})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT COUNT(tblSprType.fldKodType) AS k, tblSprType.fldNameType FROM tblSprType" & _
            ", tblHistoryService WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService." & _
            "fldD2 >= ?) AND (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?)" & _
            " AND (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) GROUP BY " & _
            "tblSprType.fldNameType"
        Me.OleDbSelectCommand8.Connection = Me.odc
        Me.OleDbSelectCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD11", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD21", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD12", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD22", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        '
        'sdaDevice
        '
        Me.sdaDevice.SelectCommand = Me.OleDbSelectCommand9
        Me.sdaDevice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("NameType", "NameType"), New System.Data.Common.DataColumnMapping("NameModel", "NameModel"), New System.Data.Common.DataColumnMapping("InvNom", "InvNom"), New System.Data.Common.DataColumnMapping("SerNom", "SerNom"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice")})})
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT MAX(tblSprType.fldNameType) AS NameType, MAX(tblSprModel.fldNameModel) AS " & _
            "NameModel, MAX(tblDevice.fldInvNom) AS InvNom, MAX(tblDevice.fldSerNom) AS SerNo" & _
            "m, tblDevice.fldKodDevice FROM tblDevice, tblSprType, tblSprModel, tblHistoryServ" & _
            "ice WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) AND (" & _
            "tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) AND (tblHistoryS" & _
            "ervice.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) AND (tblHistoryService.fldK" & _
            "odDevice = tblDevice.fldKodDevice) AND (tblDevice.fldKodType = tblSprType.fldKodT" & _
            "ype) AND (tblDevice.fldKodModel = tblSprModel.fldKodModel) GROUP BY tblDevice.fldKodDe" & _
            "vice"
        Me.OleDbSelectCommand9.Connection = Me.odc
        Me.OleDbSelectCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD11", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD21", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD12", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD22", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        '
        'sdaOperator
        '
        Me.sdaOperator.SelectCommand = Me.OleDbSelectCommand10
        Me.sdaOperator.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblHistoryService", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("k", "k")})})
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT fldOperator, COUNT(fldKodHistory) AS k FROM tblHistoryService WHERE (fldD" & _
            "1 <= ?) AND (fldD2 >= ?) AND (fldD1 <= ?) AND (fldD2 >= ?) AND (fldD1 <= ?) AND " & _
            "(fldD2 >= ?) GROUP BY fldOperator"
        Me.OleDbSelectCommand10.Connection = Me.odc
        Me.OleDbSelectCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD11", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD21", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD12", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD22", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        '
        'sdaService
        '
        Me.sdaService.SelectCommand = Me.OleDbSelectCommand11
        Me.sdaService.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprService", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameService", "fldNameService"), New System.Data.Common.DataColumnMapping("fldKodService", "fldKodService")})})
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = "SELECT tblSprService.fldNameService FROM tblSprService, tblHistoryService WHERE " & _
            "(tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) AND (tblHistory" & _
            "Service.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) AND (tblHistoryService.fl" & _
            "dD1 <= ?) AND (tblHistoryService.fldD2 >= ?)"
        Me.OleDbSelectCommand11.Connection = Me.odc
        Me.OleDbSelectCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD11", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD21", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD12", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD22", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        '
        'sdaAll
        '
        Me.sdaAll.InsertCommand = Me.OleDbInsertCommand1
        Me.sdaAll.SelectCommand = Me.OleDbSelectCommand12
        Me.sdaAll.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprService", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameService", "fldNameService")})})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblSprService(fldNameService) VALUES (?)"
        Me.OleDbInsertCommand1.Connection = Me.odc
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Insert2_fldNameService", System.Data.OleDb.OleDbType.VarWChar, 150, "fldNameService"))
        '
        'OleDbSelectCommand12
        '
        Me.OleDbSelectCommand12.CommandText = "SELECT tblSprService.fldNameService FROM tblHistoryService, tblSprService WHERE " & _
            "(tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) AND (tblHistory" & _
            "Service.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) AND (tblHistoryService.fl" & _
            "dD1 <= ?) AND (tblHistoryService.fldD2 >= ?) GROUP BY tblSprService.fldNameServic" & _
            "e"
        Me.OleDbSelectCommand12.Connection = Me.odc
        Me.OleDbSelectCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD11", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD21", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        Me.OleDbSelectCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD12", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"))
        Me.OleDbSelectCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldD22", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"))
        '
        'Ds_repo_seleServiceSupp1
        '
        Me.Ds_repo_seleServiceSupp1.DataSetName = "ds_repo_seleServiceSupp"
        Me.Ds_repo_seleServiceSupp1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_seleServiceSupp1.Namespace = "http://www.tempuri.org/ds_repo_seleServiceSupp.xsd"
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(608, 32)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 20)
        Me.Button4.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.Button4, "Выбрать период")
        '
        'btn1
        '
        Me.btn1.Image = CType(resources.GetObject("btn1.Image"), System.Drawing.Image)
        Me.btn1.Location = New System.Drawing.Point(464, 16)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(20, 20)
        Me.btn1.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.btn1, "Поиск значения")
        '
        'btn2
        '
        Me.btn2.Image = CType(resources.GetObject("btn2.Image"), System.Drawing.Image)
        Me.btn2.Location = New System.Drawing.Point(464, 40)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(20, 20)
        Me.btn2.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btn2, "Поиск значения")
        '
        'btn3
        '
        Me.btn3.Image = CType(resources.GetObject("btn3.Image"), System.Drawing.Image)
        Me.btn3.Location = New System.Drawing.Point(464, 64)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(20, 20)
        Me.btn3.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.btn3, "Поиск значения")
        '
        'btn7
        '
        Me.btn7.Image = CType(resources.GetObject("btn7.Image"), System.Drawing.Image)
        Me.btn7.Location = New System.Drawing.Point(576, 136)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(20, 20)
        Me.btn7.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.btn7, "Поиск значения")
        '
        'btn8
        '
        Me.btn8.Image = CType(resources.GetObject("btn8.Image"), System.Drawing.Image)
        Me.btn8.Location = New System.Drawing.Point(576, 160)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(20, 20)
        Me.btn8.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.btn8, "Поиск значения")
        '
        'btn9
        '
        Me.btn9.Image = CType(resources.GetObject("btn9.Image"), System.Drawing.Image)
        Me.btn9.Location = New System.Drawing.Point(576, 184)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(20, 20)
        Me.btn9.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.btn9, "Поиск значения")
        '
        'btn10
        '
        Me.btn10.Image = CType(resources.GetObject("btn10.Image"), System.Drawing.Image)
        Me.btn10.Location = New System.Drawing.Point(464, 208)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(20, 20)
        Me.btn10.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.btn10, "Поиск значения")
        '
        'btn11
        '
        Me.btn11.Image = CType(resources.GetObject("btn11.Image"), System.Drawing.Image)
        Me.btn11.Location = New System.Drawing.Point(464, 232)
        Me.btn11.Name = "btn11"
        Me.btn11.Size = New System.Drawing.Size(20, 20)
        Me.btn11.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.btn11, "Поиск значения")
        '
        'btn4
        '
        Me.btn4.Image = CType(resources.GetObject("btn4.Image"), System.Drawing.Image)
        Me.btn4.Location = New System.Drawing.Point(192, 104)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(20, 20)
        Me.btn4.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.btn4, "Поиск значения")
        '
        'btn6
        '
        Me.btn6.Image = CType(resources.GetObject("btn6.Image"), System.Drawing.Image)
        Me.btn6.Location = New System.Drawing.Point(608, 104)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(20, 20)
        Me.btn6.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.btn6, "Поиск значения")
        '
        'btn5
        '
        Me.btn5.Image = CType(resources.GetObject("btn5.Image"), System.Drawing.Image)
        Me.btn5.Location = New System.Drawing.Point(400, 104)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(20, 20)
        Me.btn5.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.btn5, "Поиск значения")
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(616, 227)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(26, 26)
        Me.Button13.TabIndex = 301
        Me.ToolTip1.SetToolTip(Me.Button13, "Помощь")
        '
        't_dx1
        '
        Me.t_dx1.Checked = False
        Me.t_dx1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.t_dx1.Location = New System.Drawing.Point(512, 32)
        Me.t_dx1.Name = "t_dx1"
        Me.t_dx1.ShowCheckBox = True
        Me.t_dx1.Size = New System.Drawing.Size(96, 20)
        Me.t_dx1.TabIndex = 20
        '
        't_dx2
        '
        Me.t_dx2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.t_dx2.Location = New System.Drawing.Point(512, 64)
        Me.t_dx2.Name = "t_dx2"
        Me.t_dx2.Size = New System.Drawing.Size(96, 20)
        Me.t_dx2.TabIndex = 27
        '
        'repo_SeleService
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(650, 268)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.t_dx2, Me.t_dx1, Me.Button13, Me.btn5, Me.btn6, Me.btn4, Me.btn11, Me.btn10, Me.btn9, Me.btn8, Me.btn7, Me.btn3, Me.btn2, Me.btn1, Me.Button4, Me.cmb_service, Me.Label14, Me.Label15, Me.cmb_Operator, Me.cmb_type, Me.Label12, Me.cmb_device, Me.Label11, Me.Label10, Me.cmb_supplier, Me.Label9, Me.cmb_depot, Me.cmb_people, Me.Label8, Me.Label1, Me.cmb_site, Me.Button1, Me.Label7, Me.Label6, Me.Label5, Me.cmb_firm, Me.cmb_shop, Me.cmb_place, Me.Label4, Me.Label3, Me.Label2})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "repo_SeleService"
        Me.Text = "Задайте фильтр"
        CType(Me.Ds_repo_seleService1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_repo_seleServiceSupp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
