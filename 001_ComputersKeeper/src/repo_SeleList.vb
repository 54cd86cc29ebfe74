' Produces a list of places and people that hold equipment, each with its assigned service person,
' its devices and its installed programs, and sends it to an Excel template or to a preview form.
' Two tree views drive it: trv1 supplies location and owner filters, and trv2 supplies device
' types and models, whose check state is written to the database the moment it changes. fill_ds
' builds one large UNION query from those filters, the service-person choice and the sort option,
' fills three tables, then merges devices and programs into tblDevice1 row by row. Every database
' step exists twice, once for OleDb and once for SqlClient, chosen by TypeOfVersion "0" or "1", so
' a change to one query text has to be repeated in the other.
Partial Public Class repo_SeleList
    Inherits parent

    ''' <summary>
    ''' iml1 belongs to trv1 and iml2 to trv2; init_comp attaches them, and the tree-filling helpers
    ''' receive each list together with its tree.
    ''' </summary>
    Dim iml1 As New ImageList
    Dim iml2 As New ImageList
    ''' <summary>
    ''' Report data: tblSprPeople with one row per owner, tblDevice, tblProg and the merged
    ''' tblDevice1. It is cleared at the start of every fill_ds and then handed to the Excel export
    ''' or to the preview form.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Scratch set holding the single tblSprType or tblSprModel row being updated from trv2; it is
    ''' cleared before each reload, so Rows(0) is always the row just fetched.
    ''' </summary>
    Dim ds1 As New DataSet
    ''' <summary>
    ''' Set by the MouseDown handlers to the node under the pointer, or Nothing when the click lands
    ''' on empty space.
    ''' </summary>
    Dim mySelectedNode1 As TreeNode = Nothing
    Dim mySelectedNode2 As TreeNode = Nothing

    ''' <summary>
    ''' sSort, sProc and sProcF are filled by fill_ds and read by Button11 as header values for the
    ''' template, so fill_ds has to run before they are used.
    ''' </summary>
    Dim sSort As String = ""
    Dim sProc As String = ""
    Dim sProcF As String = ""
    ''' <summary>
    ''' Only one connection and adapter group is created, according to TypeOfVersion; the other
    ''' group stays Nothing, and every method that uses them tests the same flag first.
    ''' </summary>
    Private odc As OleDb.OleDbConnection
    ''' <summary>
    ''' da, da1 and da2 (and their SqlClient twins below) load the owner list, the device list and
    ''' the program list into ds.
    ''' </summary>
    Private da As OleDb.OleDbDataAdapter
    Private da1 As OleDb.OleDbDataAdapter
    Private da2 As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' daType and daModel load one tblSprType or tblSprModel row into ds1 so that its fldCheck1
    ''' value can be changed and saved.
    ''' </summary>
    Private daType As OleDb.OleDbDataAdapter
    Private daModel As OleDb.OleDbDataAdapter
    Private odcSQL As SqlClient.SqlConnection
    Private daSQL As SqlClient.SqlDataAdapter
    Private da1SQL As SqlClient.SqlDataAdapter
    Private da2SQL As SqlClient.SqlDataAdapter
    Private daTypeSQL As SqlClient.SqlDataAdapter
    Private daModelSQL As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' The command builders give daType and daModel (and the SqlClient pair) the commands needed to
    ''' write changed rows back; their select text is replaced in trv2_AfterCheck before each save.
    ''' </summary>
    Private cbType As OleDb.OleDbCommandBuilder
    Private cbModel As OleDb.OleDbCommandBuilder
    Private cbTypeSQL As SqlClient.SqlCommandBuilder
    Private cbModelSQL As SqlClient.SqlCommandBuilder

    Public Sub New()
        ' init_comp has to follow InitializeComponent because it touches trv1, trv2, ToolTip1,
        ' Button13 and TextBox2, which exist only after the designer code has run.
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub

    Private Sub init_comp()
        trv1.ImageList = Me.iml1
        trv2.ImageList = Me.iml2
        ' With lang "1" the Button13 tooltip gets Russian text naming the SeleList.xlt template;
        ' other values keep the tooltip the designer set.
        If lang = "1" Then
            ToolTip1.SetToolTip(Button13, "Редактировать шаблон - SeleList.xlt")
        End If
        ' OleDb setup on the S_Con connection string.
        If TypeOfVersion = "0" Then
            odc = New OleDb.OleDbConnection(S_Con)
            ' "top 1" fetches at most one row, enough to create tblSprType in ds1 with its
            ' columns; FillSchema adds the source schema first, so later fills and the command
            ' builder have a table shape to work against.
            daType = New OleDb.OleDbDataAdapter("select top 1 * from tblSprType ", odc)
            cbType = New OleDb.OleDbCommandBuilder(daType)
            daType.FillSchema(ds1, SchemaType.Source, "tblSprType")
            daType.Fill(ds1, "tblSprType")
            ' Same preparation for tblSprModel, which trv2_AfterCheck uses for child nodes.
            daModel = New OleDb.OleDbDataAdapter("select top 1 * from tblSprModel ", odc)
            cbModel = New OleDb.OleDbCommandBuilder(daModel)
            daModel.FillSchema(ds1, SchemaType.Source, "tblSprModel")
            daModel.Fill(ds1, "tblSprModel")
            ' Created with empty command text; fill_ds writes the full SELECT into each adapter
            ' before every Fill.
            da = New OleDb.OleDbDataAdapter("", odc)
            da1 = New OleDb.OleDbDataAdapter("", odc)
            da2 = New OleDb.OleDbDataAdapter("", odc)
        End If
        ' SqlClient setup on S_Con1; it mirrors the OleDb setup except that no FillSchema call
        ' precedes the fills.
        If TypeOfVersion = "1" Then
            odcSQL = New SqlClient.SqlConnection(S_Con1)
            daTypeSQL = New SqlClient.SqlDataAdapter("select top 1 * from tblSprType ", odcSQL)
            cbTypeSQL = New SqlClient.SqlCommandBuilder(daTypeSQL)
            daTypeSQL.Fill(ds1, "tblSprType")
            daModelSQL = New SqlClient.SqlDataAdapter("select top 1 * from tblSprModel ", odcSQL)
            cbModelSQL = New SqlClient.SqlCommandBuilder(daModelSQL)
            daModelSQL.Fill(ds1, "tblSprModel")
            daSQL = New SqlClient.SqlDataAdapter("", odcSQL)
            da1SQL = New SqlClient.SqlDataAdapter("", odcSQL)
            da2SQL = New SqlClient.SqlDataAdapter("", odcSQL)
        End If

        ' Loads trv2 once when the form opens; Button4 repeats the same call to reload it.
        fill_trvDevice(trv2, iml2, True)
        TextBox2.Text = EmptyString
        ' A Tag of "xxx" marks that no service person is chosen; Button9 and Button8 keep this
        ' marker, and fill_ds reads the Tag only when CheckBox2 is checked.
        TextBox2.Tag = "xxx"
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' Searches trv1 for the text in TextBoxName, with CheckBox3 passed along as the search
        ' option.
        seek_InTrv(TextBoxName, trv1, CheckBox3)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Rebuilds trv1 from scratch, passing pctDepot together with the tree and its image list.
        fill_trvX(trv1, iml1, pctDepot, True)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Reloads trv2, the same call init_comp makes.
        fill_trvDevice(trv2, iml2, True)
    End Sub

    ''' <summary>
    ''' Rebuilds everything in ds from the current form state: trv1 and trv2 filters, the
    ''' service-person choice, the sort radio buttons and cDev. Order matters: every filter string
    ''' must be final before any query text is built, and tblSprPeople, tblDevice and tblProg must
    ''' all be filled before the merge loop at the end reads them. ds.Clear keeps the tables and
    ''' their columns but drops the previous rows, so a second run does not add to the first.
    ''' </summary>
    Private Sub fill_ds()
        ' Repaints the form before the long-running queries block the UI thread.
        Refresh()
        ds.Clear()
        Dim row, row1, row2 As DataRow
        Dim rows(), rows1() As DataRow

        Dim sOrgName, sDeptName, sOtdelName, sPeopleName, _
                    sPlaceName, sInvNom As String
        Dim sKodType, sKodModel As String
        Dim sShopName, sFirmName, sSiteName, sWhere, _
                    SortStr As String
        Dim sWhereOtd As String = ""
        Dim sstr As String

        ' sWhereOtd starts empty and is given to get_Dev along with trv2; whatever it holds
        ' afterwards is appended unchanged after a complete condition in every owner and device
        ' SELECT, so it has to be either empty or a fragment beginning with AND.
        get_Dev(trv2, sWhereOtd, "tblDevice", "tblDevice")

        '=============================================================================
        sOrgName = "" : sDeptName = "" : sOtdelName = "" : sPlaceName = "" : sPeopleName = ""
        sWhere = ""
        SortStr = ""

        ' Параметры оборудования
        '----- Type -----
        sKodType = ""
        '----- Brand -----
        sKodModel = ""

        sFirmName = ""
        sShopName = ""
        sSiteName = ""
        sInvNom = ""

        ' Of the strings find_check receives, sOrgName, sDeptName, sOtdelName, sPlaceName and
        ' sPeopleName are appended straight into the query text, while sKodType through sInvNom
        ' are only joined into the report caption sProcF.
        find_check(trv1, Nothing, sOrgName, _
                                sDeptName, sOtdelName, sPlaceName, _
                                sPeopleName, sWhere, sKodType, sKodModel, _
                                sFirmName, sShopName, sSiteName, sInvNom)

        test(sOrgName, sDeptName, sOtdelName, _
                sPlaceName, sPeopleName, sWhere)
        If sWhere <> "" Then
            ' Cuts everything up to and including the first "AND" so the rest can follow WHERE.
            ' Example: " AND a=1 AND b=2" has IndexOf 1, Substring(4) leaves " a=1 AND b=2", and
            ' the result is " WHERE  a=1 AND b=2". Without any "AND", IndexOf returns -1 and only
            ' the first two characters are removed.
            sWhere = sWhere.Substring(sWhere.IndexOf("AND") + 3)
            sWhere = " WHERE " + sWhere
        End If

        ' When some filter is set but no organization, department or otdel filter is, a missing
        ' place or people filter is replaced by a match on the code 'xxx'. Example: only a place
        ' is checked, so sPlaceName is set and sPeopleName becomes fldKodPeople='xxx', which
        ' limits the person branches of the UNION to that code while the place branches keep the
        ' chosen place. With no filter at all nothing is added and every owner with devices is
        ' listed.
        If sOrgName <> "" Or sDeptName <> "" Or sOtdelName <> "" Or _
            sPlaceName <> "" Or sPeopleName <> "" Or sWhere <> "" Then
            If sOrgName = "" And sDeptName = "" And sOtdelName = "" Then
                If sPlaceName = "" Then
                    sPlaceName = " AND tblSprPlace.fldKodPlace='xxx' "
                End If
                If sPeopleName = "" Then
                    sPeopleName = " AND tblSprPeople.fldKodPeople='xxx' "
                End If
            End If
            If sWhere = "" Then
                ' With no where text from the trees, sWhere falls back to a depot match on the
                ' code 'xxx'.
                sWhere = " WHERE tblSprDepot.fldKodDepot='xxx' "
            End If
        End If

        If sKodType <> "" Or sKodModel <> "" Or _
        sFirmName <> "" Or sShopName <> "" Or _
        sSiteName <> "" Or sInvNom <> "" Then
            ' sProcF joins the equipment filter values with ", " for the report header; for
            ' example sKodType "A", sFirmName "B" and the rest empty give "A, B". The IIf keeps
            ' the separator off the first value.
            sProcF = sKodType
            If sKodModel <> "" Then
                sProcF = sProcF + IIf(sProcF <> "", ", " + sKodModel, sKodModel)
            End If
            If sFirmName <> "" Then
                sProcF = sProcF + IIf(sProcF <> "", ", " + sFirmName, sFirmName)
            End If
            If sShopName <> "" Then
                sProcF = sProcF + IIf(sProcF <> "", ", " + sShopName, sShopName)
            End If
            If sSiteName <> "" Then
                sProcF = sProcF + IIf(sProcF <> "", ", " + sSiteName, sSiteName)
            End If
            If sInvNom <> "" Then
                sProcF = sProcF + IIf(sProcF <> "", ", " + sInvNom, sInvNom)
            End If
        Else
            ' With no equipment filter at all, the header shows "-".
            sProcF = "-"
        End If

        ' Unchecked: no service-person condition and the header shows "Все". Checked: the code in
        ' TextBox2.Tag is matched with single quotes doubled, so a code O'X becomes 'O''X'; if the
        ' box is checked while the Tag still holds "xxx", the match is on 'xxx'.
        If Not CheckBox2.Checked Then
            sProc = "Все"
            sstr = ""
        Else
            sProc = TextBox2.Text
            sstr = " AND tblSprServicePeople.fldKodServicePeople='" + Replace(CStr(TextBox2.Tag), "'", "''") + "' "
        End If


        ' The sort columns are output aliases of the UNION, which is why every SELECT below names
        ' its columns with "as"; fldKodPeople and fldName follow as tie-breakers. The radio button
        ' caption goes into sSort for the header.
        If RadioButton1.Checked Then
            SortStr = " fldFio, fldKodPeople, fldName "
            sSort = RadioButton1.Text
        End If
        If RadioButton2.Checked Then
            SortStr = " fldDol, fldKodPeople, fldName "
            sSort = RadioButton2.Text
        End If

        ' Four branches are always present: places and people, each split by whether a tblAddNet
        ' row exists, reported as fldNet '0' or '1'. Place rows carry 'xxx' as fldKodPeople and
        ' person rows 'xxx' as fldKodPlace, so each owner is identified by the pair of codes. The
        ' person branches map fldFio and fldDol into fldName and fldHar so that all branches share
        ' one column layout.
        If TypeOfVersion = "0" Then
            ' Places without a tblAddNet row. The service person's columns come through
            ' tblPlaceServicePeople, tblSprServicePeople and tblSprPeopleS. The join to tblDevice
            ' keeps only places with at least one device; since it repeats a place once per
            ' device, plain UNION rather than UNION ALL is what collapses those copies into one
            ' row. Place branches end with sPlaceName, person branches with sPeopleName.
            da.SelectCommand.CommandText = "SELECT tblSprPlace.fldKodPlace as fldKodPlace, 'xxx' as fldKodPeople, '0' as fldNet, tblSprPeopleS.fldFio as fldFio, tblSprPeopleS.fldDol as fldDol, tblSprPeopleS.fldAdr as fldAdrS, tblSprPeopleS.fldPhone as fldPhone, tblSprPlace.fldName as fldName, tblSprPlace.fldHar as fldHar, tblSprPlace.fldAdr as fldAdr, tblSprPlace.fldNetName as fldNetName, tblSprPlace.fldInternet as fldInternet, tblSprPlace.fldLocalEMail as fldLocalEMail, tblSprPlace.fldPublicEMail as fldPublicEMail " & _
                                          "FROM tblSprPlace, tblPlaceServicePeople, tblSprServicePeople, tblSprPeopleS, " + _
                                                "tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                          "WHERE tblSprPlace.fldKodPlace=tblPlaceServicePeople.fldKodPlace " & _
                                          "and tblSprServicePeople.fldKodServicePeople=tblPlaceServicePeople.fldKodServicePeople " & _
                                          "AND tblSprServicePeople.fldKodPeople=tblSprPeopleS.fldKodPeople " & _
                                          "AND (NOT EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPlace=tblSprPlace.fldKodPlace)) " + _
                                           sstr + _
                                          " AND tblSprPlace.fldKodSite=tblSite.fldKodSite " & _
                                          "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                          "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm " & _
                                          "AND tblDevice.fldKodPlace=tblSprPlace.fldKodPlace " + _
                                          sOrgName + _
                                          sDeptName + _
                                          sOtdelName + _
                                          sPlaceName + _
                                          sWhereOtd

            ' Places that do have a tblAddNet row, marked fldNet '1'; otherwise identical to the
            ' branch above.
            da.SelectCommand.CommandText = da.SelectCommand.CommandText + _
                " UNION SELECT tblSprPlace.fldKodPlace as fldKodPlace, 'xxx' as fldKodPeople, '1' as fldNet, tblSprPeopleS.fldFio as fldFio, tblSprPeopleS.fldDol as fldDol, tblSprPeopleS.fldAdr as fldAdrS, tblSprPeopleS.fldPhone as fldPhone, tblSprPlace.fldName as fldName, tblSprPlace.fldHar as fldHar, tblSprPlace.fldAdr as fldAdr, tblSprPlace.fldNetName as fldNetName, tblSprPlace.fldInternet as fldInternet, tblSprPlace.fldLocalEMail as fldLocalEMail, tblSprPlace.fldPublicEMail as fldPublicEMail " & _
                                          "FROM tblSprPlace, tblPlaceServicePeople, tblSprServicePeople, tblSprPeopleS, " + _
                                                "tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                          "WHERE tblSprPlace.fldKodPlace=tblPlaceServicePeople.fldKodPlace " & _
                                          "and tblSprServicePeople.fldKodServicePeople=tblPlaceServicePeople.fldKodServicePeople " & _
                                          "AND tblSprServicePeople.fldKodPeople=tblSprPeopleS.fldKodPeople " & _
                                          "AND (EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPlace=tblSprPlace.fldKodPlace)) " + _
                                          sstr + _
                                          " AND tblSprPlace.fldKodSite=tblSite.fldKodSite " & _
                                          "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                          "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm " & _
                                          "AND tblDevice.fldKodPlace=tblSprPlace.fldKodPlace  " + _
                                          sOrgName + _
                                          sDeptName + _
                                          sOtdelName + _
                                          sPlaceName + _
                                          sWhereOtd
            ' People with a tblAddNet row, reached through tblPeopleServicePeople instead of
            ' tblPlaceServicePeople and filtered by sPeopleName.
            da.SelectCommand.CommandText = da.SelectCommand.CommandText + _
                " UNION SELECT 'xxx' as fldKodPlace, tblSprPeople.fldKodPeople as fldKodPeople, '1' as fldNet, tblSprPeopleS.fldFio as fldFio, tblSprPeopleS.fldDol as fldDol, tblSprPeopleS.fldAdr as fldAdrS, tblSprPeopleS.fldPhone as fldPhone, tblSprPeople.fldFio as fldName, tblSprPeople.fldDol as fldHar, tblSprPeople.fldAdr as fldAdr, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldInternet as fldInternet, tblSprPeople.fldLocalEMail as fldLocalEMail, tblSprPeople.fldPublicEMail as fldPublicEMail " & _
                                          "FROM tblSprPeople, tblPeopleServicePeople, tblSprServicePeople, tblSprPeopleS, " + _
                                                "tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                          "WHERE tblSprPeople.fldKodPeople=tblPeopleServicePeople.fldKodPeople " & _
                                          "and tblSprServicePeople.fldKodServicePeople=tblPeopleServicePeople.fldKodServicePeople " & _
                                          "AND tblSprServicePeople.fldKodPeople=tblSprPeopleS.fldKodPeople " & _
                                          "AND (EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPeople=tblSprPeople.fldKodPeople)) " + _
                                          sstr + _
                                          " AND tblSprPeople.fldKodSite=tblSite.fldKodSite " & _
                                          "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                          "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm " & _
                                          "AND tblDevice.fldKodPeople=tblSprPeople.fldKodPeople  " + _
                                          sOrgName + _
                                          sDeptName + _
                                          sOtdelName + _
                                          sPeopleName + sWhereOtd
            ' People without a tblAddNet row, marked fldNet '0'.
            da.SelectCommand.CommandText = da.SelectCommand.CommandText + _
                " UNION SELECT 'xxx' as fldKodPlace, tblSprPeople.fldKodPeople as fldKodPeople, '0' as fldNet, tblSprPeopleS.fldFio as fldFio, tblSprPeopleS.fldDol as fldDol, tblSprPeopleS.fldAdr as fldAdrS, tblSprPeopleS.fldPhone as fldPhone, tblSprPeople.fldFio as fldName, tblSprPeople.fldDol as fldHar, tblSprPeople.fldAdr as fldAdr, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldInternet as fldInternet, tblSprPeople.fldLocalEMail as fldLocalEMail, tblSprPeople.fldPublicEMail as fldPublicEMail " & _
                                          "FROM tblSprPeople, tblPeopleServicePeople, tblSprServicePeople, tblSprPeopleS, " + _
                                                "tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                          "WHERE tblSprPeople.fldKodPeople=tblPeopleServicePeople.fldKodPeople " & _
                                          "and tblSprServicePeople.fldKodServicePeople=tblPeopleServicePeople.fldKodServicePeople " & _
                                          "AND tblSprServicePeople.fldKodPeople=tblSprPeopleS.fldKodPeople " & _
                                          "AND (NOT EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPeople=tblSprPeople.fldKodPeople)) " + _
                                          sstr + _
                                          " AND tblSprPeople.fldKodSite=tblSite.fldKodSite " & _
                                          "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                          "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm " & _
                                          "AND tblDevice.fldKodPeople=tblSprPeople.fldKodPeople " + _
                                          sOrgName + _
                                          sDeptName + _
                                          sOtdelName + _
                                          sPeopleName + sWhereOtd

            ' cDev adds owners that have devices but no service-person link at all (NOT EXISTS on
            ' the link table). These branches do not include sstr, so the service-person choice
            ' does not narrow them, and their service columns are constants: '?' in the first
            ' branch, empty strings in the other three.
            If cDev.Checked Then
                da.SelectCommand.CommandText = da.SelectCommand.CommandText + _
                    " UNION SELECT tblSprPlace.fldKodPlace as fldKodPlace, 'xxx' as fldKodPeople, '0' as fldNet, '?' as fldFio, '?' as fldDol, '?' as fldAdrS, '?' as fldPhone, tblSprPlace.fldName as fldName, tblSprPlace.fldHar as fldHar, tblSprPlace.fldAdr as fldAdr, tblSprPlace.fldNetName as fldNetName, tblSprPlace.fldInternet as fldInternet, tblSprPlace.fldLocalEMail as fldLocalEMail, tblSprPlace.fldPublicEMail as fldPublicEMail " & _
                                              "FROM tblSprPlace, tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                              "WHERE tblSprPlace.fldKodPlace=tblDevice.fldKodPlace " & _
                                              "AND (NOT EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPlace=tblSprPlace.fldKodPlace)) " & _
                                              "AND tblSprPlace.fldKodSite=tblSite.fldKodSite " & _
                                              "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                              "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm AND " & _
                                              "(NOT EXISTS (SELECT * from tblPlaceServicePeople WHERE tblPlaceServicePeople.fldKodPlace=tblSprPlace.fldKodPlace)) " + _
                                              sOrgName + _
                                              sDeptName + _
                                              sOtdelName + _
                                              sPlaceName + _
                                              sWhereOtd
                ' Places with a tblAddNet row and no service person.
                da.SelectCommand.CommandText = da.SelectCommand.CommandText + _
                    " UNION SELECT tblSprPlace.fldKodPlace as fldKodPlace, 'xxx' as fldKodPeople, '1' as fldNet, '' as fldFio, '' as fldDol, '' as fldAdrS, '' as fldPhone, tblSprPlace.fldName as fldName, tblSprPlace.fldHar as fldHar, tblSprPlace.fldAdr as fldAdr, tblSprPlace.fldNetName as fldNetName, tblSprPlace.fldInternet as fldInternet, tblSprPlace.fldLocalEMail as fldLocalEMail, tblSprPlace.fldPublicEMail as fldPublicEMail " & _
                                              "FROM tblSprPlace, tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                              "WHERE tblSprPlace.fldKodPlace=tblDevice.fldKodPlace " & _
                                              "AND (EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPlace=tblSprPlace.fldKodPlace)) " & _
                                              "AND tblSprPlace.fldKodSite=tblSite.fldKodSite " & _
                                              "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                              "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm AND " & _
                                              "(NOT EXISTS (SELECT * from tblPlaceServicePeople WHERE tblPlaceServicePeople.fldKodPlace=tblSprPlace.fldKodPlace)) " + _
                                              sOrgName + _
                                              sDeptName + _
                                              sOtdelName + _
                                              sPlaceName + _
                                              sWhereOtd

                ' People with a tblAddNet row and no service person.
                da.SelectCommand.CommandText = da.SelectCommand.CommandText + _
                " UNION SELECT 'xxx' as fldKodPlace, tblSprPeople.fldKodPeople as fldKodPeople, '1' as fldNet, '' as fldFio, '' as fldDol, '' as fldAdrS, '' as fldPhone, tblSprPeople.fldFio as fldName, tblSprPeople.fldDol as fldHar, tblSprPeople.fldAdr as fldAdr, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldInternet as fldInternet, tblSprPeople.fldLocalEMail as fldLocalEMail, tblSprPeople.fldPublicEMail as fldPublicEMail " & _
                                          "FROM tblSprPeople, tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                          "WHERE tblSprPeople.fldKodPeople=tblDevice.fldKodPeople " & _
                                          "AND (EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPeople=tblSprPeople.fldKodPeople)) " & _
                                          "AND tblSprPeople.fldKodSite=tblSite.fldKodSite " & _
                                          "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                          "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm AND " & _
                                          "(NOT EXISTS (SELECT * from tblPeopleServicePeople WHERE tblPeopleServicePeople.fldKodPeople=tblSprPeople.fldKodPeople)) " + _
                                          sOrgName + _
                                          sDeptName + _
                                          sOtdelName + _
                                          sPeopleName + _
                                          sWhereOtd
                ' People without a tblAddNet row and no service person.
                da.SelectCommand.CommandText = da.SelectCommand.CommandText + _
                               " UNION SELECT 'xxx' as fldKodPlace, tblSprPeople.fldKodPeople as fldKodPeople, '0' as fldNet, '' as fldFio, '' as fldDol, '' as fldAdrS, '' as fldPhone, tblSprPeople.fldFio as fldName, tblSprPeople.fldDol as fldHar, tblSprPeople.fldAdr as fldAdr, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldInternet as fldInternet, tblSprPeople.fldLocalEMail as fldLocalEMail, tblSprPeople.fldPublicEMail as fldPublicEMail " & _
                                          "FROM tblSprPeople, tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                          "WHERE tblSprPeople.fldKodPeople=tblDevice.fldKodPeople " & _
                                          "AND (NOT EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPeople=tblSprPeople.fldKodPeople)) " & _
                                          "AND tblSprPeople.fldKodSite=tblSite.fldKodSite " & _
                                          "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                          "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm AND " & _
                                          "(NOT EXISTS (SELECT * from tblPeopleServicePeople WHERE tblPeopleServicePeople.fldKodPeople=tblSprPeople.fldKodPeople)) " + _
                                          sOrgName + _
                                          sDeptName + _
                                          sOtdelName + _
                                          sPeopleName + _
                                          sWhereOtd
            End If
            ' A single ORDER BY after the last branch sorts the whole UNION, not just the final
            ' SELECT.
            da.SelectCommand.CommandText = da.SelectCommand.CommandText + _
                               " ORDER BY " + SortStr


            '=============================================================================

            da.Fill(ds, "tblSprPeople")

            ' Devices of places, then UNION ALL devices of people, so every device row is kept
            ' even when two of them have identical values; fldNameProg is a blank column so the
            ' layout matches tblDevice1. Only sWhereOtd narrows this list, and the merge loop
            ' later picks the rows that belong to each owner.
            da1.SelectCommand.CommandText = "SELECT tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, '' as fldNameProg, tblSprType.fldNameType as fldNameType, tblSprModel.fldNameModel as fldNameModel, tblDevice.fldInvNom as fldInvNom, tblDevice.fldSerNom as fldSerNom FROM tblDevice, tblSprType, tblSprModel, tblSprPlace WHERE tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodType=tblSprType.fldKodType AND tblDevice.fldKodPlace=tblSprPlace.fldKodPlace " + sWhereOtd
            da1.SelectCommand.CommandText = da1.SelectCommand.CommandText + _
                " UNION ALL SELECT tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, '' as fldNameProg, tblSprType.fldNameType as fldNameType, tblSprModel.fldNameModel as fldNameModel, tblDevice.fldInvNom as fldInvNom, tblDevice.fldSerNom as fldSerNom FROM tblDevice, tblSprType, tblSprModel, tblSprPeople WHERE tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodType=tblSprType.fldKodType AND tblDevice.fldKodPeople=tblSprPeople.fldKodPeople " + sWhereOtd
            da1.SelectCommand.CommandText = da1.SelectCommand.CommandText + _
               " ORDER BY fldNameType, fldNameModel "
            da1.Fill(ds, "tblDevice")

            ' Program installs for places, then UNION ALL those for people. No tree filter applies
            ' here; the merge loop selects the rows for each owner.
            da2.SelectCommand.CommandText = "SELECT tblProgramms.fldKodPlace, tblProgramms.fldKodPeople, tblProgramms.fldDateSetup, tblSprProgramms.fldNameProg, tblSprProgramms.fldKey FROM tblProgramms, tblSprProgramms, tblSprPlace WHERE tblSprPlace.fldKodPlace=tblProgramms.fldKodPlace AND tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm "
            da2.SelectCommand.CommandText = da2.SelectCommand.CommandText + _
                " UNION ALL SELECT tblProgramms.fldKodPlace, tblProgramms.fldKodPeople, tblProgramms.fldDateSetup, tblSprProgramms.fldNameProg, tblSprProgramms.fldKey FROM tblProgramms, tblSprProgramms, tblSprPeople WHERE tblSprPeople.fldKodPeople=tblProgramms.fldKodPeople AND tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm "
            da2.Fill(ds, "tblProg")

        End If

        ' SqlClient branch: the same query texts built on daSQL, da1SQL and da2SQL; keep them in
        ' step with the OleDb branch when editing either one.
        If TypeOfVersion = "1" Then
            daSQL.SelectCommand.CommandText = "SELECT tblSprPlace.fldKodPlace as fldKodPlace, 'xxx' as fldKodPeople, '0' as fldNet, tblSprPeopleS.fldFio as fldFio, tblSprPeopleS.fldDol as fldDol, tblSprPeopleS.fldAdr as fldAdrS, tblSprPeopleS.fldPhone as fldPhone, tblSprPlace.fldName as fldName, tblSprPlace.fldHar as fldHar, tblSprPlace.fldAdr as fldAdr, tblSprPlace.fldNetName as fldNetName, tblSprPlace.fldInternet as fldInternet, tblSprPlace.fldLocalEMail as fldLocalEMail, tblSprPlace.fldPublicEMail as fldPublicEMail " & _
                                          "FROM tblSprPlace, tblPlaceServicePeople, tblSprServicePeople, tblSprPeopleS, " + _
                                                "tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                          "WHERE tblSprPlace.fldKodPlace=tblPlaceServicePeople.fldKodPlace " & _
                                          "and tblSprServicePeople.fldKodServicePeople=tblPlaceServicePeople.fldKodServicePeople " & _
                                          "AND tblSprServicePeople.fldKodPeople=tblSprPeopleS.fldKodPeople " & _
                                          "AND (NOT EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPlace=tblSprPlace.fldKodPlace)) " + _
                                          sstr + _
                                          " AND tblSprPlace.fldKodSite=tblSite.fldKodSite " & _
                                          "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                          "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm " & _
                                          "AND tblDevice.fldKodPlace=tblSprPlace.fldKodPlace " + _
                                          sOrgName + _
                                          sDeptName + _
                                          sOtdelName + _
                                          sPlaceName + sWhereOtd

            daSQL.SelectCommand.CommandText = daSQL.SelectCommand.CommandText + _
                " UNION SELECT tblSprPlace.fldKodPlace as fldKodPlace, 'xxx' as fldKodPeople, '1' as fldNet, tblSprPeopleS.fldFio as fldFio, tblSprPeopleS.fldDol as fldDol, tblSprPeopleS.fldAdr as fldAdrS, tblSprPeopleS.fldPhone as fldPhone, tblSprPlace.fldName as fldName, tblSprPlace.fldHar as fldHar, tblSprPlace.fldAdr as fldAdr, tblSprPlace.fldNetName as fldNetName, tblSprPlace.fldInternet as fldInternet, tblSprPlace.fldLocalEMail as fldLocalEMail, tblSprPlace.fldPublicEMail as fldPublicEMail " & _
                                          "FROM tblSprPlace, tblPlaceServicePeople, tblSprServicePeople, tblSprPeopleS, " + _
                                                "tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                          "WHERE tblSprPlace.fldKodPlace=tblPlaceServicePeople.fldKodPlace " & _
                                          "and tblSprServicePeople.fldKodServicePeople=tblPlaceServicePeople.fldKodServicePeople " & _
                                          "AND tblSprServicePeople.fldKodPeople=tblSprPeopleS.fldKodPeople " & _
                                          "AND (EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPlace=tblSprPlace.fldKodPlace)) " + _
                                          sstr + _
                                          " AND tblSprPlace.fldKodSite=tblSite.fldKodSite " & _
                                          "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                          "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm " & _
                                          "AND tblDevice.fldKodPlace=tblSprPlace.fldKodPlace " + _
                                           sOrgName + _
                                          sDeptName + _
                                          sOtdelName + _
                                          sPlaceName + sWhereOtd

            daSQL.SelectCommand.CommandText = daSQL.SelectCommand.CommandText + _
                " UNION SELECT 'xxx' as fldKodPlace, tblSprPeople.fldKodPeople as fldKodPeople, '1' as fldNet, tblSprPeopleS.fldFio as fldFio, tblSprPeopleS.fldDol as fldDol, tblSprPeopleS.fldAdr as fldAdrS, tblSprPeopleS.fldPhone as fldPhone, tblSprPeople.fldFio as fldName, tblSprPeople.fldDol as fldHar, tblSprPeople.fldAdr as fldAdr, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldInternet as fldInternet, tblSprPeople.fldLocalEMail as fldLocalEMail, tblSprPeople.fldPublicEMail as fldPublicEMail " & _
                                          "FROM tblSprPeople, tblPeopleServicePeople, tblSprServicePeople, tblSprPeopleS, " + _
                                                "tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                          "WHERE tblSprPeople.fldKodPeople=tblPeopleServicePeople.fldKodPeople " & _
                                          "and tblSprServicePeople.fldKodServicePeople=tblPeopleServicePeople.fldKodServicePeople " & _
                                          "AND tblSprServicePeople.fldKodPeople=tblSprPeopleS.fldKodPeople " & _
                                          "AND (EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPeople=tblSprPeople.fldKodPeople)) " + _
                                          sstr + _
                                          " AND tblSprPeople.fldKodSite=tblSite.fldKodSite " & _
                                          "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                          "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm " & _
                                          "AND tblDevice.fldKodPeople=tblSprPeople.fldKodPeople " + _
                                           sOrgName + _
                                          sDeptName + _
                                          sOtdelName + _
                                          sPeopleName + sWhereOtd
            daSQL.SelectCommand.CommandText = daSQL.SelectCommand.CommandText + _
                " UNION SELECT 'xxx' as fldKodPlace, tblSprPeople.fldKodPeople as fldKodPeople, '0' as fldNet, tblSprPeopleS.fldFio as fldFio, tblSprPeopleS.fldDol as fldDol, tblSprPeopleS.fldAdr as fldAdrS, tblSprPeopleS.fldPhone as fldPhone, tblSprPeople.fldFio as fldName, tblSprPeople.fldDol as fldHar, tblSprPeople.fldAdr as fldAdr, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldInternet as fldInternet, tblSprPeople.fldLocalEMail as fldLocalEMail, tblSprPeople.fldPublicEMail as fldPublicEMail " & _
                                          "FROM tblSprPeople, tblPeopleServicePeople, tblSprServicePeople, tblSprPeopleS, " + _
                                                "tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                          "WHERE tblSprPeople.fldKodPeople=tblPeopleServicePeople.fldKodPeople " & _
                                          "and tblSprServicePeople.fldKodServicePeople=tblPeopleServicePeople.fldKodServicePeople " & _
                                          "AND tblSprServicePeople.fldKodPeople=tblSprPeopleS.fldKodPeople " & _
                                          "AND (NOT EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPeople=tblSprPeople.fldKodPeople)) " + _
                                          sstr + _
                                          " AND tblSprPeople.fldKodSite=tblSite.fldKodSite " & _
                                          "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                          "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm " & _
                                          "AND tblDevice.fldKodPeople=tblSprPeople.fldKodPeople " + _
                                           sOrgName + _
                                          sDeptName + _
                                          sOtdelName + _
                                          sPeopleName + sWhereOtd
            ' Same four cDev branches as in the OleDb branch, again without the service-person
            ' condition.
            If cDev.Checked Then
                daSQL.SelectCommand.CommandText = daSQL.SelectCommand.CommandText + _
                    " UNION SELECT tblSprPlace.fldKodPlace as fldKodPlace, 'xxx' as fldKodPeople, '0' as fldNet, '?' as fldFio, '?' as fldDol, '?' as fldAdrS, '?' as fldPhone, tblSprPlace.fldName as fldName, tblSprPlace.fldHar as fldHar, tblSprPlace.fldAdr as fldAdr, tblSprPlace.fldNetName as fldNetName, tblSprPlace.fldInternet as fldInternet, tblSprPlace.fldLocalEMail as fldLocalEMail, tblSprPlace.fldPublicEMail as fldPublicEMail " & _
                                              "FROM tblSprPlace, tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                              "WHERE tblSprPlace.fldKodPlace=tblDevice.fldKodPlace " & _
                                              "AND (NOT EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPlace=tblSprPlace.fldKodPlace)) " & _
                                              "AND tblSprPlace.fldKodSite=tblSite.fldKodSite " & _
                                              "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                              "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm AND " & _
                                              "(NOT EXISTS (SELECT * from tblPlaceServicePeople WHERE tblPlaceServicePeople.fldKodPlace=tblSprPlace.fldKodPlace)) " + _
                                              sOrgName + _
                                              sDeptName + _
                                              sOtdelName + _
                                              sPlaceName + _
                                              sWhereOtd

                daSQL.SelectCommand.CommandText = daSQL.SelectCommand.CommandText + _
                                     " UNION SELECT tblSprPlace.fldKodPlace as fldKodPlace, 'xxx' as fldKodPeople, '1' as fldNet, '' as fldFio, '' as fldDol, '' as fldAdrS, '' as fldPhone, tblSprPlace.fldName as fldName, tblSprPlace.fldHar as fldHar, tblSprPlace.fldAdr as fldAdr, tblSprPlace.fldNetName as fldNetName, tblSprPlace.fldInternet as fldInternet, tblSprPlace.fldLocalEMail as fldLocalEMail, tblSprPlace.fldPublicEMail as fldPublicEMail " & _
                                                        "FROM tblSprPlace, tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                                        "WHERE tblSprPlace.fldKodPlace=tblDevice.fldKodPlace " & _
                                                        "AND (EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPlace=tblSprPlace.fldKodPlace)) " & _
                                                        "AND tblSprPlace.fldKodSite=tblSite.fldKodSite " & _
                                                        "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                                        "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm AND " & _
                                                        "(NOT EXISTS (SELECT * from tblPlaceServicePeople WHERE tblPlaceServicePeople.fldKodPlace=tblSprPlace.fldKodPlace)) " + _
                                                        sOrgName + _
                                                        sDeptName + _
                                                        sOtdelName + _
                                                        sPlaceName + _
                                                        sWhereOtd

                daSQL.SelectCommand.CommandText = daSQL.SelectCommand.CommandText + _
                " UNION SELECT 'xxx' as fldKodPlace, tblSprPeople.fldKodPeople as fldKodPeople, '1' as fldNet, '' as fldFio, '' as fldDol, '' as fldAdrS, '' as fldPhone, tblSprPeople.fldFio as fldName, tblSprPeople.fldDol as fldHar, tblSprPeople.fldAdr as fldAdr, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldInternet as fldInternet, tblSprPeople.fldLocalEMail as fldLocalEMail, tblSprPeople.fldPublicEMail as fldPublicEMail " & _
                                          "FROM tblSprPeople, tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                          "WHERE tblSprPeople.fldKodPeople=tblDevice.fldKodPeople " & _
                                          "AND (EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPeople=tblSprPeople.fldKodPeople)) " & _
                                          "AND tblSprPeople.fldKodSite=tblSite.fldKodSite " & _
                                          "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                          "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm AND " & _
                                          "(NOT EXISTS (SELECT * from tblPeopleServicePeople WHERE tblPeopleServicePeople.fldKodPeople=tblSprPeople.fldKodPeople)) " + _
                                          sOrgName + _
                                          sDeptName + _
                                          sOtdelName + _
                                          sPeopleName + _
                                          sWhereOtd
                daSQL.SelectCommand.CommandText = daSQL.SelectCommand.CommandText + _
                               " UNION SELECT 'xxx' as fldKodPlace, tblSprPeople.fldKodPeople as fldKodPeople, '0' as fldNet, '' as fldFio, '' as fldDol, '' as fldAdrS, '' as fldPhone, tblSprPeople.fldFio as fldName, tblSprPeople.fldDol as fldHar, tblSprPeople.fldAdr as fldAdr, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldInternet as fldInternet, tblSprPeople.fldLocalEMail as fldLocalEMail, tblSprPeople.fldPublicEMail as fldPublicEMail " & _
                                          "FROM tblSprPeople, tblSprFirm, tblSprShop, tblSite, tblDevice " & _
                                          "WHERE tblSprPeople.fldKodPeople=tblDevice.fldKodPeople " & _
                                          "AND (NOT EXISTS (SELECT * from tblAddNet WHERE tblAddNet.fldKodPeople=tblSprPeople.fldKodPeople)) " & _
                                          "AND tblSprPeople.fldKodSite=tblSite.fldKodSite " & _
                                          "AND tblSite.fldKodShop=tblSprShop.fldKodShop " & _
                                          "AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm AND " & _
                                          "(NOT EXISTS (SELECT * from tblPeopleServicePeople WHERE tblPeopleServicePeople.fldKodPeople=tblSprPeople.fldKodPeople)) " + _
                                          sOrgName + _
                                          sDeptName + _
                                          sOtdelName + _
                                          sPeopleName + _
                                          sWhereOtd
            End If
            ' Same closing ORDER BY over the whole UNION.
            daSQL.SelectCommand.CommandText = daSQL.SelectCommand.CommandText + _
                               " ORDER BY " + SortStr

            daSQL.Fill(ds, "tblSprPeople")

            ' Device list with the same text as da1 above.
            da1SQL.SelectCommand.CommandText = "SELECT tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, '' as fldNameProg, tblSprType.fldNameType as fldNameType, tblSprModel.fldNameModel as fldNameModel, tblDevice.fldInvNom as fldInvNom, tblDevice.fldSerNom as fldSerNom FROM tblDevice, tblSprType, tblSprModel, tblSprPlace WHERE tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodType=tblSprType.fldKodType AND tblDevice.fldKodPlace=tblSprPlace.fldKodPlace " + sWhereOtd
            da1SQL.SelectCommand.CommandText = da1SQL.SelectCommand.CommandText + _
                " UNION ALL SELECT tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, '' as fldNameProg, tblSprType.fldNameType as fldNameType, tblSprModel.fldNameModel as fldNameModel, tblDevice.fldInvNom as fldInvNom, tblDevice.fldSerNom as fldSerNom FROM tblDevice, tblSprType, tblSprModel, tblSprPeople WHERE tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodType=tblSprType.fldKodType AND tblDevice.fldKodPeople=tblSprPeople.fldKodPeople " + sWhereOtd

            da1SQL.SelectCommand.CommandText = da1SQL.SelectCommand.CommandText + _
               " ORDER BY fldNameType, fldNameModel "
            da1SQL.Fill(ds, "tblDevice")

            ' Program list with the same text as da2 above.
            da2SQL.SelectCommand.CommandText = "SELECT tblProgramms.fldKodPlace, tblProgramms.fldKodPeople, tblProgramms.fldDateSetup, tblSprProgramms.fldNameProg, tblSprProgramms.fldKey FROM tblProgramms, tblSprProgramms, tblSprPlace WHERE tblSprPlace.fldKodPlace=tblProgramms.fldKodPlace AND tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm "
            da2SQL.SelectCommand.CommandText = da2SQL.SelectCommand.CommandText + _
                " UNION ALL SELECT tblProgramms.fldKodPlace, tblProgramms.fldKodPeople, tblProgramms.fldDateSetup, tblSprProgramms.fldNameProg, tblSprProgramms.fldKey FROM tblProgramms, tblSprProgramms, tblSprPeople WHERE tblSprPeople.fldKodPeople=tblProgramms.fldKodPeople AND tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm "
            da2SQL.Fill(ds, "tblProg")

        End If

        '=============== ===============
        Dim sFil As String
        ' ds.Tables("tblDevice1") returns Nothing while the table does not exist, so reading Rows
        ' throws and the Catch creates it with seven string columns. That happens only on the
        ' first call; later calls reuse the table, whose rows ds.Clear has already removed.
        Try
            If ds.Tables("tblDevice1").Rows.Count > 0 Then
            End If
        Catch e As Exception
            ds.Tables.Add("tblDevice1")
            ds.Tables("tblDevice1").Columns.Add("fldKodPlace", System.Type.GetType("System.String"))
            ds.Tables("tblDevice1").Columns.Add("fldKodPeople", System.Type.GetType("System.String"))
            ds.Tables("tblDevice1").Columns.Add("fldNameProg", System.Type.GetType("System.String"))
            ds.Tables("tblDevice1").Columns.Add("fldNameType", System.Type.GetType("System.String"))
            ds.Tables("tblDevice1").Columns.Add("fldNameModel", System.Type.GetType("System.String"))
            ds.Tables("tblDevice1").Columns.Add("fldInvNom", System.Type.GetType("System.String"))
            ds.Tables("tblDevice1").Columns.Add("fldSerNom", System.Type.GetType("System.String"))
        End Try
        '-----------------------------------------------------------------------
        Dim col As Integer = 0
        ' For each owner, its devices (sorted by type, then model) and its programs (sorted by
        ' name) are selected with the same pair of codes; a place row gives fldKodPlace = 'P1' AND
        ' fldKodPeople='xxx', for example. A device or program is therefore matched only when both
        ' stored codes equal the owner row's values.
        For Each row In ds.Tables("tblSprPeople").Rows
            sFil = "fldKodPlace = '" + row("fldKodPlace") + "' AND fldKodPeople='" + row("fldKodPeople") + "' "
            SortStr = "fldNameType, fldNameModel"
            rows = ds.Tables("tblDevice").Select(sFil, SortStr, DataViewRowState.CurrentRows)

            '-----------------------------------------------------------------------
            sFil = "fldKodPlace = '" + row("fldKodPlace") + "' AND fldKodPeople='" + row("fldKodPeople") + "' "
            SortStr = "fldNameProg"
            rows1 = ds.Tables("tblProg").Select(sFil, SortStr, DataViewRowState.CurrentRows)
            '-----------------------------------------------------------------------
            If rows1.Length > 0 Then
                If rows.Length > 0 Then
                    col = 0
                    For Each row2 In rows1
                        ' While devices remain, the program is paired with device number col; once
                        ' they run out, program-only rows take the owner codes from the owner row
                        ' instead.
                        If col <= rows.Length - 1 Then
                            row1 = rows(col)
                            row1 = ds.Tables("tblDevice1").NewRow
                            row1("fldNameProg") = row2("fldNameProg")

                            row1("fldKodPlace") = rows(col)("fldKodPlace")
                            row1("fldKodPeople") = rows(col)("fldKodPeople")
                            row1("fldNameType") = rows(col)("fldNameType")
                            row1("fldNameModel") = rows(col)("fldNameModel")
                            row1("fldInvNom") = rows(col)("fldInvNom")
                            row1("fldSerNom") = rows(col)("fldSerNom")
                            ds.Tables("tblDevice1").Rows.Add(row1)

                        Else
                            row1 = ds.Tables("tblDevice1").NewRow
                            row1("fldKodPlace") = row("fldKodPlace")
                            row1("fldKodPeople") = row("fldKodPeople")
                            row1("fldNameProg") = row2("fldNameProg")
                            row1("fldNameType") = ""
                            row1("fldNameModel") = ""
                            row1("fldInvNom") = ""
                            row1("fldSerNom") = ""
                            ds.Tables("tblDevice1").Rows.Add(row1)

                        End If
                        ' col counts programs already placed, so after the loop it equals
                        ' rows1.Length.
                        col = col + 1
                    Next
                    ' Devices from index col onward had no program to pair with and get rows with
                    ' an empty program name.
                    If rows.Length > rows1.Length Then
                        For x As Integer = col To rows.Length - 1
                            row1 = rows(x)
                            row1 = ds.Tables("tblDevice1").NewRow
                            row1("fldNameProg") = ""
                            row1("fldKodPlace") = rows(x)("fldKodPlace")
                            row1("fldKodPeople") = rows(x)("fldKodPeople")
                            row1("fldNameType") = rows(x)("fldNameType")
                            row1("fldNameModel") = rows(x)("fldNameModel")
                            row1("fldInvNom") = rows(x)("fldInvNom")
                            row1("fldSerNom") = rows(x)("fldSerNom")
                            ds.Tables("tblDevice1").Rows.Add(row1)

                        Next

                    End If
                Else
                    ' Owner with programs but no matching devices: one program-only row per
                    ' program.
                    For Each row2 In rows1
                        row1 = ds.Tables("tblDevice1").NewRow
                        row1("fldKodPlace") = row("fldKodPlace")
                        row1("fldKodPeople") = row("fldKodPeople")
                        row1("fldNameProg") = row2("fldNameProg")
                        row1("fldNameType") = ""
                        row1("fldNameModel") = ""
                        row1("fldInvNom") = ""
                        row1("fldSerNom") = ""
                        ds.Tables("tblDevice1").Rows.Add(row1)

                    Next
                End If

            ElseIf rows.Length > 0 Then
                ' Owner with devices but no programs: each device is copied with an empty program
                ' name. An owner with neither adds nothing to tblDevice1.
                For Each row2 In rows
                    row1 = ds.Tables("tblDevice1").NewRow
                    row1("fldKodPlace") = row2("fldKodPlace")
                    row1("fldKodPeople") = row2("fldKodPeople")
                    row1("fldNameProg") = ""
                    row1("fldNameType") = row2("fldNameType")
                    row1("fldNameModel") = row2("fldNameModel")
                    row1("fldInvNom") = row2("fldInvNom")
                    row1("fldSerNom") = row2("fldSerNom")
                    ds.Tables("tblDevice1").Rows.Add(row1)

                Next
            End If
        Next
    End Sub

    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        ' Selecting the node under the pointer on any mouse button makes SelectedNode the node
        ' just clicked rather than the previously highlighted one; a click on empty space leaves
        ' the selection unchanged.
        mySelectedNode1 = trv1.GetNodeAt(e.X, e.Y)
        If Not (mySelectedNode1 Is Nothing) Then
            trv1.SelectedNode = mySelectedNode1
        End If
    End Sub

    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown
        mySelectedNode2 = trv2.GetNodeAt(e.X, e.Y)
        If Not (mySelectedNode2 Is Nothing) Then
            trv2.SelectedNode = mySelectedNode2
        End If
    End Sub

    ''' <summary>
    ''' Saves a trv2 check box at once: root nodes carry a type code in Tag, child nodes a model
    ''' code. The matching row is reloaded into the emptied ds1, its fldCheck1 set to the node's
    ''' state and written back through update_table; if no row has that code, nothing is written.
    ''' Quotes in the Tag are doubled before it enters the SQL.
    ''' </summary>
    Private Sub trv2_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv2.AfterCheck
        If Not e.Node Is Nothing Then
            Dim node As TreeNode = e.Node
            Dim row1 As DataRow
            If Not node Is Nothing Then
                If node.Parent Is Nothing Then
                    ' Clearing ds1 first means Rows(0) below is the row for this node and not one
                    ' left from an earlier click.
                    ds1.Clear()
                    If TypeOfVersion = "0" Then
                        daType.SelectCommand.CommandText = "select * from tblSprType where fldKodType='" + Replace(CStr(node.Tag), "'", "''") + "' "
                        daType.Fill(ds1, "tblSprType")
                    End If
                    If TypeOfVersion = "1" Then
                        daTypeSQL.SelectCommand.CommandText = "select * from tblSprType where fldKodType='" + Replace(CStr(node.Tag), "'", "''") + "' "
                        daTypeSQL.Fill(ds1, "tblSprType")
                    End If
                    If ds1.Tables("tblSprType").Rows.Count > 0 Then
                        row1 = ds1.Tables("tblSprType").Rows(0)
                        row1("fldCheck1") = node.Checked
                        If TypeOfVersion = "0" Then
                            ' The OleDb call passes an extra argument 1 that the SqlClient call
                            ' does not.
                            update_table(ds1, daType, "tblSprType", "fldKodType", row1, True, 1)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(ds1, daTypeSQL, "tblSprType", "fldKodType", row1, True)
                        End If
                    End If
                Else
                    ' Child nodes go to tblSprModel by model code, following the same reload, set
                    ' and save steps as the type branch.
                    ds1.Clear()
                    If TypeOfVersion = "0" Then
                        daModel.SelectCommand.CommandText = "select * from tblSprModel where fldKodModel='" + Replace(CStr(node.Tag), "'", "''") + "' "
                        daModel.Fill(ds1, "tblSprModel")
                    End If
                    If TypeOfVersion = "1" Then
                        daModelSQL.SelectCommand.CommandText = "select * from tblSprModel where fldKodModel='" + Replace(CStr(node.Tag), "'", "''") + "' "
                        daModelSQL.Fill(ds1, "tblSprModel")
                    End If
                    If ds1.Tables("tblSprModel").Rows.Count > 0 Then
                        row1 = ds1.Tables("tblSprModel").Rows(0)
                        row1("fldCheck1") = node.Checked
                        If TypeOfVersion = "0" Then
                            update_table(ds1, daModel, "tblSprModel", "fldKodModel", row1, True, 1)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(ds1, daModelSQL, "tblSprModel", "fldKodModel", row1, True)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        trv1.ExpandAll()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        trv2.ExpandAll()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        trv1.CollapseAll()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        trv2.CollapseAll()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Searches trv2 for the text in TextBox1, with CheckBox1 as the search option.
        seek_InTrv(TextBox1, trv2, CheckBox1)
    End Sub

    ''' <summary>
    ''' Passes the current code, or "xxx" when none is chosen, to frmSprServicePeople through shared
    ''' variables and opens it modally. The code and text are copied back only if
    ''' enable_SelectServicePeople is True after the dialog closes; it is reset to False beforehand,
    ''' so closing without a choice leaves TextBox2 as it was.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If TextBox2.Tag <> "xxx" Then
            StrKodServicePeople = TextBox2.Tag
        Else
            StrKodServicePeople = "xxx"
        End If
        StrTextServicePeople = ""
        enable_SelectServicePeople = False
        ' EnableShowServicePeople is True only while the dialog is open and is reset as soon as
        ' ShowDialog returns.
        EnableShowServicePeople = True
        Dim fSprServicePeople As New frmSprServicePeople
        fSprServicePeople.ShowDialog(Me)
        EnableShowServicePeople = False
        If enable_SelectServicePeople Then
            TextBox2.Tag = StrKodServicePeople
            TextBox2.Text = StrTextServicePeople
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Clears the choice and restores the "xxx" marker, matching the state init_comp sets.
        TextBox2.Text = EmptyString
        TextBox2.Tag = "xxx"
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        ' fill_ds has to run first: it fills ds and sets sSort, sProc and sProcF used just below.
        fill_ds()

        Dim stt_matr(,) As String

        Dim sR As Integer
        sR = 2
        ' ReDim (sR, 2) gives a 3 by 3 array with indexes 0 to 2. Each row holds a template marker
        ' in column 0 and its value in column 2, column 1 stays Nothing, and sR = 2 is passed on
        ' as the last row index.
        ReDim stt_matr(sR, 2)

        stt_matr(0, 0) = "&D_Sort"
        stt_matr(0, 2) = sSort
        stt_matr(1, 0) = "&D_Proc"
        stt_matr(1, 2) = sProc
        stt_matr(2, 0) = "&D_ProcF"
        stt_matr(2, 2) = sProcF

        Cursor = System.Windows.Forms.Cursors.WaitCursor


        ' Hands over ds with the owner table tblSprPeople and the merged tblDevice1, the key
        ' columns fldKodPlace and fldKodPeople, the sort "fldNameType, fldNameModel" and the
        ' header array.
        Export_At_Excel3("SeleList.xlt", "Data", ds, "tblSprPeople", 20, 20, False, 12, 12, stt_matr, sR, False, Me, "tblDevice1", "fldKodPlace", _
            "fldNameType, fldNameModel", "fldKodPeople", "")

        ' Restores the normal cursor once the export call has returned.
        Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' Same fill_ds as the export, then ds is handed over through the shared PdsQ before
        ' frmShowSele is opened modally.
        fill_ds()

        PdsQ = ds
        Dim fShowSele As New frmShowSele
        fShowSele.ShowDialog()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' Opens the same template and sheet name that Button11 exports to.
        modifyXLT("SeleList.xlt", "Data")
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        show_html(instr_fileRep13)
    End Sub

End Class
