' Lets the user narrow a device inventory report step by step, then opens the report form with the
' chosen conditions. The filter combos cascade: the firm limits divisions, the division limits
' subdivisions, and a subdivision or warehouse choice refreshes the state list, which in turn
' rebuilds a tree of device types and models with icons. Each list comes from a query on tblDevice
' joined to a reference table. When TypeOfVersion is "0" the query runs through OleDb with
' DISTINCTROW; when it is "1" it runs through SqlClient with DISTINCT. When NameGr differs from
' Str_Name_Adm, exclusion clauses built once in init_comp are added to the queries. Combo
' positions map to codes through the Arr* arrays, and Button1 turns the checked tree nodes and
' current selections into strWhere and s_where before it opens repo_deviceInv.
Imports System.IO
Public Class repo_SeleDeviceInv
    Inherits parent

    ''' <summary>
    ''' Caption of the first item of every combo, and also the value that resolved choices are
    ''' compared with: a value equal to s means no condition for that column. init_comp switches it
    ''' to English before any combo is filled, so the caption and the comparison stay in step.
    ''' </summary>
    Dim s As String = "Все"
    ''' <summary>
    ''' Caption of the second item in the subdivision and warehouse combos, and the starting value
    ''' when a combo has no items. Because it differs from s, it goes through the same
    ''' code-to-condition step as a real code.
    ''' </summary>
    Dim ss As String = "Не включать в запрос"
    ''' <summary>
    ''' Title and text of the message box that Button1 shows when the type tree has no nodes.
    ''' </summary>
    Dim s1 As String = "Внимание ..."
    Dim s2 As String = "По Вашему запросу ничего не найдено."

    ''' <summary>
    ''' Each Arr* array maps a combo position to a code. ArrFirm, ArrShop and ArrState hold the code
    ''' for combo item i+1 at index i, after the single s item. ArrSite and ArrDepot hold it for
    ''' item i+2, after s and ss. They are rewritten from index 0 whenever their list is refilled,
    ''' and any older entries past the new count lie beyond every index the current items can
    ''' produce.
    ''' </summary>
    Dim ArrFirm(100000) As String
    Dim ArrShop(1000000) As String
    Dim ArrSite(1000000) As String
    Dim ArrDepot(1000000) As String
    Dim ArrState(1000000) As String

    ''' <summary>
    ''' Image list bound to trv1 in init_comp. init_tree empties it and adds one image per type row
    ''' and per model row, so node image indexes follow the order in which images were inserted.
    ''' </summary>
    Dim iml1 As New ImageList
    ' Bitmaps currently held by iml1; they are released when the tree is rebuilt.
    Dim imlOwned As New System.Collections.Generic.List(Of Image)
    ''' <summary>
    ''' Model rows of the type that init_tree is currently turning into a tree node.
    ''' </summary>
    Dim drarray() As DataRow
    Dim sdaGrFirm As OleDb.OleDbDataAdapter
    Dim sdaGrDepot As OleDb.OleDbDataAdapter
    Dim cmGrFirm As System.Data.OleDb.OleDbCommandBuilder
    Dim cmGrDepot As System.Data.OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' Receives the permission rows of tblGrFirm and tblGrDepot for the current group; init_comp
    ''' reads them once to build the exclusion clauses.
    ''' </summary>
    Dim dsGr As New DataSet
    Dim drGr As DataRow

    Dim sdaSQLGrFirm As SqlClient.SqlDataAdapter
    Dim sdaSQLGrDepot As SqlClient.SqlDataAdapter
    Dim cmSQLGrFirm As SqlClient.SqlCommandBuilder
    Dim cmSQLGrDepot As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' SQL Server connection, created only when TypeOfVersion is "1" and shared by every SqlClient
    ''' adapter below.
    ''' </summary>
    Dim odc1 As SqlClient.SqlConnection
    Dim sdaSQLFirm As SqlClient.SqlDataAdapter
    Dim sdaSQLShop As SqlClient.SqlDataAdapter
    Dim sdaSQLSite As SqlClient.SqlDataAdapter
    Dim sdaSQLDepot As SqlClient.SqlDataAdapter
    Dim sdaSQLState As SqlClient.SqlDataAdapter
    Dim sdaSQLType As SqlClient.SqlDataAdapter
    Dim sdaSQLModel As SqlClient.SqlDataAdapter
    Dim cb1 As SqlClient.SqlCommandBuilder
    Dim cb2 As SqlClient.SqlCommandBuilder
    Dim cb3 As SqlClient.SqlCommandBuilder
    Dim cb4 As SqlClient.SqlCommandBuilder
    Dim cb5 As SqlClient.SqlCommandBuilder
    Dim cb6 As SqlClient.SqlCommandBuilder
    Dim cb7 As SqlClient.SqlCommandBuilder


#Region " Код, автоматически создаваемый конструктором форм Windows "

    ''' <summary>
    ''' Construction already runs the whole selection cascade. init_comp fills the firm and
    ''' warehouse lists and selects their first items, which fires the combo handlers down to
    ''' init_tree, so the database is queried before the form is shown.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows.
        InitializeComponent()

        'Добавьте все инициализирующие действия после вызова InitializeComponent().
        init_comp()
    End Sub

#End Region

    ''' <summary>
    ''' Exclusion clauses for the current group, built once in init_comp and left empty when NameGr
    ''' equals Str_Name_Adm. sAdd1 holds excluded firm codes, sAdd2 excluded warehouse codes, and
    ''' sAdd both. With one firm row F7 and one depot row D3, sAdd1 is "
    ''' tblDevice.fldKodFirm&lt;&gt;'F7' ", sAdd2 is " tblDevice.fldKodDepot&lt;&gt;'D3' ", and sAdd
    ''' joins the two with " and ".
    ''' </summary>
    Dim sAdd As String = ""
    Dim sAdd1 As String = ""
    Dim sAdd2 As String = ""

    ''' <summary>
    ''' Sets the captions, builds the exclusion clauses, then loads the firm and warehouse lists.
    ''' Setting their SelectedIndex to 0 fires the dependent handlers, so every adapter those
    ''' handlers use must exist before that point.
    ''' </summary>
    Private Sub init_comp()


        '''''''''''''''''''''''''''''''''''''''''''

        eckb3 = CheckBox1.CheckState
        trv1.ImageList = iml1
        '''''''''''''''''''''''''' Устанавливаем язык ''''''''''''''''''''''''''''''''''''
        If Lang = "2" Then
            s = "All"
            ss = "To not include in inquiry"
            s1 = "Attention ..."
            s2 = "On your inquiry nothing is found."
            Me.Text = "Choose devices"

            Label4.Text = "Firm"
            Label3.Text = "Division"
            Label2.Text = "Subdivision"
            Label1.Text = "Warehouse"
            Label5.Text = "State"
            Label7.Text = "Inv.N"
            Label6.Text = "Ser.N"

            Button1.Text = "Netx >>"
            CheckBox1.Text = "To show components"

        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        'модуль прав на уровне организаций

        odc.ConnectionString = S_Con
        ' Fill appends to the typed table, so the table is emptied first; otherwise rows already
        ' present would appear again in the firm combo.
        Ds_repo_SeleDeviceInv1._Table.Clear()
        If TypeOfVersion = "0" Then
            ' Only a non-admin group gets exclusions. For Str_Name_Adm all three clauses stay
            ' empty and every query runs without them.
            If NameGr <> Str_Name_Adm Then
                'выборка организаций
                sdaGrFirm = New OleDb.OleDbDataAdapter("select * from tblGrFirm where fldKodGr='" & KodGr & "' ", odc)
                cmGrFirm = New OleDb.OleDbCommandBuilder(sdaGrFirm)
                sdaGrFirm.Fill(dsGr, "tblGrFirm")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows

                    ' IIf inserts " and " only between terms. Rows F1 and F2 give "
                    ' tblDevice.fldKodFirm<>'F1'  and  tblDevice.fldKodFirm<>'F2' ".
                    sAdd = sAdd & IIf(sAdd = "", "", " and ") & " tblDevice.fldKodFirm<>'" & drGr.Item("fldKodFirm") & "' "
                    sAdd1 = sAdd1 & IIf(sAdd1 = "", "", " and ") & " tblDevice.fldKodFirm<>'" & drGr.Item("fldKodFirm") & "' "

                Next
                'выборка организаций

                'выборка цехов
                sdaGrDepot = New OleDb.OleDbDataAdapter("select * from tblGrDepot where fldKodGr='" & KodGr & "' ", odc)
                cmGrDepot = New OleDb.OleDbCommandBuilder(sdaGrDepot)
                sdaGrDepot.Fill(dsGr, "tblGrDepot")
                For Each drGr In dsGr.Tables("tblGrDepot").Rows

                    sAdd = sAdd & IIf(sAdd = "", "", " and ") & " tblDevice.fldKodDepot<>'" & drGr.Item("fldKodDepot") & "' "
                    sAdd2 = sAdd2 & IIf(sAdd2 = "", "", " and ") & " tblDevice.fldKodDepot<>'" & drGr.Item("fldKodDepot") & "' "

                Next
                'выборка цехов
            End If


            ' Lists only firms that own at least one device, because the inner join drops firms
            ' with none. DISTINCTROW is the Access form that removes the duplicates the join
            ' produces. Only firm exclusions (sAdd1) apply here.
            sdaFirm.SelectCommand.CommandText = "SELECT  distinctrow tblSprFirm.fldName as fldNameFirm, " _
                                                & "tblSprFirm.fldKodFirm FROM tblSprFirm " _
                                                & "INNER JOIN tblDevice ON tblSprFirm.fldKodFirm=tblDevice.fldKodFirm " _
                                                & IIf(sAdd1 <> "", " where " & sAdd1, "") _
                                                & " ORDER BY tblSprFirm.fldName "
            ' Fill without a table name writes to the default table "Table", which the typed
            ' _Table accessor exposes.
            sdaFirm.Fill(Ds_repo_SeleDeviceInv1)


        End If

        If TypeOfVersion = "1" Then
            ' SqlClient path for TypeOfVersion "1". It takes the same steps as the OleDb branch,
            ' but against S_Con1 and with DISTINCT instead of DISTINCTROW.
            odc1 = New SqlClient.SqlConnection(S_Con1)
            '''''''''''''''''''''''''''

            If NameGr <> Str_Name_Adm Then
                'выборка организаций
                sdaSQLGrFirm = New SqlClient.SqlDataAdapter("select * from tblGrFirm where fldKodGr='" & KodGr & "' ", odc1)
                cmSQLGrFirm = New SqlClient.SqlCommandBuilder(sdaSQLGrFirm)
                sdaSQLGrFirm.Fill(dsGr, "tblGrFirm")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows

                    sAdd = sAdd & IIf(sAdd = "", "", " and ") & " tblDevice.fldKodFirm<>'" & drGr.Item("fldKodFirm") & "' "
                    sAdd1 = sAdd1 & IIf(sAdd1 = "", "", " and ") & " tblDevice.fldKodFirm<>'" & drGr.Item("fldKodFirm") & "' "

                Next
                'выборка организаций

                'выборка цехов
                sdaSQLGrDepot = New SqlClient.SqlDataAdapter("select * from tblGrDepot where fldKodGr='" & KodGr & "' ", odc1)
                cmSQLGrDepot = New SqlClient.SqlCommandBuilder(sdaSQLGrDepot)
                sdaSQLGrDepot.Fill(dsGr, "tblGrDepot")
                For Each drGr In dsGr.Tables("tblGrDepot").Rows

                    sAdd = sAdd & IIf(sAdd = "", "", " and ") & " tblDevice.fldKodDepot<>'" & drGr.Item("fldKodDepot") & "' "
                    sAdd2 = sAdd2 & IIf(sAdd2 = "", "", " and ") & " tblDevice.fldKodDepot<>'" & drGr.Item("fldKodDepot") & "' "

                Next
                'выборка цехов
            End If


            '''''''''''''''''''''''''
            sdaSQLFirm = New SqlClient.SqlDataAdapter("SELECT distinct tblSprFirm.fldName as fldNameFirm, " _
                                                & "tblSprFirm.fldKodFirm FROM tblSprFirm " _
                                                & "INNER JOIN tblDevice ON tblSprFirm.fldKodFirm=tblDevice.fldKodFirm " _
                                                & IIf(sAdd1 <> "", " where " & sAdd1, "") _
                                                & " ORDER BY tblSprFirm.fldName ", odc1)
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQLFirm)

            ' These adapters are created in code, so the target table is named explicitly; "Table"
            ' is the table behind _Table.
            sdaSQLFirm.Fill(Ds_repo_SeleDeviceInv1, "Table")

            ' The remaining SQL adapters start with the OleDb adapters' command text, which is
            ' replaced before every Fill. They must be created here, before the firm combo is
            ' selected below. That selection runs cmb_firm_SelectedValueChanged and the rest of
            ' the cascade, which fill through sdaSQLShop, sdaSQLSite, sdaSQLState, sdaSQLType and
            ' sdaSQLModel.
            sdaSQLDepot = New SqlClient.SqlDataAdapter(sdaDepot.SelectCommand.CommandText, odc1)
            cb2 = New SqlClient.SqlCommandBuilder(sdaSQLDepot)
            sdaSQLShop = New SqlClient.SqlDataAdapter(sdaShop.SelectCommand.CommandText, odc1)
            cb3 = New SqlClient.SqlCommandBuilder(sdaSQLShop)
            sdaSQLSite = New SqlClient.SqlDataAdapter(sdaSite.SelectCommand.CommandText, odc1)
            cb4 = New SqlClient.SqlCommandBuilder(sdaSQLSite)
            sdaSQLState = New SqlClient.SqlDataAdapter(sdaState.SelectCommand.CommandText, odc1)
            cb5 = New SqlClient.SqlCommandBuilder(sdaSQLState)
            sdaSQLType = New SqlClient.SqlDataAdapter(sdaType.SelectCommand.CommandText, odc1)
            cb6 = New SqlClient.SqlCommandBuilder(sdaSQLType)
            sdaSQLModel = New SqlClient.SqlDataAdapter(sdaModel.SelectCommand.CommandText, odc1)
            cb7 = New SqlClient.SqlCommandBuilder(sdaSQLModel)
        End If

        ' Firm combo: item 0 is s, followed by one item per firm row in query order. Each firm's
        ' code is kept in ArrFirm at the item index minus 1.
        cmb_firm.Items.Clear()
        If Ds_repo_SeleDeviceInv1._Table.Count > 0 Then
            cmb_firm.Items.Add(s)
            For i As Integer = 0 To Ds_repo_SeleDeviceInv1._Table.Count - 1
                cmb_firm.Items.Add(Trim(Ds_repo_SeleDeviceInv1._Table(i).fldNameFirm))
                ArrFirm(i) = Ds_repo_SeleDeviceInv1._Table.Rows(i).Item("fldKodFirm")
            Next
            cmb_firm.Enabled = True

            ' Selecting item 0 fires cmb_firm_SelectedValueChanged, which refills the divisions
            ' and continues down to the states and the tree.
            cmb_firm.SelectedIndex = 0
        Else
            ' The firm query returned no rows, so the firm, division and subdivision combos are
            ' emptied and disabled.
            cmb_firm.Enabled = False
            cmb_firm.Items.Clear()
            cmb_shop.Items.Clear()
            cmb_shop.Enabled = False
            cmb_site.Items.Clear()
            cmb_site.Enabled = False
        End If


        '=========================================
        Ds_repo_SeleDeviceInv1.tblSprDepot.Clear()

        If TypeOfVersion = "0" Then
            ' Warehouse list: only warehouses that hold devices, limited by the warehouse
            ' exclusions (sAdd2) but not by the chosen firm. It therefore does not change when the
            ' firm changes.
            sdaDepot.SelectCommand.CommandText = "SELECT distinctrow tblSprDepot.fldName AS fldNameDepot, " _
                                                    & "tblSprDepot.fldKodDepot FROM tblSprDepot " _
                                                    & "INNER JOIN tblDevice on tblSprDepot.fldKodDepot=tblDevice.fldKodDepot " _
                                                  & IIf(sAdd2 <> "", " where " & sAdd2, "") _
                                                    & " ORDER BY tblSprDepot.fldName"
            sdaDepot.Fill(Ds_repo_SeleDeviceInv1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDepot.SelectCommand.CommandText = "SELECT distinct tblSprDepot.fldName AS fldNameDepot, " _
                                                    & "tblSprDepot.fldKodDepot FROM tblSprDepot " _
                                                    & "INNER JOIN tblDevice on tblSprDepot.fldKodDepot=tblDevice.fldKodDepot " _
                                                  & IIf(sAdd2 <> "", " where " & sAdd2, "") _
                                                    & " ORDER BY tblSprDepot.fldName"
            sdaSQLDepot.Fill(Ds_repo_SeleDeviceInv1, "tblSprDepot")
        End If

        cmb_depot.Items.Clear()
        If Ds_repo_SeleDeviceInv1.tblSprDepot.Count > 0 Then
            cmb_depot.Items.Add(s)
            ' Item 1 is ss, so warehouse codes start at item 2 and ArrDepot is read with
            ' SelectedIndex - 2.
            cmb_depot.Items.Add(ss)
            For i As Integer = 0 To Ds_repo_SeleDeviceInv1.tblSprDepot.Count - 1
                cmb_depot.Items.Add(Trim(Ds_repo_SeleDeviceInv1.tblSprDepot(i).fldNameDepot))
                ArrDepot(i) = Ds_repo_SeleDeviceInv1.tblSprDepot.Rows(i).Item("fldKodDepot")
            Next
            cmb_depot.Enabled = True
            ' Fires init_state again, now with the warehouse list filled, so the state list takes
            ' both branches into account.
            cmb_depot.SelectedIndex = 0
        Else
            cmb_depot.Enabled = False
        End If

        ' When both lists are disabled, the state combo is emptied and disabled and the tree is
        ' cleared.
        If Not cmb_depot.Enabled And Not cmb_firm.Enabled Then
            cmb_state.Items.Clear()
            cmb_state.Enabled = False
            trv1.Nodes.Clear()
        End If


    End Sub

    ''' <summary>
    ''' Refills the division list for the chosen firm. Setting its SelectedIndex then carries the
    ''' cascade on to the subdivisions.
    ''' </summary>
    Private Sub cmb_firm_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_firm.SelectedValueChanged

        Ds_repo_SeleDeviceInv1.tblSprShop.Clear()
        cmb_shop.Items.Clear()

        ' Resolves the firm. SelectedIndex 0 or -1 keeps s and gives no condition; index n gives
        ' ArrFirm(n - 1), which becomes an equality on tblDevice.fldKodFirm.
        Dim s_where_firm As String = s
        If cmb_firm.SelectedIndex > 0 Then s_where_firm = ArrFirm(cmb_firm.SelectedIndex - 1)
        If s_where_firm <> s Then
            s_where_firm = " tblDevice.fldKodFirm= '" & s_where_firm & "' "
        Else
            s_where_firm = ""
        End If

        ' sAdd_ gets a leading " and " only when a firm condition comes before it. With firm F1
        ' and sAdd1 " tblDevice.fldKodFirm<>'F9' ", the clause is where tblDevice.fldKodFirm= 'F1'
        ' and tblDevice.fldKodFirm<>'F9'. With neither, no WHERE is added.
        Dim sAdd_ As String = sAdd1
        If sAdd_ <> "" AndAlso s_where_firm <> "" Then
            sAdd_ = " and " & sAdd_
        End If
        If TypeOfVersion = "0" Then
            sdaShop.SelectCommand.CommandText = "SELECT distinctrow tblSprShop.fldName as fldNameShop, tblSprShop.fldKodShop " _
                                                    & "FROM tblSprShop " _
                                                    & "INNER JOIN tblDevice ON tblSprShop.fldKodShop = tblDevice.fldKodShop " _
                                                    & IIf(Trim(s_where_firm).Length > 0 Or sAdd1 <> "", " where " & s_where_firm & sAdd_ & "", "") _
                                                    & " ORDER BY tblsprshop.fldName "
            sdaShop.Fill(Ds_repo_SeleDeviceInv1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.CommandText = "SELECT distinct tblSprShop.fldName as fldNameShop, tblSprShop.fldKodShop " _
                                                    & "FROM tblSprShop " _
                                                    & "INNER JOIN tblDevice ON tblSprShop.fldKodShop = tblDevice.fldKodShop " _
                                                    & IIf(Trim(s_where_firm).Length > 0 Or sAdd1 <> "", " where " & s_where_firm & sAdd_ & "", "") _
                                                    & " ORDER BY tblsprshop.fldName"
            sdaSQLShop.Fill(Ds_repo_SeleDeviceInv1, "tblSprShop")


        End If

        ' Division combo: item 0 is s, followed by the divisions; ArrShop holds the code of item
        ' i+1 at index i. Selecting item 0 fires cmb_shop_SelectedValueChanged.
        If Ds_repo_SeleDeviceInv1.tblSprShop.Count > 0 Then
            cmb_shop.Items.Add(s)
            For i As Integer = 0 To Ds_repo_SeleDeviceInv1.tblSprShop.Count - 1
                cmb_shop.Items.Add(Trim(Ds_repo_SeleDeviceInv1.tblSprShop(i).fldNameShop))
                ArrShop(i) = Ds_repo_SeleDeviceInv1.tblSprShop.Rows(i).Item("fldKodShop")
            Next
            cmb_shop.Enabled = True
            cmb_shop.SelectedIndex = 0
        Else
            ' No division matches, so the subdivision list is emptied and disabled as well.
            cmb_shop.Enabled = False
            cmb_site.Items.Clear()
            cmb_site.Enabled = False
        End If


    End Sub


    ''' <summary>
    ''' Refills the subdivision list for the current firm and division. Both are read again from the
    ''' combos rather than passed in.
    ''' </summary>
    Private Sub cmb_shop_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_shop.SelectedValueChanged

        Ds_repo_SeleDeviceInv1.tblSite.Clear()
        cmb_site.Items.Clear()

        Dim s_where_firm As String = s
        If cmb_firm.SelectedIndex > 0 Then s_where_firm = ArrFirm(cmb_firm.SelectedIndex - 1)
        If s_where_firm <> s Then
            s_where_firm = " tblDevice.fldKodFirm= '" & s_where_firm & "' "
        Else
            s_where_firm = ""
        End If

        Dim s_where_shop As String = s
        If cmb_shop.SelectedIndex > 0 Then s_where_shop = ArrShop(cmb_shop.SelectedIndex - 1)
        If s_where_shop <> s Then
            s_where_shop = " tblDevice.fldKodShop= '" & s_where_shop & "' "
        Else
            s_where_shop = ""
        End If
        ' Joins the firm and division equalities with AND, skipping empty parts, then prefixes
        ' WHERE if anything is left.
        Dim s_where As String = ""
        s_where = s_where_firm
        If s_where = "" Then
            s_where = s_where & s_where_shop
        Else
            If s_where_shop <> "" Then
                s_where = s_where & " AND " & s_where_shop
            End If
        End If
        If s_where <> "" Then
            s_where = " WHERE " & s_where
        End If

        ' Firm exclusions come last. They are joined with " and " when a firm or division
        ' condition exists, or form the whole WHERE clause when neither does.
        Dim sAdd3 As String = sAdd1

        If sAdd3 <> "" Then
            If s_where_firm <> "" Or s_where_shop <> "" Then
                sAdd3 = " and " & sAdd3
            End If
            If s_where = "" Then
                s_where = " where " & sAdd3
            Else
                s_where = s_where & sAdd3
            End If
        End If

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        If TypeOfVersion = "0" Then
            ' Only subdivisions that hold matching devices are listed, through the inner join on
            ' tblDevice.
            sdaSite.SelectCommand.CommandText = "SELECT distinctrow tblSite.fldNameSite AS fldNameSite, tblSite.fldKodSite FROM tblSite " _
                                                    & "INNER JOIN tblDevice ON tblSite.fldKodSite = tblDevice.fldKodSite " _
                                                    & s_where & " ORDER BY tblSite.fldNameSite "

            sdaSite.Fill(Ds_repo_SeleDeviceInv1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.CommandText = "SELECT distinct tblSite.fldNameSite AS fldNameSite, tblSite.fldKodSite FROM tblSite " _
                                                   & "INNER JOIN tblDevice ON tblSite.fldKodSite = tblDevice.fldKodSite " _
                                                   & s_where & " ORDER BY tblSite.fldNameSite "
            sdaSQLSite.Fill(Ds_repo_SeleDeviceInv1, "tblSite")

        End If

        ' Subdivision combo: item 0 is s and item 1 is ss, so ArrSite is read with SelectedIndex -
        ' 2. Selecting item 0 fires init_state.
        If Ds_repo_SeleDeviceInv1.tblSite.Count > 0 Then
            cmb_site.Items.Add(s)
            cmb_site.Items.Add(ss)
            For i As Integer = 0 To Ds_repo_SeleDeviceInv1.tblSite.Count - 1
                cmb_site.Items.Add(Trim(Ds_repo_SeleDeviceInv1.tblSite(i).fldNameSite))
                ArrSite(i) = Ds_repo_SeleDeviceInv1.tblSite.Rows(i).Item("fldKodSite")
            Next
            cmb_site.Enabled = True
            cmb_site.SelectedIndex = 0
        Else
            cmb_site.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' A new subdivision choice refreshes the state list, and through it the tree; the warehouse
    ''' handler below does the same.
    ''' </summary>
    Private Sub cmb_site_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_site.SelectedValueChanged
        init_state()
    End Sub

    Private Sub cmb_depot_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_depot.SelectedValueChanged
        init_state()
    End Sub

    ''' <summary>
    ''' Builds the state list from all four location choices. Firm, division and subdivision are
    ''' joined with AND into one branch, and the warehouse forms a second branch. A device matches
    ''' if it satisfies either branch, and the group exclusions in sAdd then apply to the result.
    ''' </summary>
    Private Sub init_state()

        Ds_repo_SeleDeviceInv1.tblSprState.Clear()
        cmb_state.Items.Clear()

        ' A combo with no items keeps ss. A combo with items starts at s and takes a code only
        ' when an item past s is chosen. Any value other than s becomes an equality on the code
        ' column, so ss is compared here as if it were a code.
        Dim s_where_firm As String = ss
        If cmb_firm.Items.Count > 0 Then
            s_where_firm = s
            If cmb_firm.SelectedIndex > 0 Then s_where_firm = ArrFirm(cmb_firm.SelectedIndex - 1)
        End If
        If s_where_firm <> s Then
            s_where_firm = " tblDevice.fldKodFirm= '" & s_where_firm & "' "
        Else
            s_where_firm = ""
        End If

        Dim s_where_shop As String = ss
        If cmb_shop.Items.Count > 0 Then
            s_where_shop = s
            If cmb_shop.SelectedIndex > 0 Then s_where_shop = ArrShop(cmb_shop.SelectedIndex - 1)
        End If
        If s_where_shop <> s Then
            s_where_shop = " tblDevice.fldKodShop= '" & s_where_shop & "' "
        Else
            s_where_shop = ""
        End If

        Dim s_where_site As String = ss
        If cmb_site.Items.Count > 0 Then
            s_where_site = s
            If cmb_site.SelectedIndex > 0 Then
                ' For the subdivision, item 1 keeps the ss value and items from 2 onward read
                ' ArrSite(index - 2). The warehouse below uses the same layout.
                If cmb_site.SelectedIndex = 1 Then s_where_site = ss Else s_where_site = ArrSite(cmb_site.SelectedIndex - 2)

            End If
        End If
        If s_where_site <> s Then
            s_where_site = " tblDevice.fldKodSite= '" & s_where_site & "' "
        Else
            s_where_site = ""
        End If

        Dim s_where_Depot As String = ss
        If cmb_depot.Items.Count > 0 Then
            s_where_Depot = s
            If cmb_depot.SelectedIndex > 0 Then
                If cmb_depot.SelectedIndex = 1 Then s_where_Depot = ss Else s_where_Depot = ArrDepot(cmb_depot.SelectedIndex - 2)
            End If
        End If

        If s_where_Depot <> s Then
            s_where_Depot = " tblDevice.fldKodDepot= '" & s_where_Depot & "' "
        Else
            s_where_Depot = ""
        End If
        ' Joins firm, division and subdivision with AND, leaving out empty parts. For example,
        ' firm F1 and subdivision S2 with division "All" give tblDevice.fldKodFirm= 'F1' AND
        ' tblDevice.fldKodSite= 'S2'.
        Dim s_where As String = ""

        s_where = s_where_firm

        If s_where <> "" Then
            If s_where_shop <> "" Then
                s_where = s_where & " AND " & s_where_shop
            Else
                s_where = s_where & s_where_shop
            End If
        Else
            s_where = s_where_shop
        End If

        If s_where <> "" Then
            If s_where_site <> "" Then
                s_where = s_where & " AND " & s_where_site
            Else
                s_where = s_where & s_where_site
            End If
        Else
            s_where = s_where_site
        End If

        Dim s_where_II As String

        ' When both branches are set, the clause is WHERE ((location) OR (warehouse)). Firm F1 and
        ' warehouse D4 give where ((fldKodFirm= 'F1') OR (fldKodDepot= 'D4')).
        If s_where <> "" And s_where_Depot <> "" Then
            s_where = " where ( ( " & s_where & " ) OR ( " & s_where_Depot & " ) ) "
        Else
            If s_where <> "" Then
                ' When only the location branch is set, the other side of the OR becomes an
                ' inequality on the warehouse code against the literal 'xxx'. Rows whose warehouse
                ' code differs from that literal therefore also pass.
                s_where = " where ( ( " & s_where & " ) OR ( tblDevice.fldKodDepot<>'xxx' ) ) "
            Else
                If s_where_Depot <> "" Then
                    ' When only the warehouse branch is set, the location side is filled with
                    ' inequalities against the same literal on the firm, division and subdivision
                    ' codes. When neither branch is set, s_where stays empty.
                    s_where = " where ( ( tblDevice.fldKodFirm<>'xxx' and tblDevice.fldKodShop<>'xxx' and tblDevice.fldKodSite<>'xxx' ) OR ( " & s_where_Depot & " ) ) "
                End If
            End If
        End If
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        s_where_II = sAdd
        ' The combined exclusions follow, joined with " and " after the parenthesised OR, or
        ' forming the whole WHERE when no condition was built. The " and " test checks the
        ' individual parts, which are non-empty exactly when s_where is.
        If s_where_II <> "" Then
            If s_where_firm <> "" Or s_where_shop <> "" Or s_where_site <> "" Or s_where_Depot <> "" Then
                s_where_II = " and " & s_where_II
            End If
            If s_where = "" Then
                s_where = " where " & s_where_II
            Else
                s_where = s_where & s_where_II
            End If
        End If

        If TypeOfVersion = "0" Then
            ' States are listed only where matching devices exist. Both versions filter the state
            ' list with the same WHERE.
            sdaState.SelectCommand.CommandText = "SELECT distinctrow tblSprState.fldName AS fldNameState, tblSprState.fldKodState FROM tblSprState " _
                                                 & "INNER JOIN tblDevice ON tblSprState.fldKodState = tblDevice.fldKodState " _
                                                 & s_where & " ORDER BY tblSprState.fldName "
            sdaState.Fill(Ds_repo_SeleDeviceInv1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLState.SelectCommand.CommandText = "SELECT distinct tblSprState.fldName AS fldNameState, tblSprState.fldKodState FROM tblSprState " _
                                                 & "INNER JOIN tblDevice ON tblSprState.fldKodState = tblDevice.fldKodState " _
                                                 & s_where & " ORDER BY tblSprState.fldName "
            sdaSQLState.Fill(Ds_repo_SeleDeviceInv1, "tblSprState")

        End If

        ' State combo: item 0 is s, followed by the states, read through ArrState(index - 1).
        ' Selecting item 0 fires init_tree. With no states, the combo is disabled and the tree
        ' cleared instead.
        If Ds_repo_SeleDeviceInv1.tblSprState.Count > 0 Then
            cmb_state.Items.Add(s)
            For i As Integer = 0 To Ds_repo_SeleDeviceInv1.tblSprState.Count - 1
                cmb_state.Items.Add(Trim(Ds_repo_SeleDeviceInv1.tblSprState(i).fldNameState))
                ArrState(i) = Ds_repo_SeleDeviceInv1.tblSprState.Rows(i).Item("fldKodState")
            Next
            cmb_state.Enabled = True
            cmb_state.SelectedIndex = 0
        Else
            cmb_state.Enabled = False
            trv1.Nodes.Clear()

        End If
        '========================================
    End Sub

    ''' <summary>
    ''' The tree is rebuilt when the state changes and whenever the inventory or serial number box
    ''' loses focus, so typed numbers take effect on leaving the box.
    ''' </summary>
    Private Sub cmb_state_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_state.SelectedValueChanged
        init_tree()
    End Sub

    Private Sub txt_invNom_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_invNom.Leave
        init_tree()
    End Sub

    Private Sub txt_serNom_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_serNom.Leave
        init_tree()
    End Sub

    ''' <summary>
    ''' Rebuilds the tree of device types and their models for the current filters. The WHERE has
    ''' the same two-branch shape as in init_state. Inventory number, serial number and state are
    ''' added to both branches, so they narrow location matches and warehouse matches alike.
    ''' </summary>
    Private Sub init_tree()

        trv1.Nodes.Clear()
        ' The tree and the image list are emptied together, so icon indexes taken from
        ' iml1.Images.Count start from zero again.
        ClearIcons(iml1, imlOwned)
        Dim tn_trv1, tn_trv2 As TreeNode

        Dim dr, dr_model As DataRow
        ''''''''''''''''''

        Ds_repo_SeleDeviceInv1.tblSprType.Clear()
        Dim s_where, s_where_ As String, s_filter As String, ss_ As String
        Dim s_where_firm As String = ss
        ''''''''''''''''''''''''

        If cmb_firm.Items.Count > 0 Then
            s_where_firm = s
            If cmb_firm.SelectedIndex > 0 Then s_where_firm = ArrFirm(cmb_firm.SelectedIndex - 1)
        End If
        If s_where_firm <> s Then
            s_where_firm = " tblDevice.fldKodFirm= '" & s_where_firm & "' "
        Else
            s_where_firm = ""
        End If

        Dim s_where_shop As String = ss
        If cmb_shop.Items.Count > 0 Then
            s_where_shop = s
            If cmb_shop.SelectedIndex > 0 Then s_where_shop = ArrShop(cmb_shop.SelectedIndex - 1)
        End If
        If s_where_shop <> s Then
            s_where_shop = " tblDevice.fldKodShop= '" & s_where_shop & "' "
        Else
            s_where_shop = ""
        End If

        Dim s_where_site As String = ss
        If cmb_site.Items.Count > 0 Then
            s_where_site = s
            If cmb_site.SelectedIndex > 0 Then
                If cmb_site.SelectedIndex = 1 Then s_where_site = ss Else s_where_site = ArrSite(cmb_site.SelectedIndex - 2)

            End If
        End If
        If s_where_site <> s Then
            s_where_site = " tblDevice.fldKodSite= '" & s_where_site & "' "
        Else
            s_where_site = ""
        End If

        Dim s_where_Depot As String = ss
        If cmb_depot.Items.Count > 0 Then
            s_where_Depot = s
            If cmb_depot.SelectedIndex > 0 Then
                If cmb_depot.SelectedIndex = 1 Then s_where_Depot = ss Else s_where_Depot = ArrDepot(cmb_depot.SelectedIndex - 2)
            End If
        End If

        If s_where_Depot <> s Then
            s_where_Depot = " tblDevice.fldKodDepot= '" & s_where_Depot & "' "
        Else
            s_where_Depot = ""
        End If

        ' Typed numbers are trimmed and their single quotes doubled before they go into the SQL
        ' literal. A blank box adds no condition.
        Dim s_where_invNom As String = Trim(txt_invNom.Text)
        If s_where_invNom <> "" Then
            s_where_invNom = " tblDevice.fldInvNom= '" & Replace(s_where_invNom, "'", "''") & "' "
        End If

        Dim s_where_serNom As String = Trim(txt_serNom.Text)
        If s_where_serNom <> "" Then
            s_where_serNom = " tblDevice.fldSerNom= '" & Replace(s_where_serNom, "'", "''") & "' "
        End If

        ' With items present, item 0 means no state condition; otherwise the code is
        ' ArrState(index - 1).
        Dim s_where_state As String = ss
        If cmb_state.Items.Count > 0 Then
            s_where_state = s
            If cmb_state.SelectedIndex > 0 Then s_where_state = ArrState(cmb_state.SelectedIndex - 1)
        End If
        If s_where_state <> s Then
            s_where_state = " tblDevice.fldKodState= '" & s_where_state & "' "
        Else
            s_where_state = ""
        End If
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        s_where = ""
        ' Location branch: firm, division, subdivision, inventory number, serial number and state,
        ' each added with AND only when it is non-empty.
        s_where = s_where_firm
        If s_where <> "" Then
            If s_where_shop <> "" Then
                s_where = s_where & " AND " & s_where_shop
            Else
                s_where = s_where & s_where_shop
            End If
        Else
            s_where = s_where_shop
        End If

        If s_where <> "" Then
            If s_where_site <> "" Then
                s_where = s_where & " AND " & s_where_site
            Else
                s_where = s_where & s_where_site
            End If
        Else
            s_where = s_where_site
        End If

        If s_where <> "" Then
            If s_where_invNom <> "" Then
                s_where = s_where & " AND " & s_where_invNom
            Else
                s_where = s_where & s_where_invNom
            End If
        Else
            s_where = s_where_invNom
        End If

        If s_where <> "" Then
            If s_where_serNom <> "" Then
                s_where = s_where & " AND " & s_where_serNom
            Else
                s_where = s_where & s_where_serNom
            End If
        Else
            s_where = s_where_serNom
        End If

        If s_where <> "" Then
            If s_where_state <> "" Then
                s_where = s_where & " AND " & s_where_state
            Else
                s_where = s_where & s_where_state
            End If
        Else
            s_where = s_where_state
        End If


        '''''''''''''''''
        s_where_ = ""
        ' Warehouse branch: the warehouse plus the same inventory, serial and state conditions.
        ' For example, warehouse D4 with serial X1 gives the warehouse equality AND the serial
        ' equality.
        s_where_ = s_where_Depot
        If s_where_ <> "" Then
            If s_where_invNom <> "" Then
                s_where_ = s_where_ & " AND " & s_where_invNom
            Else
                s_where_ = s_where_ & s_where_invNom
            End If
        Else
            s_where_ = s_where_invNom
        End If

        If s_where_ <> "" Then
            If s_where_serNom <> "" Then
                s_where_ = s_where_ & " AND " & s_where_serNom
            Else
                s_where_ = s_where_ & s_where_serNom
            End If
        Else
            s_where_ = s_where_serNom
        End If

        If s_where_ <> "" Then
            If s_where_state <> "" Then
                s_where_ = s_where_ & " AND " & s_where_state
            Else
                s_where_ = s_where_ & s_where_state
            End If
        Else
            s_where_ = s_where_state
        End If

        Dim s_where_II As String

        ' The branches are joined with OR exactly as in init_state, and the 'xxx' inequalities
        ' fill a missing side.
        If s_where <> "" And s_where_ <> "" Then
            s_where = " where  ( ( " & s_where & " ) OR ( " & s_where_ & " ) ) "
        Else
            If s_where <> "" Then
                s_where = " where ( ( " & s_where & " ) OR ( tblDevice.fldKodDepot<>'xxx' ) ) "
            Else
                If s_where_ <> "" Then
                    s_where = " where ( ( tblDevice.fldKodFirm<>'xxx' and tblDevice.fldKodShop<>'xxx' and tblDevice.fldKodSite<>'xxx' ) OR ( " & s_where_ & " ) ) "
                End If
            End If
        End If
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        s_where_II = sAdd
        If s_where_II <> "" Then
            ' sAdd gets a leading " and " when any single condition exists, which is exactly when
            ' s_where is non-empty at this point.
            If s_where_firm <> "" Or s_where_shop <> "" Or s_where_site <> "" Or s_where_Depot <> "" Or s_where_invNom <> "" Or s_where_serNom <> "" Or s_where_state <> "" Then
                s_where_II = " and " & s_where_II
            End If
            If s_where = "" Then
                s_where = " where " & s_where_II
            Else
                s_where = s_where & s_where_II
            End If
        End If
        If TypeOfVersion = "0" Then
            ' Access query: types joined to the matching devices, one row per type, with the icon
            ' bytes in fldIcoType.
            sdaType.SelectCommand.CommandText = "SELECT distinctrow tblSprType.fldNameType, tblSprType.fldKodType, tblSprType.fldIcoType " _
                                                & " FROM tblSprType " _
                                                & "INNER JOIN tblDevice ON tblSprType.fldKodType = tblDevice.fldKodType " _
                                                & s_where & " ORDER BY tblSprType.fldNameType "

            sdaType.Fill(Ds_repo_SeleDeviceInv1)
        End If

        If TypeOfVersion = "1" Then
            ' The SQL Server query selects types through an IN subquery on tblDevice instead of a
            ' join, so each type appears once without DISTINCT. The WHERE built above sits inside
            ' the subquery and refers only to tblDevice columns.
            sdaSQLType.SelectCommand.CommandText = "SELECT fldNameType, fldKodType, fldIcoType " _
                                                & " FROM tblSprType WHERE (fldKodType IN " _
                                                & "(SELECT fldKodType FROM tblDevice " _
                                                & s_where & " )) ORDER BY tblSprType.fldNameType "
            sdaSQLType.Fill(Ds_repo_SeleDeviceInv1, "tblSprType")

        End If

        ' Models are refilled the same way. Both versions return fldKodType so that each model can
        ' be matched to its type node below.
        Ds_repo_SeleDeviceInv1.tblSprModel.Clear()
        If TypeOfVersion = "0" Then
            sdaModel.SelectCommand.CommandText = "SELECT distinctrow tblSprModel.fldKodType, tblSprModel.fldNameModel, tblSprModel.fldIcoModel " _
                                            & "FROM tblSprModel " _
                                            & "INNER JOIN tblDevice ON tblSprModel.fldKodModel = tblDevice.fldKodModel " _
                                            & s_where & " ORDER BY tblSprModel.fldNameModel "

            sdaModel.Fill(Ds_repo_SeleDeviceInv1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLModel.SelectCommand.CommandText = "SELECT fldKodType, fldNameModel, fldIcoModel " _
                                            & "FROM tblSprModel WHERE (fldKodModel IN (SELECT fldKodModel FROM tblDevice " _
                                            & s_where & " )) ORDER BY tblSprModel.fldNameModel "

            sdaSQLModel.Fill(Ds_repo_SeleDeviceInv1, "tblSprModel")

        End If

        '''''''''''''
        If Ds_repo_SeleDeviceInv1.tblSprType.Count > 0 Then
            ' One root node per type row, in name order, with that type's models as children.
            For Each dr In Ds_repo_SeleDeviceInv1.tblSprType.Rows

                Dim b() As Byte
                ' The icon bytes go into iml1 through AddIcon, which also receives imlOwned, the
                ' same pair that ClearIcons empties at the start of the next rebuild.
                b = dr.Item("fldIcoType")
                AddIcon(iml1, imlOwned, b)

                ' The node's image index is the last position in iml1, which is the icon added
                ' just before for this row. The same index is used for the selected image.
                tn_trv1 = New TreeNode(dr.Item("fldNameType"), iml1.Images.Count - 1, iml1.Images.Count - 1)
                ' Picks this type's models from the already loaded tblSprModel, sorted by
                ' fldNameModel. A model whose type is not in tblSprType gets no node.
                s_filter = "fldKodType = '" & dr.Item("fldKodType") & "'"
                ss_ = "fldNameModel"
                drarray = Ds_repo_SeleDeviceInv1.tblSprModel.Select(s_filter, ss_, DataViewRowState.CurrentRows)

                If drarray.Length > 0 Then
                    For Each dr_model In drarray

                        Dim b_model() As Byte
                        b_model = dr_model.Item("fldIcoModel")
                        AddIcon(iml1, imlOwned, b_model)

                        tn_trv2 = New TreeNode(dr_model.Item("fldNameModel"), iml1.Images.Count - 1, iml1.Images.Count - 1)
                        tn_trv1.Nodes.Add(tn_trv2)

                    Next
                End If
                ' The type node is added even when it has no model children.
                trv1.Nodes.Add(tn_trv1)

            Next

        End If

    End Sub

    ''' <summary>
    ''' Turns the checked tree nodes and current selections into two conditions: strWhere for the
    ''' location side and s_where for the warehouse side. It then opens repo_deviceInv.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' An empty tree means nothing matched the filters, so only the message s2 is shown.
        If trv1.GetNodeCount(False) > 0 Then

            'Если выбран тип, то запрос следует формировать в скобках
            'если подтип не выбран следует анализировать присутствие данного типа в базе данных

            Dim s_res_trv_s As String = ""
            strWhere = ""
            Dim ch_s, ch_t As Boolean

            Dim s_res_trv As String = ""
            Dim s_res_trv_ As String

            ch_s = False
            ch_t = False

            Dim s_ As String
            'Определяет наличие ветвей
            'Ищем идентификатор отмеченох записи, необходимый для выборки
            '**************************************************************************************
            Dim s_or_st As String
            Dim i, kol_st As Integer

            If trv1.GetNodeCount(False) > 0 Then
                ' kol_s counts the checked types so far, kol_st counts checked types plus checked
                ' models so far, and j counts the checked models within the current type. Together
                ' they decide whether the next fragment needs a leading " or ".
                Dim j, k, kol_s As Integer
                kol_s = 0
                kol_st = 0

                For i = 0 To trv1.GetNodeCount(False) - 1
                    s_ = ""
                    s_res_trv_s = ""
                    j = 0

                    If trv1.Nodes(i).Checked = True Then
                        kol_s = kol_s + 1
                        kol_st = kol_st + 1
                        ' A checked type contributes an equality on tblSprType.fldNameType, with
                        ' any quotes in the node text doubled.
                        s_ = s_ & " tblSprType.fldNameType='" & Replace(trv1.Nodes(i).Text, "'", "''") & "'"
                    End If

                    If trv1.Nodes(i).GetNodeCount(False) > 0 Then
                        'обработка подтипов
                        s_res_trv_s = ""

                        j = 0
                        For k = 0 To trv1.Nodes(i).GetNodeCount(False) - 1
                            If trv1.Nodes(i).Nodes(k).Checked = True Then

                                j = j + 1
                                kol_st = kol_st + 1

                                ' The first checked model of a type has no leading " or "; later
                                ' ones do, so two models give m1 or m2.
                                If j <= 1 Then

                                    s_res_trv_s = s_res_trv_s & " tblSprModel.fldNameModel='" & Replace(trv1.Nodes(i).Nodes(k).Text, "'", "''") & "'"

                                Else

                                    s_res_trv_s = s_res_trv_s & " or tblSprModel.fldNameModel='" & Replace(trv1.Nodes(i).Nodes(k).Text, "'", "''") & "'"

                                End If

                            End If

                        Next

                    End If

                    ' The default separator stays empty until a second checked type has been seen.
                    If kol_s <= 1 Then
                        s_or_st = ""
                    Else
                        s_or_st = " or "
                    End If

                    ' When a type and some of its models are checked, the code appends ((type) and
                    ' (models)). The separator is forced to " or " whenever text is already
                    ' present, so fragments never run together.
                    If Len(s_) > 0 And Len(s_res_trv_s) > 0 Then

                        If Trim(s_res_trv).Length > 0 And Trim(s_or_st).Length = 0 Then s_or_st = " or " 'сделано для того, чтобы условие не сливалось
                        s_res_trv = s_res_trv & s_or_st & "((" & s_ & ") and (" & s_res_trv_s & "))"

                    End If

                    ' Once more than one item in total is checked, even with at most one checked
                    ' type, later fragments are joined with " or ".
                    If kol_s <= 1 And kol_st > 1 Then
                        s_or_st = " or "
                    End If

                    ' With no checked type and several checked models in this type, the separator
                    ' is a blank. The trimmed checks below still turn it into " or " if text comes
                    ' before it.
                    If kol_s < 1 And j > 1 Then
                        s_or_st = " "
                    End If

                    ' A checked type with none of its models checked appends only the type
                    ' condition.
                    If Len(s_) > 0 And Len(s_res_trv_s) = 0 Then
                        s_res_trv = s_res_trv & s_or_st & s_

                    End If


                    ' When only models are checked, the model list is appended in parentheses.
                    ' Trace: type A checked alone, then type B with models m1 and m2 checked,
                    ' gives A's condition followed by " or (m1 or m2)".
                    If Len(s_) = 0 And Len(s_res_trv_s) > 0 Then

                        If Trim(s_res_trv).Length > 0 And Trim(s_or_st).Length = 0 Then s_or_st = " or " 'сделано для того, чтобы условие не сливалось
                        s_res_trv = s_res_trv & s_or_st & "(" & s_res_trv_s & ")"

                    End If

                Next
            End If

            ' The whole tree selection is wrapped in parentheses, so the AND conditions added next
            ' apply to all of it.
            If Trim(s_res_trv) <> "" Then
                s_res_trv = " ( " & s_res_trv & " )"
            End If

            ' The tree condition is copied so that it heads both conditions: s_res_trv receives
            ' the firm, division and subdivision parts, and s_res_trv_ receives the warehouse
            ' part.
            s_res_trv_ = s_res_trv

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'анализ firm
            Dim s_where_firm As String = ss
            If cmb_firm.Items.Count > 0 Then
                s_where_firm = s
                If cmb_firm.SelectedIndex > 0 Then s_where_firm = ArrFirm(cmb_firm.SelectedIndex - 1)
            End If
            If s_where_firm <> s Then
                ' These conditions use the reference tables' columns (tblSprFirm, tblSprShop,
                ' tblSite, tblSprDepot, tblSprState) instead of the tblDevice columns used by the
                ' list queries above.
                s_where_firm = " tblSprFirm.fldKodFirm= '" & s_where_firm & "' "
            Else
                s_where_firm = ""
            End If
            If Trim(s_where_firm) <> "" Then
                If Trim(s_res_trv) <> "" Then
                    s_res_trv = (s_res_trv & " AND ")
                End If
                s_res_trv = (s_res_trv & s_where_firm)
            End If

            'анализ shop
            Dim s_where_shop As String = ss
            If cmb_shop.Items.Count > 0 Then
                s_where_shop = s
                If cmb_shop.SelectedIndex > 0 Then s_where_shop = ArrShop(cmb_shop.SelectedIndex - 1)
            End If
            If s_where_shop <> s Then
                s_where_shop = " tblSprShop.fldKodShop= '" & s_where_shop & "' "
            Else
                s_where_shop = ""
            End If
            If Trim(s_where_shop) <> "" Then
                If Trim(s_res_trv) <> "" Then
                    s_res_trv = (s_res_trv & " AND ")
                End If
                s_res_trv = (s_res_trv & s_where_shop)
            End If

            'анализ site
            Dim s_where_site As String = ss
            If cmb_site.Items.Count > 0 Then
                s_where_site = s
                If cmb_site.SelectedIndex > 0 Then
                    If cmb_site.SelectedIndex = 1 Then s_where_site = ss Else s_where_site = ArrSite(cmb_site.SelectedIndex - 2)
                End If
            End If
            If s_where_site <> s Then
                s_where_site = " tblSite.fldKodSite= '" & s_where_site & "' "
            Else
                s_where_site = ""
            End If
            If Trim(s_where_site) <> "" Then
                If Trim(s_res_trv) <> "" Then
                    s_res_trv = (s_res_trv & " AND ")
                End If
                s_res_trv = (s_res_trv & s_where_site)
            End If

            'анализ Depot
            Dim s_where_Depot As String = ss
            If cmb_depot.Items.Count > 0 Then
                s_where_Depot = s
                If cmb_depot.SelectedIndex > 0 Then
                    If cmb_depot.SelectedIndex = 1 Then s_where_Depot = ss Else s_where_Depot = ArrDepot(cmb_depot.SelectedIndex - 2)
                End If
            End If
            If s_where_Depot <> s Then
                ' The warehouse condition goes only into s_res_trv_, which keeps the two branches
                ' separate.
                s_where_Depot = " tblSprDepot.fldKodDepot= '" & s_where_Depot & "' "
            Else
                s_where_Depot = ""
            End If
            If Trim(s_where_Depot) <> "" Then
                If Trim(s_res_trv_) <> "" Then
                    s_res_trv_ = (s_res_trv_ & " AND ")
                End If
                s_res_trv_ = (s_res_trv_ & s_where_Depot)
            End If

            Dim s_where_invNom As String = Trim(txt_invNom.Text)
            If s_where_invNom <> "" Then
                s_where_invNom = " tblDevice.fldInvNom= '" & Replace(s_where_invNom, "'", "''") & "' "
            End If
            ' Inventory number, serial number and state are added to both branches, each with AND
            ' only if that branch already has text.
            If Trim(s_where_invNom) <> "" Then
                If Trim(s_res_trv) <> "" Then s_res_trv = (s_res_trv & " AND ")
                If Trim(s_res_trv_) <> "" Then s_res_trv_ = (s_res_trv_ & " AND ")

                s_res_trv = (s_res_trv & s_where_invNom)
                s_res_trv_ = (s_res_trv_ & s_where_invNom)
            End If

            Dim s_where_serNom As String = Trim(txt_serNom.Text)
            If s_where_serNom <> "" Then
                s_where_serNom = " tblDevice.fldSerNom= '" & Replace(s_where_serNom, "'", "''") & "' "
            End If
            If Trim(s_where_serNom) <> "" Then
                If Trim(s_res_trv) <> "" Then s_res_trv = (s_res_trv & " AND ")
                If Trim(s_res_trv_) <> "" Then s_res_trv_ = (s_res_trv_ & " AND ")

                s_res_trv = (s_res_trv & s_where_serNom)
                s_res_trv_ = (s_res_trv_ & s_where_serNom)
            End If

            Dim s_where_state As String = ss
            If cmb_state.Items.Count > 0 Then
                s_where_state = s
                If cmb_state.SelectedIndex > 0 Then s_where_state = ArrState(cmb_state.SelectedIndex - 1)
            End If
            If s_where_state <> s Then
                s_where_state = " tblSprState.fldKodState= '" & s_where_state & "' "
            Else
                s_where_state = ""
            End If
            If Trim(s_where_state) <> "" Then
                If Trim(s_res_trv) <> "" Then s_res_trv = (s_res_trv & " AND ")
                If Trim(s_res_trv_) <> "" Then s_res_trv_ = (s_res_trv_ & " AND ")

                s_res_trv = (s_res_trv & s_where_state)
                s_res_trv_ = (s_res_trv_ & s_where_state)
            End If

            ' strWhere is the location branch plus the firm exclusions (sAdd1). For example, tree
            ' selection of type A with firm F1 gives ( type A ) AND tblSprFirm.fldKodFirm= 'F1'.
            strWhere = s_res_trv

            If sAdd1 <> "" Then
                If strWhere <> "" Then
                    strWhere = strWhere & " and " & sAdd1
                Else
                    strWhere = sAdd1
                End If
            End If

            ' s_where is the warehouse branch plus the warehouse exclusions (sAdd2). This method
            ' assigns it but does not declare it.
            s_where = s_res_trv_
            If s_where <> "" Then
                If sAdd2 <> "" Then s_where = s_where & " and " & sAdd2
            Else
                If sAdd2 <> "" Then
                    s_where = sAdd2
                End If
            End If

            ' The report opens as an MDI child of this form's parent.
            Dim prForm As repo_deviceInv
            prForm = New repo_deviceInv()
            prForm.MdiParent = Me.ParentForm
            prForm.Show()
            ' Show returns without waiting, and strWhere is cleared right after it. The built
            ' condition is therefore present in strWhere only while repo_deviceInv is being
            ' created and shown.
            strWhere = ""

        Else
            MsgBox(s2, MsgBoxStyle.Exclamation, s1)
        End If

    End Sub

    ''' <summary>
    ''' Keeps eckb3 in step with CheckBox1.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        eckb3 = CheckBox1.CheckState
    End Sub

    ''' <summary>
    ''' Each small button passes its combo to cmbSeek: btn5 the firm, Button2 the division, Button3
    ''' the subdivision, Button4 the warehouse and Button5 the state.
    ''' </summary>
    Private Sub btn5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn5.Click
        cmbSeek(cmb_firm)
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        cmbSeek(cmb_shop)
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        cmbSeek(cmb_site)
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        cmbSeek(cmb_depot)
    End Sub

    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        cmbSeek(cmb_state)
    End Sub

    ''' <summary>
    ''' Shows the help page named by instr_fileRep9.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        show_html(instr_fileRep9)
    End Sub
End Class
