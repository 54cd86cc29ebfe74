' Builds the filter form for the device movement report. It has date pickers, cascading lists for
' firm, division, subdivision, workplace, employee and warehouse, and a tree of device types and
' models. When the user confirms, it opens a report form with the chosen conditions. Every list is
' reloaded from tblHistoryMove for the current period. When TypeOfVersion is "0" this goes through
' OleDb adapters with ? markers, and when it is "1" through SQL Server adapters with named
' parameters. A date change reloads firms and warehouses, and each selection change reloads the
' next list down until init_tree rebuilds the tree. The combos show names, while parallel arrays
' hold the keys used in WHERE clauses, and sAdd adds the group's exclusions to every query.
Imports System.IO 
Imports System.Data.SqlClient
Imports System.Data.OleDb

''' <summary>
''' The form inherits from Computers_Keeper.parent. It uses names such as Lang, TypeOfVersion,
''' S_Con, S_Con1, KodGr, d_Def, strWhere and the s_where strings without declaring them in this
''' class.
''' </summary>
Public Class repo_SeleMove
    Inherits Computers_Keeper.parent
    ''' <summary>
    ''' s is the "All" entry. It is stored at index 0 of every key array and compared with the
    ''' looked-up key, and a match means that level adds no condition. ss is the "not included"
    ''' entry at index 1 of the workplace, employee and warehouse lists. s1 and s2 are the caption
    ''' and text of the message shown for an empty tree. init_comp replaces all four with English
    ''' text when Lang is "2".
    ''' </summary>
    Dim s As String = "Все", ss As String = "Не включать в запрос", s1 As String = "Внимание ...", _
    s2 As String = "По Вашему запросу ничего не найдено."
    ''' <summary>
    ''' Holds the tblSprModel rows for the type node being built in init_tree. It is reassigned for
    ''' each type.
    ''' </summary>
    Dim drarray() As DataRow

    ''' <summary>
    ''' Image list attached to trv1. Each type node and model node adds one image here, in the order
    ''' the nodes are built.
    ''' </summary>
    Dim iml1 As New ImageList
    ' Bitmaps currently held by iml1; they are released when the tree is rebuilt.
    Dim imlOwned As New System.Collections.Generic.List(Of Image)
    ''' <summary>
    ''' Command builders attached to the SQL adapters created in init_comp, in creation order: cb1
    ''' goes with sdaSQLFirm, cb2 with sdaSQLDepot, and so on.
    ''' </summary>
    Dim cb1, cb2, cb3, cb4, cb5, cb6, cb7, cb8 As SqlCommandBuilder
    Dim odc1 As SqlConnection
    ''' <summary>
    ''' SQL Server adapters for the "1" path, created once in init_comp. Their CommandText is
    ''' replaced before every Fill, but the Parameters collections added at creation are kept and
    ''' reused.
    ''' </summary>
    Dim sdaSQLFirm, sdaSQLShop, sdaSQLSite, sdaSQLPlace, sdaSQLPeople, sdaSQLDepot, sdaSQLType, sdaSQLModel As SqlDataAdapter

    ''' <summary>
    ''' Key arrays that run parallel to the combo boxes: the combo item at index n has its key at
    ''' index n. Firm, division and subdivision put s at 0 and row keys from 1. Workplace, employee
    ''' and warehouse put s at 0, ss at 1 and row keys from 2. Each array holds up to 1,000,001
    ''' entries.
    ''' </summary>
    Dim arrFirm(0 To 1000000), arrShop(0 To 1000000), arrSite(0 To 1000000), arrPlace(0 To 1000000), arrPeople(0 To 1000000), arrDepot(0 To 1000000) As String

    ''' <summary>
    ''' Adapters for the group's excluded firms and warehouses on the OleDb path. Both fill the
    ''' shared dsGr under the table names tblGrFirm and tblGrDepot.
    ''' </summary>
    Dim sdaGrFirm, sdaGrDepot As OleDbDataAdapter, cmGrFirm, cmGrDepot As OleDbCommandBuilder
    Dim dsGr As New DataSet, drGr As DataRow
    ''' <summary>
    ''' The SQL Server counterparts of the group adapters. They fill the same dsGr tables, so the
    ''' loops that read them are identical to the OleDb ones.
    ''' </summary>
    Dim sdaSQLGrFirm, sdaSQLGrDepot As SqlDataAdapter, cmSQLGrFirm, cmSQLGrDepot As SqlCommandBuilder
    ''' <summary>
    ''' sAdd holds the group exclusion conditions built once in init_comp. When not empty it starts
    ''' with " and ". It is appended to every list query, every tree query and the report
    ''' conditions.
    ''' </summary>
    Dim sAdd As String = "", sAdd1 As String = ""

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run before init_comp, because init_comp sets the designer's labels,
    ''' trv1, odc and the pickers.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

#End Region

    ''' <summary>
    ''' Prepares the form once: sets the language texts, builds sAdd from the group tables, and on
    ''' the "1" path creates the SQL connection and every SQL adapter with its DateTime parameters.
    ''' Only after that does it call set_perN with the two pickers.
    ''' </summary>
    Private Sub init_comp()

        ' Attaching the list once means init_tree only has to clear and refill iml1, never
        ' reassign it.
        trv1.ImageList = iml1
        ' Besides the captions, this switches s and ss. Every key array stores s and is compared
        ' with it, so the switch has to happen before any list is filled.
        If Lang = "2" Then
            Me.Text = "History of motion of devices"
            s = "All"
            ss = "To not include in inquiry"
            s1 = "Attention ..."
            s2 = "On your inquiry nothing is found."
            Me.GroupBox1.Text = "Set the period of placings"
            Me.Label6.Text = "Initial date"
            Me.Label7.Text = "Final date"
            Me.Label4.Text = "Firm"
            Me.Label3.Text = "Division"
            Me.Label2.Text = "Subdivision"
            Me.Label5.Text = "Work place"
            Me.Label8.Text = "Employee"
            Me.Label1.Text = "Warehouse"
            Me.Button1.Text = "Next >>"
        End If

        ' The designer's OleDb connection serves only the "0" path. The "1" path opens its own
        ' SqlConnection from S_Con1.
        Me.odc.ConnectionString = S_Con

        ' Exclusions are built only for a user whose group is not the administrator group. For the
        ' administrator sAdd stays empty, so no firm or warehouse is hidden.
        If TypeOfVersion = "0" Then

            If NameGr <> Str_Name_Adm Then
                '********************** выборка по группе*********************************
                sdaGrFirm = New OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", odc)
                sdaGrFirm.SelectCommand.Parameters.AddWithValue("fldKodGr", KodGr)
                cmGrFirm = New OleDbCommandBuilder(sdaGrFirm)
                sdaGrFirm.Fill(dsGr, "tblGrFirm")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    ' Each excluded firm adds two conditions, one on the history row and one on
                    ' the device, joined with " and ". For one firm with key F1 the string becomes
                    ' " tblHistoryMove.fldKodFirm<>'F1'  and  tblDevice.fldKodFirm<>'F1' ".
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblHistoryMove.fldKodFirm<>'" + drGr.Item("fldKodFirm") + "' "
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodFirm<>'" + drGr.Item("fldKodFirm") + "' "
                Next
                sdaGrDepot = New OleDbDataAdapter("select * from tblGrDepot where fldKodGr=? ", odc)
                sdaGrDepot.SelectCommand.Parameters.AddWithValue("fldKodGr", KodGr)
                cmGrDepot = New OleDbCommandBuilder(sdaGrDepot)
                sdaGrDepot.Fill(dsGr, "tblGrDepot")
                ' Warehouse exclusions continue the same chain, so the firm and warehouse
                ' conditions end up in one AND list.
                For Each drGr In dsGr.Tables("tblGrDepot").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblHistoryMove.fldKodDepot<>'" + drGr.Item("fldKodDepot") + "' "
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodDepot<>'" + drGr.Item("fldKodDepot") + "' "
                Next
                ' The leading " and " lets callers append sAdd directly after an existing
                ' condition. An empty sAdd adds nothing, so queries are unchanged for groups
                ' without rows.
                If sAdd <> "" Then
                    sAdd = " and " & sAdd
                End If
                '********************** выборка по группе*********************************
            End If
        End If
        ' With a TypeOfVersion other than "0" or "1", no exclusions are built and no adapter is
        ' created in this method.
        If TypeOfVersion = "1" Then

            ' This one connection is shared by the group adapters and all eight SQL list adapters
            ' below.
            odc1 = New SqlClient.SqlConnection(S_Con1)

            ' The same group exclusions as on the "0" path, read from SQL Server.
            If NameGr <> Str_Name_Adm Then
                ' Same as the OleDb branch, except for the named @fldKodGr parameter. The result
                ' goes into the same dsGr tables, so the loop below matches the one above.
                sdaSQLGrFirm = New SqlDataAdapter("select * from tblGrFirm where fldKodGr=@fldKodGr ", odc1)
                sdaSQLGrFirm.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
                cmSQLGrFirm = New SqlCommandBuilder(sdaSQLGrFirm)
                sdaSQLGrFirm.Fill(dsGr, "tblGrFirm")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblHistoryMove.fldKodFirm<>'" + drGr.Item("fldKodFirm") + "' "
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodFirm<>'" + drGr.Item("fldKodFirm") + "' "
                Next
                sdaSQLGrDepot = New SqlDataAdapter("select * from tblGrDepot where fldKodGr=@fldKodGr ", odc1)
                sdaSQLGrDepot.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
                cmSQLGrDepot = New SqlCommandBuilder(sdaSQLGrDepot)
                sdaSQLGrDepot.Fill(dsGr, "tblGrDepot")
                For Each drGr In dsGr.Tables("tblGrDepot").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblHistoryMove.fldKodDepot<>'" + drGr.Item("fldKodDepot") + "' "
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodDepot<>'" + drGr.Item("fldKodDepot") + "' "
                Next
                ' The leading " and " serves the same purpose as on the OleDb path.
                If sAdd <> "" Then sAdd = " and " & sAdd
            End If

            ' The SELECT text here only creates the adapter; init_firm replaces it before each
            ' Fill. The DateTime parameters added below stay on the command.
            sdaSQLFirm = New SqlClient.SqlDataAdapter("SELECT tblSprFirm.fldName AS fldNameFirm " & _
                                                   "FROM tblSprFirm, tblHistoryMove WHERE (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " _
                                                   , odc1)
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQLFirm)

            ' @fldDatePlacing receives the lower bound and @fldDatePlacing1 the upper bound. These
            ' are the two that the firm query text in init_firm refers to.
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePlacing2", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePlacing3", SqlDbType.DateTime)

            ' The warehouse adapter gets only the two bounds, because its query in init_depot has
            ' a single date range.
            sdaSQLDepot = New SqlClient.SqlDataAdapter("SELECT tblSprDepot.fldName AS fldNameDepot FROM tblSprDepot, tblHistoryMove WHERE (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1)", odc1)
            cb2 = New SqlClient.SqlCommandBuilder(sdaSQLDepot)

            sdaSQLDepot.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLDepot.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)

            sdaSQLShop = New SqlClient.SqlDataAdapter("SELECT tblSprShop.fldName AS fldNameShop FROM tblSprShop, tblHistoryMove WHERE (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " _
                                                   , odc1)
            cb3 = New SqlClient.SqlCommandBuilder(sdaSQLShop)

            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePlacing2", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePlacing3", SqlDbType.DateTime)

            sdaSQLSite = New SqlClient.SqlDataAdapter("SELECT tblSite.fldNameSite AS fldNameSite FROM tblSite, tblHistoryMove WHERE (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " _
                                                   , odc1)
            cb4 = New SqlClient.SqlCommandBuilder(sdaSQLSite)

            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePlacing2", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePlacing3", SqlDbType.DateTime)

            sdaSQLPlace = New SqlClient.SqlDataAdapter("SELECT tblSprPlace.fldName AS fldNamePlace FROM tblSprPlace, tblHistoryMove WHERE (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " _
                                                   , odc1)
            cb5 = New SqlClient.SqlCommandBuilder(sdaSQLPlace)

            sdaSQLPlace.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLPlace.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)
            sdaSQLPlace.SelectCommand.Parameters.Add("@fldDatePlacing2", SqlDbType.DateTime)
            sdaSQLPlace.SelectCommand.Parameters.Add("@fldDatePlacing3", SqlDbType.DateTime)

            sdaSQLPeople = New SqlClient.SqlDataAdapter("SELECT tblSprPeople.fldFio AS fldFio FROM tblSprPeople, tblHistoryMove WHERE (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " _
                                                   , odc1)
            cb6 = New SqlClient.SqlCommandBuilder(sdaSQLPeople)

            sdaSQLPeople.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLPeople.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)
            sdaSQLPeople.SelectCommand.Parameters.Add("@fldDatePlacing2", SqlDbType.DateTime)
            sdaSQLPeople.SelectCommand.Parameters.Add("@fldDatePlacing3", SqlDbType.DateTime)

            ' The type adapter takes six DateTime parameters because its query in init_tree
            ' repeats the date range in three OR branches, one pair per branch.
            sdaSQLType = New SqlClient.SqlDataAdapter("SELECT tblSprType.fldNameType AS fldNameType FROM tblSprType, tblHistoryMove WHERE (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " _
                                                   , odc1)
            cb7 = New SqlClient.SqlCommandBuilder(sdaSQLType)

            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePlacing2", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePlacing3", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePlacing4", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePlacing5", SqlDbType.DateTime)

            ' The model adapter has the same six bounds as the type adapter. Its text is replaced
            ' in init_tree by a subquery on tblSprModel.
            sdaSQLModel = New SqlClient.SqlDataAdapter("SELECT tblSprModel.fldNameModel AS fldNameModel, tblSprType.fldNameType AS fldNameType FROM tblSprModel, tblSprType, tblHistoryMove WHERE (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " _
                                                  , odc1)
            cb8 = New SqlClient.SqlCommandBuilder(sdaSQLModel)

            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePlacing2", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePlacing3", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePlacing4", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePlacing5", SqlDbType.DateTime)

        End If

        ' Called after the sentinels, connection strings, sAdd and the SQL adapters are all set,
        ' so any reload started from here finds them ready.
        Call set_perN(Me.d_x1, Me.d_x2)

    End Sub

    ''' <summary>
    ''' Reloads the firm list for the current period and rewrites arrFirm. Selecting index 0 at the
    ''' end raises SelectedValueChanged, which starts the chain through init_shop, init_site,
    ''' init_place and init_people.
    ''' </summary>
    Private Sub init_firm()
        ' Clearing first keeps firms from an earlier period from mixing with the new fill.
        Ds_repo_SeleMove1.tblSprFirm.Clear()
        ' An unchecked start picker means the user gave no start date, so d_Def is used instead.
        ' Passing through ToShortDateString and CDate drops the time of day: 15:30 on a day
        ' becomes midnight of that day, so >= takes in the whole first day.
        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                Me.sdaFirm.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
                Me.sdaFirm.SelectCommand.Parameters("Param3").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            ' On the SQL path, @fldDatePlacing is the lower bound that the query text below
            ' compares against.
            If TypeOfVersion = "1" Then
                Me.sdaSQLFirm.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1.Value.ToShortDateString.Trim)

                Me.sdaSQLFirm.SelectCommand.Parameters("@fldDatePlacing2").Value = CDate(d_x1.Value.ToShortDateString.Trim)

            End If
        Else
            If TypeOfVersion = "0" Then
                Me.sdaFirm.SelectCommand.Parameters("Param1").Value = d_Def
                Me.sdaFirm.SelectCommand.Parameters("Param3").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLFirm.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def

                Me.sdaSQLFirm.SelectCommand.Parameters("@fldDatePlacing2").Value = d_Def

            End If
        End If

        ' The end date is also cut to midnight, so the upper bound is the start of the last day.
        ' Both paths use the same bounds, and the Access text applies cdate to the stored value
        ' before comparing.
        If TypeOfVersion = "0" Then
            Me.sdaFirm.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
            Me.sdaFirm.SelectCommand.Parameters("Param4").Value = CDate(d_x2.Value.ToShortDateString)
            ' Access SQL, with distinctrow and cdate. The join of history, device and firm makes
            ' only firms with a placing in the period appear. The group exclusions go before the
            ' ORDER BY by name.
            Me.sdaFirm.SelectCommand.CommandText = "SELECT distinctrow tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm FROM tblHistoryMove, tblDevice, tblSprFirm WHERE tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice and  tblSprFirm.fldKodFirm=tblHistoryMove.fldKodFirm and  (cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?) " & sAdd & " ORDER BY tblSprFirm.fldName "

            Me.sdaFirm.Fill(Ds_repo_SeleMove1)
        End If
        If TypeOfVersion = "1" Then
            ' On the SQL path the upper bound goes into @fldDatePlacing1, the second marker in the
            ' text below.
            Me.sdaSQLFirm.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2.Value.ToShortDateString.Trim)

            Me.sdaSQLFirm.SelectCommand.Parameters("@fldDatePlacing3").Value = CDate(d_x2.Value.ToShortDateString.Trim)

            ' The SQL Server text uses distinct instead of distinctrow and no cdate, comparing
            ' fldDatePlacing directly with the DateTime parameters.
            Me.sdaSQLFirm.SelectCommand.CommandText = "SELECT distinct tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm FROM tblHistoryMove, tblDevice, tblSprFirm WHERE tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice and  tblSprFirm.fldKodFirm=tblHistoryMove.fldKodFirm and (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " & sAdd & " ORDER BY tblSprFirm.fldName "
            ' Naming tblSprFirm sends the result into the typed table that the code below reads.
            Me.sdaSQLFirm.Fill(Ds_repo_SeleMove1, "tblSprFirm")
        End If

        ' Clearing the items removes the old selection, so setting index 0 below counts as a
        ' change and raises the event.
        Me.cmb_firm.Items.Clear()
        Dim i As Integer
        ' Index 0 is s, and row i goes to combo index i + 1 with its key at arrFirm(i + 1). For
        ' example, rows A, B and C give the items All, A, B, C, and picking B (index 2) reads
        ' arrFirm(2), the key of row 1.
        If Ds_repo_SeleMove1.tblSprFirm.Count > 0 Then
            Me.cmb_firm.Items.Add(s)
            arrFirm(0) = s
            For i = 0 To Ds_repo_SeleMove1.tblSprFirm.Count - 1
                Me.cmb_firm.Items.Add(Trim(Ds_repo_SeleMove1.tblSprFirm.Item(i).fldNameFirm))
                arrFirm(i + 1) = Ds_repo_SeleMove1.tblSprFirm.Rows(i).Item("fldKodFirm")
            Next
            Me.cmb_firm.Enabled = True
            ' Changing the selection raises cmb_firm_SelectedValueChanged, which reloads the lists
            ' below.
            Me.cmb_firm.SelectedIndex = 0
        Else
            ' With no firm in the period, every lower list and the tree are emptied and disabled.
            ' The warehouse list is left to init_depot.
            Me.cmb_firm.Enabled = False
            Me.cmb_firm.Items.Clear()

            cmb_shop.Items.Clear()
            cmb_shop.Enabled = False

            Me.cmb_site.Items.Clear()
            Me.cmb_site.Enabled = False

            Me.cmb_place.Items.Clear()
            Me.cmb_place.Enabled = False

            Me.cmb_people.Items.Clear()
            Me.cmb_people.Enabled = False

            Me.trv1.Nodes.Clear()
            ClearIcons(iml1, imlOwned)

        End If
    End Sub

    ''' <summary>
    ''' A firm change reloads divisions, which in turn pass the change further down.
    ''' </summary>
    Private Sub cmb_firm_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_firm.SelectedValueChanged
        Call init_shop()
    End Sub

    ''' <summary>
    ''' Reloads the division list, limited to the selected firm. Like init_firm, it ends by
    ''' selecting index 0, which moves the chain on to init_site.
    ''' </summary>
    Private Sub init_shop()
        Dim i As Integer
        ' Reads the key by the firm combo's index, so the combo must have a selection. If the key
        ' is s, the firm condition is dropped. Any other key is quoted with its single quotes
        ' doubled, so a key O'K becomes 'O''K'.
        Dim s_f As String = arrFirm(cmb_firm.SelectedIndex) ' получили ключ выбранной фирмы
        If s_f <> s Then
            s_f = " AND tblHistoryMove.fldKodFirm= '" & Replace(s_f, "'", "''") & "' "
        Else
            s_f = ""
        End If

        ' The period is handled as in init_firm: a start date cut to midnight or d_Def, and the
        ' end date cut to midnight.
        Ds_repo_SeleMove1.tblSprShop.Clear()
        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                Me.sdaShop.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
                Me.sdaShop.SelectCommand.Parameters("Param3").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLShop.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1.Value.ToShortDateString.Trim)

                Me.sdaSQLShop.SelectCommand.Parameters("@fldDatePlacing2").Value = CDate(d_x1.Value.ToShortDateString.Trim)

            End If

        Else
            If TypeOfVersion = "0" Then
                Me.sdaShop.SelectCommand.Parameters("Param1").Value = d_Def
                Me.sdaShop.SelectCommand.Parameters("Param3").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLShop.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def

                Me.sdaSQLShop.SelectCommand.Parameters("@fldDatePlacing2").Value = d_Def

            End If
        End If

        If TypeOfVersion = "0" Then
            Me.sdaShop.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
            Me.sdaShop.SelectCommand.Parameters("Param4").Value = CDate(d_x2.Value.ToShortDateString)
            ' The firm condition and then sAdd are inserted after the date range and before the
            ' ORDER BY.
            Me.sdaShop.SelectCommand.CommandText = "SELECT distinctrow tblSprShop.fldName AS fldNameShop, tblSprShop.fldKodShop " & _
                                                   "FROM tblHistoryMove, tblDevice, tblSprShop WHERE tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice and tblHistoryMove.fldKodShop=tblSprShop.fldKodShop and (cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?) " & s_f & sAdd & " ORDER BY tblSprShop.fldName "

            Me.sdaShop.Fill(Ds_repo_SeleMove1)
        End If
        If TypeOfVersion = "1" Then
            Me.sdaSQLShop.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            Me.sdaSQLShop.SelectCommand.Parameters("@fldDatePlacing3").Value = CDate(d_x2.Value.ToShortDateString.Trim)

            ' The same query in SQL Server form, with the named bounds; the same s_f and sAdd are
            ' appended.
            Me.sdaSQLShop.SelectCommand.CommandText = "SELECT distinct tblSprShop.fldName AS fldNameShop, tblSprShop.fldKodShop " & _
                                                    "FROM tblHistoryMove, tblDevice, tblSprShop WHERE tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice and tblHistoryMove.fldKodShop=tblSprShop.fldKodShop and (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " & s_f & sAdd & " ORDER BY tblSprShop.fldName "
            Me.sdaSQLShop.Fill(Ds_repo_SeleMove1, "tblSprShop")
        End If

        cmb_shop.Items.Clear()
        ' Same layout as the firm list: s at index 0 and row keys from index 1 in arrShop.
        If Ds_repo_SeleMove1.tblSprShop.Count > 0 Then
            Me.cmb_shop.Items.Add(s)
            arrShop(0) = s
            For i = 0 To Ds_repo_SeleMove1.tblSprShop.Count - 1
                Me.cmb_shop.Items.Add(Trim(Ds_repo_SeleMove1.tblSprShop.Item(i).fldNameShop))
                arrShop(i + 1) = Ds_repo_SeleMove1.tblSprShop.Rows(i).Item("fldKodShop")

            Next
            Me.cmb_shop.Enabled = True
            ' Raises cmb_shop_SelectedValueChanged, which reloads the subdivisions.
            Me.cmb_shop.SelectedIndex = 0
        Else
            ' An empty division list clears and disables subdivision, workplace and employee. The
            ' tree is left as it was.
            Me.cmb_shop.Items.Clear()
            Me.cmb_shop.Enabled = False

            Me.cmb_site.Items.Clear()
            Me.cmb_site.Enabled = False

            Me.cmb_place.Items.Clear()
            Me.cmb_place.Enabled = False

            Me.cmb_people.Items.Clear()
            Me.cmb_people.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' A division change reloads subdivisions, which continue the chain.
    ''' </summary>
    Private Sub cmb_shop_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_shop.SelectedValueChanged
        Call init_site()
    End Sub

    ''' <summary>
    ''' Reloads the subdivision list, limited by the selected firm and division. It reads both
    ''' combos' keys, so both must have selections.
    ''' </summary>
    Private Sub init_site()
        Dim i As Integer

        Dim s_f As String = arrFirm(cmb_firm.SelectedIndex) ' получили ключ выбранной фирмы
        If s_f <> s Then
            s_f = " AND tblHistoryMove.fldKodFirm= '" & Replace(s_f, "'", "''") & "' "
        Else
            s_f = ""
        End If
        ' Same lookup as for the firm, against arrShop. s drops the condition and any other key is
        ' quoted.
        Dim s_s As String = arrShop(cmb_shop.SelectedIndex) ' получили ключ выбранного магазина
        If s_s <> s Then
            s_s = " AND tblHistoryMove.fldKodShop= '" & Replace(s_s, "'", "''") & "' "
        Else
            s_s = ""
        End If
        Ds_repo_SeleMove1.tblSite.Clear()
        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                Me.sdaSite.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
                Me.sdaSite.SelectCommand.Parameters("Param3").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLSite.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1.Value.ToShortDateString.Trim)

                Me.sdaSQLSite.SelectCommand.Parameters("@fldDatePlacing2").Value = CDate(d_x1.Value.ToShortDateString.Trim)

            End If


        Else
            If TypeOfVersion = "0" Then
                Me.sdaSite.SelectCommand.Parameters("Param1").Value = d_Def
                Me.sdaSite.SelectCommand.Parameters("Param3").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLSite.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def

                Me.sdaSQLSite.SelectCommand.Parameters("@fldDatePlacing2").Value = d_Def

            End If
        End If

        ' s_f and s_s narrow the history rows. Either one is empty when its combo shows All.
        If TypeOfVersion = "0" Then
            Me.sdaSite.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
            Me.sdaSite.SelectCommand.Parameters("Param4").Value = CDate(d_x2.Value.ToShortDateString)
            Me.sdaSite.SelectCommand.CommandText = "SELECT distinctrow tblSite.fldNameSite AS fldNameSite, tblSite.fldKodSite " & _
                                                   "FROM tblHistoryMove, tblDevice, tblSite WHERE tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice and tblHistoryMove.fldKodSite=tblSite.fldKodSite and (cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?) " & s_f & s_s & sAdd & " ORDER BY tblSite.fldNameSite "
            Me.sdaSite.Fill(Ds_repo_SeleMove1)
        End If
        ' The SQL bounds are filled in the same order as in the other loaders: lower to
        ' @fldDatePlacing, upper to @fldDatePlacing1.
        If TypeOfVersion = "1" Then
            Me.sdaSQLSite.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2.Value.ToShortDateString.Trim)

            Me.sdaSQLSite.SelectCommand.Parameters("@fldDatePlacing3").Value = CDate(d_x2.Value.ToShortDateString.Trim)

            Me.sdaSQLSite.SelectCommand.CommandText = "SELECT distinct tblSite.fldNameSite AS fldNameSite, tblSite.fldKodSite " & _
                                                   "FROM tblHistoryMove, tblDevice, tblSite WHERE tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice and tblHistoryMove.fldKodSite=tblSite.fldKodSite and (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " & s_f & s_s & sAdd & " ORDER BY tblSite.fldNameSite "

            Me.sdaSQLSite.Fill(Ds_repo_SeleMove1, "tblSite")
        End If

        cmb_site.Items.Clear()
        ' Same layout again: s at index 0 and row keys from 1 in arrSite.
        If Ds_repo_SeleMove1.tblSite.Count > 0 Then
            Me.cmb_site.Items.Add(s)
            arrSite(0) = s
            For i = 0 To Ds_repo_SeleMove1.tblSite.Count - 1
                Me.cmb_site.Items.Add(Trim(Ds_repo_SeleMove1.tblSite.Item(i).fldNameSite))
                arrSite(i + 1) = Ds_repo_SeleMove1.tblSite.Rows(i).Item("fldKodSite")
            Next
            Me.cmb_site.Enabled = True
            ' Raises cmb_site_SelectedValueChanged, which reloads workplaces and employees.
            Me.cmb_site.SelectedIndex = 0
        Else
            Me.cmb_site.Items.Clear()
            Me.cmb_site.Enabled = False

            Me.cmb_place.Items.Clear()
            Me.cmb_place.Enabled = False

            Me.cmb_people.Items.Clear()
            Me.cmb_people.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' A subdivision change reloads both the workplace and the employee list. Each of them ends by
    ''' setting a selection, and each of those selections runs init_tree, so the tree can be rebuilt
    ''' twice here.
    ''' </summary>
    Private Sub cmb_site_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_site.SelectedValueChanged
        Call init_place() ' по месту 
        Call init_people() ' по сотруднику
    End Sub

    ' инициализеруем рабочие места 
    Private Sub init_place()
        ' Reloads the workplace list, limited by firm, division and subdivision. Its combo has two
        ' fixed entries before the rows.
        Dim i As Integer

        Dim s_f As String = arrFirm(cmb_firm.SelectedIndex) ' получили ключ выбранной фирмы
        If s_f <> s Then
            s_f = " AND tblHistoryMove.fldKodFirm= '" & Replace(s_f, "'", "''") & "' "
        Else
            s_f = ""
        End If
        Dim s_s As String = arrShop(cmb_shop.SelectedIndex) ' получили ключ выбранного магазина
        If s_s <> s Then
            s_s = " AND tblHistoryMove.fldKodShop= '" & Replace(s_s, "'", "''") & "' "
        Else
            s_s = ""
        End If
        ' The subdivision key is looked up the same way and, unless it is s, adds a third
        ' condition on tblHistoryMove.fldKodSite.
        Dim s_si As String = arrSite(cmb_site.SelectedIndex) ' получили ключ выбранного участка
        If s_si <> s Then
            s_si = " AND tblHistoryMove.fldKodSite= '" & Replace(s_si, "'", "''") & "' "
        Else
            s_si = ""
        End If
        Ds_repo_SeleMove1.tblSprPlace.Clear()
        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                Me.sdaPlace.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
                Me.sdaPlace.SelectCommand.Parameters("Param3").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLPlace.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1.Value.ToShortDateString.Trim)

                Me.sdaSQLPlace.SelectCommand.Parameters("@fldDatePlacing2").Value = CDate(d_x1.Value.ToShortDateString.Trim)

            End If
        Else
            If TypeOfVersion = "0" Then
                Me.sdaPlace.SelectCommand.Parameters("Param1").Value = d_Def
                Me.sdaPlace.SelectCommand.Parameters("Param3").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLPlace.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def

                Me.sdaSQLPlace.SelectCommand.Parameters("@fldDatePlacing2").Value = d_Def

            End If
        End If

        ' Access path: the three location conditions and sAdd follow the date range, in the order
        ' firm, division, subdivision.
        If TypeOfVersion = "0" Then
            Me.sdaPlace.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
            Me.sdaPlace.SelectCommand.Parameters("Param4").Value = CDate(d_x2.Value.ToShortDateString)
            Me.sdaPlace.SelectCommand.CommandText = "SELECT distinctrow tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldKodPlace " & _
                                                    "FROM tblHistoryMove, tblDevice, tblSprPlace WHERE tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice and tblHistoryMove.fldKodPlace=tblSprPlace.fldKodPlace and (cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?) " & s_f & s_s & s_si & sAdd & " ORDER BY tblSprPlace.fldName "
            Me.sdaPlace.Fill(Ds_repo_SeleMove1)
        End If
        If TypeOfVersion = "1" Then
            Me.sdaSQLPlace.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2.Value.ToShortDateString.Trim)

            Me.sdaSQLPlace.SelectCommand.Parameters("@fldDatePlacing3").Value = CDate(d_x2.Value.ToShortDateString.Trim)

            Me.sdaSQLPlace.SelectCommand.CommandText = "SELECT distinct tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldKodPlace " & _
                                                    "FROM tblHistoryMove, tblDevice, tblSprPlace WHERE tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice and tblHistoryMove.fldKodPlace=tblSprPlace.fldKodPlace and (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " & s_f & s_s & s_si & sAdd & " ORDER BY tblSprPlace.fldName "

            Me.sdaSQLPlace.Fill(Ds_repo_SeleMove1, "tblSprPlace")
        End If
        cmb_place.Items.Clear()
        ' Workplace rows start at index 2, because index 0 is s and index 1 is ss. For example,
        ' rows P and Q give All, the not-included entry, P, Q, with arrPlace(2) and arrPlace(3)
        ' holding their keys.
        If Ds_repo_SeleMove1.tblSprPlace.Count > 0 Then
            Me.cmb_place.Items.Add(s)
            arrPlace(0) = s ' индекс нуль = всем 
            Me.cmb_place.Items.Add(ss)
            arrPlace(1) = ss ' индекс 1-не включать в запрос

            For i = 0 To Ds_repo_SeleMove1.tblSprPlace.Count - 1
                Me.cmb_place.Items.Add(Trim(Ds_repo_SeleMove1.tblSprPlace.Item(i).fldNamePlace))
                arrPlace(i + 2) = Ds_repo_SeleMove1.tblSprPlace.Rows(i).Item("fldKodPlace")

            Next

            Me.cmb_place.Enabled = True
            ' The list starts on All, so there is no workplace condition until the user picks one.
            ' The change runs init_tree.
            Me.cmb_place.SelectedIndex = 0
        Else
            Me.cmb_place.Items.Clear()
            Me.cmb_place.Enabled = False
        End If

    End Sub

    ' инициализеруем users 
    Private Sub init_people()
        ' Reloads the employee list with the same firm, division and subdivision filters as
        ' init_place. Unlike the workplace list, it starts on the ss entry.
        Dim i As Integer
        Dim s_f As String = arrFirm(cmb_firm.SelectedIndex) ' получили ключ выбранной фирмы
        If s_f <> s Then
            s_f = " AND tblHistoryMove.fldKodFirm= '" & Replace(s_f, "'", "''") & "' "
        Else
            s_f = ""
        End If
        Dim s_s As String = arrShop(cmb_shop.SelectedIndex) ' получили ключ выбранного магазина
        If s_s <> s Then
            s_s = " AND tblHistoryMove.fldKodShop= '" & Replace(s_s, "'", "''") & "' "
        Else
            s_s = ""
        End If
        Dim s_si As String = arrSite(cmb_site.SelectedIndex) ' получили ключ выбранного участка
        If s_si <> s Then
            s_si = " AND tblHistoryMove.fldKodSite= '" & Replace(s_si, "'", "''") & "' "
        Else
            s_si = ""
        End If
        Ds_repo_SeleMove1.tblSprPeople.Clear()
        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                Me.sdaPeople.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
                Me.sdaPeople.SelectCommand.Parameters("Param3").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLPeople.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1.Value.ToShortDateString.Trim)

                Me.sdaSQLPeople.SelectCommand.Parameters("@fldDatePlacing2").Value = CDate(d_x1.Value.ToShortDateString.Trim)

            End If

        Else
            If TypeOfVersion = "0" Then
                Me.sdaPeople.SelectCommand.Parameters("Param1").Value = d_Def
                Me.sdaPeople.SelectCommand.Parameters("Param3").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLPeople.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def

                Me.sdaSQLPeople.SelectCommand.Parameters("@fldDatePlacing2").Value = d_Def

            End If
        End If

        ' Access path: fldFio is read without an alias, because the typed column has the same
        ' name.
        If TypeOfVersion = "0" Then
            Me.sdaPeople.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
            Me.sdaPeople.SelectCommand.Parameters("Param4").Value = CDate(d_x2.Value.ToShortDateString)
            Me.sdaPeople.SelectCommand.CommandText = "SELECT distinctrow tblSprPeople.fldFio , tblSprPeople.fldKodPeople " & _
                                                      " FROM tblHistoryMove, tblDevice, tblSprPeople WHERE " & _
                                                      " tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice and tblHistoryMove.fldKodPeople=tblSprPeople.fldKodPeople and " & _
                                                      " (cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?) " & s_f & s_s & s_si & sAdd & " ORDER BY tblSprPeople.fldFio  "
            Me.sdaPeople.Fill(Ds_repo_SeleMove1)
        End If
        If TypeOfVersion = "1" Then
            Me.sdaSQLPeople.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2.Value.ToShortDateString.Trim)

            Me.sdaSQLPeople.SelectCommand.Parameters("@fldDatePlacing3").Value = CDate(d_x2.Value.ToShortDateString.Trim)

            Me.sdaSQLPeople.SelectCommand.CommandText = "SELECT distinct tblSprPeople.fldFio , tblSprPeople.fldKodPeople " & _
                                                      " FROM tblHistoryMove, tblDevice, tblSprPeople WHERE " & _
                                                      " tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice and tblHistoryMove.fldKodPeople=tblSprPeople.fldKodPeople and " & _
                                                      "(tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " & s_f & s_s & s_si & sAdd & " ORDER BY tblSprPeople.fldFio  "

            Me.sdaSQLPeople.Fill(Ds_repo_SeleMove1, "tblSprPeople")
        End If

        ' Same layout as the workplaces: s at 0, ss at 1, and employee keys from index 2 in
        ' arrPeople.
        cmb_people.Items.Clear()
        If Ds_repo_SeleMove1.tblSprPeople.Count > 0 Then
            Me.cmb_people.Items.Add(s)
            arrPeople(0) = s ' индекс нуль = всем 
            Me.cmb_people.Items.Add(ss)
            arrPeople(1) = ss ' индекс 1-не включать в запрос

            For i = 0 To Ds_repo_SeleMove1.tblSprPeople.Count - 1
                Me.cmb_people.Items.Add(Trim(Ds_repo_SeleMove1.tblSprPeople.Item(i).fldFio))
                arrPeople(i + 2) = Ds_repo_SeleMove1.tblSprPeople.Rows(i).Item("fldKodPeople")

            Next
            Me.cmb_people.Enabled = True
            ' Index 1 is ss. In init_tree, ss does not equal s, so it is quoted into the employee
            ' condition like a key, and that branch keeps only rows whose fldKodPeople equals that
            ' text.
            Me.cmb_people.SelectedIndex = 1
        Else
            Me.cmb_people.Items.Clear()
            Me.cmb_people.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Reloads the warehouse list for the period only. Firm, division and subdivision do not narrow
    ''' it, but sAdd still removes the group's excluded warehouses. It runs after init_firm on every
    ''' date change.
    ''' </summary>
    Private Sub init_depot()

        Ds_repo_SeleMove1.tblSprDepot.Clear()
        ' Only one lower and one upper bound are set, because the warehouse query has a single
        ' date range.
        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                Me.sdaDepot.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLDepot.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If

        Else
            If TypeOfVersion = "0" Then
                Me.sdaDepot.SelectCommand.Parameters("Param1").Value = d_Def

            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLDepot.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def
            End If
        End If

        If TypeOfVersion = "0" Then
            Me.sdaDepot.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
            ' The join goes from history to warehouse and device. Placings whose warehouse key
            ' matches no row in tblSprDepot produce no entry.
            Me.sdaDepot.SelectCommand.CommandText = "SELECT distinctrow tblSprDepot.fldName AS fldNameDepot, tblSprDepot.fldKodDepot FROM tblHistoryMove, tblDevice, tblSprDepot WHERE tblHistoryMove.fldKodDepot=tblSprDepot.fldKodDepot and tblDevice.fldKodDevice=tblHistoryMove.fldKoddevice and (cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?) " & sAdd & " ORDER BY tblSprDepot.fldName "

            Me.sdaDepot.Fill(Ds_repo_SeleMove1)
        End If
        If TypeOfVersion = "1" Then
            Me.sdaSQLDepot.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            Me.sdaSQLDepot.SelectCommand.CommandText = "SELECT distinct tblSprDepot.fldName AS fldNameDepot, tblSprDepot.fldKodDepot " & _
                                                       "FROM tblHistoryMove, tblDevice, tblSprDepot WHERE tblHistoryMove.fldKodDepot=tblSprDepot.fldKodDepot and tblDevice.fldKodDevice=tblHistoryMove.fldKoddevice and (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " & sAdd & " ORDER BY tblSprDepot.fldName "

            Me.sdaSQLDepot.Fill(Ds_repo_SeleMove1, "tblSprDepot")
        End If

        Dim i As Integer
        cmb_depot.Items.Clear()
        ' Same layout as the workplaces: s at 0, ss at 1, and warehouse keys from index 2 in
        ' arrDepot.
        If Ds_repo_SeleMove1.tblSprDepot.Count > 0 Then
            Me.cmb_depot.Items.Add(s)
            arrDepot(0) = s ' индекс нуль = всем 
            Me.cmb_depot.Items.Add(ss)
            arrDepot(1) = ss ' индекс 1-не включать в запрос
            For i = 0 To Ds_repo_SeleMove1.tblSprDepot.Count - 1
                Me.cmb_depot.Items.Add(Trim(Ds_repo_SeleMove1.tblSprDepot.Item(i).fldNameDepot))
                arrDepot(i + 2) = Ds_repo_SeleMove1.tblSprDepot.Rows(i).Item("fldKodDepot")
            Next
            Me.cmb_depot.Enabled = True
            ' Starts on ss, which, as with employees, reaches init_tree as a quoted key rather
            ' than being dropped. Setting it raises cmb_depot_SelectedValueChanged.
            Me.cmb_depot.SelectedIndex = 1

        Else
            Me.cmb_depot.Enabled = False
            Me.cmb_depot.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the type and model tree from placings in the period that match the current
    ''' selections. Its results are the only nodes Button1 can turn into conditions.
    ''' </summary>
    Private Sub init_tree()
        Dim dr As DataRow, drw As DataRow
        Dim rwFilter As String, sortOrder As String

        Dim s_fm As String = "" ' аргументная строка для фирмы

        ' Unlike the list loaders, each lookup is guarded by SelectedIndex >= 0, so an emptied
        ' combo simply adds no condition.
        If Me.cmb_firm.SelectedIndex >= 0 Then
            s_fm = arrFirm(Me.cmb_firm.SelectedIndex) ' получили ключ выбранной фирмы
            If s_fm <> s Then
                s_fm = " AND tblHistoryMove.fldKodFirm= '" & Replace(s_fm, "'", "''") & "' "
            Else
                s_fm = ""
            End If
        End If
        Dim s_sh As String = ""
        If Me.cmb_shop.SelectedIndex >= 0 Then
            s_sh = arrShop(Me.cmb_shop.SelectedIndex) ' получили ключ выбранного магазина
            If s_sh <> s Then
                s_sh = " AND tblHistoryMove.fldKodShop= '" & Replace(s_sh, "'", "''") & "' "
            Else
                s_sh = ""
            End If
        End If
        Dim s_si As String = ""
        If Me.cmb_site.SelectedIndex >= 0 Then
            s_si = arrSite(Me.cmb_site.SelectedIndex) ' получили ключ выбранного участка
            If s_si <> s Then
                s_si = " AND tblHistoryMove.fldKodSite= '" & Replace(s_si, "'", "''") & "' "
            Else
                s_si = ""
            End If
        End If
        ' For workplace, employee and warehouse, only s is dropped. The ss entry passes this test
        ' and becomes a condition on its own text.
        Dim s_pl As String = ""
        If Me.cmb_place.SelectedIndex >= 0 Then
            s_pl = arrPlace(Me.cmb_place.SelectedIndex) ' получили ключ выбранного рабочего места
            If s_pl <> s Then
                s_pl = " AND tblHistoryMove.fldKodPlace= '" & Replace(s_pl, "'", "''") & "' "
            Else
                s_pl = ""
            End If
        End If
        Dim s_pp As String = ""
        If Me.cmb_people.SelectedIndex >= 0 Then
            s_pp = arrPeople(Me.cmb_people.SelectedIndex) ' получили ключ выбранного сотрудника
            If s_pp <> s Then
                s_pp = " AND tblHistoryMove.fldKodPeople= '" & Replace(s_pp, "'", "''") & "' "
            Else
                s_pp = ""
            End If
        End If
        Dim s_ds As String = ""
        If Me.cmb_depot.SelectedIndex >= 0 Then
            s_ds = arrDepot(Me.cmb_depot.SelectedIndex) ' получили ключ выбранного склада
            If s_ds <> s Then
                s_ds = " AND tblHistoryMove.fldKodDepot= '" & Replace(s_ds, "'", "''") & "' "
            Else
                s_ds = ""
            End If

        End If

        ' s_where11 selects employee placements. It keeps the firm, division, subdivision and
        ' employee conditions and requires fldKodPlace and fldKodDepot to equal 'xxx'.
        Dim s_where11 As String = s_fm & s_sh & _
                                  s_si & s_pp & _
                                  " and tblHistoryMove.fldKodPlace='xxx' and tblHistoryMove.fldKodDepot='xxx' "

        ' s_where22 selects workplace placements in the same way: the workplace condition replaces
        ' the employee one, and fldKodPeople and fldKodDepot must equal 'xxx'.
        Dim s_where22 As String = s_fm & s_sh & _
                                  s_si & s_pl & _
                                  " and tblHistoryMove.fldKodPeople='xxx' and tblHistoryMove.fldKodDepot='xxx' "

        ' s_where33 selects warehouse placements. It has only the warehouse condition, with
        ' fldKodPlace and fldKodPeople equal to 'xxx', so firm, division and subdivision choices
        ' do not affect it.
        Dim s_where33 As String = s_ds & _
                                  " and tblHistoryMove.fldKodPlace='xxx' and tblHistoryMove.fldKodPeople='xxx' "


        Dim TreeNode1 As TreeNode, TreeNode2 As TreeNode
        trv1.Nodes.Clear()
        ClearIcons(iml1, imlOwned)

        Ds_repo_SeleMove1.tblSprType.Clear()
        If TypeOfVersion = "0" Then
            ' The three branches are ORed inside one bracket, each with its own date pair. sAdd
            ' follows the bracket, so the group exclusions apply to all three.
            Me.sdaType.SelectCommand.CommandText = "SELECT distinctrow tblSprType.fldNameType AS fldNameType, tblSprType.fldKodType, tblSprType.fldIcoType" & _
                                                   " FROM tblHistoryMove, tblDevice, tblSprType" & _
                                                   " WHERE tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice and tblDevice.fldKodType=tblSprType.fldKodType and " & _
                                                   "(( (cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?) " & s_where22 & ")" & _
                                                   " OR " & _
                                                   "((cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?) " & s_where11 & ") OR " & _
                                                   "((cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?)" & s_where33 & "))" & " " & _
                                                   sAdd & _
                                                   " ORDER BY tblSprType.fldNameType "

        End If
        If TypeOfVersion = "1" Then
            ' The SQL Server version selects types whose key appears in a subquery over history
            ' and devices, so each type comes back once without DISTINCT. The brackets close after
            ' sAdd, which keeps the exclusions inside the subquery where tblDevice and
            ' tblHistoryMove are visible.
            Me.sdaSQLType.SelectCommand.CommandText = "SELECT fldNameType, fldKodType, fldIcoType FROM tblSprType" & _
                                                      " WHERE (fldKodType IN (SELECT tblDevice.fldKodType" & _
                                                      " FROM tblHistoryMove, tblDevice" & _
                                                      " WHERE tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice and (( (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " & s_where22 & ")" & _
                                                      " OR " & _
                                                      "((tblHistoryMove.fldDatePlacing >= @fldDatePlacing2) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing3) " & s_where11 & ") OR ((tblHistoryMove.fldDatePlacing >= @fldDatePlacing4) " & _
                                                      "AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing5) " & s_where33 & "))" & _
                                                      " " & sAdd & _
                                                      " )) ORDER BY tblSprType.fldNameType "

        End If


        ' Lower bounds go to the first parameter of each pair (Param1, 3, 5, or @fldDatePlacing,
        ' 2, 4), and upper bounds to the second. This gives one pair per OR branch, in the order
        ' the branches appear.
        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                Me.sdaType.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
                Me.sdaType.SelectCommand.Parameters("Param3").Value = CDate(d_x1.Value.ToShortDateString)
                Me.sdaType.SelectCommand.Parameters("Param5").Value = CDate(d_x1.Value.ToShortDateString)

            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLType.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                Me.sdaSQLType.SelectCommand.Parameters("@fldDatePlacing2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                Me.sdaSQLType.SelectCommand.Parameters("@fldDatePlacing4").Value = CDate(d_x1.Value.ToShortDateString.Trim)

            End If
        Else
            If TypeOfVersion = "0" Then
                Me.sdaType.SelectCommand.Parameters("Param1").Value = d_Def
                Me.sdaType.SelectCommand.Parameters("Param3").Value = d_Def
                Me.sdaType.SelectCommand.Parameters("Param5").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLType.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def
                Me.sdaSQLType.SelectCommand.Parameters("@fldDatePlacing2").Value = d_Def
                Me.sdaSQLType.SelectCommand.Parameters("@fldDatePlacing4").Value = d_Def
            End If
        End If
        If TypeOfVersion = "0" Then
            Me.sdaType.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
            Me.sdaType.SelectCommand.Parameters("Param4").Value = CDate(d_x2.Value.ToShortDateString)
            Me.sdaType.SelectCommand.Parameters("Param6").Value = CDate(d_x2.Value.ToShortDateString)
            ' Types are filled before models so the loop below can walk the types and find their
            ' models in the already-loaded tblSprModel.
            Me.sdaType.Fill(Ds_repo_SeleMove1)
        End If
        If TypeOfVersion = "1" Then
            Me.sdaSQLType.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            Me.sdaSQLType.SelectCommand.Parameters("@fldDatePlacing3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            Me.sdaSQLType.SelectCommand.Parameters("@fldDatePlacing5").Value = CDate(d_x2.Value.ToShortDateString.Trim)

            Me.sdaSQLType.Fill(Ds_repo_SeleMove1, "tblSprType")
        End If

        ' Models use the same three-branch condition, so a model is listed for the same placings
        ' that list its type. Its fldKodType links it to a type node.
        Ds_repo_SeleMove1.tblSprModel.Clear()
        If TypeOfVersion = "0" Then
            Me.sdaModel.SelectCommand.CommandText = "SELECT distinctrow tblSprModel.fldKodType , tblSprModel.fldNameModel, tblSprModel.fldIcoModel " & _
                                                       "FROM tblHistoryMove, tblSprModel, tblDevice WHERE" & _
                                                      " tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice and tblDevice.fldKodModel=tblSprModel.fldKodModel and ((" & _
                                                      " (cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?) " & s_where22 & ")" & _
                                                      " OR " & _
                                                      "((cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?) " & s_where11 & ")" & _
                                                      " OR " & _
                                                      "((cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?) " & s_where33 & ")) " & sAdd & " ORDER BY tblSprModel.fldNameModel "
        End If
        If TypeOfVersion = "1" Then
            ' Same subquery form as the type query, keyed on fldKodModel, with sAdd inside the
            ' subquery.
            Me.sdaSQLModel.SelectCommand.CommandText = "SELECT fldKodType, fldNameModel, fldIcoModel FROM tblSprModel" & _
                                                    " WHERE (fldKodModel IN (SELECT tblDevice.fldKodModel" & _
                                                    " FROM tblHistoryMove, tblDevice" & _
                                                    " WHERE tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice and (( (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " & s_where22 & ")" & _
                                                    " OR " & _
                                                    "((tblHistoryMove.fldDatePlacing >= @fldDatePlacing2) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing3)" & s_where11 & ")" & _
                                                    " OR " & _
                                                    "((tblHistoryMove.fldDatePlacing >= @fldDatePlacing4) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing5)" & s_where33 & ")) " & sAdd & " ) )" & " ORDER BY tblSprModel.fldNameModel "
        End If

        If d_x1.Checked Then
            If TypeOfVersion = "0" Then
                Me.sdaModel.SelectCommand.Parameters("Param1").Value = CDate(d_x1.Value.ToShortDateString)
                Me.sdaModel.SelectCommand.Parameters("Param3").Value = CDate(d_x1.Value.ToShortDateString)
                Me.sdaModel.SelectCommand.Parameters("Param5").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                Me.sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing2").Value = CDate(d_x1.Value.ToShortDateString.Trim)
                Me.sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing4").Value = CDate(d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                Me.sdaModel.SelectCommand.Parameters("Param1").Value = d_Def
                Me.sdaModel.SelectCommand.Parameters("Param3").Value = d_Def
                Me.sdaModel.SelectCommand.Parameters("Param5").Value = d_Def

            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def
                Me.sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing2").Value = d_Def
                Me.sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing4").Value = d_Def
            End If
        End If
        ' The upper bounds for the three model branches are filled last, then the model table is
        ' loaded.
        If TypeOfVersion = "0" Then
            Me.sdaModel.SelectCommand.Parameters("Param2").Value = CDate(d_x2.Value.ToShortDateString)
            Me.sdaModel.SelectCommand.Parameters("Param4").Value = CDate(d_x2.Value.ToShortDateString)
            Me.sdaModel.SelectCommand.Parameters("Param6").Value = CDate(d_x2.Value.ToShortDateString)
            Me.sdaModel.Fill(Ds_repo_SeleMove1)
        End If
        If TypeOfVersion = "1" Then
            Me.sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            Me.sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            Me.sdaSQLModel.SelectCommand.Parameters("@fldDatePlacing5").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            Me.sdaSQLModel.Fill(Ds_repo_SeleMove1, "tblSprModel")
        End If
        ' записи в дерево
        If Ds_repo_SeleMove1.tblSprType.Count > 0 Then
            ' Types arrive sorted by name. For each type, its models are taken from the loaded
            ' model table by fldKodType, sorted by fldNameModel, and added as child nodes.
            For Each dr In Ds_repo_SeleMove1.tblSprType.Rows
                ' Each type and model adds one image, and its node takes index Count - 1. Nodes
                ' and images stay paired only while iml1 is cleared together with trv1.Nodes. The
                ' icon is copied, so its MemoryStream can be closed. fldIcoType must hold bytes,
                ' since DBNull cannot be cast to Byte().
                AddIcon(iml1, imlOwned, CType(dr("fldIcoType"), Byte()))
                TreeNode1 = New TreeNode(Trim(dr("fldNameType")), iml1.Images.Count - 1, iml1.Images.Count - 1)
                ' The DataTable.Select filter puts the type key in single quotes, in the same way
                ' as the SQL texts.
                rwFilter = "fldKodType = '" + dr("fldKodType") + "'"
                sortOrder = "fldNameModel"
                drarray = Ds_repo_SeleMove1.tblSprModel.Select(rwFilter, sortOrder, DataViewRowState.CurrentRows)
                ' A type with no matching model still becomes a node, just without children.
                If drarray.Length > 0 Then
                    For Each drw In drarray
                        AddIcon(iml1, imlOwned, CType(drw("fldIcoModel"), Byte()))
                        ' The model node takes the image added just before it, so each node shows
                        ' its own icon.
                        TreeNode2 = New TreeNode(drw("fldNameModel"), iml1.Images.Count - 1, iml1.Images.Count - 1)

                        TreeNode1.Nodes.Add(TreeNode2)
                    Next
                End If
                ' The type node is added after its children, so the whole subtree goes into trv1
                ' in one call.
                Me.trv1.Nodes.Add(TreeNode1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Any change of workplace, employee or warehouse rebuilds the tree, which also drops any
    ''' checks the user had made on its nodes.
    ''' </summary>
    Private Sub cmb_people_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_people.SelectedValueChanged
        init_tree()
    End Sub

    Private Sub cmb_place_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_place.SelectedValueChanged
        init_tree()
    End Sub

    Private Sub cmb_depot_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_depot.SelectedValueChanged
        init_tree()
    End Sub

    ''' <summary>
    ''' Turns the checked nodes into a type and model condition and adds name conditions for the
    ''' selected combos. It stores these and the period in the shared strings and opens repo_move.
    ''' With an empty tree it only shows the s2 message under the s1 caption.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If trv1.GetNodeCount(False) > 0 Then
            Dim i_type, i_model, i As Integer  ' переменные циклов
            ' This local s1 hides the field only inside the If block. The MsgBox in the Else
            ' branch still uses the field s1 as its caption.
            Dim s1 As String = ""
            strWhere = ""
            Dim Type_GGG As Boolean = False
            Dim Type_MMM As Boolean = False

            If trv1.GetNodeCount(False) > 0 Then
                ' GGG counts the checked type nodes so far. MMM counts checked types plus checked
                ' models, and i counts checked models within the current type. Together they
                ' choose the separator sp3 placed before each new piece.
                Dim GGG As Integer = 0
                Dim MMM As Integer = 0

                Dim sType, sModel, sp3 As String
                For i_type = 0 To trv1.GetNodeCount(False) - 1
                    sType = ""
                    sModel = ""
                    i = 0
                    ' A checked type adds a condition on its name, with single quotes doubled.
                    If trv1.Nodes(i_type).Checked Then
                        GGG = GGG + 1
                        MMM = MMM + 1
                        sType = sType & " tblSprType.fldNameType='" & Replace(trv1.Nodes(i_type).Text, "'", "''") & "'"
                    End If
                    If trv1.Nodes(i_type).GetNodeCount(False) > 0 Then
                        sModel = ""
                        i = 0
                        ' The checked models of this type are joined with or into sModel. For
                        ' example, two models M1 and M2 give " tblSprModel.fldNameModel='M1' or
                        ' tblSprModel.fldNameModel='M2'".
                        For i_model = 0 To trv1.Nodes(i_type).GetNodeCount(False) - 1
                            If trv1.Nodes(i_type).Nodes(i_model).Checked Then
                                i = i + 1
                                MMM = MMM + 1
                                If i <= 1 Then
                                    sModel = sModel & " tblSprModel.fldNameModel='" & Replace(trv1.Nodes(i_type).Nodes(i_model).Text, "'", "''") & "'"
                                Else
                                    sModel = sModel & " or tblSprModel.fldNameModel='" & Replace(trv1.Nodes(i_type).Nodes(i_model).Text, "'", "''") & "'"
                                End If
                            End If
                        Next
                    End If
                    ' sp3 is empty up to the first checked type and " or " after it. The checks
                    ' below switch it to " or " whenever s1 already holds a piece.
                    If GGG <= 1 Then
                        sp3 = ""
                    Else
                        sp3 = " or "
                    End If


                    ' A checked type that also has checked models needs both parts: ((type) and
                    ' (models)).
                    If Len(sType) > 0 And Len(sModel) > 0 Then
                        If Trim(s1).Length > 0 And Trim(sp3).Length = 0 Then
                            sp3 = " or "
                        End If

                        s1 = s1 & sp3 & "((" & sType & ") and (" & sModel & "))"
                    End If
                    ' Example: type A is checked with no models, then type B is unchecked with
                    ' model M checked. After A, s1 is " tblSprType.fldNameType='A'". For B, GGG is
                    ' 1 and MMM is 2, so sp3 becomes " or ", and s1 ends as "
                    ' tblSprType.fldNameType='A' or ( tblSprModel.fldNameModel='M')".
                    If GGG <= 1 And MMM > 1 Then
                        sp3 = " or "
                    End If

                    ' With no type checked yet and more than one checked model in this type, sp3
                    ' becomes a space. In the model-only branch that space trims to empty, so it
                    ' is replaced by " or " whenever s1 already has text.
                    If GGG < 1 And i > 1 Then
                        sp3 = " "
                    End If

                    ' A checked type without checked models adds only its name condition, so all
                    ' its models are included.
                    If Len(sType) > 0 And Len(sModel) = 0 Then
                        s1 = s1 & sp3 & sType
                    End If
                    ' Checked models under an unchecked type add only the model condition, in
                    ' brackets.
                    If Len(sType) = 0 And Len(sModel) > 0 Then
                        If Trim(s1).Length > 0 And Trim(sp3).Length = 0 Then
                            sp3 = " or "
                        End If

                        s1 = s1 & sp3 & "(" & sModel & ")"
                    End If
                Next
            End If


            ' The tree condition is wrapped as " and ( ... )" so it can be joined to the other
            ' conditions. With nothing checked, s1 stays empty and adds no condition.
            If Trim(s1) <> "" Then
                s1 = " and ( " & s1 & " )"
            End If


            ' These conditions use the names shown in the combos, not the keys, and compare them
            ' with the name columns of the directory tables.
            Dim FirmStr, ShopStr, SiteStr, StrWhere1, PeopleStr, StrDepot As String
            FirmStr = ""
            If cmb_firm.SelectedIndex >= 0 Then
                FirmStr = cmb_firm.Items.Item(cmb_firm.SelectedIndex)
                If FirmStr <> s Then
                    FirmStr = " AND tblSprFirm.fldName= '" & Replace(FirmStr, "'", "''") & "' "
                Else
                    FirmStr = ""
                End If
            End If
            ShopStr = ""
            If cmb_shop.SelectedIndex >= 0 Then
                ShopStr = cmb_shop.Items.Item(Me.cmb_shop.SelectedIndex)
                If ShopStr <> s Then
                    ShopStr = " AND tblSprShop.fldName= '" & Replace(ShopStr, "'", "''") & "' "
                Else
                    ShopStr = ""
                End If
            End If
            SiteStr = ""
            If cmb_site.SelectedIndex >= 0 Then
                SiteStr = cmb_site.Items.Item(Me.cmb_site.SelectedIndex)
                If SiteStr <> s Then
                    SiteStr = " AND tblSite.fldNameSite= '" & Replace(SiteStr, "'", "''") & "' "
                Else
                    SiteStr = ""
                End If
            End If
            StrWhere1 = ""
            ' For the workplace, only s is skipped. The ss text becomes a name condition like any
            ' other choice, and the same holds for employee and warehouse below.
            If cmb_place.SelectedIndex >= 0 Then
                StrWhere1 = cmb_place.Items.Item(cmb_place.SelectedIndex)
                If StrWhere1 <> s Then

                    StrWhere1 = " AND tblSprPlace.fldName= '" & Replace(StrWhere1, "'", "''") & "' "
                Else
                    StrWhere1 = ""
                End If
            End If
            PeopleStr = ""
            If cmb_people.SelectedIndex >= 0 Then
                PeopleStr = cmb_people.Items.Item(cmb_people.SelectedIndex)
                If PeopleStr <> s Then
                    PeopleStr = " AND tblSprPeople.fldFio= '" & Replace(PeopleStr, "'", "''") & "' "
                Else
                    PeopleStr = ""
                End If
            End If
            StrDepot = ""
            If cmb_depot.SelectedIndex >= 0 Then
                StrDepot = cmb_depot.Items.Item(cmb_depot.SelectedIndex)
                If StrDepot <> s Then
                    StrDepot = " AND tblSprDepot.fldName= '" & Replace(StrDepot, "'", "''") & "' "
                Else
                    StrDepot = ""
                End If
            End If

            ' s_where1 joins the tree and location conditions with the workplace, s_where2 with
            ' the employee, and s_where3 with the warehouse only, matching the three branches of
            ' init_tree. Each ends with sAdd.
            s_where1 = s1 & FirmStr & ShopStr & SiteStr & StrWhere1 & sAdd
            s_where2 = s1 & FirmStr & ShopStr & SiteStr & PeopleStr & sAdd
            s_where3 = s1 & StrDepot & sAdd

            ' An unchecked start picker is passed as an empty string instead of a date. The end
            ' date is always passed as its short date text.
            If Me.d_x1.Checked Then
                d_x1_r = Me.d_x1.Value.ToShortDateString
            Else
                d_x1_r = ""
            End If

            d_x2_r = Me.d_x2.Value.ToShortDateString

            ' Show does not wait for repo_move to close, so the shared strings are cleared right
            ' afterwards. They hold the conditions only while the new form is being created and
            ' shown.
            Dim objfrm As New repo_move
            objfrm.MdiParent = Me.ParentForm
            objfrm.Show()

            s_where1 = ""
            s_where2 = ""
            s_where3 = ""

        Else
            MsgBox(s2, MsgBoxStyle.Exclamation, s1)
        End If

    End Sub

    ''' <summary>
    ''' Opens frmPeriod modally and copies the chosen period into the pickers only if EnablePeriod
    ''' was set to True in the meantime. The flag is cleared before and after, so a leftover value
    ''' never applies a period.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        EnablePeriod = False

        Dim objfrmPeriod As New frmPeriod
        objfrmPeriod.ShowDialog(Me)
        objfrmPeriod.Dispose()
        If EnablePeriod Then
            ' Setting the pickers runs their ValueChanged handlers, which reload the firms,
            ' warehouses and everything below for the new period. d_x1 is checked so the start
            ' date is used instead of d_Def.
            d_x1.Value = d_x1Per
            d_x1.Checked = True

            d_x2.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    ''' <summary>
    ''' Each search button passes its own combo to cmbSeek: firm here, then division, subdivision,
    ''' workplace, employee and warehouse.
    ''' </summary>
    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        Call cmbSeek(Me.cmb_firm)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Call cmbSeek(Me.cmb_shop)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Call cmbSeek(Me.cmb_site)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Call cmbSeek(Me.cmb_place)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Call cmbSeek(Me.cmb_people)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Call cmbSeek(Me.cmb_depot)
    End Sub

    ''' <summary>
    ''' Passes instr_fileRep12 to show_html.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Call show_html(instr_fileRep12)
    End Sub

    ''' <summary>
    ''' A change of either picker reloads the firm list, whose selection starts the cascade down to
    ''' the tree, and then the warehouse list, whose selection rebuilds the tree again.
    ''' </summary>
    Private Sub d_x1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles d_x1.ValueChanged
        init_firm()
        init_depot()
    End Sub

    ''' <summary>
    ''' Same reload as for the start date, since every loader reads the end date.
    ''' </summary>
    Private Sub d_x2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles d_x2.ValueChanged
        Call init_firm()
        Call init_depot()
    End Sub
End Class
