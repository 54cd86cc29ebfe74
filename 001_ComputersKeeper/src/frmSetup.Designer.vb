Partial Class frmSetup
    Inherits parent

    Private s1 As String = "Ошибка ..."
    Private s2 As String = "Подключиться к базе не удалось."
    Private s3 As String = "Введите имя SQL сервера."
    Private s4 As String = "Задайте имя пользователя."
    Private s5 As String = "Параметры применены."
    Private s6 As String = "Внимание ..."
    Private c As System.Data.OleDb.OleDbConnection
    Private da As System.Data.OleDb.OleDbDataAdapter
    Private cm As System.Data.OleDb.OleDbCommandBuilder
    Private ds As New System.Data.DataSet()
    Private dr As System.Data.DataRow
    Private cSQL As System.Data.SqlClient.SqlConnection
    Private daSQL As System.Data.SqlClient.SqlDataAdapter
    Private cmSQL As System.Data.SqlClient.SqlCommandBuilder
    Private arrDepot(200000) As String
    Private cSQLx As System.Data.SqlClient.SqlConnection
    Private daSQLx As System.Data.SqlClient.SqlDataAdapter
    Private cmSQLx As System.Data.SqlClient.SqlCommandBuilder
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_DataBase As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents t_conf As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cNet1 As System.Windows.Forms.CheckBox
    Friend WithEvents cNet2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents t_log As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbServer As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDatabase As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents ckbSql As System.Windows.Forms.CheckBox
    Friend WithEvents rbtSql As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNt As System.Windows.Forms.RadioButton
    Friend WithEvents btnCheck As System.Windows.Forms.Button
    Friend WithEvents r_sql As System.Windows.Forms.Button
    Friend WithEvents r_database As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents t_XLt As System.Windows.Forms.TextBox
    Friend WithEvents t_UserXLT As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TSheme As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CEnterMenu As System.Windows.Forms.CheckBox
    Friend WithEvents CExitMenu As System.Windows.Forms.CheckBox
    Friend WithEvents CExit As System.Windows.Forms.CheckBox
    Friend WithEvents CEnter As System.Windows.Forms.CheckBox
    Friend WithEvents CMod As System.Windows.Forms.CheckBox
    Friend WithEvents CRead As System.Windows.Forms.CheckBox
    Friend WithEvents CDele As System.Windows.Forms.CheckBox
    Friend WithEvents CAdd As System.Windows.Forms.CheckBox
    Friend WithEvents CExitForm As System.Windows.Forms.CheckBox
    Friend WithEvents CEnterForm As System.Windows.Forms.CheckBox
    Friend WithEvents CDeleF As System.Windows.Forms.CheckBox
    Friend WithEvents CAddF As System.Windows.Forms.CheckBox
    Friend WithEvents CModF As System.Windows.Forms.CheckBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tPicture As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tImgOut As System.Windows.Forms.TextBox
    Friend WithEvents tImgDev As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckPayDate As System.Windows.Forms.CheckBox
    Friend WithEvents CheckPayNom As System.Windows.Forms.CheckBox
    Friend WithEvents CheckWayBillDate As System.Windows.Forms.CheckBox
    Friend WithEvents checkNote As System.Windows.Forms.CheckBox
    Friend WithEvents checkDatePlacing As System.Windows.Forms.CheckBox
    Friend WithEvents checkDatePost As System.Windows.Forms.CheckBox
    Friend WithEvents checkBillDate As System.Windows.Forms.CheckBox
    Friend WithEvents checkInvNom As System.Windows.Forms.CheckBox
    Friend WithEvents checkSerNom As System.Windows.Forms.CheckBox
    Friend WithEvents checkModel As System.Windows.Forms.CheckBox
    Friend WithEvents checkType As System.Windows.Forms.CheckBox
    Friend WithEvents checkBillNom As System.Windows.Forms.CheckBox
    Friend WithEvents CheckPrice As System.Windows.Forms.CheckBox
    Friend WithEvents CheckWayBillNom As System.Windows.Forms.CheckBox
    Friend WithEvents cGarTo As System.Windows.Forms.CheckBox
    Friend WithEvents txtGarTo1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtGarTo2 As System.Windows.Forms.TextBox
    Friend WithEvents cmbDepot As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cMerge2 As System.Windows.Forms.CheckBox
    Friend WithEvents cMerge1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_ONDS As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txt_OA As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txt_ONP As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txt_OCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents c_PWin As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents cList0 As System.Windows.Forms.CheckBox
    Friend WithEvents cList1 As System.Windows.Forms.CheckBox
    Friend WithEvents cList3 As System.Windows.Forms.CheckBox
    Friend WithEvents cList2 As System.Windows.Forms.CheckBox
    Friend WithEvents cList7 As System.Windows.Forms.CheckBox
    Friend WithEvents cList6 As System.Windows.Forms.CheckBox
    Friend WithEvents cList5 As System.Windows.Forms.CheckBox
    Friend WithEvents cList4 As System.Windows.Forms.CheckBox
    Friend WithEvents cList15 As System.Windows.Forms.CheckBox
    Friend WithEvents cList14 As System.Windows.Forms.CheckBox
    Friend WithEvents cList13 As System.Windows.Forms.CheckBox
    Friend WithEvents cList12 As System.Windows.Forms.CheckBox
    Friend WithEvents cList11 As System.Windows.Forms.CheckBox
    Friend WithEvents cList10 As System.Windows.Forms.CheckBox
    Friend WithEvents cList9 As System.Windows.Forms.CheckBox
    Friend WithEvents cList8 As System.Windows.Forms.CheckBox
    Friend WithEvents cList16 As System.Windows.Forms.CheckBox
    Friend WithEvents cList33 As System.Windows.Forms.CheckBox
    Friend WithEvents cList32 As System.Windows.Forms.CheckBox
    Friend WithEvents cList31 As System.Windows.Forms.CheckBox
    Friend WithEvents cList30 As System.Windows.Forms.CheckBox
    Friend WithEvents cList29 As System.Windows.Forms.CheckBox
    Friend WithEvents cList28 As System.Windows.Forms.CheckBox
    Friend WithEvents cList27 As System.Windows.Forms.CheckBox
    Friend WithEvents cList26 As System.Windows.Forms.CheckBox
    Friend WithEvents cList25 As System.Windows.Forms.CheckBox
    Friend WithEvents cList24 As System.Windows.Forms.CheckBox
    Friend WithEvents cList23 As System.Windows.Forms.CheckBox
    Friend WithEvents cList22 As System.Windows.Forms.CheckBox
    Friend WithEvents cList21 As System.Windows.Forms.CheckBox
    Friend WithEvents cList20 As System.Windows.Forms.CheckBox
    Friend WithEvents cList19 As System.Windows.Forms.CheckBox
    Friend WithEvents cList18 As System.Windows.Forms.CheckBox
    Friend WithEvents cList17 As System.Windows.Forms.CheckBox
    Friend WithEvents cList39 As System.Windows.Forms.CheckBox
    Friend WithEvents cList38 As System.Windows.Forms.CheckBox
    Friend WithEvents cList37 As System.Windows.Forms.CheckBox
    Friend WithEvents cList36 As System.Windows.Forms.CheckBox
    Friend WithEvents cList35 As System.Windows.Forms.CheckBox
    Friend WithEvents cList34 As System.Windows.Forms.CheckBox
    Friend WithEvents cList40 As System.Windows.Forms.CheckBox
    Friend WithEvents cDevp As System.Windows.Forms.CheckBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents rExcel As System.Windows.Forms.RadioButton
    Friend WithEvents rOpenOffice As System.Windows.Forms.RadioButton
    Friend WithEvents CheckAutoHistory As System.Windows.Forms.CheckBox
    Friend WithEvents CheckSuppInvDevice As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckInvNomDevice As System.Windows.Forms.CheckBox
    Friend WithEvents CheckNumber As System.Windows.Forms.CheckBox
    Friend WithEvents tNumber As System.Windows.Forms.TextBox

    Public Sub New()
        InitializeComponent()
        init_comp()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
