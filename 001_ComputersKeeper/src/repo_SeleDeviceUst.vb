' Builds a device-selection form with a placing-date range, cascading firm, shop and site lists, a
' separate depot list, and a tree of device types with their models. On Button1 it turns the
' checked nodes and list choices into SQL WHERE fragments for the repo_deviceUst report. Every
' list is reloaded from tblDevice rows whose placing date falls in the range. OleDb adapters
' (sdaFirm, sdaShop, …) serve TypeOfVersion "0", and SqlClient adapters built in init_comp serve
' "1". Changing a date reruns init_firm and init_depot. Setting a combo's SelectedIndex raises
' SelectedValueChanged, so firms refill shops, shops refill sites, and a site or depot change
' rebuilds the tree. Combo positions map to codes through the arr* arrays, and sAdd, built once
' from the user's group, is appended to every query to exclude that group's listed firms and
' depots.
Imports System.Data.OleDb

Public Class repo_SeleDeviceUst
    Inherits parent

    ''' <summary>
    ''' Caption of item 0 in every combo; a selected value equal to s means "no filter" and produces
    ''' no SQL clause.
    ''' </summary>
    Dim s As String = "Все"
    ''' <summary>
    ''' Caption of item 1 in the depot and site combos, and the starting value of each filter local.
    ''' Because it differs from s, it is never treated as "no filter".
    ''' </summary>
    Dim ss As String = "Не включать в запрос"
    ''' <summary>
    ''' Title and text of the message box Button1 shows when the tree has no nodes.
    ''' </summary>
    Dim s1 As String = "Внимание ..."
    Dim s2 As String = "По Вашему запросу ничего не найдено."
    ''' <summary>
    ''' Model rows of the type node currently being built in init_tree.
    ''' </summary>
    Dim drarray() As DataRow
    ''' <summary>
    ''' Icon list shared by every tree node; node image indexes point into it.
    ''' </summary>
    Dim iml1 As New ImageList
    ' Bitmaps currently held by iml1; they are released when the tree is rebuilt.
    Dim imlOwned As New System.Collections.Generic.List(Of Image)
    ''' <summary>
    ''' Codes that match combo rows. arrFirm(i) and arrShop(i) belong to combo item i + 1 because
    ''' item 0 is s. arrSite(i) and arrDepot(i) belong to item i + 2 because items 0 and 1 are s and
    ''' ss. arrFirm and arrDepot accept indexes 0 to 100000, and the other two accept 0 to 1000000.
    ''' A longer result raises IndexOutOfRangeException while a list is filled. Entries left over
    ''' from an earlier, longer list stay in place but no valid combo index reaches them.
    ''' </summary>
    Dim arrFirm(100000) As String, arrShop(1000000) As String, arrSite(1000000) As String, arrDepot(100000) As String
    ''' <summary>
    ''' SqlClient adapters used only when TypeOfVersion is "1"; they are created in init_comp and
    ''' share odc1.
    ''' </summary>
    Dim sdaSQLFirm As SqlClient.SqlDataAdapter, sdaSQLDepot As SqlClient.SqlDataAdapter, sdaSQLShop As SqlClient.SqlDataAdapter
    Dim sdaSQLSite As SqlClient.SqlDataAdapter, sdaSQLPlacing As SqlClient.SqlDataAdapter
    Dim sdaSQLType As SqlClient.SqlDataAdapter, sdaSQLModel As SqlClient.SqlDataAdapter
    Dim cb1 As SqlClient.SqlCommandBuilder, cb2 As SqlClient.SqlCommandBuilder
    Dim cb3 As SqlClient.SqlCommandBuilder, cb4 As SqlClient.SqlCommandBuilder
    Dim cb5 As SqlClient.SqlCommandBuilder, cb6 As SqlClient.SqlCommandBuilder
    Dim cb7 As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' Connection for every SqlClient adapter, built from S_Con1. Fill opens and closes it on its
    ''' own when it is closed.
    ''' </summary>
    Dim odc1 As SqlClient.SqlConnection
    ''' <summary>
    ''' Fixed condition appended only to the first (firm/shop/site) branch of the type and model
    ''' queries in init_tree. The depot branch never gets it.
    ''' </summary>
    Dim ssDD As String = " and tblDevice.fldKodDepot='xxx' "
    ''' <summary>
    ''' Adapters reading the group's tblGrFirm and tblGrDepot rows: the OleDb ones for version "0",
    ''' the SqlClient ones declared below for "1".
    ''' </summary>
    Dim sdaGrFirm As OleDb.OleDbDataAdapter
    Dim sdaGrDepot As OleDb.OleDbDataAdapter
    Dim cmGrFirm As OleDb.OleDbCommandBuilder
    Dim cmGrDepot As OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' Receives the group rows once in init_comp; drGr is the loop variable over them.
    ''' </summary>
    Dim dsGr As New DataSet
    Dim drGr As DataRow
    Dim sdaSQLGrFirm As SqlClient.SqlDataAdapter
    Dim sdaSQLGrDepot As SqlClient.SqlDataAdapter
    Dim cmSQLGrFirm As SqlClient.SqlCommandBuilder
    Dim cmSQLGrDepot As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' Group restriction built once in init_comp. It stays empty for the admin group or when the
    ''' group lists nothing. Otherwise it starts with " and " and excludes each listed firm and
    ''' depot code, and every list query and both report filters append it.
    ''' </summary>
    Dim sAdd As String = ""
    Dim sAdd1 As String = ""

    Sub New()
        MyBase.New()

        'Требуется для конструктора форм Windows Forms
        InitializeComponent()

        'Добавьте все инициализирующие действия после вызова InitializeComponent()
        init_comp()
    End Sub

    ''' <summary>
    ''' Runs once from the constructor, after InitializeComponent because it touches trv1 and the
    ''' labels. It localises captions, builds sAdd, creates the SqlClient adapters for version "1",
    ''' and calls set_perN last.
    ''' </summary>
    Private Sub init_comp()
        ' Nodes refer to icons by index, so the list must be attached before init_tree adds any
        ' node.
        trv1.ImageList = iml1
        ' Lang "2" swaps the Russian texts for English. s and ss change together with the combo
        ' captions, because later code compares combo text against them.
        If Lang = "2" Then
            s = "All"
            ss = "To not include in inquiry"
            s1 = "Attention ..."
            s2 = "On your inquiry nothing is found."
            Me.Text = "Choose devices"
            label4.Text = "Firm"
            label3.Text = "Division"
            label2.Text = "Subdivision"
            label1.Text = "Warehouse"
            GroupBox1.Text = " Set the period of settings "
            Button1.Text = "Netx >>"
            Label6.Text = "Initial date"
            Label7.Text = "Final date"
        End If

        ' odc serves the OleDb group queries below.
        odc.ConnectionString = s_Con
        ' OleDb path for non-admin groups. Each tblGrFirm row, then each tblGrDepot row for KodGr,
        ' adds one <> clause joined by " and ", and the leading " and " is added once at the end.
        ' Example with firm rows F1 and F2 and depot row D1: " and  tblDevice.fldKodFirm<>'F1'
        ' and  tblDevice.fldKodFirm<>'F2'  and  tblDevice.fldKodDepot<>'D1' ".
        If TypeOfVersion = "0" AndAlso NameGr <> Str_Name_Adm Then
            sdaGrFirm = New OleDb.OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", odc)
            ' Concatenating with "" turns KodGr into a string, and into "" when it is Nothing.
            sdaGrFirm.SelectCommand.Parameters.AddWithValue("fldKodGr", "" & KodGr)
            cmGrFirm = New OleDb.OleDbCommandBuilder(sdaGrFirm)
            sdaGrFirm.Fill(dsGr, "tblGrFirm")
            For Each drGr In dsGr.Tables("tblGrFirm").Rows
                sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodFirm<>'" + QuoteSqlText(drGr("fldKodFirm")) + "' "
            Next
            sdaGrDepot = New OleDb.OleDbDataAdapter("select * from tblGrDepot where fldKodGr=? ", odc)
            sdaGrDepot.SelectCommand.Parameters.AddWithValue("fldKodGr", "" & KodGr)
            cmGrDepot = New OleDb.OleDbCommandBuilder(sdaGrDepot)
            sdaGrDepot.Fill(dsGr, "tblGrDepot")
            For Each drGr In dsGr.Tables("tblGrDepot").Rows
                sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodDepot<>'" + QuoteSqlText(drGr("fldKodDepot")) + "' "
            Next
            If sAdd <> "" Then sAdd = " and " + sAdd
        End If


        ' SqlClient path. Only the connection, the group restriction and the adapters' parameter
        ' slots are prepared here; nothing is queried for the lists yet.
        If TypeOfVersion = "1" Then

            odc1 = New SqlClient.SqlConnection(S_Con1)

            If NameGr <> Str_Name_Adm Then

                ' Same group query as the OleDb path, but with the named parameter @fldKodGr.
                sdaSQLGrFirm = New SqlClient.SqlDataAdapter("select * from tblGrFirm where fldKodGr=@fldKodGr ", odc1)
                sdaSQLGrFirm.SelectCommand.Parameters.AddWithValue("@fldKodGr", "" & KodGr)
                cmSQLGrFirm = New SqlClient.SqlCommandBuilder(sdaSQLGrFirm)
                sdaSQLGrFirm.Fill(dsGr, "tblGrFirm")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodFirm<>'" + QuoteSqlText(drGr("fldKodFirm")) + "' "
                Next
                ' The prefix is added right after the firm loop, so the depot loop below finds
                ' sAdd non-empty and joins its clauses with " and ".
                If sAdd <> "" Then sAdd = " and " + sAdd

                sdaSQLGrDepot = New SqlClient.SqlDataAdapter("select * from tblGrDepot where fldKodGr=@fldKodGr ", odc1)
                sdaSQLGrDepot.SelectCommand.Parameters.AddWithValue("@fldKodGr", "" & KodGr)
                cmSQLGrDepot = New SqlClient.SqlCommandBuilder(sdaSQLGrDepot)
                sdaSQLGrDepot.Fill(dsGr, "tblGrDepot")
                For Each drGr In dsGr.Tables("tblGrDepot").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodDepot<>'" + QuoteSqlText(drGr("fldKodDepot")) + "' "
                Next
                ' The StartsWith check stops a second prefix when firm rows already added one.
                ' With no firm rows and depot rows D1 and D2, the depot loop builds
                ' "tblDevice.fldKodDepot<>'D1'  and  …D2" and the prefix is added here.
                If sAdd <> "" AndAlso Not sAdd.StartsWith(" and ") Then sAdd = " and " + sAdd

            End If


            'Firm
            sdaSQLFirm = New SqlClient.SqlDataAdapter("SELECT MAX(tblSprFirm.fldName) AS fldNameFirm " & _
                           "FROM tblSprFirm, tblSprPlace, tblDevice " & _
                           "WHERE (tblDevice.fldDatePlacing >= @fldDatePlacing) AND " & _
                           "(tblDevice.fldDatePlacing <= @fldDatePlacing1) " & _
                           "GROUP BY tblSprFirm.fldName", odc1)
            ' The SELECT text passed to the constructor is replaced in init_firm before any Fill;
            ' only the connection and the parameters added below carry over.
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQLFirm)
            ' init_firm writes the start date into @fldDatePlacing and @fldDatePlacing2 and the
            ' end date into @fldDatePlacing1 and @fldDatePlacing3.
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePlacing2", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePlacing3", SqlDbType.DateTime)

            'Depot
            sdaSQLDepot = New SqlClient.SqlDataAdapter("SELECT tblSprDepot.fldName AS fldNameDepot " & _
                           "FROM tblSprDepot, tblDevice " & _
                           "WHERE (tblDevice.fldDatePlacing >= @fldDatePlacing) AND " & _
                           "(tblDevice.fldDatePlacing <= @fldDatePlacing1)", odc1)
            cb2 = New SqlClient.SqlCommandBuilder(sdaSQLDepot)
            ' init_depot writes the start date into @fldDatePlacing and the end date into
            ' @fldDatePlacing1.
            sdaSQLDepot.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLDepot.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)

            'Shop
            sdaSQLShop = New SqlClient.SqlDataAdapter("SELECT tblSprShop.fldName AS fldNameShop " & _
                           "FROM tblSprShop, tblDevice " & _
                           "WHERE (tblDevice.fldDatePlacing >= @fldDatePlacing) AND " & _
                           "(tblDevice.fldDatePlacing <= @fldDatePlacing1) " & _
                           "", odc1)
            cb3 = New SqlClient.SqlCommandBuilder(sdaSQLShop)
            ' cmb_firm_SelectedValueChanged fills these four slots the same way init_firm does.
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePlacing2", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePlacing3", SqlDbType.DateTime)

            'Site
            sdaSQLSite = New SqlClient.SqlDataAdapter("SELECT tblSite.fldNameSite " & _
                                                     "FROM tblSite, tblDevice " & _
                                                     "WHERE (tblDevice.fldDatePlacing >= @fldDatePlacing) AND " & _
                                                     "(tblDevice.fldDatePlacing <=@fldDatePlacing1 ) " & _
                                                     "", odc1)
            cb4 = New SqlClient.SqlCommandBuilder(sdaSQLSite)
            ' cmb_shop_SelectedValueChanged fills these four slots, start dates in the
            ' even-numbered ones and end dates in the odd-numbered ones.
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePlacing2", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePlacing3", SqlDbType.DateTime)

            'Type
            sdaSQLType = New SqlClient.SqlDataAdapter("SELECT fldNameType AS fldNameType FROM tblSprType " & _
                         "WHERE (tbldevice.flddateplacing >= @flddateplacing) AND " & _
                         "(tbldevice.flddateplacing <= @flddateplacing1)", odc1)
            cb5 = New SqlClient.SqlCommandBuilder(sdaSQLType)
            ' Six slots for init_tree's type query with its two date ranges. Start dates go to
            ' @fldDatePlacing, @fldDatePlacing2 and @fldDatePlacing4, and end dates to
            ' @fldDatePlacing1, @fldDatePlacing3 and @fldDatePlacing5.
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePlacing2", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePlacing3", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePlacing4", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePlacing5", SqlDbType.DateTime)

            'Model
            sdaSQLModel = New SqlClient.SqlDataAdapter("SELECT fldNameModel AS fldNameModel FROM tblSprModel " & _
                       "WHERE (tbldevice.flddateplacing >= @flddateplacing) AND " & _
                       "(tbldevice.flddateplacing <= @flddateplacing1) ", odc1)
            cb6 = New SqlClient.SqlCommandBuilder(sdaSQLModel)
            ' Model query slots, filled exactly like the type query's.
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePlacing2", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePlacing3", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePlacing4", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePlacing5", SqlDbType.DateTime)
        End If

        ' Called after the adapters exist. If it changes either date, the ValueChanged handlers
        ' run init_firm and init_depot, which need those adapters and sAdd.
        set_perN(d_x1, d_x2)

    End Sub

    ''' <summary>
    ''' Reloads the firm list for the current date range and sAdd, then selects "all", which
    ''' cascades to shops and sites. The two date handlers call it before init_depot.
    ''' </summary>
    Private Sub init_firm()

        ' Fill adds to the rows a table already holds, so the previous range's firms are removed
        ' first.
        Ds_repo_SeleDeviceUst1._Table.Clear()
        If TypeOfVersion = "0" Then
            ' OleDb dialect with DISTINCTROW and CDATE and positional ? markers for the start and
            ' end dates. sAdd is spliced in before the ORDER BY.
            sdaFirm.SelectCommand.CommandText = "SELECT distinctrow tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm" & _
                                                " FROM tblSprFirm INNER JOIN tblDevice ON tblSprFirm.fldKodFirm=tblDevice.fldKodFirm" & _
                                                " WHERE cdate(tblDevice.fldDatePlacing)>=? and cdate(tblDevice.fldDatePlacing)<=? " & sAdd & " ORDER BY tblSprFirm.fldName "
        End If
        If TypeOfVersion = "1" Then
            ' SqlClient variant: DISTINCT and the named date parameters prepared in init_comp.
            sdaSQLFirm.SelectCommand.CommandText = "SELECT distinct tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm" & _
                                                   " FROM tblSprFirm INNER JOIN tblDevice ON tblSprFirm.fldKodFirm=tblDevice.fldKodFirm" & _
                                                   " WHERE (tblDevice.fldDatePlacing>=@fldDatePlacing) and (tblDevice.fldDatePlacing<=@fldDatePlacing1) " & sAdd & " ORDER BY tblSprFirm.fldName "
        End If

        ' An unchecked start date gives no lower bound in the form, and d_Def takes its place.
        ' ToShortDateString followed by CDate drops the time of day, so a picker value of 14:30
        ' becomes midnight of that day.
        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                sdaFirm.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
                sdaFirm.SelectCommand.Parameters("Param3").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLFirm.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLFirm.SelectCommand.Parameters("@fldDatePlacing2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaFirm.SelectCommand.Parameters("Param1").Value = d_Def
                sdaFirm.SelectCommand.Parameters("Param3").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLFirm.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def
                sdaSQLFirm.SelectCommand.Parameters("@fldDatePlacing2").Value = d_Def
            End If
        End If
        ' The end date is always applied, with its time of day dropped the same way.
        If TypeOfVersion = "0" Then
            sdaFirm.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
            sdaFirm.SelectCommand.Parameters("Param4").Value = CDate(d_x2.Value.ToShortDateString)
            ' Fill without a table name uses the default mapping "Table", which is why the
            ' SqlClient branch names "Table" explicitly to reach the same _Table.
            sdaFirm.Fill(Ds_repo_SeleDeviceUst1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLFirm.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLFirm.SelectCommand.Parameters("@fldDatePlacing3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLFirm.Fill(Ds_repo_SeleDeviceUst1, "Table")
        End If

        cmb_firm.Items.Clear()
        Dim i As Integer
        ' Item 0 is s. Firm i goes to combo index i + 1 and its code to arrFirm(i). Setting
        ' SelectedIndex to 0 raises SelectedValueChanged when the index changes, and that loads
        ' the shop list.
        If Ds_repo_SeleDeviceUst1._Table.Count > 0 Then
            cmb_firm.Items.Add(s)
            For i = 0 To Ds_repo_SeleDeviceUst1._Table.Count - 1
                cmb_firm.Items.Add(Trim(Ds_repo_SeleDeviceUst1._Table(i).fldNameFirm))
                arrFirm(i) = CType(Ds_repo_SeleDeviceUst1._Table.Rows(i)("fldKodFirm"), String)
            Next
            cmb_firm.Enabled = True
            cmb_firm.SelectedIndex = 0
        Else
            cmb_firm.Enabled = False
            cmb_firm.Items.Clear()
            cmb_shop.Items.Clear()
            cmb_shop.Enabled = False
            cmb_site.Items.Clear()
            cmb_site.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Reloads the depot list for the date range and sAdd, independently of the firm chain.
    ''' </summary>
    Private Sub init_depot()
        Ds_repo_SeleDeviceUst1.tblSprDepot.Clear()

        If TypeOfVersion = "0" Then
            sdaDepot.SelectCommand.CommandText = "SELECT distinctrow tblSprDepot.fldName AS fldNameDepot, tblSprDepot.fldKodDepot" & _
                                                 " FROM tblSprDepot INNER JOIN tblDevice on tblSprDepot.fldKodDepot=tblDevice.fldKodDepot" & _
                                                 " WHERE cdate(tblDevice.fldDatePlacing)>=? and cdate(tblDevice.fldDatePlacing)<=? " & sAdd & " ORDER BY tblSprDepot.fldName"
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDepot.SelectCommand.CommandText = "SELECT distinct tblSprDepot.fldName AS fldNameDepot, tblSprDepot.fldKodDepot" & _
                                                    " FROM tblSprDepot INNER JOIN tblDevice on tblSprDepot.fldKodDepot=tblDevice.fldKodDepot" & _
                                                    " WHERE (tblDevice.fldDatePlacing>=@fldDatePlacing) and (tblDevice.fldDatePlacing<=@fldDatePlacing1) " & sAdd & " ORDER BY tblSprDepot.fldName"
        End If
        ' Same date handling as init_firm; only one start and one end parameter are set.
        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                sdaDepot.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDepot.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If

        Else
            If TypeOfVersion = "0" Then
                sdaDepot.SelectCommand.Parameters("Param1").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDepot.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def
            End If
        End If

        If TypeOfVersion = "0" Then
            sdaDepot.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
            sdaDepot.Fill(Ds_repo_SeleDeviceUst1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDepot.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLDepot.Fill(Ds_repo_SeleDeviceUst1, "tblSprDepot")
        End If
        cmb_depot.Items.Clear()
        Dim i As Integer
        ' s sits at 0 and ss at 1, so depot i is at index i + 2. The default selection is ss, and
        ' that change raises SelectedValueChanged and rebuilds the tree.
        If Ds_repo_SeleDeviceUst1.tblSprDepot.Count > 0 Then
            cmb_depot.Items.Add(s)
            cmb_depot.Items.Add(ss)
            For i = 0 To Ds_repo_SeleDeviceUst1.tblSprDepot.Count - 1
                cmb_depot.Items.Add(Trim(Ds_repo_SeleDeviceUst1.tblSprDepot(i).fldNameDepot))
                arrDepot(i) = CType(Ds_repo_SeleDeviceUst1.tblSprDepot.Rows(i)("fldKodDepot"), String)
            Next
            cmb_depot.Enabled = True
            cmb_depot.SelectedIndex = 1
        Else
            cmb_depot.Enabled = False
        End If

        If Not cmb_depot.Enabled And Not cmb_firm.Enabled Then
            'если нечего выбирать ,события в дереве понятно не будет , поэтому,очищаем
            trv1.Nodes.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Refills shops for the chosen firm. Index 0 (s) or -1 keeps sKodFirm equal to s, which adds
    ''' no clause, and index n &gt; 0 uses arrFirm(n - 1). Example: the second firm in the list is
    ''' index 2, so arrFirm(1) becomes " tblDevice.fldKodFirm= 'code' " after " and ".
    ''' </summary>
    Private Sub cmb_firm_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_firm.SelectedValueChanged

        Ds_repo_SeleDeviceUst1.tblSprShop.Clear()
        cmb_shop.Items.Clear()
        Dim i As Integer

        'определяем код организации
        Dim sKodFirm As String = s
        If cmb_firm.SelectedIndex > 0 Then

            sKodFirm = arrFirm(cmb_firm.SelectedIndex - 1)
        End If
        If sKodFirm <> s Then
            sKodFirm = " tblDevice.fldKodFirm= '" & QuoteSqlText(sKodFirm) & "' "
        Else
            sKodFirm = ""
        End If


        ' The firm clause and sAdd narrow the shop list; the date range is the same as in
        ' init_firm.
        If TypeOfVersion = "0" Then
            sdaShop.SelectCommand.CommandText = "SELECT distinctrow tblSprShop.fldName as fldNameShop, tblSprShop.fldKodShop" & _
                                                " FROM tblSprShop INNER JOIN tblDevice ON tblSprShop.fldKodShop = tblDevice.fldKodShop" & _
                                                " WHERE cdate(tblDevice.fldDatePlacing)>=? and cdate(tblDevice.fldDatePlacing)<=? " + IIf(Trim(sKodFirm).Length > 0, " and " & sKodFirm, "") + sAdd + " ORDER BY tblSprShop.fldName "
        End If
        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.CommandText = "SELECT distinct tblSprShop.fldName as fldNameShop, tblSprShop.fldKodShop" & _
                                                " FROM tblSprShop INNER JOIN tblDevice ON tblSprShop.fldKodShop = tblDevice.fldKodShop" & _
                                                " WHERE (tblDevice.fldDatePlacing>=@fldDatePlacing) and (tblDevice.fldDatePlacing<=@fldDatePlacing1) " + IIf(Trim(sKodFirm).Length > 0, " and " & sKodFirm, "") + sAdd + " ORDER BY tblSprShop.fldName "
        End If
        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                sdaShop.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
                sdaShop.SelectCommand.Parameters("Param3").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLShop.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLShop.SelectCommand.Parameters("@fldDatePlacing2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaShop.SelectCommand.Parameters("Param1").Value = d_Def
                sdaShop.SelectCommand.Parameters("Param3").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLShop.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def
                sdaSQLShop.SelectCommand.Parameters("@fldDatePlacing2").Value = d_Def
            End If
        End If
        If TypeOfVersion = "0" Then
            sdaShop.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
            sdaShop.SelectCommand.Parameters("Param4").Value = CDate(d_x2.Value.ToShortDateString)
            sdaShop.Fill(Ds_repo_SeleDeviceUst1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLShop.SelectCommand.Parameters("@fldDatePlacing3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLShop.Fill(Ds_repo_SeleDeviceUst1, "tblSprShop")
        End If

        ' Shop i goes to index i + 1 and its code to arrShop(i). Selecting 0 raises
        ' SelectedValueChanged and loads the sites. With no shops, sites are cleared and disabled.
        If Ds_repo_SeleDeviceUst1.tblSprShop.Count > 0 Then

            cmb_shop.Items.Add(s)
            For i = 0 To Ds_repo_SeleDeviceUst1.tblSprShop.Count - 1
                cmb_shop.Items.Add(Trim(Ds_repo_SeleDeviceUst1.tblSprShop(i).fldNameShop))
                arrShop(i) = CType(Ds_repo_SeleDeviceUst1.tblSprShop.Rows(i)("fldKodShop"), String)
            Next
            cmb_shop.Enabled = True
            cmb_shop.SelectedIndex = 0
        Else
            cmb_shop.Enabled = False
            cmb_site.Items.Clear()
            cmb_site.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Refills sites from the firm and shop choices. Both are read back from their combos, so
    ''' arrFirm and arrShop must still match the current items.
    ''' </summary>
    Private Sub cmb_shop_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_shop.SelectedValueChanged
        Ds_repo_SeleDeviceUst1.tblSite.Clear()
        cmb_site.Items.Clear()
        Dim i As Integer

        'определяем код организации
        Dim sKodFirm As String = s
        If cmb_firm.SelectedIndex > 0 Then
            sKodFirm = arrFirm(cmb_firm.SelectedIndex - 1)
        End If
        If sKodFirm <> s Then
            sKodFirm = " tblDevice.fldKodFirm= '" & QuoteSqlText(sKodFirm) & "' "
        Else
            sKodFirm = ""
        End If

        'определяем код магазина
        Dim sKodShop As String = s
        If cmb_shop.SelectedIndex > 0 Then
            sKodShop = arrShop(cmb_shop.SelectedIndex - 1)
        End If
        If sKodShop <> s Then
            sKodShop = " tblDevice.fldKodShop= '" & QuoteSqlText(sKodShop) & "' "
        Else
            sKodShop = ""
        End If

        ' Joins the firm and shop clauses with AND, skips empty ones, and adds " and " only if
        ' something remains. Example: firm F1 with shop "all" gives " and  tblDevice.fldKodFirm=
        ' 'F1' ", and with both set the shop clause follows " AND ".
        Dim s_where004 As String = ""
        s_where004 = s_where004 + sKodFirm
        If s_where004 = "" Then
            s_where004 = s_where004 + sKodShop
        ElseIf sKodShop <> "" Then
            s_where004 = s_where004 + " AND " + sKodShop
        End If

        If s_where004 <> "" Then
            s_where004 = " and " + s_where004
        End If



        If TypeOfVersion = "0" Then
            sdaSite.SelectCommand.CommandText = "SELECT distinctrow tblSite.fldNameSite AS fldNameSite, tblSite.fldKodSite" & _
                                                " FROM tblSite INNER JOIN tblDevice ON tblSite.fldKodSite = tblDevice.fldKodSite" & _
                                                " WHERE cdate(tblDevice.fldDatePlacing)>=? and cdate(tblDevice.fldDatePlacing)<=? " & s_where004 + sAdd + " ORDER BY tblSite.fldNameSite "
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.CommandText = "SELECT distinct tblSite.fldNameSite AS fldNameSite, tblSite.fldKodSite" & _
                                                   " FROM tblSite INNER JOIN tblDevice ON tblSite.fldKodSite = tblDevice.fldKodSite" & _
                                                   " WHERE (tblDevice.fldDatePlacing>=@fldDatePlacing) and (tblDevice.fldDatePlacing<=@fldDatePlacing1) " & s_where004 + sAdd + " ORDER BY tblSite.fldNameSite "
        End If
        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
                sdaSite.SelectCommand.Parameters("Param3").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLSite.SelectCommand.Parameters("@fldDatePlacing2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.Parameters("Param1").Value = d_Def
                sdaSite.SelectCommand.Parameters("Param3").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def
                sdaSQLSite.SelectCommand.Parameters("@fldDatePlacing2").Value = d_Def
            End If
        End If
        If TypeOfVersion = "0" Then
            sdaSite.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
            sdaSite.SelectCommand.Parameters("Param4").Value = CDate(d_x2.Value.ToShortDateString)
            sdaSite.Fill(Ds_repo_SeleDeviceUst1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLSite.SelectCommand.Parameters("@fldDatePlacing3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLSite.Fill(Ds_repo_SeleDeviceUst1, "tblSite")
        End If

        ' s at 0, ss at 1, and site i at index i + 2 with its code in arrSite(i). Selecting 0
        ' fires SelectedValueChanged and rebuilds the tree.
        If Ds_repo_SeleDeviceUst1.tblSite.Count > 0 Then

            cmb_site.Items.Add(s)
            cmb_site.Items.Add(ss)
            For i = 0 To Ds_repo_SeleDeviceUst1.tblSite.Count - 1
                cmb_site.Items.Add(Trim(Ds_repo_SeleDeviceUst1.tblSite(i).fldNameSite))
                arrSite(i) = CType(Ds_repo_SeleDeviceUst1.tblSite.Rows(i)("fldKodSite"), String)
            Next
            cmb_site.Enabled = True
            cmb_site.SelectedIndex = 0
        Else
            cmb_site.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' A site or depot change rebuilds the tree directly; firm and shop changes reach it only
    ''' through the cascade to this list.
    ''' </summary>
    Private Sub cmb_site_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_site.SelectedValueChanged
        init_tree()
    End Sub

    Private Sub cmb_depot_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_depot.SelectedValueChanged
        init_tree()
    End Sub

    ''' <summary>
    ''' Fills tblDevice with distinct fldFioPlacing values within the date range. It uses firm, shop
    ''' and site names and adds, by UNION, the values from devices under the chosen depot. Only the
    ''' OleDb sdaPlacing adapter is used.
    ''' </summary>
    Private Sub init_placing()
        Ds_repo_SeleDeviceUst1.tblDevice.Clear()

        Dim i As Integer
        'определяем Организацию
        Dim sName_Firm As String = ss
        If cmb_firm.Items.Count > 0 Then
            sName_Firm = CType(cmb_firm.Items(cmb_firm.SelectedIndex), String)
        End If
        If sName_Firm <> s Then
            sName_Firm = " tblSprFirm.fldName= '" & QuoteSqlText(sName_Firm) & "' "
        Else
            sName_Firm = ""
        End If

        'определяем Подразделение
        Dim sName_Shop As String = ss
        If cmb_shop.Items.Count > 0 Then
            sName_Shop = CType(cmb_shop.Items(cmb_shop.SelectedIndex), String)
        End If
        If sName_Shop <> s Then
            sName_Shop = " tblSprShop.fldName= '" & QuoteSqlText(sName_Shop) & "' "
        Else
            sName_Shop = ""
        End If

        'определяем Участок
        Dim sName_Site As String = ss
        If cmb_site.Items.Count > 0 Then
            sName_Site = CType(cmb_site.Items(cmb_site.SelectedIndex), String)
        End If
        If sName_Site <> s Then
            sName_Site = " tblSite.fldNameSite= '" & QuoteSqlText(sName_Site) & "' "
        Else
            sName_Site = ""
        End If

        'определяем Склад
        Dim sName_Depot As String = ss
        If cmb_depot.Items.Count > 0 Then
            sName_Depot = CType(cmb_depot.Items(cmb_depot.SelectedIndex), String)
        End If
        If sName_Depot <> s Then
            ' The depot clause carries its own leading " and " because it is spliced directly
            ' after the second date range.
            sName_Depot = " and tblSprDepot.fldName= '" & QuoteSqlText(sName_Depot) & "' "
        Else
            sName_Depot = ""
        End If


        ' Firm, shop and site clauses are joined with AND, skipping empty ones, and prefixed with
        ' " and " when non-empty.
        Dim s_where00 As String = ""
        s_where00 = sName_Firm
        If s_where00 <> "" Then
            If sName_Shop <> "" Then
                s_where00 = s_where00 + " AND " + sName_Shop
            Else
                s_where00 = s_where00 + sName_Shop
            End If
        Else
            s_where00 = sName_Shop
        End If

        If s_where00 <> "" Then
            If sName_Site <> "" Then
                s_where00 = s_where00 + " AND " + sName_Site
            Else
                s_where00 = s_where00 + sName_Site
            End If
        Else
            s_where00 = sName_Site
        End If

        If s_where00 <> "" Then
            s_where00 = " and " + s_where00
        End If



        ' The first SELECT reaches firm, shop and site through tblSprPlace. The UNION part reaches
        ' devices through tblSprDepot and is filtered only by date and sName_Depot. UNION also
        ' drops duplicate names between the two halves.
        sdaPlacing.SelectCommand.CommandText = "SELECT MAX(tblDevice.fldFioPlacing) AS fldFioPlacing" + _
                                                " FROM (((tblSprPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace " + _
                                                " WHERE cdate(tblDevice.fldDatePlacing)>=? and cdate(tblDevice.fldDatePlacing)<=? " + s_where00 + _
                                                " GROUP BY tblDevice.fldFioPlacing "

        'и по складам
        sdaPlacing.SelectCommand.CommandText = sdaPlacing.SelectCommand.CommandText + _
                                               " UNION SELECT MAX(tblDevice.fldFioPlacing) AS fldFioPlacing FROM tblSprDepot INNER JOIN tblDevice ON tblSprDepot.fldKodDepot = tblDevice.fldKodDepot " + _
                                               " WHERE cdate(tblDevice.fldDatePlacing)>=? and cdate(tblDevice.fldDatePlacing)<=? " & _
                                               sName_Depot + _
                                               " GROUP BY tblDevice.fldFioPlacing  "
        ' Start values go to Param1, Param3 and Param5, and end values to Param2, Param4 and
        ' Param6.
        If d_x1.Checked Then
            sdaPlacing.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
            sdaPlacing.SelectCommand.Parameters("Param3").Value = CDate(d_x1.Value.ToShortDateString)
            sdaPlacing.SelectCommand.Parameters("Param5").Value = CDate(d_x1.Value.ToShortDateString)
        Else
            sdaPlacing.SelectCommand.Parameters("Param1").Value = d_Def
            sdaPlacing.SelectCommand.Parameters("Param3").Value = d_Def
            sdaPlacing.SelectCommand.Parameters("Param5").Value = d_Def
        End If
        sdaPlacing.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
        sdaPlacing.SelectCommand.Parameters("Param4").Value = CDate(d_x2.Value.ToShortDateString)
        sdaPlacing.SelectCommand.Parameters("Param6").Value = CDate(d_x2.Value.ToShortDateString)

        sdaPlacing.Fill(Ds_repo_SeleDeviceUst1)

        ' An empty result also clears the tree.
        If Ds_repo_SeleDeviceUst1.tblDevice.Count > 0 Then

            For i = 0 To Ds_repo_SeleDeviceUst1.tblDevice.Count - 1
            Next

        Else
            trv1.Nodes.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds trv1 with one root per device type and that type's models as children. It uses
    ''' devices in the date range that match either the firm/shop/site branch or the depot branch,
    ''' both narrowed by sAdd. Old nodes and icons are removed first.
    ''' </summary>
    Private Sub init_tree()

        trv1.Nodes.Clear()
        ClearIcons(iml1, imlOwned)
        Ds_repo_SeleDeviceUst1.tblSprType.Clear()

        Dim r As DataRow
        Dim dr As DataRow
        Dim z1, z2 As String

        'определяем Организацию
        Dim sName_Firm As String = ss
        ' Each combo is mapped to a tblDevice code clause. An empty combo keeps ss, index 0 gives
        ' s and thus no clause, and other indexes read the arr* slot. ss differs from s, so
        ' keeping it produces an equality with the ss caption text.
        If cmb_firm.Items.Count > 0 Then
            sName_Firm = s
            If cmb_firm.SelectedIndex <> 0 Then
                sName_Firm = arrFirm(cmb_firm.SelectedIndex - 1)
            End If
        End If
        If sName_Firm <> s Then
            sName_Firm = " tblDevice.fldKodFirm= '" & QuoteSqlText(sName_Firm) & "' "
        Else
            sName_Firm = ""
        End If

        'определяем Подразделение
        Dim sName_Shop As String = ss
        If cmb_shop.Items.Count > 0 Then
            sName_Shop = s
            If cmb_shop.SelectedIndex > 0 Then
                sName_Shop = arrShop(cmb_shop.SelectedIndex - 1)
            End If
        End If
        If sName_Shop <> s Then
            sName_Shop = " tblDevice.fldKodShop= '" & QuoteSqlText(sName_Shop) & "' "
        Else
            sName_Shop = ""
        End If

        'определяем Участок
        Dim sName_Site As String = ss
        ' In the site and depot combos, index 1 keeps ss as the compared value, and index k ≥ 2
        ' reads arrSite(k - 2). Example: the third site is at index 4, so arrSite(2) is used.
        If cmb_site.Items.Count > 0 Then
            sName_Site = s
            If cmb_site.SelectedIndex > 0 Then
                If cmb_site.SelectedIndex = 1 Then
                    sName_Site = ss
                Else
                    sName_Site = arrSite(cmb_site.SelectedIndex - 2)
                End If

            End If
        End If
        If sName_Site <> s Then
            sName_Site = " tblDevice.fldKodSite= '" & QuoteSqlText(sName_Site) & "' "
        Else
            sName_Site = ""
        End If

        'определяем Склад
        Dim sName_Depot As String = ss
        ' Depot mapping follows the site rule: ss at index 1, and codes from arrDepot(k - 2).
        If cmb_depot.Items.Count > 0 Then
            sName_Depot = s
            If cmb_depot.SelectedIndex > 0 Then
                If cmb_depot.SelectedIndex = 1 Then
                    sName_Depot = ss
                Else
                    sName_Depot = arrDepot(cmb_depot.SelectedIndex - 2)
                End If
            End If
        End If
        If sName_Depot <> s Then
            sName_Depot = " tblDevice.fldKodDepot= '" & QuoteSqlText(sName_Depot) & "' "
        Else
            sName_Depot = ""
        End If

        Dim sKodDevice As String = ""
        If sKodDevice <> "" Then
            sKodDevice = " tblDevice.fldInvNom= '" & QuoteSqlText(sKodDevice) & "' "
        End If
        Dim sSer As String = ""
        If sSer <> "" Then
            sSer = " tblDevice.fldSerNom= '" & QuoteSqlText(sSer) & "' "
        End If
        Dim sInv As String = ""

        ' Firm, shop and site clauses joined with AND, skipping empty ones, then prefixed with "
        ' and ". Example: firm F1, shop "all" and site S2 give " and  tblDevice.fldKodFirm= 'F1'
        ' AND  tblDevice.fldKodSite= 'S2' ".
        Dim s_where01 As String = ""
        s_where01 = sName_Firm
        If s_where01 <> "" Then
            If sName_Shop <> "" Then
                s_where01 = s_where01 + " AND " + sName_Shop
            Else
                s_where01 = s_where01 + sName_Shop
            End If
        Else
            s_where01 = sName_Shop
        End If

        If s_where01 <> "" Then
            If sName_Site <> "" Then
                s_where01 = s_where01 + " AND " + sName_Site
            Else
                s_where01 = s_where01 + sName_Site
            End If
        Else
            s_where01 = sName_Site
        End If

        If s_where01 <> "" Then
            If sKodDevice <> "" Then
                s_where01 = s_where01 + " AND " + sKodDevice
            Else
                s_where01 = s_where01 + sKodDevice
            End If
        Else
            s_where01 = sKodDevice
        End If

        If s_where01 <> "" Then
            If sSer <> "" Then
                s_where01 = s_where01 + " AND " + sSer
            Else
                s_where01 = s_where01 + sSer
            End If
        Else
            s_where01 = sSer
        End If

        If s_where01 <> "" Then
            If sInv <> "" Then
                s_where01 = s_where01 + " AND " + sInv
            Else
                s_where01 = s_where01 + sInv
            End If
        Else
            s_where01 = sInv
        End If

        If s_where01 <> "" Then
            s_where01 = " and " + s_where01
        End If

        ' The second branch starts from the depot clause alone; firm, shop and site choices do not
        ' narrow it.
        Dim s_where02 As String = ""
        s_where02 = sName_Depot
        If s_where02 <> "" Then
            If sKodDevice <> "" Then
                s_where02 = s_where02 + " AND " + sKodDevice
            Else
                s_where02 = s_where02 + sKodDevice
            End If
        Else
            s_where02 = sKodDevice
        End If

        If s_where02 <> "" Then
            If sSer <> "" Then
                s_where02 = s_where02 + " AND " + sSer
            Else
                s_where02 = s_where02 + sSer
            End If
        Else
            s_where02 = sSer
        End If

        If s_where02 <> "" Then
            If sInv <> "" Then
                s_where02 = s_where02 + " AND " + sInv
            Else
                s_where02 = s_where02 + sInv
            End If
        Else
            s_where02 = sInv
        End If

        If s_where02 <> "" Then
            s_where02 = " and " + s_where02
        End If

        ' An OR of two branches over tblDevice. The first keeps devices matching firm/shop/site
        ' plus ssDD, and the second keeps devices matching the depot clause. sAdd sits inside
        ' both, so the group exclusion applies on either side. A type appears if any device in
        ' either branch has it.
        If TypeOfVersion = "0" Then
            sdaType.SelectCommand.CommandText = "SELECT distinctrow tblSprType.fldNameType, tblSprType.fldIcoType, tblSprType.fldKodType " + _
                                                "FROM tblSprType INNER JOIN tblDevice ON tblSprType.fldKodType = tblDevice.fldKodType " + _
                                                "WHERE ( cdate(tblDevice.fldDatePlacing)>=? and cdate(tblDevice.fldDatePlacing)<=? " + s_where01 + sAdd + ssDD + ") OR ( cdate(tblDevice.fldDatePlacing)>=? and cdate(tblDevice.fldDatePlacing)<=? " + s_where02 + sAdd + " ) ORDER BY tblSprType.fldNameType  "
        End If
        If TypeOfVersion = "1" Then
            ' The SqlClient variant selects types through an IN subquery, so each tblSprType row
            ' appears at most once without DISTINCT.
            sdaSQLType.SelectCommand.CommandText = "SELECT fldNameType, fldIcoType, fldKodType " & _
                                                   "FROM tblSprType WHERE (fldKodType IN (SELECT fldKodType " & _
                                                   "FROM tblDevice WHERE ( (tblDevice.fldDatePlacing>=@fldDatePlacing) and (tblDevice.fldDatePlacing<=@fldDatePlacing1) " + s_where01 + sAdd + ssDD + ") OR ( (tblDevice.fldDatePlacing>=@fldDatePlacing2) and (tblDevice.fldDatePlacing<=@fldDatePlacing3) " + s_where02 + sAdd + " ) ) ) ORDER BY tblSprType.fldNameType  "
        End If
        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                sdaType.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
                sdaType.SelectCommand.Parameters("Param3").Value = CDate(d_x1.Value.ToShortDateString)
                sdaType.SelectCommand.Parameters("Param5").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLType.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLType.SelectCommand.Parameters("@fldDatePlacing2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLType.SelectCommand.Parameters("@fldDatePlacing4").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaType.SelectCommand.Parameters("Param1").Value = d_Def
                sdaType.SelectCommand.Parameters("Param3").Value = d_Def
                sdaType.SelectCommand.Parameters("Param5").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLType.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def
                sdaSQLType.SelectCommand.Parameters("@fldDatePlacing2").Value = d_Def
                sdaSQLType.SelectCommand.Parameters("@fldDatePlacing4").Value = d_Def
            End If
        End If
        If TypeOfVersion = "0" Then
            sdaType.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
            sdaType.SelectCommand.Parameters("Param4").Value = CDate(d_x2.Value.ToShortDateString)
            sdaType.SelectCommand.Parameters("Param6").Value = CDate(d_x2.Value.ToShortDateString)
            sdaType.Fill(Ds_repo_SeleDeviceUst1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLType.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLType.SelectCommand.Parameters("@fldDatePlacing3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLType.SelectCommand.Parameters("@fldDatePlacing5").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLType.Fill(Ds_repo_SeleDeviceUst1, "tblSprType")
        End If

        ' Models are filtered with the same where pieces as the types, so the model set follows
        ' the same device selection.
        Ds_repo_SeleDeviceUst1.tblSprModel.Clear()
        If TypeOfVersion = "0" Then
            sdaModel.SelectCommand.CommandText = "SELECT distinctrow tblSprModel.fldKodType, tblSprModel.fldNameModel, tblSprModel.fldIcoModel " & _
                                             "FROM tblSprModel INNER JOIN tblDevice ON tblSprModel.fldKodModel = tblDevice.fldKodModel " & _
                                             "WHERE ( cdate(tblDevice.fldDatePlacing)>=? and cdate(tblDevice.fldDatePlacing)<=? " & s_where01 + sAdd + ssDD + " ) OR ( cdate(tblDevice.fldDatePlacing)>=? and cdate(tblDevice.fldDatePlacing)<=? " & s_where02 + sAdd + " ) ORDER BY tblSprModel.fldNameModel "
        End If
        If TypeOfVersion = "1" Then
            sdaSQLModel.SelectCommand.CommandText = "SELECT fldKodType, fldNameModel, fldIcoModel " & _
                                                   "FROM tblSprModel WHERE (fldKodModel IN (SELECT fldKodModel " & _
                                                   "FROM tblDevice WHERE ((tblDevice.fldDatePlacing>=@fldDatePlacing) and (tblDevice.fldDatePlacing<=@fldDatePlacing1) " + s_where01 + sAdd + ssDD + " ) OR ( (tblDevice.fldDatePlacing>=@fldDatePlacing2) and (tblDevice.fldDatePlacing<=@fldDatePlacing3) " + s_where02 + sAdd + " ) )) ORDER BY tblSprModel.fldNameModel "
        End If

        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                sdaModel.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
                sdaModel.SelectCommand.Parameters("Param3").Value = CDate(d_x1.Value.ToShortDateString)
                sdaModel.SelectCommand.Parameters("Param5").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing4").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaModel.SelectCommand.Parameters("Param1").Value = d_Def
                sdaModel.SelectCommand.Parameters("Param3").Value = d_Def
                sdaModel.SelectCommand.Parameters("Param5").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def
                sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing2").Value = d_Def
                sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing4").Value = d_Def
            End If
        End If
        If TypeOfVersion = "0" Then
            sdaModel.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
            sdaModel.SelectCommand.Parameters("Param4").Value = CDate(d_x2.Value.ToShortDateString)
            sdaModel.SelectCommand.Parameters("Param6").Value = CDate(d_x2.Value.ToShortDateString)
            sdaModel.Fill(Ds_repo_SeleDeviceUst1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing5").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLModel.Fill(Ds_repo_SeleDeviceUst1, "tblSprModel")
        End If
        ' Builds one root per type row in the order the query sorted them, by fldNameType.
        If Ds_repo_SeleDeviceUst1.tblSprType.Count > 0 Then
            For Each r In Ds_repo_SeleDeviceUst1.Tables("tblSprType").Rows

                ' Each image is added just before its node, so Images.Count - 1 is that image's
                ' index. A DBNull in fldIcoType makes the CType throw InvalidCastException. Bytes
                ' that are not an image make Image.FromStream throw. The icon is copied, so its
                ' stream can be closed.
                AddIcon(iml1, imlOwned, CType(r("fldIcoType"), Byte()))
                Dim node As New TreeNode(Trim(CType(r("fldNameType"), String)), iml1.Images.Count - 1, iml1.Images.Count - 1)
                ' z1 selects this type's models from the filled table, with the code quoted; z2
                ' sorts them by name; CurrentRows leaves out deleted rows. A type with no model
                ' rows becomes a leaf node.
                z1 = "fldKodType = '" + QuoteSqlText(r("fldKodType")) + "'"
                z2 = "fldNameModel"
                drarray = Ds_repo_SeleDeviceUst1.tblSprModel.Select(z1, z2, DataViewRowState.CurrentRows)
                If drarray.Length > 0 Then
                    For Each dr In drarray
                        AddIcon(iml1, imlOwned, CType(dr("fldIcoModel"), Byte()))
                        Dim node1 As New TreeNode(CType(dr("fldNameModel"), String), iml1.Images.Count - 1, iml1.Images.Count - 1)
                        node.Nodes.Add(node1)
                    Next
                End If

                trv1.Nodes.Add(node)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Turns tree checks and combo choices into two filters for repo_deviceUst. strWhere covers
    ''' devices placed through firm, shop and site, and Module_main.s_where covers the depot side;
    ''' both end with sAdd. It also sets the date texts d_x1_r and d_x2_r. With an empty tree it
    ''' only shows s2 under title s1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        If trv1.GetNodeCount(False) > 0 Then
            Dim i, j, k, i_Type, i_Model As Integer
            Dim s_where As String = ""
            Dim s_where1_s As String = ""
            strWhere = ""
            Dim flgFil = False
            Dim flgSel = False
            If trv1.GetNodeCount(False) > 0 Then
                i_Type = 0
                k = 0
                ' k counts checked nodes across all types so far, i_Type counts checked type nodes
                ' so far, and i_Model counts checked models of this type only. s_filter1 is chosen
                ' from them to decide whether this piece needs a leading " or ".
                For i = 0 To trv1.GetNodeCount(False) - 1
                    Dim s_where1 As String = ""
                    s_where1_s = ""
                    i_Model = 0
                    If trv1.Nodes(i).Checked Then
                        i_Type = i_Type + 1
                        k = k + 1
                        s_where1 = s_where1 + " tblSprType.fldNameType='" & QuoteSqlText(trv1.Nodes(i).Text) & "'"
                    End If
                    If trv1.Nodes(i).GetNodeCount(False) > 0 Then
                        s_where1_s = ""
                        i_Model = 0
                        For j = 0 To trv1.Nodes(i).GetNodeCount(False) - 1
                            If trv1.Nodes(i).Nodes(j).Checked Then
                                i_Model = i_Model + 1
                                k = k + 1
                                If i_Model <= 1 Then
                                    s_where1_s = s_where1_s + " tblSprModel.fldNameModel='" & QuoteSqlText(trv1.Nodes(i).Nodes(j).Text) & "'"
                                Else
                                    s_where1_s = s_where1_s + " or tblSprModel.fldNameModel='" & QuoteSqlText(trv1.Nodes(i).Nodes(j).Text) & "'"
                                End If
                            End If
                        Next
                    End If
                    Dim s_filter1 As String = ""
                    If i_Type <= 1 Then
                        s_filter1 = ""
                    Else
                        s_filter1 = " or "
                    End If

                    ' A checked type with checked models adds ((type) and (model or model)), so
                    ' the models narrow that type.
                    If Len(s_where1) > 0 And Len(s_where1_s) > 0 Then
                        If (Trim(s_where).Length > 0) And (Trim(s_filter1).Length = 0) Then
                            s_filter1 = " or "
                        End If
                        s_where = s_where + s_filter1 + "((" + s_where1 + ") and (" + s_where1_s + "))"
                    End If

                    ' Example: type A unchecked with models m1 and m2 checked, then type B checked
                    ' alone. For A, k = 2 and i_Model = 2 leave s_filter1 as " ", and s_where is
                    ' still empty, so it becomes " (m1 or m2)". For B, i_Type = 1 and k = 3 give "
                    ' or ", which appends B's clause.
                    If i_Type <= 1 And k > 1 Then
                        s_filter1 = " or "
                    End If
                    If i_Type < 1 And i_Model > 1 Then
                        s_filter1 = " "
                    End If
                    ' A checked type without checked models adds its name clause alone, so it
                    ' matches every model of that type.
                    If Len(s_where1) > 0 And Len(s_where1_s) = 0 Then
                        s_where = s_where + s_filter1 + s_where1
                    End If
                    ' Models checked under an unchecked type add (m or m) without a type clause. A
                    ' blank separator becomes " or " once s_where already holds text.
                    If Len(s_where1) = 0 And Len(s_where1_s) > 0 Then
                        If (Trim(s_where).Length > 0) And (Trim(s_filter1).Length = 0) Then
                            s_filter1 = " or "
                        End If
                        s_where = s_where + s_filter1 + "(" + s_where1_s + ")"
                    End If
                Next
            End If
            ' The parentheses make the location clauses ANDed below apply to the whole OR list.
            If Trim(s_where) <> "" Then
                s_where = " ( " + s_where + " )"
            End If

            ' Copies the node filter before any location clause is added, so the depot side gets
            ' the same type and model choice but only the depot clause.
            Dim s_where2 As String = s_where

            'определяем Организацию
            Dim sName_Firm As String = ss
            ' Same index-to-code mapping as init_tree, but against tblSprFirm, tblSprShop and
            ' tblSite columns rather than tblDevice.
            If cmb_firm.Items.Count > 0 Then
                sName_Firm = s
                If cmb_firm.SelectedIndex > 0 Then
                    sName_Firm = arrFirm(cmb_firm.SelectedIndex - 1)
                End If
            End If
            If sName_Firm <> s Then
                sName_Firm = " tblSprFirm.fldKodFirm= '" & QuoteSqlText(sName_Firm) & "' "
            Else
                sName_Firm = ""
            End If
            If Trim(sName_Firm) <> "" Then
                If Trim(s_where) <> "" Then
                    s_where = s_where + " AND "
                End If
                s_where = s_where + sName_Firm
            End If

            'определяем Подразделение
            Dim sName_Shop As String = ss
            If cmb_shop.Items.Count > 0 Then
                sName_Shop = s
                If cmb_shop.SelectedIndex > 0 Then
                    sName_Shop = arrShop(cmb_shop.SelectedIndex - 1)
                End If
            End If
            If sName_Shop <> s Then
                sName_Shop = " tblSprShop.fldKodShop= '" & QuoteSqlText(sName_Shop) & "' "
            Else
                sName_Shop = ""
            End If
            If Trim(sName_Shop) <> "" Then
                If Trim(s_where) <> "" Then
                    s_where = s_where + " AND "
                End If
                s_where = s_where + sName_Shop
            End If

            'определяем Участок
            Dim sName_Site As String = ss
            ' Index 1 of the site combo keeps ss, which differs from s and so still produces a
            ' clause.
            If cmb_site.Items.Count > 0 Then
                sName_Site = s
                If cmb_site.SelectedIndex > 0 Then
                    If cmb_site.SelectedIndex = 1 Then
                        sName_Site = ss
                    Else
                        sName_Site = arrSite(cmb_site.SelectedIndex - 2)
                    End If
                End If
            End If
            If sName_Site <> s Then
                sName_Site = " tblSite.fldKodSite= '" & QuoteSqlText(sName_Site) & "' "
            Else
                sName_Site = ""
            End If

            If Trim(sName_Site) <> "" Then
                If Trim(s_where) <> "" Then
                    s_where = s_where + " AND "
                End If
                s_where = s_where + sName_Site
            End If

            'определяем Склад
            Dim sName_Depot As String = ss
            If cmb_depot.Items.Count > 0 Then
                sName_Depot = s
                If cmb_depot.SelectedIndex > 0 Then
                    If cmb_depot.SelectedIndex = 1 Then
                        sName_Depot = ss
                    Else
                        sName_Depot = arrDepot(cmb_depot.SelectedIndex - 2)
                    End If
                End If
            End If
            If sName_Depot <> s Then
                sName_Depot = " tblSprDepot.fldKodDepot= '" & QuoteSqlText(sName_Depot) & "' "
            Else
                sName_Depot = ""
            End If
            ' The depot clause goes only into s_where2, and firm, shop and site go only into
            ' s_where.
            If Trim(sName_Depot) <> "" Then
                If Trim(s_where2) <> "" Then
                    s_where2 = s_where2 + " AND "
                End If
                s_where2 = s_where2 + sName_Depot
            End If

            Dim sKodDevice As String = ""
            If Trim(sKodDevice) <> "" Then
                If Trim(s_where) <> "" Then
                    s_where = s_where + " AND "
                End If
                If Trim(s_where2) <> "" Then
                    s_where2 = s_where2 + " AND "
                End If
                s_where = s_where + sKodDevice
                s_where2 = s_where2 + sKodDevice
            End If
            'определяем Серийный Номер
            Dim sSer As String = ""
            If Trim(sSer) <> "" Then
                If Trim(s_where) <> "" Then
                    s_where = s_where + " AND "
                End If
                If Trim(s_where2) <> "" Then
                    s_where2 = s_where2 + " AND "
                End If
                s_where = s_where + sSer
                s_where2 = s_where2 + sSer
            End If
            Dim sInv As String = ""
            If Trim(sInv) <> "" Then
                If Trim(s_where) <> "" Then
                    s_where = s_where + " AND "
                End If
                If Trim(s_where2) <> "" Then
                    s_where2 = s_where2 + " AND "
                End If
                s_where = s_where + sInv
                s_where2 = s_where2 + sInv
            End If

            If s_where.Trim <> "" Then
                s_where = " and " & s_where
            End If
            If s_where2.Trim <> "" Then
                s_where2 = " and " & s_where2
            End If
            ' Both filters end with sAdd. Module_main is named explicitly because the local
            ' s_where hides the module's variable of the same name.
            strWhere = s_where + sAdd
            Module_main.s_where = s_where2 + sAdd

            ' An unchecked start date is passed on as an empty string. Both texts use the current
            ' culture's short date format.
            If d_x1.Checked Then
                d_x1_r = d_x1.Value.ToShortDateString
            Else
                d_x1_r = ""
            End If
            d_x2_r = d_x2.Value.ToShortDateString

            Dim f As New repo_deviceUst
            ' Opened as a non-modal MDI sibling. strWhere is cleared right after Show returns, so
            ' any read of it by the new form must happen while it is created and loaded.
            f.MdiParent = Me.ParentForm
            f.Show()
            strWhere = ""


        Else
            MsgBox(s2, MsgBoxStyle.Exclamation, s1)
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays one SQL string literal: a'b becomes a''b.
    ''' Convert.ToString turns Nothing and DBNull into "", so such a code yields ''.
    ''' </summary>
    Private Function QuoteSqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' EnablePeriod is cleared before and after the dialog, so the dates are copied only if
    ''' frmPeriod sets it while open. Checking d_x1 and assigning the values raise ValueChanged
    ''' whenever they change, each time reloading the firm and depot lists.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        EnablePeriod = False
        Dim f As New frmPeriod
        f.ShowDialog(Me)
        ' A form shown with ShowDialog is hidden, not disposed, when closed, so it is released
        ' here.
        f.Dispose()
        If EnablePeriod Then
            d_x1.Value = d_x1Per
            d_x1.Checked = True
            d_x2.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    ''' <summary>
    ''' The four search buttons pass their combo to cmbSeek. Any selection it changes runs the same
    ''' SelectedValueChanged cascade as a user pick.
    ''' </summary>
    Private Sub btn5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn5.Click
        Call cmbSeek(cmb_firm)
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        Call cmbSeek(cmb_shop)
    End Sub

    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        Call cmbSeek(cmb_site)
    End Sub

    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        Call cmbSeek(cmb_depot)
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        show_html(instr_fileRep8)
    End Sub

    ''' <summary>
    ''' Firm list first, then depots, so the Enabled check at the end of init_depot sees the firm
    ''' list's new state.
    ''' </summary>
    Private Sub d_x1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_x1.ValueChanged
        init_firm()
        init_depot()
    End Sub

    ''' <summary>
    ''' Same reload as for the start date; changing both dates in turn reloads twice.
    ''' </summary>
    Private Sub d_x2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_x2.ValueChanged
        init_firm()
        init_depot()
    End Sub

End Class
