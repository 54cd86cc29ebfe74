Partial Class repo_seleProgramms
    Inherits parent

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(repo_seleProgramms))
        Me.sdaProgramms = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.sdaShop = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.sdaSite = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.Ds_repo_SeleProgramms1 = New Computers_Keeper.ds_repo_SeleProgramms
        Me.sdaPlace = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.sdaItog = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.sdaFirm = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.Ds_repo_seleProg1 = New Computers_Keeper.ds_repo_seleProg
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
        Me.cmb_prog = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmb_People = New System.Windows.Forms.ComboBox
        Me.sdaPeople = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand
        Me.Ds_repo_seleProgPeople1 = New Computers_Keeper.ds_repo_seleProgPeople
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button4 = New System.Windows.Forms.Button
        Me.btn1 = New System.Windows.Forms.Button
        Me.btn2 = New System.Windows.Forms.Button
        Me.btn3 = New System.Windows.Forms.Button
        Me.btn4 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.btn6 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.t_dx1 = New System.Windows.Forms.DateTimePicker
        Me.t_dx2 = New System.Windows.Forms.DateTimePicker
        CType(Me.Ds_repo_SeleProgramms1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds_repo_seleProg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds_repo_seleProgPeople1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sdaProgramms
        '
        Me.sdaProgramms.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaProgramms.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprProgramms", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("k", "k"), New System.Data.Common.DataColumnMapping("fldNameProg", "fldNameProg")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT COUNT(tblSprProgramms.fldNameProg) AS k, tblSprProgramms.fldNameProg FROM " & _
            "tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblP" & _
            "rogramms.fldKodProgramm WHERE (tblP" & _
            "rogramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) AND (tblProgram" & _
            "ms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) GROUP BY tblSprProgram" & _
            "ms.fldNameProg"
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        '
        'odc
        '
        Me.odc.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=Computers Keeper.mdb;Mode=Share Deny None;Extend" & _
            "ed Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLEDB" & _
            ":Database Password="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;" & _
            "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLED" & _
            "B:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt" & _
            " Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Wi" & _
            "thout Replica Repair=False;Jet OLEDB:SFP=False"
        '
        'sdaShop
        '
        Me.sdaShop.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaShop.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprShop", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("k", "k"), New System.Data.Common.DataColumnMapping("fldName", "fldName")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT COUNT(tblSprShop.fldKodShop) AS k, tblSprShop.fldName FROM tblSprShop, tbl" & _
            "SprPlace, tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgr" & _
            "amm = tblProgramms.fldKodProgramm, tblSprFirm WHERE (tblProgramms.fldDateSetup >" & _
            "= ?) AND (tblProgramms.fldDateSetup <= ?) AND (tblProgramms.fldDateSetup >= ?) A" & _
            "ND (tblProgramms.fldDateSetup <= ?) GROUP BY tblSprShop.fldName"
        Me.OleDbSelectCommand3.Connection = Me.odc
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        '
        'sdaSite
        '
        Me.sdaSite.SelectCommand = Me.OleDbSelectCommand4
        Me.sdaSite.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSite", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("k", "k"), New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite")})})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT COUNT(tblSite.fldKodSite) AS k, tblSite.fldNameSite FROM tblSprFirm, tblSp" & _
            "rPlace, tblSprShop, tblSite, tblSprProgramms INNER JOIN tblProgramms ON tblSprPr" & _
            "ogramms.fldKodProgramm = tblProgramms.fldKodProgramm WHERE (tblProgramms.fldDate" & _
            "Setup >= ?) AND (tblProgramms.fldDateSetup <= ?) AND (tblProgramms.fldDateSetup >" & _
            "= ?) AND (tblProgramms.fldDateSetup <= ?) GROUP BY tblSite.fldNameSite"
        Me.OleDbSelectCommand4.Connection = Me.odc
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        '
        'Ds_repo_SeleProgramms1
        '
        Me.Ds_repo_SeleProgramms1.DataSetName = "ds_repo_SeleProgramms"
        Me.Ds_repo_SeleProgramms1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_SeleProgramms1.Namespace = "http://www.tempuri.org/ds_repo_SeleProgramms.xsd"
        '
        'sdaPlace
        '
        Me.sdaPlace.SelectCommand = Me.OleDbSelectCommand5
        Me.sdaPlace.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPlace", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("k", "k")})})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT tblSprPlace.fldName, COUNT(tblSprPlace.fldKodPlace) AS k FROM tblSprShop, " & _
            "tblSprPlace, tblSite, tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms" & _
            ".fldKodProgramm = tblProgramms.fldKodProgramm, tblSprFirm WHERE (tblProgramms.fl" & _
            "dDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) AND (tblSprProgramms.fldNam" & _
            "eProg = ?) AND (tblSprFirm.fldName = ?) AND (tblSprShop.fldName = ?) AND (tblSite" & _
            ".fldNameSite = ?) GROUP BY tblSprPlace.fldName"
        Me.OleDbSelectCommand5.Connection = Me.odc
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameProg", System.Data.OleDb.OleDbType.VarWChar, 150, "fldNameProg"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 50, "fldName"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, "fldName"))
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameSite", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameSite"))
        '
        'sdaItog
        '
        Me.sdaItog.SelectCommand = Me.OleDbSelectCommand6
        Me.sdaItog.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPlace", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("k", "k"), New System.Data.Common.DataColumnMapping("fldName", "fldName")})})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT COUNT(tblSprPlace.fldKodPlace) AS k, tblSprPlace.fldName FROM tblProgramms" & _
            ", tblSprProgramms, tblSprPlace, tblSprShop INNER JOIN tblSprFirm ON tblSprShop.f" & _
            "ldKodFirm = tblSprFirm.fldKodFirm, tblSite WHERE (tblProgramms.fldDateSetup >= ?" & _
            ") AND (tblProgramms.fldDateSetup <= ?) AND (tblProgramms.fldDateSetup >= ?) AND (" & _
            "tblProgramms.fldDateSetup <= ?) GROUP BY tblSprPlace.fldName"
        Me.OleDbSelectCommand6.Connection = Me.odc
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        '
        'sdaFirm
        '
        Me.sdaFirm.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaFirm.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprFirm", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("k", "k")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT tblSprFirm.fldName, COUNT(tblSprFirm.fldKodFirm) AS k FROM tblSprProgramms" & _
            " INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodP" & _
            "rogramm, tblSprPlace, tblSprFirm WHERE (tblProgramms.fldDateSetup >= ?) AND (tblP" & _
            "rogramms.fldDateSetup <= ?) AND (tblProgramms.fldDateSetup >= ?) AND (tblProgramm" & _
            "s.fldDateSetup <= ?) GROUP BY tblSprFirm.fldName"
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup2", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup3", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        '
        'Ds_repo_seleProg1
        '
        Me.Ds_repo_seleProg1.DataSetName = "ds_repo_seleProg"
        Me.Ds_repo_seleProg1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_seleProg1.Namespace = "http://www.tempuri.org/ds_repo_seleProg.xsd"
        '
        'cmb_site
        '
        Me.cmb_site.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_site.Location = New System.Drawing.Point(105, 138)
        Me.cmb_site.Name = "cmb_site"
        Me.cmb_site.Size = New System.Drawing.Size(328, 21)
        Me.cmb_site.TabIndex = 20
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(221, 232)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button1, "Далее >>")
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(272, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "по "
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(64, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 16)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Дата установки: с"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 170)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Рабочее место"
        '
        'cmb_firm
        '
        Me.cmb_firm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_firm.Location = New System.Drawing.Point(105, 74)
        Me.cmb_firm.Name = "cmb_firm"
        Me.cmb_firm.Size = New System.Drawing.Size(328, 21)
        Me.cmb_firm.TabIndex = 15
        '
        'cmb_shop
        '
        Me.cmb_shop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_shop.Location = New System.Drawing.Point(105, 106)
        Me.cmb_shop.Name = "cmb_shop"
        Me.cmb_shop.Size = New System.Drawing.Size(328, 21)
        Me.cmb_shop.TabIndex = 18
        '
        'cmb_place
        '
        Me.cmb_place.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_place.Location = New System.Drawing.Point(104, 168)
        Me.cmb_place.Name = "cmb_place"
        Me.cmb_place.Size = New System.Drawing.Size(328, 21)
        Me.cmb_place.TabIndex = 24
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Организация"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Подразделение"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(48, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Участок"
        '
        'cmb_prog
        '
        Me.cmb_prog.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_prog.Location = New System.Drawing.Point(105, 42)
        Me.cmb_prog.Name = "cmb_prog"
        Me.cmb_prog.Size = New System.Drawing.Size(328, 21)
        Me.cmb_prog.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Программы"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(40, 202)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Сотрудник"
        '
        'cmb_People
        '
        Me.cmb_People.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_People.Location = New System.Drawing.Point(104, 200)
        Me.cmb_People.Name = "cmb_People"
        Me.cmb_People.Size = New System.Drawing.Size(328, 21)
        Me.cmb_People.TabIndex = 26
        '
        'sdaPeople
        '
        Me.sdaPeople.SelectCommand = Me.OleDbCommand1
        Me.sdaPeople.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPlace", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("k", "k")})})
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "SELECT MAX(tblSprPeople.fldFio) AS fldFio FROM tblSprShop, tblSprPeople, tblSite," & _
            " tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblP" & _
            "rogramms.fldKodProgramm, tblSprFirm WHERE (tblProgramms.fldDateSetup >= ?) AND (t" & _
            "blProgramms.fldDateSetup <= ?) GROUP BY tblSprPeople.fldFio"
        Me.OleDbCommand1.Connection = Me.odc
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDateSetup1", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"))
        '
        'Ds_repo_seleProgPeople1
        '
        Me.Ds_repo_seleProgPeople1.DataSetName = "ds_repo_seleProgPeople"
        Me.Ds_repo_seleProgPeople1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_seleProgPeople1.Namespace = "http://www.tempuri.org/ds_repo_seleProgPeople.xsd"
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(400, 10)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 20)
        Me.Button4.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.Button4, "Выбрать период")
        '
        'btn1
        '
        Me.btn1.Image = CType(resources.GetObject("btn1.Image"), System.Drawing.Image)
        Me.btn1.Location = New System.Drawing.Point(432, 42)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(20, 20)
        Me.btn1.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.btn1, "Поиск значения")
        '
        'btn2
        '
        Me.btn2.Image = CType(resources.GetObject("btn2.Image"), System.Drawing.Image)
        Me.btn2.Location = New System.Drawing.Point(432, 74)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(20, 20)
        Me.btn2.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.btn2, "Поиск значения")
        '
        'btn3
        '
        Me.btn3.Image = CType(resources.GetObject("btn3.Image"), System.Drawing.Image)
        Me.btn3.Location = New System.Drawing.Point(432, 106)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(20, 20)
        Me.btn3.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.btn3, "Поиск значения")
        '
        'btn4
        '
        Me.btn4.Image = CType(resources.GetObject("btn4.Image"), System.Drawing.Image)
        Me.btn4.Location = New System.Drawing.Point(432, 138)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(20, 20)
        Me.btn4.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.btn4, "Поиск значения")
        '
        'btn5
        '
        Me.btn5.Image = CType(resources.GetObject("btn5.Image"), System.Drawing.Image)
        Me.btn5.Location = New System.Drawing.Point(432, 168)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(20, 20)
        Me.btn5.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.btn5, "Поиск значения")
        '
        'btn6
        '
        Me.btn6.Image = CType(resources.GetObject("btn6.Image"), System.Drawing.Image)
        Me.btn6.Location = New System.Drawing.Point(432, 200)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(20, 20)
        Me.btn6.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.btn6, "Поиск значения")
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(426, 235)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(26, 26)
        Me.Button13.TabIndex = 301
        Me.ToolTip1.SetToolTip(Me.Button13, "Помощь")
        '
        't_dx1
        '
        Me.t_dx1.Checked = False
        Me.t_dx1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.t_dx1.Location = New System.Drawing.Point(168, 10)
        Me.t_dx1.Name = "t_dx1"
        Me.t_dx1.ShowCheckBox = True
        Me.t_dx1.Size = New System.Drawing.Size(96, 20)
        Me.t_dx1.TabIndex = 5
        '
        't_dx2
        '
        Me.t_dx2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.t_dx2.Location = New System.Drawing.Point(304, 10)
        Me.t_dx2.Name = "t_dx2"
        Me.t_dx2.Size = New System.Drawing.Size(88, 20)
        Me.t_dx2.TabIndex = 302
        '
        'repo_seleProgramms
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(474, 272)
        Me.Controls.Add(Me.t_dx2)
        Me.Controls.Add(Me.t_dx1)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmb_People)
        Me.Controls.Add(Me.cmb_site)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmb_firm)
        Me.Controls.Add(Me.cmb_shop)
        Me.Controls.Add(Me.cmb_place)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmb_prog)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "repo_seleProgramms"
        Me.Text = "Задайте фильтр"
        CType(Me.Ds_repo_SeleProgramms1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_repo_seleProg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_repo_seleProgPeople1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents sdaProgramms As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sdaShop As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaSite As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_repo_SeleProgramms1 As Computers_Keeper.ds_repo_SeleProgramms
    Friend WithEvents sdaPlace As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaItog As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaFirm As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds_repo_seleProg1 As Computers_Keeper.ds_repo_seleProg
    Friend WithEvents cmb_site As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb_firm As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_shop As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_place As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_prog As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmb_People As System.Windows.Forms.ComboBox
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaPeople As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Ds_repo_seleProgPeople1 As Computers_Keeper.ds_repo_seleProgPeople
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents t_dx1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents t_dx2 As System.Windows.Forms.DateTimePicker
End Class
