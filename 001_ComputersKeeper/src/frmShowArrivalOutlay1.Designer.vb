<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowArrivalOutlay1
    Inherits Computers_Keeper.parent

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents sdaArrivalOutlay As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents Ds_showArrivalOutlay1 As Computers_Keeper.ds_showArrivalOutlay
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtCourseU As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtPriceU As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtPayer As System.Windows.Forms.TextBox
    Friend WithEvents txtDop As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.sdaArrivalOutlay = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.Ds_showArrivalOutlay1 = New Computers_Keeper.ds_showArrivalOutlay
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtCourseU = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtPriceU = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtPayer = New System.Windows.Forms.TextBox
        Me.txtDop = New System.Windows.Forms.TextBox
        CType(Me.Ds_showArrivalOutlay1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sdaArrivalOutlay
        '
        Me.sdaArrivalOutlay.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaArrivalOutlay.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblArrivalOutlay", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldKodArrivalOutlay", "fldKodArrivalOutlay"), New System.Data.Common.DataColumnMapping("fldKodTypeOutlay", "fldKodTypeOutlay"), New System.Data.Common.DataColumnMapping("fldKodModelOutlay", "fldKodModelOutlay"), New System.Data.Common.DataColumnMapping("fldKodSupplier", "fldKodSupplier"), New System.Data.Common.DataColumnMapping("fldBillNom", "fldBillNom"), New System.Data.Common.DataColumnMapping("fldBillDate", "fldBillDate"), New System.Data.Common.DataColumnMapping("fldPayDate", "fldPayDate"), New System.Data.Common.DataColumnMapping("fldPayNom", "fldPayNom"), New System.Data.Common.DataColumnMapping("fldWayBillNom", "fldWayBillNom"), New System.Data.Common.DataColumnMapping("fldWayBillDate", "fldWayBillDate"), New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice"), New System.Data.Common.DataColumnMapping("fldKodEdizm", "fldKodEdizm"), New System.Data.Common.DataColumnMapping("fldQuantity", "fldQuantity"), New System.Data.Common.DataColumnMapping("fldSum", "fldSum"), New System.Data.Common.DataColumnMapping("fldDate", "fldDate"), New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldRest", "fldRest"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldNameTypeOutlay", "fldNameTypeOutlay"), New System.Data.Common.DataColumnMapping("fldIcoTypeOutlay", "fldIcoTypeOutlay"), New System.Data.Common.DataColumnMapping("fldNameModelOutlay", "fldNameModelOutlay"), New System.Data.Common.DataColumnMapping("fldIcoModelOutlay", "fldIcoModelOutlay"), New System.Data.Common.DataColumnMapping("Expr1", "Expr1"), New System.Data.Common.DataColumnMapping("Expr2", "Expr2"), New System.Data.Common.DataColumnMapping("Expr3", "Expr3"), New System.Data.Common.DataColumnMapping("Expr4", "Expr4"), New System.Data.Common.DataColumnMapping("Expr5", "Expr5")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT tblArrivalOutlay.fldKodArrivalOutlay, tblArrivalOutlay.fldKodTypeOutlay, t" & _
            "blArrivalOutlay.fldKodModelOutlay, tblArrivalOutlay.fldKodSupplier, tblArrivalOu" & _
            "tlay.fldBillNom, tblArrivalOutlay.fldBillDate, tblArrivalOutlay.fldPayDate, tblA" & _
            "rrivalOutlay.fldPayNom, tblArrivalOutlay.fldWayBillNom, tblArrivalOutlay.fldWayB" & _
            "illDate, tblArrivalOutlay.fldPrice, tblArrivalOutlay.fldKodEdizm, tblArrivalOutl" & _
            "ay.fldQuantity, tblArrivalOutlay.fldSum, tblArrivalOutlay.fldDate, tblArrivalOut" & _
            "lay.fldKodDepot, tblArrivalOutlay.fldOperator, tblArrivalOutlay.fldNote, tblArri" & _
            "valOutlay.fldRest, tblSprSupplier.fldName, tblTypeOutlay.fldNameTypeOutlay, tblT" & _
            "ypeOutlay.fldIcoTypeOutlay, tblModelOutlay.fldNameModelOutlay, tblModelOutlay.fl" & _
            "dIcoModelOutlay, tblEdizm.fldName AS Expr1, tblEdizm.fldKodEdizm AS Expr2, tblMo" & _
            "delOutlay.fldKodModelOutlay AS Expr3, tblSprSupplier.fldKodSupplier AS Expr4, tb" & _
            "lTypeOutlay.fldKodTypeOutlay AS Expr5, tblArrivalOutlay.fldCourseU, tblArrivalOu" & _
            "tlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSpr" & _
            "Dop.fldNameDop, tblSprFirm.fldName AS fldNameFirm FROM tblArrivalOutlay, tblSprD" & _
            "op, tblSprSupplier, tblTypeOutlay, tblEdizm, tblSprFirm, tblModelOutlay WHERE (t" & _
            "blArrivalOutlay.fldKodArrivalOutlay = ?)"
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodArrivalOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodArrivalOutlay"))
        '
        'odc
        '
        Me.odc.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=Computers Keeper.mdb;Mode=Share Deny None;Extended P" & _
            "roperties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLED" & _
            "B:Database Password="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode" & _
            "=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet " & _
            "OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLED" & _
            "B:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB" & _
            ":Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
        '
        'Ds_showArrivalOutlay1
        '
        Me.Ds_showArrivalOutlay1.DataSetName = "ds_showArrivalOutlay"
        Me.Ds_showArrivalOutlay1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_showArrivalOutlay1.Namespace = "http://www.tempuri.org/ds_showArrivalOutlay.xsd"
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox16.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldNote"))
        Me.TextBox16.Location = New System.Drawing.Point(192, 184)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox16.Size = New System.Drawing.Size(320, 56)
        Me.TextBox16.TabIndex = 80
        Me.TextBox16.Text = ""
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox15.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldName"))
        Me.TextBox15.Location = New System.Drawing.Point(360, 104)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(152, 20)
        Me.TextBox15.TabIndex = 65
        Me.TextBox15.Text = ""
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox14.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldPayDate"))
        Me.TextBox14.Location = New System.Drawing.Point(448, 64)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(64, 20)
        Me.TextBox14.TabIndex = 52
        Me.TextBox14.Text = ""
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox13.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldPayNom"))
        Me.TextBox13.Location = New System.Drawing.Point(360, 64)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(80, 20)
        Me.TextBox13.TabIndex = 48
        Me.TextBox13.Text = ""
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox12.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldWayBillDate"))
        Me.TextBox12.Location = New System.Drawing.Point(448, 24)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(64, 20)
        Me.TextBox12.TabIndex = 42
        Me.TextBox12.Text = ""
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox11.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldWayBillNom"))
        Me.TextBox11.Location = New System.Drawing.Point(296, 24)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(144, 20)
        Me.TextBox11.TabIndex = 38
        Me.TextBox11.Text = ""
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox10.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldBillDate"))
        Me.TextBox10.Location = New System.Drawing.Point(224, 24)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(64, 20)
        Me.TextBox10.TabIndex = 36
        Me.TextBox10.Text = ""
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox9.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldBillNom"))
        Me.TextBox9.Location = New System.Drawing.Point(96, 24)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(120, 20)
        Me.TextBox9.TabIndex = 34
        Me.TextBox9.Text = ""
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.Expr1"))
        Me.TextBox7.Location = New System.Drawing.Point(272, 104)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7.TabIndex = 60
        Me.TextBox7.Text = ""
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldPrice"))
        Me.TextBox6.Location = New System.Drawing.Point(192, 104)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(72, 20)
        Me.TextBox6.TabIndex = 58
        Me.TextBox6.Text = ""
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldQuantity"))
        Me.TextBox5.Location = New System.Drawing.Point(112, 104)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(72, 20)
        Me.TextBox5.TabIndex = 56
        Me.TextBox5.Text = ""
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldSum"))
        Me.TextBox4.Location = New System.Drawing.Point(24, 104)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4.TabIndex = 54
        Me.TextBox4.Text = ""
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldNameModelOutlay"))
        Me.TextBox3.Location = New System.Drawing.Point(192, 64)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(160, 20)
        Me.TextBox3.TabIndex = 46
        Me.TextBox3.Text = ""
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldNameTypeOutlay"))
        Me.TextBox2.Location = New System.Drawing.Point(24, 64)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(160, 20)
        Me.TextBox2.TabIndex = 44
        Me.TextBox2.Text = ""
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(192, 168)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 16)
        Me.Label16.TabIndex = 48
        Me.Label16.Text = "Примечание"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(392, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 16)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "Поставщик"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(456, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "От"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(360, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 16)
        Me.Label13.TabIndex = 45
        Me.Label13.Text = "Платёжка"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(432, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 16)
        Me.Label12.TabIndex = 44
        Me.Label12.Text = "Дата накладной"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(304, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 16)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = "Номер накладной"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(224, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Дата счета"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(128, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 16)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "Номер счета"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(272, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 16)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "Ед .измерения"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(192, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Цена"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(112, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Количество"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Сумма"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(200, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Вид"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Тип"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Дата поступления"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldDate"))
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(24, 24)
        Me.TextBox1.MaxLength = 10
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(64, 20)
        Me.TextBox1.TabIndex = 32
        Me.TextBox1.Text = ""
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(408, 128)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(88, 16)
        Me.Label35.TabIndex = 169
        Me.Label35.Text = "Дополнение"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(240, 128)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(116, 16)
        Me.Label34.TabIndex = 168
        Me.Label34.Text = "Плательщик"
        '
        'txtCourseU
        '
        Me.txtCourseU.BackColor = System.Drawing.SystemColors.Window
        Me.txtCourseU.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldCourseU"))
        Me.txtCourseU.Location = New System.Drawing.Point(24, 144)
        Me.txtCourseU.MaxLength = 15
        Me.txtCourseU.Name = "txtCourseU"
        Me.txtCourseU.ReadOnly = True
        Me.txtCourseU.Size = New System.Drawing.Size(80, 20)
        Me.txtCourseU.TabIndex = 70
        Me.txtCourseU.Text = ""
        Me.txtCourseU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(24, 128)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(72, 16)
        Me.Label26.TabIndex = 166
        Me.Label26.Text = "Курс У.Е."
        '
        'txtPriceU
        '
        Me.txtPriceU.BackColor = System.Drawing.SystemColors.Window
        Me.txtPriceU.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldPriceU"))
        Me.txtPriceU.Location = New System.Drawing.Point(112, 144)
        Me.txtPriceU.MaxLength = 20
        Me.txtPriceU.Name = "txtPriceU"
        Me.txtPriceU.ReadOnly = True
        Me.txtPriceU.Size = New System.Drawing.Size(72, 20)
        Me.txtPriceU.TabIndex = 74
        Me.txtPriceU.Text = ""
        Me.txtPriceU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(120, 128)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(88, 16)
        Me.Label29.TabIndex = 167
        Me.Label29.Text = "Цена в У.Е."
        '
        'txtPayer
        '
        Me.txtPayer.BackColor = System.Drawing.SystemColors.Window
        Me.txtPayer.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldNameFirm"))
        Me.txtPayer.Location = New System.Drawing.Point(192, 144)
        Me.txtPayer.MaxLength = 20
        Me.txtPayer.Name = "txtPayer"
        Me.txtPayer.ReadOnly = True
        Me.txtPayer.Size = New System.Drawing.Size(208, 20)
        Me.txtPayer.TabIndex = 76
        Me.txtPayer.Text = ""
        '
        'txtDop
        '
        Me.txtDop.BackColor = System.Drawing.SystemColors.Window
        Me.txtDop.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds_showArrivalOutlay1, "tblArrivalOutlay.fldNameDop"))
        Me.txtDop.Location = New System.Drawing.Point(408, 144)
        Me.txtDop.MaxLength = 20
        Me.txtDop.Name = "txtDop"
        Me.txtDop.ReadOnly = True
        Me.txtDop.Size = New System.Drawing.Size(104, 20)
        Me.txtDop.TabIndex = 78
        Me.txtDop.Text = ""
        '
        'frmShowArrivalOutlay1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(534, 246)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtDop, Me.txtPayer, Me.Label35, Me.Label34, Me.txtCourseU, Me.Label26, Me.txtPriceU, Me.Label29, Me.TextBox16, Me.TextBox15, Me.TextBox14, Me.TextBox13, Me.TextBox12, Me.TextBox11, Me.TextBox10, Me.TextBox9, Me.TextBox7, Me.TextBox6, Me.TextBox5, Me.TextBox4, Me.TextBox3, Me.TextBox2, Me.Label16, Me.Label15, Me.Label14, Me.Label13, Me.Label12, Me.Label11, Me.Label10, Me.Label9, Me.Label7, Me.Label6, Me.Label5, Me.Label4, Me.Label3, Me.Label2, Me.Label1, Me.TextBox1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShowArrivalOutlay1"
        Me.Text = "Сведения о партии товара"
        CType(Me.Ds_showArrivalOutlay1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
