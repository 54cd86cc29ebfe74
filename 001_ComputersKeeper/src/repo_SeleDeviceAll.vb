' Lets the user narrow devices by reception period, supplier, bill and a type/model tree, then
' opens a device report for the matching rows. The same steps run against either an OleDb source
' or SQL Server, chosen by TypeOfVersion. init_comp builds the group exclusion clause sAdd once,
' and every later device query appends it. Changing either date picker runs init_sub to refill
' suppliers. Each list step ends by setting SelectedIndex = 0 on the next combo box, which raises
' its change event: suppliers refill bills, and bills rebuild the tree through init_tree.
' Button1_Click turns the selections and checked tree nodes into a WHERE fragment, assigns dates
' and filter to d_x1, d_x2, d_x1_r, d_x2_r and strWhere, and opens repo_deviceAll when at least
' one device matches.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class repo_SeleDeviceAll
    Inherits parent
    'Проверочная переменная
    Dim s As String = "Все"
    ''' <summary>
    ''' Separator between bill number and bill date in cmb_bill items. init_tree and Button1_Click
    ''' split the item text at its first occurrence, so building and parsing must use this same
    ''' field.
    ''' </summary>
    Dim ss As String = " от "
    ''' <summary>
    ''' Text of the not-found message in Button1_Click. That method declares a local s1, so it
    ''' reaches this field through Me.s1.
    ''' </summary>
    Dim s1 As String = "По Вашему запросу ничего не найдено"
    ''' <summary>
    ''' Caption of that message box.
    ''' </summary>
    Dim s2 As String = "Внимание ..."
    Dim odc1 As SqlConnection
    Dim sdaSQLType As SqlDataAdapter
    Dim sdaSQLModel As SqlDataAdapter
    Dim sdaSQLSupp As SqlDataAdapter
    Dim sdaSQLBill As SqlDataAdapter
    Dim sdaSQLAll As SqlDataAdapter
    Dim cb1 As SqlCommandBuilder
    Dim cb2 As SqlCommandBuilder
    Dim cb3 As SqlCommandBuilder
    Dim cb4 As SqlCommandBuilder
    Dim cb5 As SqlCommandBuilder
    ''' <summary>
    ''' Image list bound to trv1 in init_comp. Each tree node's image index points at the icon
    ''' appended just before the node is created.
    ''' </summary>
    Dim iml1 As New ImageList
    ' Bitmaps currently held by iml1; they are released when the tree is rebuilt.
    Dim imlOwned As New System.Collections.Generic.List(Of Image)
    Dim sdaGrFirm As OleDbDataAdapter
    Dim sdaGrDepot As OleDbDataAdapter
    Dim cmGrFirm As OleDbCommandBuilder
    Dim cmGrDepot As OleDbCommandBuilder
    ''' <summary>
    ''' Receives the group's firm and depot rows read in init_comp; drGr is the loop variable over
    ''' both tables.
    ''' </summary>
    Dim dsGr As New DataSet
    Dim drGr As DataRow
    Dim sdaSQLGrFirm As SqlDataAdapter
    Dim sdaSQLGrDepot As SqlDataAdapter
    Dim cmSQLGrFirm As SqlCommandBuilder
    Dim cmSQLGrDepot As SqlCommandBuilder
    ''' <summary>
    ''' Exclusion clause built once in init_comp from the current group's firms and depots and
    ''' appended to every device query. It stays empty for the administrator group, so nothing is
    ''' excluded then.
    ''' </summary>
    Dim sAdd As String = ""
    Dim sAdd1 As String = ""

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' init_comp runs after InitializeComponent because it sets properties on the designer
        ' controls and adapters.
        init_comp()
    End Sub

    Private Sub init_comp()
        trv1.ImageList = iml1
        '-------------------------------------
        'Проверка на язык
        If Lang = "2" Then
            s = "All"
            ss = " from "
            s1 = "On your inquiry nothing is found"
            s2 = "Attention ..."

            Me.Text = "Choose the device"
            GroupBox1.Text = " Period of receptions "
            Label1.Text = "Initial date"
            Label2.Text = "Final date"
            Label5.Text = "Vendor"
            Label3.Text = "Number bill date"
            GroupBox2.Text = " Period of settings "
            Label6.Text = "To show the current presence"
            Label7.Text = "Initial date"
            Label4.Text = "Final date"
            Button1.Text = "Next >>"

        End If
        '-------------------------------------
        odc.ConnectionString = S_Con
        If TypeOfVersion = "0" Then
            ' Only groups other than the administrator one get restrictions. For them, each firm
            ' code and depot code linked to KodGr becomes an inequality, and all of them are
            ' joined with "and".
            If NameGr <> Str_Name_Adm Then
                'Получение кода группы фирм
                sdaGrFirm = New OleDbDataAdapter("select * from tblGrFirm where fldKodGr='" & Replace(KodGr, "'", "''") & "' ", odc)
                cmGrFirm = New OleDbCommandBuilder(sdaGrFirm)
                sdaGrFirm.Fill(dsGr, "tblGrFirm")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    ' Example: firms F1, F2 and depot D1 give " tblDevice.fldKodFirm<>'F1'  and
                    ' tblDevice.fldKodFirm<>'F2'  and  tblDevice.fldKodDepot<>'D1' ". The IIf adds
                    ' " and " only once sAdd already holds a condition. Single quotes inside codes
                    ' are doubled so each code stays inside its literal.
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodFirm<>'" + Replace(drGr("fldKodFirm").ToString, "'", "''") + "' "
                Next
                'Получение кода группы места проведения
                sdaGrDepot = New OleDbDataAdapter("select * from tblGrDepot where fldKodGr='" & Replace(KodGr, "'", "''") & "' ", odc)
                cmGrDepot = New OleDbCommandBuilder(sdaGrDepot)
                sdaGrDepot.Fill(dsGr, "tblGrDepot")
                For Each drGr In dsGr.Tables("tblGrDepot").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodDepot<>'" + Replace(drGr("fldKodDepot").ToString, "'", "''") + "' "
                Next
                ' The leading " and " lets sAdd follow the date conditions directly in each WHERE
                ' clause; with no group rows it stays empty.
                If sAdd <> "" Then sAdd = " and " + sAdd
            End If


            ' The OleDb supplier query uses positional "?" placeholders, which OleDb binds in
            ' parameter collection order, so the two date parameters correspond to these two
            ' marks.
            sdaSupp.SelectCommand.CommandText = "SELECT MAX(tblSprSupplier.fldName) AS fldNameSupplier " & _
    "FROM tblDevice INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier " & _
    "WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) " & sAdd & " GROUP BY tblSprSupplier.fldName "

        End If

        If TypeOfVersion = "1" Then
            ' The SQL Server branch creates its own connection from S_Con1 and all five adapters
            ' here. The bill, type, model and device adapters get their command text rebuilt
            ' before every fill, so only their declared parameters carry over from this setup.
            odc1 = New SqlConnection(S_Con1)

            ' Same exclusion clause as in the OleDb branch, read through the SQL connection into
            ' the same dsGr tables.
            If NameGr <> Str_Name_Adm Then
                'Получение кода группы фирм
                sdaSQLGrFirm = New SqlDataAdapter("select * from tblGrFirm where fldKodGr='" & Replace(KodGr, "'", "''") & "' ", odc1)
                cmSQLGrFirm = New SqlCommandBuilder(sdaSQLGrFirm)
                sdaSQLGrFirm.Fill(dsGr, "tblGrFirm")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodFirm<>'" + Replace(drGr("fldKodFirm").ToString, "'", "''") + "' "
                Next
                'Получение кода группы места проведения
                sdaSQLGrDepot = New SqlDataAdapter("select * from tblGrDepot where fldKodGr='" & Replace(KodGr, "'", "''") & "' ", odc1)
                cmSQLGrDepot = New SqlCommandBuilder(sdaSQLGrDepot)
                sdaSQLGrDepot.Fill(dsGr, "tblGrDepot")
                For Each drGr In dsGr.Tables("tblGrDepot").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodDepot<>'" + Replace(drGr("fldKodDepot").ToString, "'", "''") + "' "
                Next
                If sAdd <> "" Then sAdd = " and " + sAdd
            End If


            ' Lists suppliers having at least one device posted in the date range and not excluded
            ' by sAdd. Grouping by name gives one row per supplier, which init_sub puts into
            ' cmb_supp.
            sdaSQLSupp = New SqlDataAdapter("SELECT MAX(tblSprSupplier.fldName) AS fldNameSupplier " & _
  "FROM tblDevice INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier " & _
  "WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) " & sAdd & " GROUP BY tblSprSupplier.fldName ", odc1)
            cb1 = New SqlCommandBuilder(sdaSQLSupp)
            'Период поддержки
            sdaSQLSupp.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLSupp.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)

            'Счете-фактуры
            sdaSQLBill = New SqlDataAdapter("SELECT tblDevice.fldBillNom, tblDevice.fldBillDate " & _
"FROM tblDevice INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier " & _
"WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) AND (tblSprSupplier.fldName = @fldName) " & _
"GROUP BY tblDevice.fldBillDate, tblDevice.fldBillNom", odc1)
            cb2 = New SqlCommandBuilder(sdaSQLBill)
            'Период поддержки
            sdaSQLBill.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLBill.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLBill.SelectCommand.Parameters.Add("@fldName", SqlDbType.VarChar)

            'Типы
            sdaSQLType = New SqlDataAdapter("SELECT tblSprType.fldNameType, SUM(tblDevice.fldPrice) AS pr FROM tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType, tblSprSupplier " & _
            "WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) GROUP BY tblSprType.fldNameType", odc1)
            cb3 = New SqlCommandBuilder(sdaSQLType)
            'Период поддержки
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)

            'Модели
            sdaSQLModel = New SqlDataAdapter("SELECT tblSprModel.fldNameModel, SUM(tblDevice.fldPrice) AS pr FROM tblDevice INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel, tblSprType, tblSprSupplier " & _
            "WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) GROUP BY tblSprModel.fldNameModel", odc1)
            cb4 = New SqlCommandBuilder(sdaSQLModel)
            'Период поддержки
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)

            'Устройства
            sdaSQLAll = New SqlDataAdapter("SELECT tblDevice.fldSerNom, tblDevice.fldKodDevice " & _
            "FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier = tblDevice.fldKodSupplier, tblSprType, tblSprModel " & _
            "WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1)", odc1)
            cb5 = New SqlCommandBuilder(sdaSQLAll)
            'Период поддержки
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
        End If

        ' The second pair of date pickers and Button7 stay disabled until ckb1 is checked; see
        ' ckb1_CheckStateChanged.
        txt_d_x1_r.Enabled = False
        txt_d_x2_r.Enabled = False
        Button7.Enabled = False

        Call set_perN(txt_d_x1, txt_d_x2)
    End Sub

    ''' <summary>
    ''' Refills the supplier list for the main period. It runs whenever either main date picker
    ''' changes value. The earlier supplier rows are cleared first so Fill does not add to stale
    ''' rows.
    ''' </summary>
    Private Sub init_sub()
        'Очищаем переменные
        Ds_repo_SeleDeviceAll1._Table.Clear()
        '----------------------------------------
        If txt_d_x1.Checked = True Then
            ' Passing the date through ToShortDateString and back through CDate keeps only the
            ' date part. For example, a picker value at 14:30 becomes midnight of the same day. An
            ' unchecked start picker means no lower bound was chosen, so d_Def is used instead.
            If TypeOfVersion = "0" Then sdaSupp.SelectCommand.Parameters("fldDatePost").Value = CDate(txt_d_x1.Value.ToShortDateString)
            If TypeOfVersion = "1" Then sdaSQLSupp.SelectCommand.Parameters("@fldDatePost").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
        Else
            If TypeOfVersion = "0" Then sdaSupp.SelectCommand.Parameters("fldDatePost").Value = d_Def
            If TypeOfVersion = "1" Then sdaSQLSupp.SelectCommand.Parameters("@fldDatePost").Value = d_Def
        End If
        If TypeOfVersion = "0" Then
            'Даты
            sdaSupp.SelectCommand.Parameters("fldDatePost1").Value = CDate(txt_d_x2.Value.ToShortDateString)
            'Заполняем таблицу
            sdaSupp.Fill(Ds_repo_SeleDeviceAll1)
        End If
        If TypeOfVersion = "1" Then
            'Даты
            sdaSQLSupp.SelectCommand.Parameters("@fldDatePost1").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
            'Заполняем таблицу
            sdaSQLSupp.Fill(Ds_repo_SeleDeviceAll1, "Table")
        End If

        'Заполняем таблицу
        Dim i As Integer
        cmb_supp.Items.Clear()
        ' When suppliers are found, "all" goes first and index 0 is selected, which raises
        ' SelectedValueChanged and fills the bills. When none are found, the bill list and tree
        ' are emptied and cmb_bill disabled, so Button1_Click skips its query.
        If Ds_repo_SeleDeviceAll1._Table.Count > 0 Then
            cmb_supp.Items.Add(s)
            For i = 0 To Ds_repo_SeleDeviceAll1._Table.Count - 1
                ' The trimmed display name is the value later compared with tblSprSupplier.fldName
                ' in the bill, type, model and device queries.
                cmb_supp.Items.Add(Trim(Ds_repo_SeleDeviceAll1._Table(i).fldNameSupplier))
            Next i
            cmb_supp.Enabled = True
            cmb_supp.SelectedIndex = 0
        Else
            cmb_supp.Enabled = False
            cmb_bill.Items.Clear()
            cmb_bill.Enabled = False
            trv1.Nodes.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Refills cmb_bill for the chosen supplier within the same period. It runs on every supplier
    ''' change, including the one init_sub causes by selecting index 0.
    ''' </summary>
    Private Sub cmb_supp_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_supp.SelectedValueChanged
        'z4\ - переменная
        'Очищаем переменные
        Ds_repo_SeleDeviceAll1.tblDevice.Clear()
        '----------------------------------------
        If txt_d_x1.Checked = True Then
            If TypeOfVersion = "0" Then sdaBill.SelectCommand.Parameters("fldDatePost").Value = CDate(txt_d_x1.Value.ToShortDateString)
            If TypeOfVersion = "1" Then sdaSQLBill.SelectCommand.Parameters("@fldDatePost").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
        Else
            If TypeOfVersion = "0" Then sdaBill.SelectCommand.Parameters("fldDatePost").Value = d_Def
            If TypeOfVersion = "1" Then sdaSQLBill.SelectCommand.Parameters("@fldDatePost").Value = d_Def
        End If
        Dim i As Integer
        Dim z4 As String = cmb_supp.Items(cmb_supp.SelectedIndex)
        If TypeOfVersion = "0" Then
            'Даты
            sdaBill.SelectCommand.Parameters("fldDatePost1").Value = CDate(txt_d_x2.Value.ToShortDateString)
            'Строка запроса
            sdaBill.SelectCommand.Parameters("fldName").Value = z4
            ' The command text is rebuilt from the start on each call because the supplier
            ' condition and GROUP BY are appended afterwards; reusing the previous text would
            ' stack them.
            sdaBill.SelectCommand.CommandText = "SELECT tblDevice.fldBillNom, tblDevice.fldBillDate " & _
                                                "FROM tblDevice INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier " & _
                                                "WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) " & sAdd
        End If
        If TypeOfVersion = "1" Then
            'Даты
            sdaSQLBill.SelectCommand.Parameters("@fldDatePost1").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
            sdaSQLBill.SelectCommand.Parameters("@fldName").Value = z4
            'Строка запроса
            sdaSQLBill.SelectCommand.CommandText = "SELECT tblDevice.fldBillNom, tblDevice.fldBillDate " & _
                                                    "FROM tblDevice INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier " & _
                                                    "WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) " & sAdd
        End If

        ' The "all" entry adds no supplier condition, so bills of every supplier in the period
        ' appear.
        If z4 <> s Then
            If TypeOfVersion = "0" Then sdaBill.SelectCommand.CommandText = sdaBill.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & Replace(z4, "'", "''") & "')"
            If TypeOfVersion = "1" Then sdaSQLBill.SelectCommand.CommandText = sdaSQLBill.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & Replace(z4, "'", "''") & "')"
        End If
        'Строка запроса часть 2
        If TypeOfVersion = "0" Then
            sdaBill.SelectCommand.CommandText = sdaBill.SelectCommand.CommandText & " GROUP BY tblDevice.fldBillDate, tblDevice.fldBillNom"
            'Заполняем таблицу
            sdaBill.Fill(Ds_repo_SeleDeviceAll1)
        End If
        If TypeOfVersion = "1" Then
            ' Grouping by date and number yields one row per distinct bill.
            sdaSQLBill.SelectCommand.CommandText = sdaSQLBill.SelectCommand.CommandText & " GROUP BY tblDevice.fldBillDate, tblDevice.fldBillNom"
            'Заполняем таблицу
            sdaSQLBill.Fill(Ds_repo_SeleDeviceAll1, "tblDevice")
        End If


        cmb_bill.Items.Clear()
        ' Same cascade as in init_sub: selecting index 0 raises the event that runs init_tree;
        ' with no bills the tree is cleared instead.
        If Ds_repo_SeleDeviceAll1.tblDevice.Count > 0 Then
            cmb_bill.Items.Add(s)
            For i = 0 To Ds_repo_SeleDeviceAll1.tblDevice.Count - 1
                ' Each item is the trimmed number, then ss, then the trimmed date text. Later code
                ' splits the selection back along ss.
                cmb_bill.Items.Add(Trim(Ds_repo_SeleDeviceAll1.tblDevice(i).fldBillNom) & ss & Trim(Ds_repo_SeleDeviceAll1.tblDevice(i).fldBillDate))
            Next i
            cmb_bill.Enabled = True
            cmb_bill.SelectedIndex = 0
        Else
            cmb_bill.Enabled = False
            trv1.Nodes.Clear()
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the type/model tree from devices matching the period, supplier, bill and sAdd.
    ''' Types are loaded into tblSprType and models into tblSprModel, and then each model row is
    ''' hung under the type whose fldKodType it carries.
    ''' </summary>
    Private Sub init_tree()

        'Очищаем переменные
        Ds_repo_SeleDeviceAll1.tblSprType.Clear()
        Dim chlTypeRows() As DataRow
        Dim dr As DataRow
        Dim drTreeTypeNode As TreeNode
        Dim drTreeModelNode As TreeNode
        Dim sType As String
        '----------------------------------------
        If txt_d_x1.Checked = True Then
            If TypeOfVersion = "0" Then sdaType.SelectCommand.Parameters("fldDatePost").Value = CDate(txt_d_x1.Value.ToShortDateString)
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.Parameters("@fldDatePost").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
        Else
            If TypeOfVersion = "0" Then sdaType.SelectCommand.Parameters("fldDatePost").Value = d_Def
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.Parameters("@fldDatePost").Value = d_Def
        End If

        Dim z4 As String = cmb_supp.Items(cmb_supp.SelectedIndex)

        If TypeOfVersion = "0" Then
            'Даты
            sdaType.SelectCommand.Parameters("fldDatePost1").Value = CDate(txt_d_x2.Value.ToShortDateString)
            sdaType.SelectCommand.Parameters("fldName").Value = z4
        End If
        If TypeOfVersion = "1" Then
            'Даты
            sdaSQLType.SelectCommand.Parameters("@fldDatePost1").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
        End If

        'Счет

        Dim z5 As String = cmb_bill.Items(cmb_bill.SelectedIndex)
        Dim z5NomBill As String = ""
        Dim z5DataBill As String = ""
        ' For an item made of number N, ss and date text T, IndexOf finds where ss starts.
        ' Substring up to that index returns N, and the substring from index + ss.Length returns
        ' T. The "all" item skips the split and leaves both parts empty, and then no bill
        ' condition is added.
        If z5 <> s Then
            z5NomBill = z5.Substring(0, z5.IndexOf(ss))
            z5DataBill = z5.Substring(z5.IndexOf(ss) + ss.Length)
        End If
        If TypeOfVersion = "0" Then
            sdaType.SelectCommand.Parameters("fldBillNom").Value = z5NomBill
            sdaType.SelectCommand.Parameters("fldBillDate").Value = z5DataBill
            'Строка запроса
            sdaType.SelectCommand.CommandText = "SELECT distinctrow tblSprType.fldNameType, tblSprType.fldIcoType, tblSprType.fldKodType " & _
  "  FROM (tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier " & _
  "WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) " & sAdd

        End If
        ' The SQL Server text opens "(fldKodType IN (SELECT ..." and leaves it open. The supplier
        ' and bill conditions are appended inside the subquery, and the " ))" added before ORDER
        ' BY closes both brackets, so the appends must keep this order.
        If TypeOfVersion = "1" Then
            'Строка запроса
            sdaSQLType.SelectCommand.CommandText = "SELECT fldNameType, fldIcoType, fldKodType FROM tblSprType " & _
    "WHERE (fldKodType IN " & _
        "(SELECT tblDevice.fldKodType FROM tblDevice INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier " & _
            "WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) " & sAdd
        End If

        If z4 <> s Then
            If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText = sdaType.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & Replace(z4, "'", "''") & "')"
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText = sdaSQLType.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & Replace(z4, "'", "''") & "')"
        End If
        'Строка запроса
        If z5 <> s Then
            If TypeOfVersion = "0" Then sdaType.SelectCommand.CommandText = sdaType.SelectCommand.CommandText & " AND (tblDevice.fldBillNom = '" & Replace(z5NomBill, "'", "''") & "') AND (tblDevice.fldBillDate = '" & Replace(z5DataBill, "'", "''") & "') "
            ' The bill date is compared as the text taken from the combo item, the same string
            ' form cmb_supp_SelectedValueChanged built from fldBillDate.
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.CommandText = sdaSQLType.SelectCommand.CommandText & " AND (tblDevice.fldBillNom = '" & Replace(z5NomBill, "'", "''") & "') AND (tblDevice.fldBillDate = '" & Replace(z5DataBill, "'", "''") & "') "
        End If
        If TypeOfVersion = "0" Then
            sdaType.SelectCommand.CommandText = sdaType.SelectCommand.CommandText & " ORDER BY tblSprType.fldNameType"
            'Заполняем таблицу
            sdaType.Fill(Ds_repo_SeleDeviceAll1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLType.SelectCommand.CommandText = sdaSQLType.SelectCommand.CommandText & " )) ORDER BY tblSprType.fldNameType"
            'Заполняем таблицу
            sdaSQLType.Fill(Ds_repo_SeleDeviceAll1, "tblSprType")
        End If


        '-----------
        If txt_d_x1.Checked = True Then
            If TypeOfVersion = "0" Then sdaModel.SelectCommand.Parameters("fldDatePost").Value = CDate(txt_d_x1.Value.ToShortDateString)
            If TypeOfVersion = "1" Then sdaSQLModel.SelectCommand.Parameters("@fldDatePost").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
        Else
            If TypeOfVersion = "0" Then sdaModel.SelectCommand.Parameters("fldDatePost").Value = d_Def
            If TypeOfVersion = "1" Then sdaSQLModel.SelectCommand.Parameters("@fldDatePost").Value = d_Def
        End If
        If TypeOfVersion = "0" Then
            'Даты
            sdaModel.SelectCommand.Parameters("fldDatePost1").Value = CDate(txt_d_x2.Value.ToShortDateString)
            '----------
            sdaModel.SelectCommand.Parameters("fldName").Value = z4
            sdaModel.SelectCommand.Parameters("fldBillNom").Value = z5NomBill
            sdaModel.SelectCommand.Parameters("fldBillDate").Value = z5DataBill
        End If
        If TypeOfVersion = "1" Then
            'Даты
            sdaSQLModel.SelectCommand.Parameters("@fldDatePost1").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
        End If


        '-----------

        trv1.Nodes.Clear()
        ' Nodes and icons are cleared together because each new node's image index is derived from
        ' iml1's current count.
        ClearIcons(iml1, imlOwned)

        'Очищаем переменные
        Ds_repo_SeleDeviceAll1.tblSprModel.Clear()
        If TypeOfVersion = "0" Then
            'Строка запроса
            sdaModel.SelectCommand.CommandText = "SELECT distinctrow tblSprModel.fldNameModel, tblSprModel.fldKodType, tblSprModel.fldIcoModel " & _
" FROM ((tblDevice INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier " & _
           "WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) " & sAdd
        End If
        If TypeOfVersion = "1" Then
            'Строка запроса
            sdaSQLModel.SelectCommand.CommandText = "SELECT fldNameModel, fldKodType, fldIcoModel FROM tblSprModel " & _
  "WHERE (fldKodModel IN" & _
        " (SELECT tblDevice.fldKodModel FROM tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType" & _
        " INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier WHERE (tblDevice.fldDatePost >= @fldDatePost)" & _
        " AND (tblDevice.fldDatePost <= @fldDatePost1) " & sAdd
        End If

        If z4 <> s Then
            If TypeOfVersion = "0" Then sdaModel.SelectCommand.CommandText = sdaModel.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & Replace(z4, "'", "''") & "')"
            If TypeOfVersion = "1" Then sdaSQLModel.SelectCommand.CommandText = sdaSQLModel.SelectCommand.CommandText & " AND (tblSprSupplier.fldName = '" & Replace(z4, "'", "''") & "')"
        End If

        'Строка запроса
        If z5 <> s Then
            If TypeOfVersion = "0" Then sdaModel.SelectCommand.CommandText = sdaModel.SelectCommand.CommandText & " AND (tblDevice.fldBillNom = '" & Replace(z5NomBill, "'", "''") & "') AND (tblDevice.fldBillDate = '" & Replace(z5DataBill, "'", "''") & "') "
            If TypeOfVersion = "1" Then sdaSQLModel.SelectCommand.CommandText = sdaSQLModel.SelectCommand.CommandText & " AND (tblDevice.fldBillNom = '" & Replace(z5NomBill, "'", "''") & "') AND (tblDevice.fldBillDate = '" & Replace(z5DataBill, "'", "''") & "') "
        End If
        If TypeOfVersion = "0" Then
            sdaModel.SelectCommand.CommandText = sdaModel.SelectCommand.CommandText & " ORDER BY tblSprModel.fldNameModel"
            'Заполняем таблицу
            sdaModel.Fill(Ds_repo_SeleDeviceAll1, "tblSprModel")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLModel.SelectCommand.CommandText = sdaSQLModel.SelectCommand.CommandText & " )) ORDER BY tblSprModel.fldNameModel"
            'Заполняем таблицу
            sdaSQLModel.Fill(Ds_repo_SeleDeviceAll1, "tblSprModel")
        End If


        'Переносим в дерево
        If Ds_repo_SeleDeviceAll1.tblSprType.Count > 0 Then
            For Each dr In Ds_repo_SeleDeviceAll1.Tables("tblSprType").Rows
                '==========
                AddIcon(iml1, imlOwned, CType(dr("fldIcoType"), Byte()))
                drTreeTypeNode = New TreeNode(dr("fldNameType"), iml1.Images.Count - 1, iml1.Images.Count - 1)
                ' The type code is placed in quotes as text: a code 05 gives the filter
                ' "fldKodType = '05'".
                sType = "fldKodType = '" + dr("fldKodType") + "'"
                chlTypeRows = Ds_repo_SeleDeviceAll1.Tables("tblSprModel").Select(sType, "fldNameModel", DataViewRowState.CurrentRows)
                For Each chlTypeRow As DataRow In chlTypeRows

                    AddIcon(iml1, imlOwned, CType(chlTypeRow("fldIcoModel"), Byte()))
                    drTreeModelNode = New TreeNode(chlTypeRow("fldNameModel"), iml1.Images.Count - 1, iml1.Images.Count - 1)
                    drTreeTypeNode.Nodes.Add(drTreeModelNode)

                Next
                trv1.Nodes.Add(drTreeTypeNode)
                '==========
            Next
        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the tree on each bill selection change, including the one caused by the cascade
    ''' from init_sub.
    ''' </summary>
    Private Sub cmb_bill_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_bill.SelectedValueChanged
        init_tree()
    End Sub

    ''' <summary>
    ''' Runs the final device query and opens the report form. The query runs only when cmb_bill is
    ''' enabled, meaning suppliers and bills exist for the period. Otherwise Ds_seleDeviceAllAll1
    ''' stays empty and the not-found message is shown.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As repo_deviceAll
        Dim c As Boolean
        Dim c1 As Boolean
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim n As Integer
        Dim n1 As Integer
        Dim s1 As String
        Dim strSql As String
        Dim strSqlTree As String
        Dim strSql_Like As String
        Dim strSql2 As String

        'Очищаем переменные
        Ds_seleDeviceAllAll1.Clear()
        '----------------------------------------
        If cmb_bill.Enabled = True Then
            '-----------------------------------------------
            If txt_d_x1.Checked = True Then
                ' The periods and ckb1's state go to variables outside this class as short date
                ' strings. An unchecked start picker becomes an empty string.
                d_x1 = txt_d_x1.Value.ToShortDateString
            Else
                d_x1 = ""
            End If
            d_x2 = txt_d_x2.Value.ToShortDateString
            '-----------------------------------------------
            If txt_d_x1_r.Checked = True Then
                d_x1_r = txt_d_x1_r.Value.ToShortDateString
            Else
                d_x1_r = ""
            End If
            d_x2_r = txt_d_x2_r.Value.ToShortDateString
            eckb1 = ckb1.Checked
            strWhere = ""

            c1 = False : c = False
            strSql_Like = "" : strSql2 = ""
            ' k counts checked types so far, j counts checked types and models so far, and i
            ' counts checked models within the current type. The local s1 is the joiner between
            ' per-type fragments, not the message field.
            If trv1.GetNodeCount(False) > 0 Then
                k = 0 : j = 0
                For n = 0 To trv1.GetNodeCount(False) - 1
                    strSqlTree = ""
                    strSql_Like = ""
                    i = 0
                    If trv1.Nodes(n).Checked Then
                        k = k + 1 : j = j + 1
                        strSqlTree = strSqlTree & " tblSprType.fldNameType='" & Replace(trv1.Nodes(n).Text, "'", "''") & "'"
                    End If

                    If trv1.Nodes(n).GetNodeCount(False) > 0 Then
                        strSql_Like = ""
                        i = 0
                        For n1 = 0 To trv1.Nodes(n).GetNodeCount(False) - 1
                            If trv1.Nodes(n).Nodes(n1).Checked Then
                                i = i + 1 : j = j + 1
                                If i <= 1 Then
                                    strSql_Like = strSql_Like & " tblSprModel.fldNameModel='" & Replace(trv1.Nodes(n).Nodes(n1).Text, "'", "''") & "'"
                                Else
                                    strSql_Like = strSql_Like & " or tblSprModel.fldNameModel='" & Replace(trv1.Nodes(n).Nodes(n1).Text, "'", "''") & "'"
                                End If
                            End If
                        Next n1
                    End If
                    ' Example: type T1 is checked with models M1 and M2 checked, and type T2 is
                    ' unchecked with model M3 checked. For T1, k=1 leaves s1 empty, and strSql2
                    ' becomes "(( tblSprType.fldNameType='T1') and ( ...='M1' or ...='M2'))". For
                    ' T2 the type part is empty and strSql2 is no longer empty, so s1 becomes " or
                    ' " and " or ( ...='M3')" is appended.
                    If k <= 1 Then
                        s1 = ""
                    Else
                        s1 = " or "
                    End If

                    ' A checked type with checked models is limited to those models. A checked
                    ' type with no checked models matches all of its models. Checked models under
                    ' an unchecked type are matched by model name alone.
                    If Len(strSqlTree) > 0 And Len(strSql_Like) > 0 Then
                        If Trim(strSql2).Length > 0 And Trim(s1).Length = 0 Then s1 = " or "

                        strSql2 = strSql2 & s1 & "((" & strSqlTree & ") and (" & strSql_Like & "))"
                    End If

                    If k <= 1 And j > 1 Then s1 = " or "
                    If k < 1 And i > 1 Then s1 = " "

                    If Len(strSqlTree) > 0 And Len(strSql_Like) = 0 Then
                        strSql2 = strSql2 & s1 & strSqlTree
                    End If

                    If Len(strSqlTree) = 0 And Len(strSql_Like) > 0 Then
                        If Trim(strSql2).Length > 0 And Trim(s1).Length = 0 Then s1 = " or "

                        strSql2 = strSql2 & s1 & "(" & strSql_Like & ")"
                    End If
                Next n

            End If

            Dim z4 As String = cmb_supp.Items(cmb_supp.SelectedIndex)

            Dim z5 As String = cmb_bill.Items(cmb_bill.SelectedIndex)
            Dim z5NomBill As String = ""
            Dim z5DataBill As String = ""

            ' Same split of the bill item along ss as in init_tree.
            If z5 <> s Then
                z5NomBill = z5.Substring(0, z5.IndexOf(ss))
                z5DataBill = z5.Substring(z5.IndexOf(ss) + ss.Length)
            End If


            ' The tree fragment is bracketed as one OR group, so the supplier and bill AND
            ' conditions that follow apply to all of it.
            If Trim(strSql2) <> "" Then strSql2 = " AND ( " & strSql2 & " )"
            If z4 <> s Then strSql2 = strSql2 & " AND (tblSprSupplier.fldName = '" & Replace(z4, "'", "''") & "')"

            If z5 <> s Then strSql2 = strSql2 & " AND (tblDevice.fldBillNom = '" & Replace(z5NomBill, "'", "''") & "') AND (tblDevice.fldBillDate = '" & Replace(z5DataBill, "'", "''") & "') "
            ' strWhere holds the selection conditions followed by sAdd, in a form that can be
            ' appended after the base date conditions.
            strWhere = strSql2 + sAdd
            strSql = ""
            If TypeOfVersion = "0" Then
                sdaAll.SelectCommand.CommandText = "SELECT tblDevice.fldSerNom, tblDevice.fldKodDevice " & _
      "FROM ((tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier = tblDevice.fldKodSupplier) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel " & _
    "WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) " & sAdd
                ' The unfiltered base text is saved so the adapter can be reset to it after the
                ' fill, leaving no selection conditions behind.
                strSql = sdaAll.SelectCommand.CommandText
                sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & strWhere
            End If
            If TypeOfVersion = "1" Then
                sdaSQLAll.SelectCommand.CommandText = "SELECT tblDevice.fldSerNom, tblDevice.fldKodDevice " & _
                "FROM tblSprSupplier INNER JOIN tblDevice ON tblSprSupplier.fldKodSupplier = tblDevice.fldKodSupplier INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel " & _
                "WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) " & sAdd

                strSql = sdaSQLAll.SelectCommand.CommandText
                sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & strWhere
            End If

            If txt_d_x1.Checked = True Then
                If TypeOfVersion = "0" Then sdaAll.SelectCommand.Parameters("fldDatePost").Value = CDate(txt_d_x1.Value.ToShortDateString)
                If TypeOfVersion = "1" Then sdaSQLAll.SelectCommand.Parameters("@fldDatePost").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
            Else
                If TypeOfVersion = "0" Then sdaAll.SelectCommand.Parameters("fldDatePost").Value = d_Def
                If TypeOfVersion = "1" Then sdaSQLAll.SelectCommand.Parameters("@fldDatePost").Value = d_Def
            End If

            If TypeOfVersion = "0" Then
                sdaAll.SelectCommand.Parameters("fldDatePost1").Value = CDate(txt_d_x2.Value.ToShortDateString)
                ' The text is restored right after the fill, so the next click starts from the
                ' base query again.
                sdaAll.Fill(Ds_seleDeviceAllAll1)
                sdaAll.SelectCommand.CommandText = strSql
            End If
            If TypeOfVersion = "1" Then
                'Даты
                sdaSQLAll.SelectCommand.Parameters("@fldDatePost1").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
                'Заполняем таблицу
                sdaSQLAll.Fill(Ds_seleDeviceAllAll1, "tblDevice")
                sdaSQLAll.SelectCommand.CommandText = strSql
            End If
        End If


        ' strWhere is cleared only after repo_deviceAll has been created and shown, so it holds
        ' the filter during that time.
        If Ds_seleDeviceAllAll1.tblDevice.Count > 0 Then
            f = New repo_deviceAll
            f.MdiParent = Me.ParentForm
            f.Show()
            strWhere = ""
        Else
            'Сообщение
            MsgBox(Me.s1, MsgBoxStyle.Exclamation, s2)
        End If
    End Sub

    Private Sub ckb1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckb1.CheckStateChanged
        ' The second pair of date pickers and the dialog button that fills them are usable only
        ' while ckb1 is checked.
        If ckb1.Checked = True Then
            txt_d_x1_r.Enabled = True
            txt_d_x2_r.Enabled = True
            Button7.Enabled = True
        Else
            txt_d_x1_r.Enabled = False
            txt_d_x2_r.Enabled = False
            Button7.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' EnablePeriod is reset before the dialog, so a True left over from earlier use cannot apply a
    ''' period. The start picker is checked so the chosen lower bound is used instead of d_Def.
    ''' Changing the pickers' values raises ValueChanged, which reloads the suppliers.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        'Define a new form
        EnablePeriod = False
        Dim frm As New frmPeriod
        'Show the form in the application, with the main form as its parent
        frm.ShowDialog(Me)
        frm.Dispose()
        If EnablePeriod = True Then
            txt_d_x1.Value = d_x1Per
            txt_d_x1.Checked = True
            txt_d_x2.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        ' Passes the supplier combo box to cmbSeek.
        cmbSeek(cmb_supp)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        cmbSeek(cmb_bill)
    End Sub

    ''' <summary>
    ''' Does the same as Button6 for the second pair of pickers. This class handles no ValueChanged
    ''' event for them, so no list reload follows.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        'Define a new form
        EnablePeriod = False
        Dim frm As New frmPeriod
        'Show the form in the application, with the main form as its parent
        frm.ShowDialog(Me)
        frm.Dispose()
        If EnablePeriod = True Then
            txt_d_x1_r.Value = d_x1Per
            txt_d_x1_r.Checked = True
            txt_d_x2_r.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        show_html(instr_fileRep7)
    End Sub

    ''' <summary>
    ''' Either bound changing reloads the suppliers, which cascades into the bills and then the
    ''' tree.
    ''' </summary>
    Private Sub txt_d_x1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_d_x1.ValueChanged
        init_sub()
    End Sub

    Private Sub txt_d_x2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_d_x2.ValueChanged
        init_sub()
    End Sub
End Class
