' Partial form class that holds field captions, lookup arrays, parallel OLE DB and SQL Server
' data-access objects, a shared DataSet and the declared controls. Filter values are copied from
' s_where, d_x1 and d_x2 when the form is created. The constructor builds the designer layout and
' then calls init_comp.
Partial Public Class frmShowLicense
    Inherits parent

    ''' <summary>
    ''' Caption strings for the license fields, such as name, software, version, inventory number,
    ''' date, counts, cost, supplier, owner and addition.
    ''' </summary>
    Dim s2 As String = "Внимание ..."

    Dim s5 As String = "Наименование лицензии"
    Dim s6 As String = "Наименование программного обеспечения"
    Dim s7 As String = "№ купленной версии"
    Dim s8 As String = "Инвентарный номер"
    Dim s9 As String = "Дата лицензии"
    Dim s10 As String = "Число лицензий"
    Dim s11 As String = "Число пользователей"
    Dim s12 As String = "Остаток в картотеке"
    Dim s13 As String = "Стоимость"
    Dim s14 As String = "Поставщик"
    Dim s15 As String = "Владелец лицензии"
    Dim s16 As String = "Дополнение"


    ''' <summary>
    ''' VB array bounds are upper indexes, so arrFirm1 holds 20001 slots (0..20000) and each of the
    ''' other arrays holds 200001.
    ''' </summary>
    Dim arrFirm1(20000) As String
    Dim arrCorp(200000) As String
    Dim arrSupp(200000) As String
    Dim arrLiquidate(200000) As String
    Dim arrPayer(200000) As String
    Dim arrType(200000) As String
    Dim arrState(200000) As String
    Dim arrAdd(200000) As String
    Dim arrPlacing(200000) As String

    ''' <summary>
    ''' Two matching sets of connection, adapter and command builders exist side by side, one for
    ''' OLE DB and one for SqlClient.
    ''' </summary>
    Dim c As System.Data.OleDb.OleDbConnection
    Dim daGrFirm As System.Data.OleDb.OleDbDataAdapter
    Dim cbL, cbP, cbPr As System.Data.OleDb.OleDbCommandBuilder
    Dim cSQL As System.Data.SqlClient.SqlConnection
    Dim daSQLGrFirm As System.Data.SqlClient.SqlDataAdapter
    Dim cbSQLL, cbSQLP, cbSQLPr As System.Data.SqlClient.SqlCommandBuilder

    Dim ds As New System.Data.DataSet
    Dim SAdd1 As String = ""
    ''' <summary>
    ''' Field initializers run before the constructor body, so these copies keep the values s_where,
    ''' d_x1 and d_x2 had at creation. Reassigning those later does not change them.
    ''' </summary>
    Dim s_whereF As String = s_where, d_x1F As String = d_x1, d_x2F As String = d_x2

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
        ' init_comp runs only after InitializeComponent returns, so whatever the designer setup
        ' creates already exists when it runs.
        init_comp()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose and only if it was created; the
        ' base class is disposed in every case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
