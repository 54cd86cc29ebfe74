Partial Public Class repo_SeleCertificateInput
    Inherits parent

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(repo_SeleCertificateInput))
        Me.sdaAkt = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.sdaDevice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.sdaPlace = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.sdaPeople = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.Ds_repo_SeleCertificateInput1 = New Computers_Keeper.ds_repo_SeleCertificateInput
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.nameOrg = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.time = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.inv = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dolDir = New System.Windows.Forms.TextBox
        Me.rash = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.name1 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me._of = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.documentation = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.conclusion = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.test = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.completion = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.condition = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.har = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.pass = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.nom = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.dw = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.order = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.nameD = New System.Windows.Forms.TextBox
        Me.supp = New System.Windows.Forms.TextBox
        Me.shop = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.gw = New System.Windows.Forms.TextBox
        Me.basisT = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.fio6 = New System.Windows.Forms.TextBox
        Me.kom6 = New System.Windows.Forms.TextBox
        Me.fio7 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.fio3 = New System.Windows.Forms.TextBox
        Me.fio5 = New System.Windows.Forms.TextBox
        Me.fio4 = New System.Windows.Forms.TextBox
        Me.fio2 = New System.Windows.Forms.TextBox
        Me.fio1 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.kom3 = New System.Windows.Forms.TextBox
        Me.kom5 = New System.Windows.Forms.TextBox
        Me.kom4 = New System.Windows.Forms.TextBox
        Me.kom2 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.kom1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Ds_repo_SeleCertificateInput1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'sdaAkt
        '
        Me.sdaAkt.DeleteCommand = Me.OleDbDeleteCommand1
        Me.sdaAkt.InsertCommand = Me.OleDbInsertCommand1
        Me.sdaAkt.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaAkt.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblCertificate", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldKod", "fldKod"), New System.Data.Common.DataColumnMapping("fldDolDir", "fldDolDir"), New System.Data.Common.DataColumnMapping("fldRash", "fldRash"), New System.Data.Common.DataColumnMapping("fldNameOrg", "fldNameOrg"), New System.Data.Common.DataColumnMapping("fldTime", "fldTime"), New System.Data.Common.DataColumnMapping("fldIn", "fldIn"), New System.Data.Common.DataColumnMapping("fldSn", "fldSn"), New System.Data.Common.DataColumnMapping("fldOrder", "fldOrder"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldSupp", "fldSupp"), New System.Data.Common.DataColumnMapping("fldShop", "fldShop"), New System.Data.Common.DataColumnMapping("fldBillDate", "fldBillDate"), New System.Data.Common.DataColumnMapping("fldBillNom", "fldBillNom"), New System.Data.Common.DataColumnMapping("fldGw", "fldGw"), New System.Data.Common.DataColumnMapping("fldDw", "fldDw"), New System.Data.Common.DataColumnMapping("fldNom", "fldNom"), New System.Data.Common.DataColumnMapping("fldPass", "fldPass"), New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), New System.Data.Common.DataColumnMapping("fldCondition", "fldCondition"), New System.Data.Common.DataColumnMapping("fldCompletion", "fldCompletion"), New System.Data.Common.DataColumnMapping("fldTest", "fldTest"), New System.Data.Common.DataColumnMapping("fldConclusion", "fldConclusion"), New System.Data.Common.DataColumnMapping("fldDocumentation", "fldDocumentation"), New System.Data.Common.DataColumnMapping("fldKom1", "fldKom1"), New System.Data.Common.DataColumnMapping("fldKom2", "fldKom2"), New System.Data.Common.DataColumnMapping("fldKom3", "fldKom3"), New System.Data.Common.DataColumnMapping("fldKom4", "fldKom4"), New System.Data.Common.DataColumnMapping("fldKom5", "fldKom5"), New System.Data.Common.DataColumnMapping("fldFio1", "fldFio1"), New System.Data.Common.DataColumnMapping("fldFio2", "fldFio2"), New System.Data.Common.DataColumnMapping("fldFio3", "fldFio3"), New System.Data.Common.DataColumnMapping("fldFio4", "fldFio4"), New System.Data.Common.DataColumnMapping("fldFio5", "fldFio5"), New System.Data.Common.DataColumnMapping("fldFio6", "fldFio6"), New System.Data.Common.DataColumnMapping("fldBasis", "fldBasis"), New System.Data.Common.DataColumnMapping("fldName1", "fldName1"), New System.Data.Common.DataColumnMapping("fldOf", "fldOf"), New System.Data.Common.DataColumnMapping("fldKom6", "fldKom6"), New System.Data.Common.DataColumnMapping("fldFio7", "fldFio7")})})
        Me.sdaAkt.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tblCertificate WHERE (fldKod = ?) AND (fldBasis = ? OR ? IS NULL AND " & _
            "fldBasis IS NULL) AND (fldBillDate = ? OR ? IS NULL AND fldBillDate IS NULL) AND" & _
            " (fldBillNom = ? OR ? IS NULL AND fldBillNom IS NULL) AND (fldCompletion = ? OR " & _
            "? IS NULL AND fldCompletion IS NULL) AND (fldConclusion = ? OR ? IS NULL AND fld" & _
            "Conclusion IS NULL) AND (fldCondition = ? OR ? IS NULL AND fldCondition IS NULL)" & _
            " AND (fldDocumentation = ? OR ? IS NULL AND fldDocumentation IS NULL) AND (fldDo" & _
            "lDir = ? OR ? IS NULL AND fldDolDir IS NULL) AND (fldDw = ? OR ? IS NULL AND fldD" & _
            "w IS NULL) AND (fldFio1 = ? OR ? IS NULL AND fldFio1 IS NULL) AND (fldFio2 = ? OR" & _
            " ? IS NULL AND fldFio2 IS NULL) AND (fldFio3 = ? OR ? IS NULL AND fldFio3 IS NUL" & _
            "L) AND (fldFio4 = ? OR ? IS NULL AND fldFio4 IS NULL) AND (fldFio5 = ? OR ? IS N" & _
            "ULL AND fldFio5 IS NULL) AND (fldFio6 = ? OR ? IS NULL AND fldFio6 IS NULL) AND " & _
            "(fldFio7 = ? OR ? IS NULL AND fldFio7 IS NULL) AND (fldGw = ? OR ? IS NULL AND f" & _
            "ldGw IS NULL) AND (fldHar = ? OR ? IS NULL AND fldHar IS NULL) AND (fldIn = ? OR" & _
            " ? IS NULL AND fldIn IS NULL) AND (fldKom1 = ? OR ? IS NULL AND fldKom1 IS NULL)" & _
            " AND (fldKom2 = ? OR ? IS NULL AND fldKom2 IS NULL) AND (fldKom3 = ? OR ? IS NUL" & _
            "L AND fldKom3 IS NULL) AND (fldKom4 = ? OR ? IS NULL AND fldKom4 IS NULL) AND (f" & _
            "ldKom5 = ? OR ? IS NULL AND fldKom5 IS NULL) AND (fldKom6 = ? OR ? IS NULL AND f" & _
            "ldKom6 IS NULL) AND (fldName = ? OR ? IS NULL AND fldName IS NULL) AND (fldName1" & _
            " = ? OR ? IS NULL AND fldName1 IS NULL) AND (fldNameOrg = ? OR ? IS NULL AND fld" & _
            "NameOrg IS NULL) AND (fldNom = ? OR ? IS NULL AND fldNom IS NULL) AND (fldOf = ?" & _
            " OR ? IS NULL AND fldOf IS NULL) AND (fldOrder = ? OR ? IS NULL AND fldOrder IS N" & _
            "ULL) AND (fldPass = ? OR ? IS NULL AND fldPass IS NULL) AND (fldRash = ? OR ? IS" & _
            " NULL AND fldRash IS NULL) AND (fldShop = ? OR ? IS NULL AND fldShop IS NULL) AND" & _
            " (fldSn = ? OR ? IS NULL AND fldSn IS NULL) AND (fldSupp = ? OR ? IS NULL AND fld" & _
            "Supp IS NULL) AND (fldTest = ? OR ? IS NULL AND fldTest IS NULL) AND (fldTime = ?" & _
            " OR ? IS NULL AND fldTime IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.odc
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKod", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKod", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBasis", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBasis", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBasis1", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBasis", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillDate1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillNom1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldCompletion", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldCompletion", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldCompletion1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldCompletion", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldConclusion", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldConclusion", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldConclusion1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldConclusion", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldCondition", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldCondition", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldCondition1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldCondition", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDocumentation", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDocumentation", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDocumentation1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDocumentation", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDolDir", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDolDir", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDolDir1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDolDir", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDw", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDw", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDw1", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDw", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio1", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio11", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio2", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio21", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio3", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio31", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio4", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio41", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio5", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio51", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio6", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio61", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio7", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio71", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGw", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGw", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGw1", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGw", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldIn", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldIn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldIn1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldIn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom1", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom11", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom2", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom21", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom3", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom31", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom4", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom41", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom5", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom51", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom6", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom61", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName11", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName12", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameOrg", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameOrg", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameOrg1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameOrg", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNom", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNom1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOf", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOf", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOf1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOf", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOrder", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOrder", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOrder1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOrder", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPass", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPass", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPass1", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPass", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldRash", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRash", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldRash1", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRash", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldShop", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldShop1", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSn", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSn1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSupp", System.Data.OleDb.OleDbType.VarWChar, 160, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSupp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSupp1", System.Data.OleDb.OleDbType.VarWChar, 160, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSupp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTest", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTest", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTest1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTest", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTime", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTime1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTime", System.Data.DataRowVersion.Original, Nothing))
        '
        'odc
        '
        Me.odc.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & _
            ";User ID=Admin;Data Source=Computers Keeper.mdb;Mode=Share Deny None;Extended Pr" & _
            "operties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:D" & _
            "atabase Password="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet" & _
            " OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:N" & _
            "ew Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt " & _
            "Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Wit" & _
            "hout Replica Repair=False;Jet OLEDB:SFP=False"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblCertificate(fldKod, fldDolDir, fldRash, fldNameOrg, fldTime, fldIn," & _
            " fldSn, fldOrder, fldName, fldSupp, fldShop, fldBillDate, fldBillNom, fldGw, fldD" & _
            "w, fldNom, fldPass, fldHar, fldCondition, fldCompletion, fldTest, fldConclusion, " & _
            "fldDocumentation, fldKom1, fldKom2, fldKom3, fldKom4, fldKom5, fldFio1, fldFio2, " & _
            "fldFio3, fldFio4, fldFio5, fldFio6, fldBasis, fldName1, fldOf, fldKom6, fldFio7) " & _
            "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.odc
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKod", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKod"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDolDir", System.Data.OleDb.OleDbType.VarWChar, 50, "fldDolDir"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldRash", System.Data.OleDb.OleDbType.VarWChar, 80, "fldRash"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameOrg", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameOrg"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTime", System.Data.OleDb.OleDbType.VarWChar, 40, "fldTime"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldIn", System.Data.OleDb.OleDbType.VarWChar, 50, "fldIn"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldSn", System.Data.OleDb.OleDbType.VarWChar, 40, "fldSn"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOrder", System.Data.OleDb.OleDbType.VarWChar, 40, "fldOrder"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 200, "fldName"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldSupp", System.Data.OleDb.OleDbType.VarWChar, 160, "fldSupp"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldShop", System.Data.OleDb.OleDbType.VarWChar, 80, "fldShop"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 10, "fldBillDate"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 20, "fldBillNom"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldGw", System.Data.OleDb.OleDbType.VarWChar, 100, "fldGw"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDw", System.Data.OleDb.OleDbType.VarWChar, 100, "fldDw"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNom", System.Data.OleDb.OleDbType.VarWChar, 200, "fldNom"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPass", System.Data.OleDb.OleDbType.VarWChar, 80, "fldPass"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHar", System.Data.OleDb.OleDbType.VarWChar, 200, "fldHar"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldCondition", System.Data.OleDb.OleDbType.VarWChar, 200, "fldCondition"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldCompletion", System.Data.OleDb.OleDbType.VarWChar, 200, "fldCompletion"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTest", System.Data.OleDb.OleDbType.VarWChar, 200, "fldTest"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldConclusion", System.Data.OleDb.OleDbType.VarWChar, 200, "fldConclusion"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDocumentation", System.Data.OleDb.OleDbType.VarWChar, 200, "fldDocumentation"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKom1", System.Data.OleDb.OleDbType.VarWChar, 60, "fldKom1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKom2", System.Data.OleDb.OleDbType.VarWChar, 60, "fldKom2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKom3", System.Data.OleDb.OleDbType.VarWChar, 60, "fldKom3"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKom4", System.Data.OleDb.OleDbType.VarWChar, 60, "fldKom4"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKom5", System.Data.OleDb.OleDbType.VarWChar, 60, "fldKom5"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio1", System.Data.OleDb.OleDbType.VarWChar, 60, "fldFio1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio2", System.Data.OleDb.OleDbType.VarWChar, 60, "fldFio2"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio3", System.Data.OleDb.OleDbType.VarWChar, 60, "fldFio3"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio4", System.Data.OleDb.OleDbType.VarWChar, 60, "fldFio4"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio5", System.Data.OleDb.OleDbType.VarWChar, 60, "fldFio5"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio6", System.Data.OleDb.OleDbType.VarWChar, 60, "fldFio6"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBasis", System.Data.OleDb.OleDbType.VarWChar, 80, "fldBasis"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName1", System.Data.OleDb.OleDbType.VarWChar, 200, "fldName1"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOf", System.Data.OleDb.OleDbType.VarWChar, 10, "fldOf"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKom6", System.Data.OleDb.OleDbType.VarWChar, 60, "fldKom6"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio7", System.Data.OleDb.OleDbType.VarWChar, 60, "fldFio7"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT fldKod, fldDolDir, fldRash, fldNameOrg, fldTime, fldIn, fldSn, fldOrder, fl" & _
            "dName, fldSupp, fldShop, fldBillDate, fldBillNom, fldGw, fldDw, fldNom, fldPass, " & _
            "fldHar, fldCondition, fldCompletion, fldTest, fldConclusion, fldDocumentation, fl" & _
            "dKom1, fldKom2, fldKom3, fldKom4, fldKom5, fldFio1, fldFio2, fldFio3, fldFio4, fl" & _
            "dFio5, fldFio6, fldBasis, fldName1, fldOf, fldKom6, fldFio7 FROM tblCertificate"
        Me.OleDbSelectCommand1.Connection = Me.odc
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tblCertificate SET fldKod = ?, fldDolDir = ?, fldRash = ?, fldNameOrg = ?," & _
            " fldTime = ?, fldIn = ?, fldSn = ?, fldOrder = ?, fldName = ?, fldSupp = ?, fldSh" & _
            "op = ?, fldBillDate = ?, fldBillNom = ?, fldGw = ?, fldDw = ?, fldNom = ?, fldPas" & _
            "s = ?, fldHar = ?, fldCondition = ?, fldCompletion = ?, fldTest = ?, fldConclusio" & _
            "n = ?, fldDocumentation = ?, fldKom1 = ?, fldKom2 = ?, fldKom3 = ?, fldKom4 = ?, " & _
            "fldKom5 = ?, fldFio1 = ?, fldFio2 = ?, fldFio3 = ?, fldFio4 = ?, fldFio5 = ?, fld" & _
            "Fio6 = ?, fldBasis = ?, fldName1 = ?, fldOf = ?, fldKom6 = ?, fldFio7 = ? WHERE (" & _
            "fldKod = ?) AND (fldBasis = ? OR ? IS NULL AND fldBasis IS NULL) AND (fldBillDate" & _
            " = ? OR ? IS NULL AND fldBillDate IS NULL) AND (fldBillNom = ? OR ? IS NULL AND f" & _
            "ldBillNom IS NULL) AND (fldCompletion = ? OR ? IS NULL AND fldCompletion IS NULL)" & _
            " AND (fldConclusion = ? OR ? IS NULL AND fldConclusion IS NULL) AND (fldCondition" & _
            " = ? OR ? IS NULL AND fldCondition IS NULL) AND (fldDocumentation = ? OR ? IS NUL" & _
            "L AND fldDocumentation IS NULL) AND (fldDolDir = ? OR ? IS NULL AND fldDolDir IS " & _
            "NULL) AND (fldDw = ? OR ? IS NULL AND fldDw IS NULL) AND (fldFio1 = ? OR ? IS NUL" & _
            "L AND fldFio1 IS NULL) AND (fldFio2 = ? OR ? IS NULL AND fldFio2 IS NULL) AND (fl" & _
            "dFio3 = ? OR ? IS NULL AND fldFio3 IS NULL) AND (fldFio4 = ? OR ? IS NULL AND fld" & _
            "Fio4 IS NULL) AND (fldFio5 = ? OR ? IS NULL AND fldFio5 IS NULL) AND (fldFio6 = ?" & _
            " OR ? IS NULL AND fldFio6 IS NULL) AND (fldFio7 = ? OR ? IS NULL AND fldFio7 IS N" & _
            "ULL) AND (fldGw = ? OR ? IS NULL AND fldGw IS NULL) AND (fldHar = ? OR ? IS NULL " & _
            "AND fldHar IS NULL) AND (fldIn = ? OR ? IS NULL AND fldIn IS NULL) AND (fldKom1 =" & _
            " ? OR ? IS NULL AND fldKom1 IS NULL) AND (fldKom2 = ? OR ? IS NULL AND fldKom2 IS" & _
            " NULL) AND (fldKom3 = ? OR ? IS NULL AND fldKom3 IS NULL) AND (fldKom4 = ? OR ? I" & _
            "S NULL AND fldKom4 IS NULL) AND (fldKom5 = ? OR ? IS NULL AND fldKom5 IS NULL) AN" & _
            "D (fldKom6 = ? OR ? IS NULL AND fldKom6 IS NULL) AND (fldName = ? OR ? IS NULL AN" & _
            "D fldName IS NULL) AND (fldName1 = ? OR ? IS NULL AND fldName1 IS NULL) AND (fldN" & _
            "ameOrg = ? OR ? IS NULL AND fldNameOrg IS NULL) AND (fldNom = ? OR ? IS NULL AND " & _
            "fldNom IS NULL) AND (fldOf = ? OR ? IS NULL AND fldOf IS NULL) AND (fldOrder = ? " & _
            "OR ? IS NULL AND fldOrder IS NULL) AND (fldPass = ? OR ? IS NULL AND fldPass IS N" & _
            "ULL) AND (fldRash = ? OR ? IS NULL AND fldRash IS NULL) AND (fldShop = ? OR ? IS " & _
            "NULL AND fldShop IS NULL) AND (fldSn = ? OR ? IS NULL AND fldSn IS NULL) AND (fld" & _
            "Supp = ? OR ? IS NULL AND fldSupp IS NULL) AND (fldTest = ? OR ? IS NULL AND fldT" & _
            "est IS NULL) AND (fldTime = ? OR ? IS NULL AND fldTime IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.odc
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKod", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKod"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDolDir", System.Data.OleDb.OleDbType.VarWChar, 50, "fldDolDir"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldRash", System.Data.OleDb.OleDbType.VarWChar, 80, "fldRash"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNameOrg", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNameOrg"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTime", System.Data.OleDb.OleDbType.VarWChar, 40, "fldTime"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldIn", System.Data.OleDb.OleDbType.VarWChar, 50, "fldIn"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldSn", System.Data.OleDb.OleDbType.VarWChar, 40, "fldSn"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOrder", System.Data.OleDb.OleDbType.VarWChar, 40, "fldOrder"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 200, "fldName"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldSupp", System.Data.OleDb.OleDbType.VarWChar, 160, "fldSupp"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldShop", System.Data.OleDb.OleDbType.VarWChar, 80, "fldShop"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 10, "fldBillDate"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 20, "fldBillNom"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldGw", System.Data.OleDb.OleDbType.VarWChar, 100, "fldGw"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDw", System.Data.OleDb.OleDbType.VarWChar, 100, "fldDw"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNom", System.Data.OleDb.OleDbType.VarWChar, 200, "fldNom"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPass", System.Data.OleDb.OleDbType.VarWChar, 80, "fldPass"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHar", System.Data.OleDb.OleDbType.VarWChar, 200, "fldHar"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldCondition", System.Data.OleDb.OleDbType.VarWChar, 200, "fldCondition"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldCompletion", System.Data.OleDb.OleDbType.VarWChar, 200, "fldCompletion"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTest", System.Data.OleDb.OleDbType.VarWChar, 200, "fldTest"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldConclusion", System.Data.OleDb.OleDbType.VarWChar, 200, "fldConclusion"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDocumentation", System.Data.OleDb.OleDbType.VarWChar, 200, "fldDocumentation"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKom1", System.Data.OleDb.OleDbType.VarWChar, 60, "fldKom1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKom2", System.Data.OleDb.OleDbType.VarWChar, 60, "fldKom2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKom3", System.Data.OleDb.OleDbType.VarWChar, 60, "fldKom3"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKom4", System.Data.OleDb.OleDbType.VarWChar, 60, "fldKom4"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKom5", System.Data.OleDb.OleDbType.VarWChar, 60, "fldKom5"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio1", System.Data.OleDb.OleDbType.VarWChar, 60, "fldFio1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio2", System.Data.OleDb.OleDbType.VarWChar, 60, "fldFio2"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio3", System.Data.OleDb.OleDbType.VarWChar, 60, "fldFio3"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio4", System.Data.OleDb.OleDbType.VarWChar, 60, "fldFio4"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio5", System.Data.OleDb.OleDbType.VarWChar, 60, "fldFio5"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio6", System.Data.OleDb.OleDbType.VarWChar, 60, "fldFio6"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBasis", System.Data.OleDb.OleDbType.VarWChar, 80, "fldBasis"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName1", System.Data.OleDb.OleDbType.VarWChar, 200, "fldName1"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOf", System.Data.OleDb.OleDbType.VarWChar, 10, "fldOf"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKom6", System.Data.OleDb.OleDbType.VarWChar, 60, "fldKom6"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio7", System.Data.OleDb.OleDbType.VarWChar, 60, "fldFio7"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKod", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKod", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBasis", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBasis", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBasis1", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBasis", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillDate1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillNom1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldCompletion", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldCompletion", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldCompletion1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldCompletion", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldConclusion", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldConclusion", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldConclusion1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldConclusion", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldCondition", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldCondition", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldCondition1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldCondition", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDocumentation", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDocumentation", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDocumentation1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDocumentation", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDolDir", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDolDir", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDolDir1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDolDir", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDw", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDw", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDw1", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDw", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio1", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio11", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio2", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio21", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio3", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio31", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio4", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio41", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio5", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio51", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio6", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio61", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio7", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio71", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGw", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGw", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGw1", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGw", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldIn", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldIn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldIn1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldIn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom1", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom11", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom2", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom21", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom3", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom31", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom4", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom41", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom5", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom51", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom6", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKom61", System.Data.OleDb.OleDbType.VarWChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKom6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName11", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName12", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameOrg", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameOrg", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNameOrg1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNameOrg", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNom", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNom1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOf", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOf", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOf1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOf", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOrder", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOrder", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOrder1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOrder", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPass", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPass", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPass1", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPass", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldRash", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRash", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldRash1", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRash", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldShop", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldShop1", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSn", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSn1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSupp", System.Data.OleDb.OleDbType.VarWChar, 160, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSupp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSupp1", System.Data.OleDb.OleDbType.VarWChar, 160, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSupp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTest", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTest", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTest1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTest", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTime", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTime1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTime", System.Data.DataRowVersion.Original, Nothing))
        '
        'sdaDevice
        '
        Me.sdaDevice.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaDevice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameType", "fldNameType"), New System.Data.Common.DataColumnMapping("fldNameModel", "fldNameModel"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldKodType", "fldKodType"), New System.Data.Common.DataColumnMapping("fldKodModel", "fldKodModel"), New System.Data.Common.DataColumnMapping("fldKodSupplier", "fldKodSupplier"), New System.Data.Common.DataColumnMapping("fldSerNom", "fldSerNom"), New System.Data.Common.DataColumnMapping("fldInvNom", "fldInvNom"), New System.Data.Common.DataColumnMapping("fldWayBillNom", "fldWayBillNom"), New System.Data.Common.DataColumnMapping("fldWayBillDate", "fldWayBillDate"), New System.Data.Common.DataColumnMapping("fldBillNom", "fldBillNom"), New System.Data.Common.DataColumnMapping("fldBillDate", "fldBillDate"), New System.Data.Common.DataColumnMapping("fldPayNom", "fldPayNom"), New System.Data.Common.DataColumnMapping("fldPayDate", "fldPayDate"), New System.Data.Common.DataColumnMapping("fldGarNom", "fldGarNom"), New System.Data.Common.DataColumnMapping("fldGarDate", "fldGarDate"), New System.Data.Common.DataColumnMapping("fldGarPeriod", "fldGarPeriod"), New System.Data.Common.DataColumnMapping("fldGarTo", "fldGarTo"), New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice"), New System.Data.Common.DataColumnMapping("fldKodState", "fldKodState"), New System.Data.Common.DataColumnMapping("fldKodDriver", "fldKodDriver"), New System.Data.Common.DataColumnMapping("fldMakeDate", "fldMakeDate"), New System.Data.Common.DataColumnMapping("fldLiquidate", "fldLiquidate"), New System.Data.Common.DataColumnMapping("fldKodLiquidate", "fldKodLiquidate"), New System.Data.Common.DataColumnMapping("fldDatePlacing", "fldDatePlacing"), New System.Data.Common.DataColumnMapping("fldFioPlacing", "fldFioPlacing"), New System.Data.Common.DataColumnMapping("fldKodPlacing", "fldKodPlacing"), New System.Data.Common.DataColumnMapping("fldProf", "fldProf"), New System.Data.Common.DataColumnMapping("fldHistoryProf", "fldHistoryProf"), New System.Data.Common.DataColumnMapping("fldHistoryMove", "fldHistoryMove"), New System.Data.Common.DataColumnMapping("fldKodDevice1", "fldKodDevice1"), New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldDatePost", "fldDatePost"), New System.Data.Common.DataColumnMapping("fldKompl", "fldKompl"), New System.Data.Common.DataColumnMapping("fldRas", "fldRas"), New System.Data.Common.DataColumnMapping("fldKodDeviceOld", "fldKodDeviceOld"), New System.Data.Common.DataColumnMapping("Expr1", "Expr1"), New System.Data.Common.DataColumnMapping("Expr2", "Expr2"), New System.Data.Common.DataColumnMapping("Expr3", "Expr3")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprSupplier.fldName, " & _
            "tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice." & _
            "fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom," & _
            " tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevic" & _
            "e.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, t" & _
            "blDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGa" & _
            "rTo, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice" & _
            ".fldMakeDate, tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice.fldDat" & _
            "ePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, tblDevice.fldProf, tb" & _
            "lDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice1, tblDev" & _
            "ice.fldKodDepot, tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fldDatePost," & _
            " tblDevice.fldKompl, tblDevice.fldRas, tblDevice.fldKodDeviceOld, tblSprModel.fldK" & _
            "odModel AS Expr1, tblSprSupplier.fldKodSupplier AS Expr2, tblSprType.fldKodType A" & _
            "S Expr3 FROM tblDevice INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tb" & _
            "lSprSupplier.fldKodSupplier, tblSprModel, tblSprType WHERE (tblDevice.fldKodDevic" & _
            "e = ?) AND (tblDevice.fldKodModel = tblSprModel.fldKodModel) AND (tblDevice.fldK" & _
            "odType = tblSprType.fldKodType)"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"))
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=Computers" & _
            " Keeper.mdb;Mode=Share Deny None;Extended Propertie" & _
            "s="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database P" & _
            "assword="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Gl" & _
            "obal Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Databa" & _
            "se Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database" & _
            "=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Rep" & _
            "lica Repair=False;Jet OLEDB:SFP=False"
        '
        'sdaPlace
        '
        Me.sdaPlace.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaPlace.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPlace", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameShop", "fldNameShop"), New System.Data.Common.DataColumnMapping("fldNameFirm", "fldNameFirm"), New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName"), New System.Data.Common.DataColumnMapping("fldKodDomain", "fldKodDomain"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldIconPlace", "fldIconPlace"), New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("Expr1", "Expr1"), New System.Data.Common.DataColumnMapping("Expr2", "Expr2"), New System.Data.Common.DataColumnMapping("Expr3", "Expr3")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSi" & _
            "te.fldNameSite, tblSprPlace.fldKodPlace, tblSprPlace.fldKodFirm, tblSprPlace.fldK" & _
            "odShop, tblSprPlace.fldKodSite, tblSprPlace.fldKodPeople, tblSprPlace.fldName, tb" & _
            "lSprPlace.fldNetName, tblSprPlace.fldKodDomain, tblSprPlace.fldOperator, tblSprPl" & _
            "ace.fldNote, tblSprPlace.fldIconPlace, tblSprPlace.fldHar, tblSprPlace.fldAdr, tb" & _
            "lSite.fldKodSite AS Expr1, tblSprFirm.fldKodFirm AS Expr2, tblSprShop.fldKodShop " & _
            "AS Expr3 FROM tblSprPlace INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSp" & _
            "rShop.fldKodShop, tblSite, tblSprFirm WHERE (tblSprPlace.fldKodPlace = ?) AND (tb" & _
            "lSprPlace.fldKodSite = tblSite.fldKodSite) AND (tblSprPlace.fldKodFirm = tblSprF" & _
            "irm.fldKodFirm)"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        '
        'sdaPeople
        '
        Me.sdaPeople.SelectCommand = Me.OleDbSelectCommand4
        Me.sdaPeople.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPeople", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldNameShop", "fldNameShop"), New System.Data.Common.DataColumnMapping("fldNameFirm", "fldNameFirm"), New System.Data.Common.DataColumnMapping("fldNameSite", "fldNameSite"), New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm"), New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop"), New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite"), New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), New System.Data.Common.DataColumnMapping("fldFio", "fldFio"), New System.Data.Common.DataColumnMapping("fldTn", "fldTn"), New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName"), New System.Data.Common.DataColumnMapping("fldPhone", "fldPhone"), New System.Data.Common.DataColumnMapping("fldKodDomain", "fldKodDomain"), New System.Data.Common.DataColumnMapping("fldIco", "fldIco"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), New System.Data.Common.DataColumnMapping("fldDol", "fldDol"), New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), New System.Data.Common.DataColumnMapping("Expr1", "Expr1"), New System.Data.Common.DataColumnMapping("Expr2", "Expr2"), New System.Data.Common.DataColumnMapping("Expr3", "Expr3")})})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSi" & _
            "te.fldNameSite, tblSprPeople.fldKodFirm, tblSprPeople.fldKodShop, tblSprPeople.fl" & _
            "dKodSite, tblSprPeople.fldKodPeople, tblSprPeople.fldFio, tblSprPeople.fldTn, tbl" & _
            "SprPeople.fldAdr, tblSprPeople.fldNetName, tblSprPeople.fldPhone, tblSprPeople.fl" & _
            "dKodDomain, tblSprPeople.fldIco, tblSprPeople.fldOperator, tblSprPeople.fldNote, " & _
            "tblSprPeople.fldDol, tblSprPeople.fldKodPlace, tblSite.fldKodSite AS Expr1, tblSp" & _
            "rFirm.fldKodFirm AS Expr2, tblSprShop.fldKodShop AS Expr3 FROM tblSprPeople INNER" & _
            " JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop, tblSprFirm, " & _
            "tblSite WHERE (tblSprPeople.fldKodPeople = ?) AND (tblSprPeople.fldKodSite = tblS" & _
            "ite.fldKodSite) AND (tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm)"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        '
        'Ds_repo_SeleCertificateInput1
        '
        Me.Ds_repo_SeleCertificateInput1.DataSetName = "ds_repo_SeleCertificateInput"
        Me.Ds_repo_SeleCertificateInput1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_repo_SeleCertificateInput1.Namespace = "http://www.tempuri.org/ds_repo_SeleCertificateInput.xsd"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.nameOrg, Me.Label1, Me.time, Me.Label4, Me.inv, Me.Label2})
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(480, 48)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'nameOrg
        '
        Me.nameOrg.Location = New System.Drawing.Point(48, 16)
        Me.nameOrg.MaxLength = 30
        Me.nameOrg.Name = "nameOrg"
        Me.nameOrg.Size = New System.Drawing.Size(176, 20)
        Me.nameOrg.TabIndex = 2
        Me.nameOrg.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(232, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Срок службы"
        '
        'time
        '
        Me.time.Location = New System.Drawing.Point(312, 16)
        Me.time.MaxLength = 15
        Me.time.Name = "time"
        Me.time.Size = New System.Drawing.Size(40, 20)
        Me.time.TabIndex = 4
        Me.time.Text = "5 лет"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(360, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Инв. №"
        '
        'inv
        '
        Me.inv.Location = New System.Drawing.Point(408, 16)
        Me.inv.MaxLength = 40
        Me.inv.Name = "inv"
        Me.inv.Size = New System.Drawing.Size(64, 20)
        Me.inv.TabIndex = 6
        Me.inv.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Орг."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.dolDir, Me.rash})
        Me.GroupBox1.Location = New System.Drawing.Point(480, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(280, 48)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Утверждаю "
        '
        'dolDir
        '
        Me.dolDir.Location = New System.Drawing.Point(8, 16)
        Me.dolDir.MaxLength = 50
        Me.dolDir.Name = "dolDir"
        Me.dolDir.Size = New System.Drawing.Size(128, 20)
        Me.dolDir.TabIndex = 10
        Me.dolDir.Text = "Генеральный директор"
        '
        'rash
        '
        Me.rash.Location = New System.Drawing.Point(144, 16)
        Me.rash.MaxLength = 80
        Me.rash.Name = "rash"
        Me.rash.Size = New System.Drawing.Size(128, 20)
        Me.rash.TabIndex = 12
        Me.rash.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.name1, Me.Label25, Me._of, Me.Label24, Me.documentation, Me.Label20, Me.conclusion, Me.Label19, Me.test, Me.Label18, Me.completion, Me.Label17, Me.condition, Me.Label16, Me.har, Me.Label15, Me.Label14, Me.pass, Me.Label13, Me.nom, Me.Label12, Me.dw, Me.Label11, Me.Label9, Me.Label8, Me.Label7, Me.order, Me.Label6, Me.nameD, Me.supp, Me.shop, Me.Label10, Me.gw, Me.basisT})
        Me.GroupBox4.Location = New System.Drawing.Point(0, 48)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(760, 256)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Характеристика "
        '
        'name1
        '
        Me.name1.Location = New System.Drawing.Point(8, 112)
        Me.name1.MaxLength = 200
        Me.name1.Multiline = True
        Me.name1.Name = "name1"
        Me.name1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.name1.Size = New System.Drawing.Size(384, 56)
        Me.name1.TabIndex = 34
        Me.name1.Text = ""
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 90)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(88, 16)
        Me.Label25.TabIndex = 31
        Me.Label25.Text = "Оборудование"
        '
        '_of
        '
        Me._of.Location = New System.Drawing.Point(272, 64)
        Me._of.MaxLength = 10
        Me._of.Name = "of"
        Me._of.Size = New System.Drawing.Size(88, 20)
        Me._of.TabIndex = 26
        Me._of.Text = "143020040"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(208, 66)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 16)
        Me.Label24.TabIndex = 29
        Me.Label24.Text = "Код ОКОФ"
        '
        'documentation
        '
        Me.documentation.Location = New System.Drawing.Point(568, 224)
        Me.documentation.MaxLength = 200
        Me.documentation.Name = "documentation"
        Me.documentation.Size = New System.Drawing.Size(184, 20)
        Me.documentation.TabIndex = 48
        Me.documentation.Text = "отсутствует"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(368, 226)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(208, 16)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Перечень технической документации"
        '
        'conclusion
        '
        Me.conclusion.Location = New System.Drawing.Point(496, 200)
        Me.conclusion.MaxLength = 200
        Me.conclusion.Name = "conclusion"
        Me.conclusion.Size = New System.Drawing.Size(256, 20)
        Me.conclusion.TabIndex = 44
        Me.conclusion.Text = "принять на баланс в составе основных средств"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(368, 202)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(128, 16)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "Заключение комиссии"
        '
        'test
        '
        Me.test.Location = New System.Drawing.Point(496, 176)
        Me.test.MaxLength = 200
        Me.test.Name = "test"
        Me.test.Size = New System.Drawing.Size(256, 20)
        Me.test.TabIndex = 40
        Me.test.Text = "полность работоспособен"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(368, 178)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(128, 16)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "Результаты испытания"
        '
        'completion
        '
        Me.completion.Location = New System.Drawing.Point(168, 88)
        Me.completion.MaxLength = 200
        Me.completion.Name = "completion"
        Me.completion.Size = New System.Drawing.Size(192, 20)
        Me.completion.TabIndex = 28
        Me.completion.Text = "не требуется"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(104, 90)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 16)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Доработка"
        '
        'condition
        '
        Me.condition.Location = New System.Drawing.Point(152, 224)
        Me.condition.MaxLength = 200
        Me.condition.Name = "condition"
        Me.condition.Size = New System.Drawing.Size(208, 20)
        Me.condition.TabIndex = 46
        Me.condition.Text = "соответствует"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 226)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 16)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Техническим условиям"
        '
        'har
        '
        Me.har.Location = New System.Drawing.Point(152, 200)
        Me.har.MaxLength = 200
        Me.har.Name = "har"
        Me.har.Size = New System.Drawing.Size(208, 20)
        Me.har.TabIndex = 42
        Me.har.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 202)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(136, 16)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Краткая характеристика"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 178)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(144, 16)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "Основание перемещения"
        '
        'pass
        '
        Me.pass.Location = New System.Drawing.Point(112, 64)
        Me.pass.MaxLength = 80
        Me.pass.Name = "pass"
        Me.pass.Size = New System.Drawing.Size(88, 20)
        Me.pass.TabIndex = 24
        Me.pass.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 66)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 16)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Номер паспорта"
        '
        'nom
        '
        Me.nom.Location = New System.Drawing.Point(400, 112)
        Me.nom.MaxLength = 200
        Me.nom.Multiline = True
        Me.nom.Name = "nom"
        Me.nom.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.nom.Size = New System.Drawing.Size(352, 56)
        Me.nom.TabIndex = 36
        Me.nom.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(368, 90)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 16)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Заводской номер"
        '
        'dw
        '
        Me.dw.Location = New System.Drawing.Point(672, 64)
        Me.dw.MaxLength = 100
        Me.dw.Multiline = True
        Me.dw.Name = "dw"
        Me.dw.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dw.Size = New System.Drawing.Size(80, 40)
        Me.dw.TabIndex = 32
        Me.dw.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(576, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 16)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Месяц, год ввода"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(368, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 16)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Объект находится в"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "принимаемого от "
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(256, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Произведен осмотр"
        '
        'order
        '
        Me.order.Location = New System.Drawing.Point(112, 16)
        Me.order.MaxLength = 40
        Me.order.Name = "order"
        Me.order.Size = New System.Drawing.Size(128, 20)
        Me.order.TabIndex = 16
        Me.order.Text = "приказа от №"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "На основании"
        '
        'nameD
        '
        Me.nameD.Location = New System.Drawing.Point(368, 16)
        Me.nameD.MaxLength = 200
        Me.nameD.Multiline = True
        Me.nameD.Name = "nameD"
        Me.nameD.Size = New System.Drawing.Size(384, 20)
        Me.nameD.TabIndex = 18
        Me.nameD.Text = ""
        '
        'supp
        '
        Me.supp.Location = New System.Drawing.Point(112, 40)
        Me.supp.MaxLength = 160
        Me.supp.Name = "supp"
        Me.supp.Size = New System.Drawing.Size(248, 20)
        Me.supp.TabIndex = 20
        Me.supp.Text = ""
        '
        'shop
        '
        Me.shop.Location = New System.Drawing.Point(480, 40)
        Me.shop.MaxLength = 80
        Me.shop.Name = "shop"
        Me.shop.Size = New System.Drawing.Size(272, 20)
        Me.shop.TabIndex = 22
        Me.shop.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(432, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Год выпуска"
        '
        'gw
        '
        Me.gw.Location = New System.Drawing.Point(512, 64)
        Me.gw.MaxLength = 100
        Me.gw.Multiline = True
        Me.gw.Name = "gw"
        Me.gw.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gw.Size = New System.Drawing.Size(56, 40)
        Me.gw.TabIndex = 30
        Me.gw.Text = ""
        '
        'basisT
        '
        Me.basisT.Location = New System.Drawing.Point(152, 176)
        Me.basisT.MaxLength = 80
        Me.basisT.Name = "basisT"
        Me.basisT.Size = New System.Drawing.Size(208, 20)
        Me.basisT.TabIndex = 38
        Me.basisT.Text = "приобретение"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.Label3, Me.fio6, Me.kom6, Me.fio7, Me.Label23, Me.fio3, Me.fio5, Me.fio4, Me.fio2, Me.fio1, Me.Label22, Me.kom3, Me.kom5, Me.kom4, Me.kom2, Me.Label21, Me.kom1, Me.Button1})
        Me.GroupBox2.Location = New System.Drawing.Point(0, 304)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(760, 112)
        Me.GroupBox2.TabIndex = 50
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Комиссия "
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(408, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Сдал"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(408, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "Принял"
        '
        'fio6
        '
        Me.fio6.Location = New System.Drawing.Point(616, 40)
        Me.fio6.MaxLength = 60
        Me.fio6.Name = "fio6"
        Me.fio6.Size = New System.Drawing.Size(136, 20)
        Me.fio6.TabIndex = 66
        Me.fio6.Text = ""
        '
        'kom6
        '
        Me.kom6.Location = New System.Drawing.Point(456, 40)
        Me.kom6.MaxLength = 60
        Me.kom6.Name = "kom6"
        Me.kom6.Size = New System.Drawing.Size(152, 20)
        Me.kom6.TabIndex = 64
        Me.kom6.Text = ""
        '
        'fio7
        '
        Me.fio7.Location = New System.Drawing.Point(456, 64)
        Me.fio7.MaxLength = 60
        Me.fio7.Name = "fio7"
        Me.fio7.Size = New System.Drawing.Size(152, 20)
        Me.fio7.TabIndex = 72
        Me.fio7.Text = ""
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(408, 66)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 16)
        Me.Label23.TabIndex = 40
        Me.Label23.Text = "Гл. бух."
        '
        'fio3
        '
        Me.fio3.Location = New System.Drawing.Point(264, 64)
        Me.fio3.MaxLength = 60
        Me.fio3.Name = "fio3"
        Me.fio3.Size = New System.Drawing.Size(136, 20)
        Me.fio3.TabIndex = 70
        Me.fio3.Text = ""
        '
        'fio5
        '
        Me.fio5.Location = New System.Drawing.Point(616, 16)
        Me.fio5.MaxLength = 60
        Me.fio5.Name = "fio5"
        Me.fio5.Size = New System.Drawing.Size(136, 20)
        Me.fio5.TabIndex = 56
        Me.fio5.Text = ""
        '
        'fio4
        '
        Me.fio4.Location = New System.Drawing.Point(264, 88)
        Me.fio4.MaxLength = 60
        Me.fio4.Name = "fio4"
        Me.fio4.Size = New System.Drawing.Size(136, 20)
        Me.fio4.TabIndex = 76
        Me.fio4.Text = ""
        '
        'fio2
        '
        Me.fio2.Location = New System.Drawing.Point(264, 40)
        Me.fio2.MaxLength = 60
        Me.fio2.Name = "fio2"
        Me.fio2.Size = New System.Drawing.Size(136, 20)
        Me.fio2.TabIndex = 62
        Me.fio2.Text = ""
        '
        'fio1
        '
        Me.fio1.Location = New System.Drawing.Point(264, 16)
        Me.fio1.MaxLength = 60
        Me.fio1.Name = "fio1"
        Me.fio1.Size = New System.Drawing.Size(136, 20)
        Me.fio1.TabIndex = 53
        Me.fio1.Text = ""
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(16, 42)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 16)
        Me.Label22.TabIndex = 34
        Me.Label22.Text = "Члены комиссии"
        '
        'kom3
        '
        Me.kom3.Location = New System.Drawing.Point(112, 64)
        Me.kom3.MaxLength = 60
        Me.kom3.Name = "kom3"
        Me.kom3.Size = New System.Drawing.Size(144, 20)
        Me.kom3.TabIndex = 68
        Me.kom3.Text = ""
        '
        'kom5
        '
        Me.kom5.Location = New System.Drawing.Point(456, 16)
        Me.kom5.MaxLength = 60
        Me.kom5.Name = "kom5"
        Me.kom5.Size = New System.Drawing.Size(152, 20)
        Me.kom5.TabIndex = 54
        Me.kom5.Text = ""
        '
        'kom4
        '
        Me.kom4.Location = New System.Drawing.Point(112, 88)
        Me.kom4.MaxLength = 60
        Me.kom4.Name = "kom4"
        Me.kom4.Size = New System.Drawing.Size(144, 20)
        Me.kom4.TabIndex = 74
        Me.kom4.Text = ""
        '
        'kom2
        '
        Me.kom2.Location = New System.Drawing.Point(112, 40)
        Me.kom2.MaxLength = 60
        Me.kom2.Name = "kom2"
        Me.kom2.Size = New System.Drawing.Size(144, 20)
        Me.kom2.TabIndex = 60
        Me.kom2.Text = ""
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(16, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 16)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "Председатель"
        '
        'kom1
        '
        Me.kom1.Location = New System.Drawing.Point(112, 16)
        Me.kom1.MaxLength = 60
        Me.kom1.Name = "kom1"
        Me.kom1.Size = New System.Drawing.Size(144, 20)
        Me.kom1.TabIndex = 52
        Me.kom1.Text = ""
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Bitmap)
        Me.Button1.Location = New System.Drawing.Point(672, 72)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 78
        Me.ToolTip1.SetToolTip(Me.Button1, "Далее >>")
        '
        'repo_SeleCertificateInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox2, Me.GroupBox1, Me.GroupBox3, Me.GroupBox4})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "repo_SeleCertificateInput"
        Me.Text = "Акт ввода ОС-1"
        CType(Me.Ds_repo_SeleCertificateInput1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
