' Maintains the register of incoming consumable batches: a list of arrivals for a date period, an
' edit panel for one batch, and actions to add, save, delete, and send part of a batch to a depot.
' Every database step runs through one of two parallel adapter sets, OleDb when TypeOfVersion is
' "0" and SqlClient when it is "1", so any change must be made in both branches. init_comp loads
' the lookup tables into combos with parallel key arrays, then fills the list. Selecting a list
' item reloads that batch by key into the form. The buttons write the form back through single-row
' adapters: each one's select text is extended with a key filter for one fill and then restored.
' The remaining quantity of a batch (fldRest) is set to the entered quantity on add, recomputed
' against the summed motion quantities on save, and reduced when stock is sent to a depot.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class frmArrivalOutlay
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' arrSupp, arrEdizm, arrAdd and arrFirm run parallel to the supplier, unit, addition and payer
    ''' combos. The key at index i belongs to combo item i, so SelectedIndex maps straight to the
    ''' stored key, and set_index maps a key back to an index. The fixed array size caps how many
    ''' lookup rows a combo can carry.
    ''' </summary>
    Private arrSupp(200000) As String
    Private arrEdizm(200000) As String
    Private arrAdd(200000) As String
    Private arrFirm(200000) As String
    ''' <summary>
    ''' Set from fldRest each time a batch is loaded into the form. btnSave and itemDepot declare
    ''' their own local q, which hides this field inside those methods.
    ''' </summary>
    Private q As Double = 0

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' init_comp must come after InitializeComponent, because it fills combos, text boxes and the
    ''' list view that InitializeComponent creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    ''' <summary>
    ''' Message texts for MsgBox calls. s11 to s30 are the twenty list view headers, in the same
    ''' order as the subitem indices 0 to 19 used throughout the form.
    ''' </summary>
    Private s1 As String = "Задайте конкретый вид товара."
    Private s2 As String = "Ошибка ..."
    Private s3 As String = "Превышено количество записей в картотеке"
    Private s4 As String = "Максимальное число для данной версии = "
    Private s5 As String = "Запись не найдена."
    Private s6 As String = "Есть записи о движении.Вы уверены?" & Chr(13) & "Записи о движении будут удалены!"
    Private s7 As String = "Удаление невозможно ..."
    Private s8 As String = "Количество не может быть меньше "
    Private s9 As String = "Внимание ..."
    Private s10 As String = "Остаток в картотеке нулевой."
    Private s11 As String = "Дата поступления"
    Private s12 As String = "Тип товара"
    Private s13 As String = "Вид товара"
    Private s14 As String = "Сумма"
    Private s15 As String = "Количество"
    Private s16 As String = "Цена"
    Private s17 As String = "Ед.изм."
    Private s18 As String = "Остаток в картотеке"
    Private s19 As String = "Номер счета"
    Private s20 As String = "Дата счета"
    Private s21 As String = "Номер накладной"
    Private s22 As String = "Дата накладной"
    Private s23 As String = "Номер пл.треб."
    Private s24 As String = "Дата пл.треб."
    Private s25 As String = "Поставщик"
    Private s26 As String = "Примечание"
    Private s27 As String = "Курс У.Е."
    Private s28 As String = "Цена У.Е."
    Private s29 As String = "Плательщик"
    Private s30 As String = "Дополнение"
    Private s31 As String = "Вы действительно хотите удалить запись."
    ''' <summary>
    ''' Each OleDb adapter has an SqlClient twin on the next lines, and only the set matching
    ''' TypeOfVersion is created. Each command builder derives insert, update and delete commands
    ''' from its adapter's current select text. That is why every temporary filter on a select text
    ''' is undone right after the fill.
    ''' </summary>
    Private sdaSprSupp, sdaSprEdizm, sdaFirm, sdaDop, sdaOutlay, sdaSelectOutlay, sdaSelectMotion As OleDbDataAdapter
    Private c1, c2, c3, c4, c5, c6, c7, c8 As OleDbCommandBuilder

    Private odc1 As SqlConnection
    Private sdaSQLSprSupp, sdaSQLSprEdizm, sdaSQLFirm, sdaSQLDop, sdaSQLOutlay, sdaSQLSelectOutlay, sdaSQLSelectMotion As SqlDataAdapter
    Private cb1, cb2, cb3, cb4, cb5, cb6, cb7, cb8 As SqlCommandBuilder

    ''' <summary>
    ''' Permission flags for the arrivals table (ArrGlF1) and the motions table (ArrGlF2). As this
    ''' form uses them, index 0 gates listing, 1 deletion, 2 adding and 3 saving.
    ''' </summary>
    Private ArrGlF1() As Boolean
    Private ArrGlF2() As Boolean

    ''' <summary>
    ''' Shared row variable used by the lookup loops, the save path and the selection handler.
    ''' btnAdd and the depot motion step declare a local dr of their own instead.
    ''' </summary>
    Dim dr As DataRow
    ''' <summary>
    ''' ds_ArrivalOutlay1 holds the lookup tables plus the joined list rows. ds_SelectOutlay1 holds
    ''' the plain, editable tblArrivalOutlay rows used for inserts and updates. ds_SelectMotion1
    ''' holds tblMotionOutlay rows for new depot motions.
    ''' </summary>
    Dim ds_ArrivalOutlay1 As New DataSet
    Dim ds_SelectOutlay1 As New DataSet
    Dim ds_SelectMotion1 As New DataSet
    ''' <summary>
    ''' One image per list item: each row's model icon is added here, and the item takes the index
    ''' of the image just added.
    ''' </summary>
    Dim iml1 As ImageList

#End Region

    ''' <summary>
    ''' Returns text fit to sit inside single quotes in SQL: Nothing or DBNull gives an empty
    ''' string, and each ' becomes ''. For example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return Replace(CStr(value), "'", "''")
    End Function

    ''' <summary>
    ''' Runs once from the constructor. It applies permissions, resets the edit panel, builds the
    ''' adapters for the active back end, fills the lookup combos, and loads the list for the period
    ''' d_x1..d_x2. After the list load, the date parameters are left widened for later key lookups.
    ''' </summary>
    Private Sub init_comp()
        ArrGlF1 = GlobAccess("tblArrivalOutlay")
        ArrGlF2 = GlobAccess("tblMotionOutlay")
        ' ReDim Preserve makes indices 0 to 3 always present. If GlobAccess returns only two
        ' flags, indices 2 and 3 become False, so the add and save buttons are hidden instead of
        ' an index error occurring.
        ReDim Preserve ArrGlF1(3)
        ReDim Preserve ArrGlF2(3)
        btnSave.Visible = ArrGlF1(3)
        btnAdd.Visible = ArrGlF1(2)
        btnDel.Visible = ArrGlF1(1)

        ' The Tag "xxx" marks "no type/model picked". btnAdd refuses to insert while either tag
        ' still holds it.
        txtType.Text = EmptyString
        txtType.Tag = "xxx"

        txtModel.Text = EmptyString
        txtModel.Tag = "xxx"

        txtDate.Value = Today.ToShortDateString

        txtQuantity.Text = CStr(0)
        txtSum.Text = CStr(0)
        txtPrice.Text = CStr(0)

        txtCourseU.Text = CStr(0)
        txtPriceU.Text = CStr(0)

        txtBillNom.Text = EmptyString
        Set_RecDate(EmptyString, txtBillDate)

        txtWayBillNom.Text = EmptyString
        Set_RecDate(EmptyString, txtWayBillDate)

        txtPayNom.Text = EmptyString
        Set_RecDate(EmptyString, txtPayDate)

        txtNote.Text = EmptyString

        txt_OName.Text = EmptyString
        txt_ONDog.Text = EmptyString
        txt_ODateDog.Value = Today.ToShortDateString
        txt_ONP.Text = CStr(P_ONP)
        txt_OA.Text = CStr(P_OA)
        txt_ONDS.Text = CStr(P_ONDS)
        txt_Price2.Text = CStr(0)
        txt_Price3.Text = CStr(0)
        txt_OCountry.Text = P_OCountry
        txt_ONGtd.Text = EmptyString
        txt_OBillNom.Text = EmptyString
        txt_OBillDate.Value = Today.ToShortDateString
        txt_ONote.Text = EmptyString

        ' The same RefrTxt handler is attached to the Leave event of each free-text field in the
        ' edit panel.
        AddHandler txtBillNom.Leave, AddressOf RefrTxt
        AddHandler txtWayBillNom.Leave, AddressOf RefrTxt
        AddHandler txtPayNom.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt
        AddHandler txt_OName.Leave, AddressOf RefrTxt
        AddHandler txt_ONDog.Leave, AddressOf RefrTxt
        AddHandler txt_OCountry.Leave, AddressOf RefrTxt
        AddHandler txt_ONGtd.Leave, AddressOf RefrTxt
        AddHandler txt_OBillNom.Leave, AddressOf RefrTxt
        AddHandler txt_ONote.Leave, AddressOf RefrTxt

        ' Sending to a depot writes to both the arrivals and the motions tables, so it needs save
        ' rights (index 3) on both.
        If Not ArrGlF1(3) Or Not ArrGlF2(3) Then itemDepot.Visible = False

        Dim arr_str(20) As String
        If TypeOfVersion = "0" Then
            Dim odc As OleDbConnection = New OleDbConnection(S_Con)

            sdaSprSupp = New OleDbDataAdapter("select * from tblSprSupplier order By fldName", odc)
            c1 = New OleDbCommandBuilder(sdaSprSupp)
            sdaSprSupp.Fill(ds_ArrivalOutlay1)

            sdaSprEdizm = New OleDbDataAdapter("select * from tblEdizm order by fldName", odc)
            c2 = New OleDbCommandBuilder(sdaSprEdizm)
            sdaSprEdizm.Fill(ds_ArrivalOutlay1, "tblEdizm")

            sdaDop = New OleDbDataAdapter("select * from tblSprDop order by fldNameDop", odc)
            c3 = New OleDbCommandBuilder(sdaDop)
            sdaDop.Fill(ds_ArrivalOutlay1, "tblSprDop")

            sdaFirm = New OleDbDataAdapter("select * from tblSprFirm order by fldName", odc)
            c4 = New OleDbCommandBuilder(sdaFirm)
            sdaFirm.Fill(ds_ArrivalOutlay1, "tblSprFirm")

            ' OleDb placeholders are positional: the two ? marks take the two parameters in the
            ' order they are added, not by name. Because every join is INNER, a batch whose type,
            ' model, unit, supplier, payer or addition row is missing never comes back from this
            ' query.
            sdaOutlay = New OleDbDataAdapter("SELECT tblArrivalOutlay.*, tblSprDop.fldNameDop, tblSprFirm.fldName as fldNameFirm, tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldIcoTypeOutlay, tblModelOutlay.fldNameModelOutlay, tblModelOutlay.fldIcoModelOutlay, tblEdizm.fldName, tblSprSupplier.fldName AS expr1 FROM (((((tblArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay AND tblTypeOutlay.fldKodTypeOutlay = tblModelOutlay.fldKodTypeOutlay) INNER JOIN tblEdizm ON tblArrivalOutlay.fldKodEdizm = tblEdizm.fldKodEdizm) INNER JOIN tblSprSupplier ON tblArrivalOutlay.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprFirm ON tblArrivalOutlay.fldKodPayer=tblSprFirm.fldKodFirm) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE tblArrivalOutlay.fldDate>=? and tblArrivalOutlay.fldDate<=? ", odc)
            c5 = New OleDbCommandBuilder(sdaOutlay)
            sdaOutlay.SelectCommand.Parameters.AddWithValue("fldDate", Today)
            sdaOutlay.SelectCommand.Parameters.AddWithValue("fldDate1", Today)

            ' A fill with a key filter brings the tblArrivalOutlay schema into ds_SelectOutlay1,
            ' so NewRow has every column. The select text is then cut back to the bare base, to
            ' which later methods append " where fldKodArrivalOutlay=...".
            sdaSelectOutlay = New OleDbDataAdapter("SELECT * FROM tblArrivalOutlay where fldKodArrivalOutlay='xxx' ", odc)
            c7 = New OleDbCommandBuilder(sdaSelectOutlay)
            sdaSelectOutlay.Fill(ds_SelectOutlay1, "tblArrivalOutlay")
            sdaSelectOutlay.SelectCommand.CommandText = "SELECT * FROM tblArrivalOutlay "

            ' The same schema preload and reset, done for tblMotionOutlay. The depot step builds
            ' new motion rows from ds_SelectMotion1.Tables(0).
            sdaSelectMotion = New OleDbDataAdapter("SELECT * FROM tblMotionOutlay where fldKodMotion='xxx' ", odc)
            c8 = New OleDbCommandBuilder(sdaSelectMotion)
            sdaSelectMotion.Fill(ds_SelectMotion1)
            sdaSelectMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay "
        End If

        If TypeOfVersion = "1" Then
            odc1 = New SqlConnection(S_Con1)

            sdaSQLSprSupp = New SqlDataAdapter("select * from tblSprSupplier order By fldName", odc1)
            cb1 = New SqlCommandBuilder(sdaSQLSprSupp)
            sdaSQLSprSupp.Fill(ds_ArrivalOutlay1, "tblSprSupplier")

            sdaSQLSprEdizm = New SqlDataAdapter("select * from tblEdizm order by fldName", odc1)
            cb2 = New SqlCommandBuilder(sdaSQLSprEdizm)
            sdaSQLSprEdizm.Fill(ds_ArrivalOutlay1, "tblEdizm")

            sdaSQLDop = New SqlDataAdapter("select * from tblSprDop order by fldNameDop", odc1)
            cb3 = New SqlCommandBuilder(sdaSQLDop)
            sdaSQLDop.Fill(ds_ArrivalOutlay1, "tblSprDop")

            sdaSQLFirm = New SqlDataAdapter("select * from tblSprFirm order by fldName", odc1)
            cb4 = New SqlCommandBuilder(sdaSQLFirm)
            sdaSQLFirm.Fill(ds_ArrivalOutlay1, "tblSprFirm")

            ' Same joined query for SQL Server. Its parameters are named @fldDate and @fldDate1
            ' and are looked up by those names below.
            sdaSQLOutlay = New SqlDataAdapter("SELECT tblArrivalOutlay.*, tblSprDop.fldNameDop, tblSprFirm.fldName as fldNameFirm, tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldIcoTypeOutlay, tblModelOutlay.fldNameModelOutlay, tblModelOutlay.fldIcoModelOutlay, tblEdizm.fldName, tblSprSupplier.fldName AS expr1 FROM tblArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay AND tblTypeOutlay.fldKodTypeOutlay = tblModelOutlay.fldKodTypeOutlay INNER JOIN tblEdizm ON tblArrivalOutlay.fldKodEdizm = tblEdizm.fldKodEdizm INNER JOIN tblSprSupplier ON tblArrivalOutlay.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprFirm ON tblArrivalOutlay.fldKodPayer=tblSprFirm.fldKodFirm INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE tblArrivalOutlay.fldDate>=@fldDate and tblArrivalOutlay.fldDate<=@fldDate1 ", odc1)
            cb5 = New SqlCommandBuilder(sdaSQLOutlay)

            sdaSQLOutlay.SelectCommand.Parameters.AddWithValue("@fldDate", Today)

            sdaSQLOutlay.SelectCommand.Parameters.AddWithValue("@fldDate1", Today)

            ' Schema preload and base reset for the SQL Server single-row arrivals adapter,
            ' matching the OleDb branch.
            sdaSQLSelectOutlay = New SqlDataAdapter("SELECT * FROM tblArrivalOutlay where fldKodArrivalOutlay='xxx' ", odc1)
            cb7 = New SqlCommandBuilder(sdaSQLSelectOutlay)
            sdaSQLSelectOutlay.Fill(ds_SelectOutlay1, "tblArrivalOutlay")
            sdaSQLSelectOutlay.SelectCommand.CommandText = "SELECT * FROM tblArrivalOutlay "

            sdaSQLSelectMotion = New SqlDataAdapter("SELECT * FROM tblMotionOutlay where fldKodMotion='xxx' ", odc1)
            cb8 = New SqlCommandBuilder(sdaSQLSelectMotion)
            sdaSQLSelectMotion.Fill(ds_SelectMotion1, "tblMotionOutlay")
            sdaSQLSelectMotion.SelectCommand.CommandText = "SELECT * FROM tblMotionOutlay "
        End If

        Dim i1 As Integer
        ' Fills each lookup combo and its key array in step, then selects the first item so a new
        ' batch always has a default. An empty lookup table disables its combo. btnAdd then
        ' refuses, because SelectedIndex stays -1.
        If ds_ArrivalOutlay1.Tables("tblSprDop").Rows.Count > 0 Then
            i1 = 0
            For Each dr In ds_ArrivalOutlay1.Tables("tblSprDop").Rows
                cmbAdd.Items.Add(Trim(dr("fldNameDop")))
                arrAdd(i1) = dr("fldKodAdd")
                i1 = i1 + 1
            Next
            cmbAdd.SelectedIndex = 0
        Else
            cmbAdd.Enabled = False
        End If

        If ds_ArrivalOutlay1.Tables("tblSprFirm").Rows.Count > 0 Then
            i1 = 0
            For Each dr In ds_ArrivalOutlay1.Tables("tblSprFirm").Rows
                cmbPayer.Items.Add(Trim(dr("fldName")))
                arrFirm(i1) = dr("fldKodFirm")
                i1 = i1 + 1
            Next
            cmbPayer.SelectedIndex = 0
        Else
            cmbPayer.Enabled = False
        End If

        ' Suppliers are read by position. See the comment on the first supplier fill.
        If ds_ArrivalOutlay1.Tables(0).Rows.Count > 0 Then
            i1 = 0
            For Each dr In ds_ArrivalOutlay1.Tables(0).Rows
                cmbSupp.Items.Add(Trim(dr("fldName")))
                arrSupp(i1) = dr("fldKodSupplier")
                i1 = i1 + 1
            Next
            cmbSupp.SelectedIndex = 0
        Else
            cmbSupp.Enabled = False
        End If

        If ds_ArrivalOutlay1.Tables("tblEdizm").Rows.Count > 0 Then
            i1 = 0
            For Each dr In ds_ArrivalOutlay1.Tables("tblEdizm").Rows
                cmbEdizm.Items.Add(Trim(dr("fldName")))
                arrEdizm(i1) = dr("fldKodEdizm")
                i1 = i1 + 1
            Next
            cmbEdizm.SelectedIndex = 0
        Else
            cmbEdizm.Enabled = False
        End If

        txtDate.Value = Today.ToShortDateString

        ' Builds twenty columns whose order must match arr_str, s_x, the SubItems indices in
        ' btnSave and itemDepot, and the export map in MenuItem1_Click.
        iml1 = New ImageList
        lsv1.SmallImageList = iml1
        lsv1.View = View.Details
        lsv1.Columns.Add(s11, 110, HorizontalAlignment.Center)
        lsv1.Columns.Add(s12, 150, HorizontalAlignment.Left)
        lsv1.Columns.Add(s13, 150, HorizontalAlignment.Left)
        lsv1.Columns.Add(s14, 70, HorizontalAlignment.Center)
        lsv1.Columns.Add(s15, 70, HorizontalAlignment.Center)
        lsv1.Columns.Add(s16, 70, HorizontalAlignment.Center)
        lsv1.Columns.Add(s17, 50, HorizontalAlignment.Left)
        lsv1.Columns.Add(s18, 80, HorizontalAlignment.Left)
        lsv1.Columns.Add(s19, 100, HorizontalAlignment.Left)
        lsv1.Columns.Add(s20, 100, HorizontalAlignment.Center)
        lsv1.Columns.Add(s21, 100, HorizontalAlignment.Left)
        lsv1.Columns.Add(s22, 100, HorizontalAlignment.Center)
        lsv1.Columns.Add(s23, 100, HorizontalAlignment.Left)
        lsv1.Columns.Add(s24, 100, HorizontalAlignment.Center)
        lsv1.Columns.Add(s25, 100, HorizontalAlignment.Left)
        lsv1.Columns.Add(s26, 150, HorizontalAlignment.Left)
        lsv1.Columns.Add(s27, 70, HorizontalAlignment.Left)
        lsv1.Columns.Add(s28, 70, HorizontalAlignment.Left)
        lsv1.Columns.Add(s29, 150, HorizontalAlignment.Left)
        lsv1.Columns.Add(s30, 70, HorizontalAlignment.Left)

        ' Non-administrators without PEnableShow see only batches whose fldUser equals their own
        ' user name. The clause is added to the list query only.
        Dim str As String = ""
        If NameGr <> Str_Name_Adm Then
            If Not PEnableShow Then str = " and tblArrivalOutlay.fldUser='" & SqlText(UsName) & "' "
        End If

        If TypeOfVersion = "0" Then
            ' sd keeps the base text so the user filter, s_where and the ORDER BY apply to this
            ' one fill only.
            Dim sd As String = sdaOutlay.SelectCommand.CommandText
            ' An empty d_x1 opens the period at d_Def. The period always closes at d_x2.
            If Trim(d_x1) <> "" Then
                sdaOutlay.SelectCommand.Parameters("fldDate").Value = CDate(d_x1)
            Else
                sdaOutlay.SelectCommand.Parameters("fldDate").Value = d_Def
            End If
            sdaOutlay.SelectCommand.Parameters("fldDate1").Value = CDate(d_x2)

            ' ORDER BY must come after every WHERE fragment, which is why it is appended last,
            ' after str and s_where.
            sdaOutlay.SelectCommand.CommandText = sd & str & s_where & " ORDER BY tblArrivalOutlay.fldDate , tblTypeOutlay.fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay"
            sdaOutlay.Fill(ds_ArrivalOutlay1, "tblArrivalOutlay")
            sdaOutlay.SelectCommand.CommandText = sd
            ' Later reads go by key, so the period is widened to every date the date boxes allow: a
            ' batch added or saved with a date outside the period is found too.
            sdaOutlay.SelectCommand.Parameters("fldDate").Value = #1/1/1753#
            sdaOutlay.SelectCommand.Parameters("fldDate1").Value = #12/31/9999#
        End If

        If TypeOfVersion = "1" Then
            Dim sd As String = sdaSQLOutlay.SelectCommand.CommandText
            If Trim(d_x1) <> "" Then
                sdaSQLOutlay.SelectCommand.Parameters("@fldDate").Value = CDate(d_x1)
            Else
                sdaSQLOutlay.SelectCommand.Parameters("@fldDate").Value = d_Def
            End If
            sdaSQLOutlay.SelectCommand.Parameters("@fldDate1").Value = CDate(d_x2)
            sdaSQLOutlay.SelectCommand.CommandText = sd & str & s_where & " ORDER BY tblArrivalOutlay.fldDate , tblTypeOutlay.fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay"
            sdaSQLOutlay.Fill(ds_ArrivalOutlay1, "tblArrivalOutlay")
            sdaSQLOutlay.SelectCommand.CommandText = sd
            sdaSQLOutlay.SelectCommand.Parameters("@fldDate").Value = #1/1/1753#
            sdaSQLOutlay.SelectCommand.Parameters("@fldDate1").Value = #12/31/9999#
        End If

        ' ArrGlF1(0) gates whether any rows are shown. Without it, the list stays empty even when
        ' the query returned rows.
        If ds_ArrivalOutlay1.Tables("tblArrivalOutlay").Rows.Count > 0 And ArrGlF1(0) Then
            For Each dr In ds_ArrivalOutlay1.Tables("tblArrivalOutlay").Rows
                ' Array positions 0 to 19 mirror the list columns. fldName is the unit name and
                ' Expr1 is the supplier name aliased in the join.
                arr_str(0) = dr("fldDate")
                arr_str(1) = dr("fldNameTypeOutlay")
                arr_str(2) = dr("fldNameModelOutlay")
                arr_str(3) = dr("fldSum")
                arr_str(4) = dr("fldQuantity")
                arr_str(5) = dr("fldPrice")
                arr_str(6) = dr("fldName")
                arr_str(7) = dr("fldRest")
                arr_str(8) = dr("fldBillNom")
                arr_str(9) = dr("fldBillDate")
                arr_str(10) = dr("fldWayBillNom")
                arr_str(11) = dr("fldWayBillDate")
                arr_str(12) = dr("fldPayNom")
                arr_str(13) = dr("fldPayDate")
                arr_str(14) = dr("Expr1")
                arr_str(15) = dr("fldNote")
                arr_str(16) = dr("fldCourseU")
                arr_str(17) = dr("fldPriceU")
                arr_str(18) = dr("fldNameFirm")
                arr_str(19) = dr("fldNameDop")

                ' The model icon is stored as image bytes. The item then points at the image just
                ' added, so image i belongs to the i-th loaded row.
                iml1.Images.Add(Image.FromStream(New System.IO.MemoryStream(CType(dr("fldIcoModelOutlay"), Byte()))))
                Dim lv As New ListViewItem(arr_str, iml1.Images.Count - 1)
                lv.Tag = dr("fldKodArrivalOutlay")
                lsv1.Items.Add(lv)
            Next
            ' Selecting the first item raises SelectedIndexChanged, which loads that batch into
            ' the edit panel.
            lsv1.Items(0).Selected = True
            lsv1.Select()
        End If

    End Sub

    ''' <summary>
    ''' Inserts a new batch from the edit panel, then appends it to the list and selects it.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        ' A type, a model and an entry in each lookup combo must have been picked first.
        If txtType.Tag <> "xxx" And txtModel.Tag <> "xxx" And cmbSupp.SelectedIndex >= 0 And cmbEdizm.SelectedIndex >= 0 And cmbPayer.SelectedIndex >= 0 And cmbAdd.SelectedIndex >= 0 Then
            Try
                ' Clearing the single-row DataSet leaves only the new row in it for update_table
                ' to send.
                ds_SelectOutlay1.Clear()
            Catch ex As Exception
            End Try
            ' The row comes from the schema preloaded in init_comp. add_tmp is given the key
            ' column name for the new row.
            Dim dr As DataRow = ds_SelectOutlay1.Tables("tblArrivalOutlay").NewRow
            add_tmp(dr, "fldKodArrivalOutlay")

            dr("fldKodTypeOutlay") = txtType.Tag
            dr("fldKodModelOutlay") = txtModel.Tag
            dr("fldKodSupplier") = arrSupp(cmbSupp.SelectedIndex)
            dr("fldKodEdizm") = arrEdizm(cmbEdizm.SelectedIndex)

            dr("fldWayBillNom") = txtWayBillNom.Text
            dr("fldWayBillDate") = Add_RecDate(txtWayBillDate)
            dr("fldBillNom") = txtBillNom.Text
            dr("fldBillDate") = Add_RecDate(txtBillDate)
            dr("fldDate") = Add_RecDate(txtDate)
            dr("fldPayNom") = txtPayNom.Text
            dr("fldPayDate") = Add_RecDate(txtPayDate)

            dr("fldSum") = txtSum.Text
            dr("fldQuantity") = txtQuantity.Text
            dr("fldPrice") = txtPrice.Text

            ' "xxx" fills the depot key, the same placeholder used for empty type and model tags.
            dr("fldKodDepot") = "xxx"
            dr("fldOperator") = user_fio

            dr("fldNote") = txtNote.Text

            ' A new batch has no motions yet, so its remaining quantity starts equal to the
            ' quantity entered. For example, 10 received gives a rest of 10.
            dr("fldRest") = txtQuantity.Text

            dr("fldCourseU") = txtCourseU.Text
            dr("fldPriceU") = txtPriceU.Text
            dr("fldKodPayer") = arrFirm(cmbPayer.SelectedIndex)
            dr("fldKodAdd") = arrAdd(cmbAdd.SelectedIndex)
            dr("fldKOName") = txt_OName.Text
            dr("fldKONDog") = txt_ONDog.Text
            dr("fldKODateDog") = Add_RecDate(txt_ODateDog)
            ' CDbl throws if any of these numeric boxes holds text that is not a number. The Leave
            ' handlers below run test_int on each of them.
            dr("fldKONP") = CDbl(txt_ONP.Text)
            dr("fldKOA") = CDbl(txt_OA.Text)
            dr("fldPrice2") = CDbl(txt_Price2.Text)
            dr("fldPrice3") = CDbl(txt_Price3.Text)
            dr("fldKONDS") = CDbl(txt_ONDS.Text)
            dr("fldKOCountry") = txt_OCountry.Text
            dr("fldKONGtd") = txt_ONGtd.Text
            dr("fldKOBillNom") = txt_OBillNom.Text
            dr("fldKOBillDate") = Add_RecDate(txt_OBillDate)
            dr("fldKONote") = txt_ONote.Text

            add_Row(ds_SelectOutlay1, dr, "tblArrivalOutlay", "fldKodArrivalOutlay")
            If TypeOfVersion = "0" Then
                ' The OleDb call passes an extra True argument that the SqlClient call on the next
                ' line does not.
                update_table(ds_SelectOutlay1, sdaSelectOutlay, "tblArrivalOutlay", "fldKodArrivalOutlay", dr, True, 1)
            End If
            If TypeOfVersion = "1" Then update_table(ds_SelectOutlay1, sdaSQLSelectOutlay, "tblArrivalOutlay", "fldKodArrivalOutlay", dr, 1)
            Try
                ' Reloads the new batch through the joined query, using the base text with its
                ' wide date range and adding only the key, to get the model icon.
                ds_ArrivalOutlay1.Tables("tblArrivalOutlay").Clear()
            Catch ex As Exception

            End Try

            If TypeOfVersion = "0" Then
                Dim sd As String = sdaOutlay.SelectCommand.CommandText
                sdaOutlay.SelectCommand.CommandText = sdaOutlay.SelectCommand.CommandText & " and tblArrivalOutlay.fldKodArrivalOutlay='" & SqlText(dr("fldKodArrivalOutlay")) & "'"
                sdaOutlay.Fill(ds_ArrivalOutlay1, "tblArrivalOutlay")
                sdaOutlay.SelectCommand.CommandText = sd
            End If
            If TypeOfVersion = "1" Then
                Dim sd As String = sdaSQLOutlay.SelectCommand.CommandText
                sdaSQLOutlay.SelectCommand.CommandText = sdaSQLOutlay.SelectCommand.CommandText & " and tblArrivalOutlay.fldKodArrivalOutlay='" & SqlText(dr("fldKodArrivalOutlay")) & "'"
                sdaSQLOutlay.Fill(ds_ArrivalOutlay1, "tblArrivalOutlay")
                sdaSQLOutlay.SelectCommand.CommandText = sd
            End If


            ' When the reload finds nothing, no image is added. The new item then takes the index
            ' of the previous last image.
            If ds_ArrivalOutlay1.Tables("tblArrivalOutlay").Rows.Count > 0 Then
                Dim src As New System.IO.MemoryStream(CType(ds_ArrivalOutlay1.Tables("tblArrivalOutlay").Rows(0).Item("fldIcoModelOutlay"), Byte()))
                iml1.Images.Add(Image.FromStream(src))
            End If


            ' The list item is built from the form's values, not from the database row. Column 7
            ' (rest) repeats the quantity, matching fldRest.
            Dim s_x(20) As String
            s_x(0) = Add_RecDate(txtDate)
            s_x(1) = Trim(txtType.Text)
            s_x(2) = Trim(txtModel.Text)
            s_x(3) = txtSum.Text
            s_x(4) = txtQuantity.Text
            s_x(5) = txtPrice.Text
            s_x(6) = cmbEdizm.SelectedItem
            s_x(7) = txtQuantity.Text
            s_x(8) = txtBillNom.Text
            s_x(9) = Add_RecDate(txtBillDate)
            s_x(10) = txtWayBillNom.Text
            s_x(11) = Add_RecDate(txtWayBillDate)
            s_x(12) = txtPayNom.Text
            s_x(13) = Add_RecDate(txtPayDate)
            s_x(14) = cmbSupp.SelectedItem
            s_x(15) = txtNote.Text

            s_x(16) = txtCourseU.Text
            s_x(17) = txtPriceU.Text
            s_x(18) = cmbPayer.SelectedItem
            s_x(19) = cmbAdd.SelectedItem

            Dim lv As New ListViewItem(s_x, iml1.Images.Count - 1)
            lv.Tag = dr("fldKodArrivalOutlay")
            lsv1.Items.Add(lv)

            lv.Selected = True
            lsv1.Select()
            lsv1.EnsureVisible(lv.Index)
        Else
            MsgBox(s1, MsgBoxStyle.Exclamation, s2)
        End If
    End Sub


    ''' <summary>
    ''' The model picker exchanges data through shared fields. enable_SelectModel is cleared first,
    ''' so only a confirmed pick in the dialog updates the type and model boxes. enable_Model is
    ''' true only while the dialog is open.
    ''' </summary>
    Private Sub btnS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnS.Click
        enable_SelectModel = False
        enable_Model = True
        strKodType = txtType.Tag
        strKodModel = txtModel.Tag
        Dim f As New frmSprModelOutlayNew
        f.ShowDialog(Me)
        If enable_SelectModel Then
            enable_SelectModel = False
            txtType.Text = strTextType
            txtType.Tag = strKodType
            txtModel.Text = strTextModel
            txtModel.Tag = strKodModel
        End If
        lsv1.Select()
        enable_Model = False
    End Sub

    ''' <summary>
    ''' The price is recalculated only when test_int accepts the new sum.
    ''' </summary>
    Private Sub txtSum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSum.Leave
        If test_int(txtSum) Then
            trans_price()
        End If
    End Sub

    ''' <summary>
    ''' A changed quantity also recalculates the price, once test_int accepts it.
    ''' </summary>
    Private Sub txtQuantity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.Leave
        If test_int(txtQuantity) Then
            trans_price()
        End If
    End Sub

    ''' <summary>
    ''' Editing the price by hand is only validated. Sum and quantity are not recalculated from it.
    ''' </summary>
    Private Sub txtPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.Leave
        test_int(txtPrice)
    End Sub

    ''' <summary>
    ''' Price = sum / quantity to 3 decimals. When the exchange rate is valid and non-zero, the
    ''' foreign price = price / rate to 2 decimals. Example: sum 1000, quantity 3 gives 333.333, and
    ''' a rate of 90 gives 3.7. A quantity of 0 or less sets the price to 0 and leaves the foreign
    ''' price as it was.
    ''' </summary>
    Private Sub trans_price()
        If CDbl(txtQuantity.Text) > 0 Then
            txtPrice.Text = CStr(Math.Round(CDbl(txtSum.Text) / CDbl(txtQuantity.Text), 3))
            If test_int(txtCourseU) Then
                If CDbl(txtCourseU.Text) <> 0 Then
                    txtPriceU.Text = CStr(Math.Round(CDbl(txtPrice.Text) / CDbl(txtCourseU.Text), 2))
                End If
            End If
        Else
            txtPrice.Text = CStr(0)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected batch after confirmation. If motions exist against it, a second
    ''' confirmation is asked and the motions are deleted first. Cancelling that second prompt keeps
    ''' everything.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim f As Boolean = False
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox(s31, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s9) = MsgBoxResult.Ok Then
                ' Sums the motion quantities for this batch. A total above zero means stock has
                ' already moved, so s6 warns that those motion rows will go too.
                If CDbl(tblCommand1("SELECT SUM(fldQMotion) AS q, fldKodArrivalOutlay FROM tblMotionOutlay WHERE fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "' GROUP BY fldKodArrivalOutlay")) > 0 Then
                    If MsgBox(s6, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s9) = MsgBoxResult.Ok Then
                        tblCommand("DELETE FROM tblMotionOutlay WHERE (fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "') ")
                        f = True
                    End If
                Else
                    f = True
                End If
                If f Then
                    ' setMagazineDele is called before the row is deleted, while the batch still
                    ' exists.
                    setMagazineDele("tblArrivalOutlay", Nothing, lsv1.SelectedItems(0).Tag)
                    tblCommand("delete from tblArrivalOutlay where fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "' ")

                    ' Keeps a selection at the same place. In a 5-item list, deleting index 4
                    ' leaves 4 items, so index 4 is out of range and the last item, index 3, is
                    ' selected.
                    Dim index As Integer = lsv1.SelectedItems(0).Index
                    lsv1.SelectedItems(0).Remove()
                    If index <= lsv1.Items.Count - 1 Then
                        lsv1.Items(index).Selected = True
                    ElseIf lsv1.Items.Count > 0 Then
                        lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                End If
            End If
            lsv1.Select()
        End If
    End Sub

    ''' <summary>
    ''' Walks the key array while slots are filled. When a compared key equals kod, it selects that
    ''' combo index and returns. Otherwise item 0 is selected, which is also where a key at index 0
    ''' ends up.
    ''' </summary>
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim i As Integer = 0
        While m_s(i) IsNot Nothing And i <= m_s.Length - 1
            i = i + 1
            If m_s(i) = kod Then
                cmb.SelectedIndex = i
                Exit Sub
            End If
        End While
        cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Saves the edit panel over the selected batch, after checking that the quantity does not fall
    ''' below what has already been moved out.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If lsv1.SelectedItems.Count > 0 Then
            ' Local q is the total already moved to depots for this batch. It hides the form-level
            ' q.
            Dim q As Double = tblCommand1("SELECT SUM(fldQMotion) AS q, fldKodArrivalOutlay FROM tblMotionOutlay WHERE fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "' GROUP BY fldKodArrivalOutlay")
            ' Example: if 4 units were moved, a quantity of 3 is refused with s8 followed by 4,
            ' while a quantity of 4 or more is accepted.
            If CDbl(txtQuantity.Text.Trim) >= q Then
                If MsgBox("Вы хотите сохранить изменения данных?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                    Try
                        ds_SelectOutlay1.Clear()
                    Catch ex As Exception

                    End Try
                    If TypeOfVersion = "0" Then
                        Dim s As String = sdaSelectOutlay.SelectCommand.CommandText
                        ' The base text has no WHERE, so a where clause is appended to fetch
                        ' exactly this batch. It is restored right after the fill so the command
                        ' builder keeps the plain select.
                        sdaSelectOutlay.SelectCommand.CommandText = s & " where fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "' "
                        sdaSelectOutlay.Fill(ds_SelectOutlay1, "tblArrivalOutlay")
                        sdaSelectOutlay.SelectCommand.CommandText = s
                    End If
                    If TypeOfVersion = "1" Then
                        Dim s As String = sdaSQLSelectOutlay.SelectCommand.CommandText
                        sdaSQLSelectOutlay.SelectCommand.CommandText = s & " where fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "' "
                        sdaSQLSelectOutlay.Fill(ds_SelectOutlay1, "tblArrivalOutlay")
                        sdaSQLSelectOutlay.SelectCommand.CommandText = s
                    End If

                    If ds_SelectOutlay1.Tables("tblArrivalOutlay").Rows.Count > 0 Then
                        dr = ds_SelectOutlay1.Tables("tblArrivalOutlay").Rows(0)

                        dr("fldKodTypeOutlay") = txtType.Tag
                        dr("fldKodModelOutlay") = txtModel.Tag
                        dr("fldKodSupplier") = arrSupp(cmbSupp.SelectedIndex)
                        dr("fldKodEdizm") = arrEdizm(cmbEdizm.SelectedIndex)

                        dr("fldWayBillNom") = txtWayBillNom.Text
                        dr("fldWayBillDate") = Add_RecDate(txtWayBillDate)
                        dr("fldBillNom") = txtBillNom.Text
                        dr("fldBillDate") = Add_RecDate(txtBillDate)
                        dr("fldDate") = Add_RecDate(txtDate)
                        dr("fldPayNom") = txtPayNom.Text
                        dr("fldPayDate") = Add_RecDate(txtPayDate)

                        dr("fldSum") = txtSum.Text
                        dr("fldQuantity") = txtQuantity.Text
                        ' The rest is recomputed from the new quantity. Example: quantity 10 with
                        ' 4 moved gives 6. The clamp keeps it at 0 or above.
                        dr("fldRest") = CDbl(txtQuantity.Text) - CDbl(q)
                        If dr("fldRest") < 0 Then dr("fldRest") = 0

                        ' trans_price runs before fldPrice is written, so the stored price is the
                        ' freshly computed sum/quantity and not a stale value in the box.
                        trans_price()
                        dr("fldPrice") = txtPrice.Text

                        dr("fldOperator") = user_fio

                        dr("fldNote") = txtNote.Text

                        dr("fldCourseU") = txtCourseU.Text
                        dr("fldPriceU") = txtPriceU.Text
                        dr("fldKodAdd") = arrAdd(cmbAdd.SelectedIndex)
                        dr("fldKodPayer") = arrFirm(cmbPayer.SelectedIndex)
                        dr("fldKOName") = txt_OName.Text
                        dr("fldKONDog") = txt_ONDog.Text
                        dr("fldKODateDog") = Add_RecDate(txt_ODateDog)
                        dr("fldKONP") = CDbl(txt_ONP.Text)
                        dr("fldKOA") = CDbl(txt_OA.Text)
                        dr("fldPrice2") = CDbl(txt_Price2.Text)
                        dr("fldPrice3") = CDbl(txt_Price3.Text)
                        dr("fldKONDS") = CDbl(txt_ONDS.Text)
                        dr("fldKOCountry") = txt_OCountry.Text
                        dr("fldKONGtd") = txt_ONGtd.Text
                        dr("fldKOBillNom") = txt_OBillNom.Text
                        dr("fldKOBillDate") = Add_RecDate(txt_OBillDate)
                        dr("fldKONote") = txt_ONote.Text

                        If TypeOfVersion = "0" Then
                            update_table(ds_SelectOutlay1, sdaSelectOutlay, "tblArrivalOutlay", "fldKodArrivalOutlay", dr, True, 1)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(ds_SelectOutlay1, sdaSQLSelectOutlay, "tblArrivalOutlay", "fldKodArrivalOutlay", dr, 1)
                        End If

                        ' Refreshes the visible columns in the same order as the list headers.
                        ' Column 7 shows quantity minus moved, the same value written to fldRest.
                        For Each lvs As ListViewItem In lsv1.SelectedItems
                            lvs.SubItems(0).Text = Add_RecDate(txtDate)
                            lvs.SubItems(1).Text = txtType.Text
                            lvs.SubItems(2).Text = txtModel.Text
                            lvs.SubItems(3).Text = txtSum.Text
                            lvs.SubItems(4).Text = txtQuantity.Text
                            lvs.SubItems(5).Text = txtPrice.Text
                            lvs.SubItems(6).Text = cmbEdizm.SelectedItem
                            lvs.SubItems(7).Text = CStr(CDbl(txtQuantity.Text) - CDbl(q))
                            lvs.SubItems(8).Text = txtBillNom.Text
                            lvs.SubItems(9).Text = Add_RecDate(txtBillDate)
                            lvs.SubItems(10).Text = txtWayBillNom.Text
                            lvs.SubItems(11).Text = Add_RecDate(txtWayBillDate)
                            lvs.SubItems(12).Text = txtPayNom.Text
                            lvs.SubItems(13).Text = Add_RecDate(txtPayDate)
                            lvs.SubItems(14).Text = cmbSupp.SelectedItem
                            lvs.SubItems(15).Text = txtNote.Text
                            lvs.SubItems(16).Text = txtCourseU.Text
                            lvs.SubItems(17).Text = txtPriceU.Text
                            lvs.SubItems(18).Text = cmbPayer.SelectedItem
                            lvs.SubItems(19).Text = cmbAdd.SelectedItem

                        Next

                        Try
                            ' Reloads the joined row so the icon and the audit fields (user,
                            ' change, operator) reflect what was just saved.
                            ds_ArrivalOutlay1.Tables("tblArrivalOutlay").Clear()
                        Catch ex As Exception

                        End Try
                        If TypeOfVersion = "0" Then
                            Dim s As String = sdaOutlay.SelectCommand.CommandText
                            sdaOutlay.SelectCommand.CommandText = sdaOutlay.SelectCommand.CommandText & " and tblArrivalOutlay.fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "'"
                            sdaOutlay.Fill(ds_ArrivalOutlay1, "tblArrivalOutlay")
                            sdaOutlay.SelectCommand.CommandText = s
                        End If
                        If TypeOfVersion = "1" Then
                            Dim s As String = sdaSQLOutlay.SelectCommand.CommandText
                            sdaSQLOutlay.SelectCommand.CommandText = sdaSQLOutlay.SelectCommand.CommandText & " and tblArrivalOutlay.fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "'"
                            sdaSQLOutlay.Fill(ds_ArrivalOutlay1, "tblArrivalOutlay")
                            sdaSQLOutlay.SelectCommand.CommandText = s
                        End If

                        If ds_ArrivalOutlay1.Tables("tblArrivalOutlay").Rows.Count > 0 Then
                            Dim src As New System.IO.MemoryStream(CType(ds_ArrivalOutlay1.Tables("tblArrivalOutlay").Rows(0).Item("fldIcoModelOutlay"), Byte()))
                            ' The item's existing image slot is replaced in place, so other items
                            ' keep their image indices.
                            iml1.Images(lsv1.SelectedItems(0).ImageIndex) = Image.FromStream(src)
                            dr = ds_ArrivalOutlay1.Tables("tblArrivalOutlay").Rows(0)
                            tUser.Text = loadText(dr, "fldUser")
                            tChange.Text = loadText(dr, "fldChange")
                            tOperator.Text = loadText(dr, "fldOperator")
                        End If
                    Else
                        ' The batch no longer exists in the database, so its list item is removed.
                        MsgBox(s5, MsgBoxStyle.Exclamation, s2)
                        lsv1.SelectedItems(0).Remove()
                    End If
                    lsv1.Select()
                End If
            Else
                MsgBox(s8 & Trim(Str(q)), MsgBoxStyle.Exclamation, s2)
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lsv1.Select()
    End Sub

    ''' <summary>
    ''' Sends the unmoved part of the selected batch to a depot. If nothing is left, the stored and
    ''' shown rest is zeroed instead.
    ''' </summary>
    Private Sub itemDepot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemDepot.Click
        If lsv1.SelectedItems.Count > 0 Then
            Dim lsi As ListViewItem
            Dim q, q1 As Double

            For Each lsi In lsv1.SelectedItems
                ' Reads the quantity column of the selected item (the last one, if several are
                ' selected).
                q = lsi.SubItems(4).Text
            Next
            Dim mq As Double = tblCommand1("SELECT SUM(fldQMotion) AS q, fldKodArrivalOutlay FROM tblMotionOutlay WHERE fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "' GROUP BY fldKodArrivalOutlay")

            ' Everything received has already moved, so s10 is shown and the rest is forced to 0
            ' in the list and, if it is still above 0 there, in the database.
            If mq >= q Then
                MsgBox(s10, MsgBoxStyle.Exclamation, s9)
                For Each lsi In lsv1.SelectedItems
                    q1 = lsi.SubItems(7).Text
                Next
                If q1 > 0 Then
                    For Each lsi In lsv1.SelectedItems
                        lsi.SubItems(7).Text = CStr(0)
                    Next
                End If
                Try
                    ds_SelectOutlay1.Clear()
                Catch ex As Exception
                End Try
                If TypeOfVersion = "0" Then
                    Dim s As String = sdaSelectOutlay.SelectCommand.CommandText
                    sdaSelectOutlay.SelectCommand.CommandText = s & " where fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "' "
                    sdaSelectOutlay.Fill(ds_SelectOutlay1, "tblArrivalOutlay")
                    sdaSelectOutlay.SelectCommand.CommandText = s
                End If
                If TypeOfVersion = "1" Then
                    Dim s As String = sdaSQLSelectOutlay.SelectCommand.CommandText
                    sdaSQLSelectOutlay.SelectCommand.CommandText = s & " where fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "' "
                    sdaSQLSelectOutlay.Fill(ds_SelectOutlay1, "tblArrivalOutlay")
                    sdaSQLSelectOutlay.SelectCommand.CommandText = s
                End If

                If ds_SelectOutlay1.Tables("tblArrivalOutlay").Rows.Count > 0 Then
                    dr = ds_SelectOutlay1.Tables("tblArrivalOutlay").Rows(0)
                    If dr("fldRest") > 0 Then
                        dr("fldRest") = 0
                        If TypeOfVersion = "0" Then
                            update_table(ds_SelectOutlay1, sdaSelectOutlay, "tblArrivalOutlay", "fldKodArrivalOutlay", dr, True, 1)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(ds_SelectOutlay1, sdaSQLSelectOutlay, "tblArrivalOutlay", "fldKodArrivalOutlay", dr, 1)
                        End If
                        tUser.Text = loadText(dr, "fldUser")
                        tChange.Text = loadText(dr, "fldChange")
                        tOperator.Text = loadText(dr, "fldOperator")
                    End If
                End If
            Else
                ' The amount offered for the move is quantity minus moved. Example: 10 received
                ' and 4 moved gives 6. The depot dialog reads showQ, ShowPrice2 and ShowPrice3
                ' through these shared fields.
                showQ = q - mq
                ShowPrice2 = 0
                ShowPrice3 = 0
                Try
                    ' Both prices default to 0 beforehand, so a failed lookup leaves 0 and does
                    ' not stop the move.
                    ShowPrice2 = tblCommand1("select fldPrice2 from tblArrivalOutlay WHERE fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "' ")
                    ShowPrice3 = tblCommand1("select fldPrice3 from tblArrivalOutlay WHERE fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "' ")
                Catch ex As Exception

                End Try

                Dim f As New frmSelectDepot
                f.ShowDialog(Me)
                ' enable_Depot, showDate, showQ, showNote and strKodDepot are read only after the
                ' dialog closes, so whatever the dialog leaves in them is what gets stored.
                If enable_Depot Then


                    Try
                        ds_SelectMotion1.Clear()
                    Catch ex As Exception

                    End Try
                    ' The new motion ties the batch key to the chosen depot. Place, person and
                    ' device take the "xxx" placeholder, and the motion sum is 0.
                    Dim dr As DataRow = ds_SelectMotion1.Tables(0).NewRow
                    add_tmp(dr, "fldKodMotion")
                    dr("fldKodArrivalOutlay") = lsv1.SelectedItems(0).Tag
                    dr("fldDateMotion") = showDate
                    dr("fldKodPlace") = "xxx"
                    dr("fldKodPeople") = "xxx"
                    dr("fldKodDevice") = "xxx"
                    dr("fldKodDepot") = strKodDepot
                    dr("fldQMotion") = showQ
                    dr("fldSMotion") = 0
                    dr("fldNote") = showNote
                    dr("fldPrice2") = ShowPrice2
                    dr("fldPrice3") = ShowPrice3

                    ' add_Row1 takes the table by index 0, the motion table preloaded in
                    ' init_comp.
                    add_Row1(ds_SelectMotion1, dr, 0, "fldKodMotion")
                    If TypeOfVersion = "0" Then update_table(ds_SelectMotion1, sdaSelectMotion, "tblMotionOutlay", "fldKodMotion", dr, False, 1)
                    If TypeOfVersion = "1" Then update_table(ds_SelectMotion1, sdaSQLSelectMotion, "tblMotionOutlay", "fldKodMotion", dr, 1)

                    Try
                        ds_SelectOutlay1.Clear()
                    Catch ex As Exception

                    End Try
                    If TypeOfVersion = "0" Then
                        Dim s As String = sdaSelectOutlay.SelectCommand.CommandText
                        sdaSelectOutlay.SelectCommand.CommandText = s & " where fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "' "
                        sdaSelectOutlay.Fill(ds_SelectOutlay1, "tblArrivalOutlay")
                        sdaSelectOutlay.SelectCommand.CommandText = s
                    End If
                    If TypeOfVersion = "1" Then
                        Dim s As String = sdaSQLSelectOutlay.SelectCommand.CommandText
                        sdaSQLSelectOutlay.SelectCommand.CommandText = s & " where fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "' "
                        sdaSQLSelectOutlay.Fill(ds_SelectOutlay1, "tblArrivalOutlay")
                        sdaSQLSelectOutlay.SelectCommand.CommandText = s
                    End If
                    If ds_SelectOutlay1.Tables("tblArrivalOutlay").Rows.Count > 0 Then
                        dr = ds_SelectOutlay1.Tables("tblArrivalOutlay").Rows(0)
                        ' The stored rest drops by the moved amount and is clamped at 0. Example:
                        ' rest 6 with showQ 6 gives 0, and the list column 7 shows the same value.
                        dr("fldRest") = dr("fldRest") - showQ
                        If dr("fldRest") <= 0 Then
                            dr("fldRest") = 0
                        End If
                        For Each lsi In lsv1.SelectedItems
                            lsi.SubItems(7).Text = dr("fldRest")
                        Next
                        If TypeOfVersion = "0" Then
                            update_table(ds_SelectOutlay1, sdaSelectOutlay, "tblArrivalOutlay", "fldKodArrivalOutlay", dr, True, 1)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(ds_SelectOutlay1, sdaSQLSelectOutlay, "tblArrivalOutlay", "fldKodArrivalOutlay", dr, 1)
                        End If
                        tUser.Text = loadText(dr, "fldUser")
                        tChange.Text = loadText(dr, "fldChange")
                        tOperator.Text = loadText(dr, "fldOperator")
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub txtPriceU_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceU.Leave
        test_int(txtPriceU)
    End Sub

    ''' <summary>
    ''' Recomputes the foreign price from the current price at 2 decimals. A zero rate leaves it
    ''' unchanged, which avoids dividing by zero.
    ''' </summary>
    Private Sub txtCourseU_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCourseU.Leave
        If test_int(txtCourseU) Then
            If CDbl(txtCourseU.Text) <> 0 Then
                txtPriceU.Text = CStr(Math.Round(CDbl(txtPrice.Text) / CDbl(txtCourseU.Text), 2))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected batch into the edit panel by key through the joined query, then sets the
    ''' save, delete and depot buttons from permissions and ownership.
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        If lsv1.SelectedItems.Count > 0 Then
            Try
                ' The list table is cleared first so Rows(0) below is the selected batch, not a
                ' row left from an earlier fill.
                ds_ArrivalOutlay1.Tables("tblArrivalOutlay").Clear()
            Catch ex As Exception

            End Try
            If TypeOfVersion = "0" Then
                Dim s As String = sdaOutlay.SelectCommand.CommandText

                ' The base text already has a WHERE with the wide date range, so the key joins it
                ' with AND.
                sdaOutlay.SelectCommand.CommandText = sdaOutlay.SelectCommand.CommandText & " AND tblArrivalOutlay.fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "'"

                sdaOutlay.Fill(ds_ArrivalOutlay1, "tblArrivalOutlay")
                sdaOutlay.SelectCommand.CommandText = s
            End If
            If TypeOfVersion = "1" Then
                Dim s As String = sdaSQLOutlay.SelectCommand.CommandText

                sdaSQLOutlay.SelectCommand.CommandText = sdaSQLOutlay.SelectCommand.CommandText & " AND tblArrivalOutlay.fldKodArrivalOutlay='" & SqlText(lsv1.SelectedItems(0).Tag) & "'"

                sdaSQLOutlay.Fill(ds_ArrivalOutlay1, "tblArrivalOutlay")
                sdaSQLOutlay.SelectCommand.CommandText = s
            End If


            If ds_ArrivalOutlay1.Tables("tblArrivalOutlay").Rows.Count > 0 Then
                dr = ds_ArrivalOutlay1.Tables("tblArrivalOutlay").Rows(0)

                ' Type and model keep their keys in Tag. btnAdd, btnSave and the model picker read
                ' them from there.
                txtType.Tag = dr("fldKodTypeOutlay")
                txtType.Text = dr("fldNameTypeOutlay")
                txtModel.Tag = dr("fldKodModelOutlay")
                txtModel.Text = dr("fldNameModelOutlay")
                ' Combos are positioned by looking up the stored key in each parallel array.
                set_index(arrSupp, dr("fldKodSupplier"), cmbSupp)
                set_index(arrEdizm, dr("fldKodEdizm"), cmbEdizm)

                txtWayBillNom.Text = dr("fldWayBillNom")
                Set_RecDate(dr("fldWayBillDate"), txtWayBillDate)
                txtBillNom.Text = dr("fldBillNom")
                Set_RecDate(dr("fldBillDate"), txtBillDate)

                Set_RecDate(dr("fldDate"), txtDate)
                txtPayNom.Text = dr("fldPayNom")
                Set_RecDate(dr("fldPayDate"), txtPayDate)

                txtSum.Text = dr("fldSum")
                txtQuantity.Text = dr("fldQuantity")
                txtPrice.Text = dr("fldPrice")
                txtNote.Text = dr("fldNote")

                txtCourseU.Text = dr("fldCourseU")
                txtPriceU.Text = dr("fldPriceU")
                set_index(arrAdd, dr("fldKodAdd"), cmbAdd)
                set_index(arrFirm, dr("fldKodPayer"), cmbPayer)

                ' Stores the loaded batch's rest in the form-level q.
                q = dr("fldRest")

                ' Optional fields go through loadText and loadInt, while the core fields above are
                ' read directly from the row.
                txt_OName.Text = loadText(dr, "fldKOName")
                txt_ONDog.Text = loadText(dr, "fldKONDog")
                Set_RecDate(loadText(dr, "fldKODateDog"), txt_ODateDog)
                txt_ONP.Text = loadInt(dr, "fldKONP")
                txt_OA.Text = loadInt(dr, "fldKOA")
                txt_Price2.Text = loadInt(dr, "fldPrice2")
                txt_Price3.Text = loadInt(dr, "fldPrice3")
                txt_ONDS.Text = loadInt(dr, "fldKONDS")
                txt_OCountry.Text = loadText(dr, "fldKOCountry")
                txt_ONGtd.Text = loadText(dr, "fldKONGtd")
                txt_OBillNom.Text = loadText(dr, "fldKOBillNom")
                Set_RecDate(loadText(dr, "fldKOBillDate"), txt_OBillDate)
                txt_ONote.Text = loadText(dr, "fldKONote")

                tChange.Text = loadText(dr, "fldChange")
                tUser.Text = loadText(dr, "fldUser")
                tOperator.Text = loadText(dr, "fldOperator")

                ' Administrators and owners of the record get the full table rights. Other users
                ' also need PEnableMod to save or send to a depot, and PEnableDele to delete.
                ' Example: a non-owner with PEnableMod but without PEnableDele can save but not
                ' delete.
                If NameGr <> Str_Name_Adm Then
                    If dr("fldUser").ToString.ToUpper.Trim <> UsName.ToUpper.Trim Then
                        If Not PEnableMod Then
                            btnSave.Enabled = False
                            itemDepot.Enabled = False
                        Else
                            btnSave.Enabled = ArrGlF1(3)
                            If Not ArrGlF1(3) Or Not ArrGlF2(3) Then
                                itemDepot.Enabled = False
                            Else
                                itemDepot.Enabled = True
                            End If
                        End If

                        If Not PEnableDele Then
                            btnDel.Enabled = False
                        Else
                            btnDel.Enabled = ArrGlF1(1)
                        End If
                    Else
                        btnSave.Enabled = ArrGlF1(3)
                        btnDel.Enabled = ArrGlF1(1)
                        If Not ArrGlF1(3) Or Not ArrGlF2(3) Then
                            itemDepot.Enabled = False
                        Else
                            itemDepot.Enabled = True
                        End If
                    End If
                Else
                    btnSave.Enabled = ArrGlF1(3)
                    btnDel.Enabled = ArrGlF1(1)
                    If Not ArrGlF1(3) Or Not ArrGlF2(3) Then
                        itemDepot.Enabled = False
                    Else
                        itemDepot.Enabled = True
                    End If
                End If
            Else
                ' The batch is gone or lost a joined lookup row, so its item is removed and the
                ' buttons fall back to the table rights.
                MsgBox(s5, MsgBoxStyle.Exclamation, s2)
                lsv1.SelectedItems(0).Remove()
                btnSave.Enabled = ArrGlF1(3)
                btnDel.Enabled = ArrGlF1(1)
                If Not ArrGlF1(3) Or Not ArrGlF2(3) Then
                    itemDepot.Enabled = False
                Else
                    itemDepot.Enabled = True
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Each export row maps a field name (column 0) to its list column index as text (column 4).
    ''' n_col 19 is the last index, giving 20 rows that match the list's columns.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim arrHead(,) As String
        Dim n_col As Integer = 19
        ReDim arrHead(n_col, 4)
        arrHead(0, 0) = "fldDate"
        arrHead(0, 4) = "0"
        arrHead(1, 0) = "fldNameTypeOutlay"
        arrHead(1, 4) = "1"
        arrHead(2, 0) = "fldNameModelOutlay"
        arrHead(2, 4) = "2"
        arrHead(3, 0) = "fldSum"
        arrHead(3, 4) = "3"
        arrHead(4, 0) = "fldQuantity"
        arrHead(4, 4) = "4"
        arrHead(5, 0) = "fldPrice"
        arrHead(5, 4) = "5"
        arrHead(6, 0) = "fldName"
        arrHead(6, 4) = "6"
        arrHead(7, 0) = "fldRest"
        arrHead(7, 4) = "7"
        arrHead(8, 0) = "fldBillNom"
        arrHead(8, 4) = "8"
        arrHead(9, 0) = "fldBillDate"
        arrHead(9, 4) = "9"
        arrHead(10, 0) = "fldWayBillNom"
        arrHead(10, 4) = "10"
        arrHead(11, 0) = "fldWayBillDate"
        arrHead(11, 4) = "11"
        arrHead(12, 0) = "fldPayNom"
        arrHead(12, 4) = "12"
        arrHead(13, 0) = "fldPayDate"
        arrHead(13, 4) = "13"
        arrHead(14, 0) = "Expr1"
        arrHead(14, 4) = "14"
        arrHead(15, 0) = "fldNote"
        arrHead(15, 4) = "15"
        arrHead(16, 0) = "fldCourseU"
        arrHead(16, 4) = "16"
        arrHead(17, 0) = "fldPriceU"
        arrHead(17, 4) = "17"
        arrHead(18, 0) = "fldNameFirm"
        arrHead(18, 4) = "18"
        arrHead(19, 0) = "fldNameDop"
        arrHead(19, 4) = "19"

        Me.Cursor = Cursors.WaitCursor
        Export_At_Excel(arrHead, n_col, "ArrivalOutlay.xlt", "Arrival", lsv1, 15, 23, True, False)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Assigning ListViewItemSorter re-sorts the list with a comparer built for the clicked column
    ''' index.
    ''' </summary>
    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Call Mset_header(e.Column, sender)
    End Sub

    ''' <summary>
    ''' These fields are validated on leaving. They are converted with CDbl when a batch is added or
    ''' saved.
    ''' </summary>
    Private Sub txt_ONDS_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ONDS.Leave
        test_int(txt_ONDS)
    End Sub

    Private Sub txt_OA_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_OA.Leave
        test_int(txt_OA)
    End Sub

    Private Sub txt_ONP_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ONP.Leave
        test_int(txt_ONP)
    End Sub

    Private Sub txt_Price2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Price2.Leave
        test_int(txt_Price2)
    End Sub

    Private Sub txt_Price3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Price3.Leave
        test_int(txt_Price3)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        show_html(instr_fileKart)
    End Sub

    ''' <summary>
    ''' The table, key column, name column, combo and its parallel key array are passed together,
    ''' because the combo and the array must stay aligned.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ShowSprX("tblEdizm", "fldKodEdizm", "fldName", Me, cmbEdizm, arrEdizm)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ShowSprX("tblSprDop", "fldKodAdd", "fldNameDop", Me, cmbAdd, arrAdd)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ShowSprX("tblSprSupplier", "fldKodSupplier", "fldName", Me, cmbSupp, arrSupp)
    End Sub

    ''' <summary>
    ''' Rebuilds the payer combo from the payer rows loaded at startup, without re-querying the
    ''' database. Keys are rewritten from index 0, and slots past the new count keep whatever they
    ''' held before.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ds_ArrivalOutlay1.Tables("tblSprFirm").Rows.Count > 0 Then
            cmbPayer.Items.Clear()
            Dim i1 As Integer = 0
            For Each dr In ds_ArrivalOutlay1.Tables("tblSprFirm").Rows
                cmbPayer.Items.Add(Trim(dr("fldName")))
                arrFirm(i1) = dr("fldKodFirm")
                i1 = i1 + 1
            Next
            cmbPayer.SelectedIndex = 0
        Else
            cmbPayer.Enabled = False
        End If
    End Sub

End Class
