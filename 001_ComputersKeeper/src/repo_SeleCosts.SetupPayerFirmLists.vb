' Prepares the device-costs selection form and fills its payer and firm drop-downs from devices
' received within a date range. init_comp sets English captions when Lang is "2" and points the
' OLE DB connection at S_Con. For a non-admin group it builds sAdd, a chain of conditions that
' exclude the group's firms and depots. In version "1" it also creates a SQL Server connection and
' SqlDataAdapters with named DateTime parameters. init_Payer rewrites the payer query, binds the
' dates, fills tblSprFirm and loads cmb_Payer; a payer change then runs init_Firm and init_Depot,
' and init_Firm narrows the firms to that payer. TypeOfVersion "0" uses the OLE DB adapters and
' "1" the SqlClient ones, and init_comp has to run first, since init_Payer reads sAdd and, in
' version "1", the adapters it creates.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class repo_SeleCosts
    Inherits parent


    ''' <summary>
    ''' Setup step: the query methods below rely on the exclusion text it leaves in sAdd and, for
    ''' version "1", on the SQL adapters and parameter objects it creates.
    ''' </summary>
    Private Sub init_comp()
        trv1.ImageList = iml1
        ' Only Lang "2" replaces captions and message texts with English ones; any other value
        ' leaves the existing texts. The field s becomes the "all" entry that init_Payer and
        ' init_Firm put at index 0 of their combos.
        If Lang = "2" Then
            s = "All"
            ss = "To not include in inquiry"
            s1 = "Attention ..."
            s2 = "On your inquiry nothing is found."
            s3 = "Name"
            s4 = "Date of pay"
            s5 = "Payer"
            s6 = "Sum"
            s7 = "Course"
            s8 = "Sum on course"
            s9 = "Subdivision"
            s10 = "Employee"
            s11 = "Addition"
            s12 = "Note"
            s20 = "Excel is not found"

            Me.Text = "The costs on devices"

            Label4.Text = "Firm"
            Label3.Text = "Division"
            Label2.Text = "Subdivision"
            Label1.Text = "Warehouse"
            GroupBox1.Text = " Set the date of arrivals "
            Button1.Text = "Netx >>"
            Label6.Text = "Initial date"
            Label7.Text = "Final date"
            Label8.Text = "Addition"

        End If
        ' The OLE DB connection string is set in every version, while a SqlConnection is made only
        ' for version "1".
        odc.ConnectionString = S_Con

        ' Administrator-group users get no exclusions. For any other group, each linked firm or
        ' depot row adds a clause joined by " and ": rows F1 and D1 give
        ' "tblDevice.fldKodFirm<>'F1' and tblDevice.fldKodDepot<>'D1'".
        If TypeOfVersion = "0" AndAlso NameGr <> Str_Name_Adm Then
            sdaGrFirm = New OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", odc)
            ' Concatenating with "" passes KodGr to the parameter as text.
            sdaGrFirm.SelectCommand.Parameters.AddWithValue("fldKodGr", "" & KodGr)
            cmGrFirm = New OleDbCommandBuilder(sdaGrFirm)
            sdaGrFirm.Fill(dsGr, "tblGrFirm")
            For Each drGr In dsGr.Tables("tblGrFirm").Rows
                ' Single quotes inside a code are doubled so the literal stays well-formed inside
                ' the SQL text.
                sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodFirm<>'" + drGr.Item("fldKodFirm").ToString.Replace("'", "''") + "' "
            Next
            sdaGrDepot = New OleDbDataAdapter("select * from tblGrDepot where fldKodGr=? ", odc)
            sdaGrDepot.SelectCommand.Parameters.AddWithValue("fldKodGr", "" & KodGr)
            cmGrDepot = New OleDbCommandBuilder(sdaGrDepot)
            sdaGrDepot.Fill(dsGr, "tblGrDepot")
            For Each drGr In dsGr.Tables("tblGrDepot").Rows
                sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodDepot<>'" + drGr.Item("fldKodDepot").ToString.Replace("'", "''") + "' "
            Next
            ' The leading " and " lets sAdd be appended straight after the date conditions; with
            ' no rows it stays empty and adds nothing.
            If sAdd <> "" Then sAdd = " and " + sAdd
        End If

        ' Version "1" talks to SQL Server through S_Con1 and builds the same exclusion text, using
        ' a named @fldKodGr parameter instead of a positional marker.
        If TypeOfVersion = "1" Then
            odc1 = New SqlConnection(S_Con1)
            If NameGr <> Str_Name_Adm Then
                sdaSQLGrFirm = New SqlDataAdapter("select * from tblGrFirm where fldKodGr=@fldKodGr ", odc1)
                sdaSQLGrFirm.SelectCommand.Parameters.AddWithValue("@fldKodGr", "" & KodGr)
                cmSQLGrFirm = New SqlCommandBuilder(sdaSQLGrFirm)
                sdaSQLGrFirm.Fill(dsGr, "tblGrFirm")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodFirm<>'" + drGr.Item("fldKodFirm").ToString.Replace("'", "''") + "' "
                Next
                sdaSQLGrDepot = New SqlDataAdapter("select * from tblGrDepot where fldKodGr=@fldKodGr ", odc1)
                sdaSQLGrDepot.SelectCommand.Parameters.AddWithValue("@fldKodGr", "" & KodGr)
                cmSQLGrDepot = New SqlCommandBuilder(sdaSQLGrDepot)
                sdaSQLGrDepot.Fill(dsGr, "tblGrDepot")
                For Each drGr In dsGr.Tables("tblGrDepot").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodDepot<>'" + drGr.Item("fldKodDepot").ToString.Replace("'", "''") + "' "
                Next
                If sAdd <> "" Then sAdd = " and " + sAdd
            End If

            '(0) sdaSQLPayer
            sdaSQLPayer = New SqlDataAdapter("SELECT tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm AS fldKodFirm FROM tblSprFirm, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1)", odc1)
            ' The select text given here is a placeholder: init_Payer overwrites CommandText
            ' before each fill and reuses only the parameter objects added next, looked up by
            ' name.
            cb1 = New SqlCommandBuilder(sdaSQLPayer)
            sdaSQLPayer.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLPayer.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)

            '(1) sdaSQLFirm
            sdaSQLFirm = New SqlDataAdapter("SELECT tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm FROM tblSprFirm, tblSprPlace, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) ", odc1)
            ' init_Firm replaces this text too; it sets @fldDatePost2 and @fldDatePost3 to the
            ' same start and end dates as the first pair.
            cb2 = New SqlCommandBuilder(sdaSQLFirm)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)

            '(2) sdaSQLDepot
            sdaSQLDepot = New SqlDataAdapter("SELECT tblSprDepot.fldName AS fldNameDepot FROM tblSprDepot, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1)", odc1)
            ' Each SqlCommandBuilder is tied to its adapter so it can generate insert, update and
            ' delete commands from that adapter's select text.
            cb3 = New SqlCommandBuilder(sdaSQLDepot)
            sdaSQLDepot.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLDepot.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)


            '(3) sdaSQLShop
            sdaSQLShop = New SqlDataAdapter("SELECT tblSprShop.fldName AS fldNameShop FROM tblSprShop, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) ", odc1)
            cb4 = New SqlCommandBuilder(sdaSQLShop)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)

            '(4) sdaSQLSite
            sdaSQLSite = New SqlDataAdapter("SELECT tblSite.fldNameSite FROM tblSite, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) ", odc1)
            cb5 = New SqlCommandBuilder(sdaSQLSite)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)

            '(5) sdaSQLDop
            sdaSQLDop = New SqlDataAdapter("SELECT tblSprDop.fldNameDop FROM tblSprDop, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) ", odc1)
            cb6 = New SqlCommandBuilder(sdaSQLDop)
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)
            ' The Dop, Type, Model and Device adapters declare six date parameters, @fldDatePost
            ' through @fldDatePost5, so any text later assigned to them can name up to three
            ' start/end pairs.
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDatePost4", SqlDbType.DateTime)
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDatePost5", SqlDbType.DateTime)

            '(6) sdaSQLType
            sdaSQLType = New SqlDataAdapter("SELECT tblSprType.fldNameType FROM tblSprType, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) ", odc1)
            cb7 = New SqlCommandBuilder(sdaSQLType)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePost4", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePost5", SqlDbType.DateTime)

            '(7) sdaSQLModel
            sdaSQLModel = New SqlDataAdapter("SELECT tblSprModel.fldNameModel, tblSprType.fldNameType FROM tblSprModel, tblSprType, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) ", odc1)
            cb8 = New SqlCommandBuilder(sdaSQLModel)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost4", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost5", SqlDbType.DateTime)

            '(8) sdaSQLDevice
            sdaSQLDevice = New SqlDataAdapter("SELECT tblDevice.fldCourseU, tblDevice.fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, 'x' AS fldNameType, 'x' AS fldNameModel, 'x' AS fldNamePayer, 'x' AS fldNameFirm, 'x' AS fldNameShop, 'x' AS fldNameSite, 'x' AS fldNameDepot, 'x' AS fldFio, 'x' AS fldNamePlace, 'x' AS Kod, tblDevice.fldKodPayer FROM tblDevice, tblFirm WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1)", odc1)
            ' The 'x' literals give the result columns such as fldNameType, fldNamePayer and Kod
            ' without joining their lookup tables.
            cb9 = New SqlCommandBuilder(sdaSQLDevice)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost4", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost5", SqlDbType.DateTime)


            '(9) sdaSQLPeople
            sdaSQLPeople = New SqlDataAdapter(sdaPeople.SelectCommand.CommandText, odc1)
            cb10 = New SqlCommandBuilder(sdaSQLPeople)

        End If

        set_perN(d_x1, d_x2)

        ' CheckNull starts checked, which leaves out the fldPrice<>0 condition in the payer and
        ' firm queries, so zero-price devices count too.
        CheckNull.Checked = True

    End Sub


    ''' <summary>
    ''' Rebuilds the payer list from devices received in the chosen range; tblSprFirm is cleared
    ''' first so rows from an earlier range don't pile up.
    ''' </summary>
    Private Sub init_Payer()

        Ds_repo_SeleCosts1.tblSprFirm.Clear()

        If TypeOfVersion = "0" Then
            ' distinctrow (Access) and distinct (SQL Server) collapse the join's one row per
            ' device into one row per payer firm. Ordering by name and then code keeps payers that
            ' share a name in a fixed order.
            sdaPayer.SelectCommand.CommandText = "SELECT distinctrow  tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm AS fldKodFirm FROM tblSprFirm INNER JOIN tblDevice ON tblSprFirm.fldKodFirm=tblDevice.fldKodPayer WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " + IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") + sAdd + " Order BY tblSprFirm.fldName, tblSprFirm.fldKodFirm "
        End If
        If TypeOfVersion = "1" Then
            sdaSQLPayer.SelectCommand.CommandText = "SELECT distinct tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm AS fldKodFirm FROM tblSprFirm INNER JOIN tblDevice ON tblSprFirm.fldKodFirm=tblDevice.fldKodPayer WHERE (tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " + IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") + sAdd + " ORDER BY tblSprFirm.fldName, tblSprFirm.fldKodFirm "
        End If


        ' With the start picker unchecked the range opens at d_Def. ToShortDateString followed by
        ' CDate drops the time of day, so 14:30 on a date becomes midnight of that date.
        If d_x1.Checked = True Then
            If TypeOfVersion = "0" Then sdaPayer.SelectCommand.Parameters.Item("fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
            If TypeOfVersion = "1" Then sdaSQLPayer.SelectCommand.Parameters.Item("@fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
        Else

            If TypeOfVersion = "0" Then sdaPayer.SelectCommand.Parameters.Item("fldDatePost").Value = d_Def
            If TypeOfVersion = "1" Then sdaSQLPayer.SelectCommand.Parameters.Item("@fldDatePost").Value = d_Def
        End If

        ' The end bound always comes from d_x2, cut to midnight the same way. OLE DB ? markers are
        ' filled by position, so fldDatePost has to precede fldDatePost1 in sdaPayer's parameter
        ' list.
        If TypeOfVersion = "0" Then
            sdaPayer.SelectCommand.Parameters.Item("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaPayer.Fill(Ds_repo_SeleCosts1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLPayer.SelectCommand.Parameters.Item("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            ' Filling without a table name goes through sdaPayer's table mappings, whereas the SQL
            ' adapter is pointed at tblSprFirm by name.
            sdaSQLPayer.Fill(Ds_repo_SeleCosts1, "tblSprFirm")
        End If

        cmb_Payer.Items.Clear()

        ' Combo items and arr_Payer stay index-aligned: payers A (code 7) and B (code 9) give
        ' items [s, A, B] and arr_Payer [s, 7, 9], so SelectedIndex 2 reads code 9. arr_Payer
        ' needs one slot more than the row count.
        If Ds_repo_SeleCosts1.tblSprFirm.Count > 0 Then
            cmb_Payer.Items.Add(s)

            arr_Payer(0) = s

            For i As Integer = 0 To Ds_repo_SeleCosts1.tblSprFirm.Count - 1
                cmb_Payer.Items.Add(Trim(Ds_repo_SeleCosts1.tblSprFirm.Item(i).fldNameFirm))
                arr_Payer(i + 1) = Trim(Ds_repo_SeleCosts1.tblSprFirm.Item(i).fldKodFirm)
            Next
            cmb_Payer.Enabled = True
            ' Setting index 0 raises SelectedValueChanged, so init_Firm and init_Depot run at once
            ' for the "all" entry.
            cmb_Payer.SelectedIndex = 0


        Else
            ' With no payers in range, the payer combo and the firm, shop, site, depot and Dop
            ' lists are emptied and disabled, and the tree and its images are cleared, so no stale
            ' entries remain.
            cmb_Payer.Enabled = False
            cmb_Payer.Items.Clear()

            cmb_firm.Enabled = False
            cmb_firm.Items.Clear()
            cmb_shop.Items.Clear()
            cmb_shop.Enabled = False
            cmb_site.Items.Clear()
            cmb_site.Enabled = False
            cmb_depot.Items.Clear()
            cmb_depot.Enabled = False
            cmb_Dop.Items.Clear()
            cmb_Dop.Enabled = False
            trv1.Nodes.Clear()
            iml1.Images.Clear()

        End If


    End Sub


    ''' <summary>
    ''' Every change of payer reloads the firm list and then the depot list for that payer.
    ''' </summary>
    Private Sub cmb_Payer_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Payer.SelectedValueChanged
        init_Firm()
        init_Depot()
    End Sub

    Private Sub init_Firm()
        Dim I As Integer
        ' The local ss hides the field ss. The shown text is compared with s to detect the "all"
        ' entry. Any other entry filters devices by the payer code at the same index in arr_Payer,
        ' e.g. " and tblDevice.fldKodPayer= '9' ".
        Dim ss As String = cmb_Payer.Items.Item(cmb_Payer.SelectedIndex)
        If ss <> Me.s Then
            ss = " and tblDevice.fldKodPayer= '" & Replace(arr_Payer(cmb_Payer.SelectedIndex), "'", "''") & "' "
        Else
            ss = ""
        End If

        ' _Table is the typed table that the SQL fill addresses as "Table"; it is cleared first so
        ' firms from the previous payer are dropped.
        Ds_repo_SeleCosts1._Table.Clear()

        If TypeOfVersion = "0" Then
            ' Firms are joined on tblDevice.fldKodFirm rather than fldKodPayer. The payer filter,
            ' the optional non-zero price condition and the sAdd exclusions follow in that order.
            sdaFirm.SelectCommand.CommandText = "SELECT distinctrow tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm AS fldKodFirm  FROM tblSprFirm INNER JOIN tblDevice ON tblSprFirm.fldKodFirm=tblDevice.fldKodFirm WHERE (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & ss + IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") + sAdd + " Order BY tblSprFirm.fldName"
        End If
        If TypeOfVersion = "1" Then
            sdaSQLFirm.SelectCommand.CommandText = "SELECT distinct tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm AS fldKodFirm  FROM tblSprFirm INNER JOIN tblDevice ON tblSprFirm.fldKodFirm=tblDevice.fldKodFirm WHERE (tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " & ss + IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") + sAdd + " ORDER BY tblSprFirm.fldName "
        End If


        ' Both date pairs get the same values: fldDatePost and fldDatePost2 take the start (or
        ' d_Def), and fldDatePost1 and fldDatePost3 take the end, each cut to midnight.
        If d_x1.Checked = True Then
            If TypeOfVersion = "0" Then
                sdaFirm.SelectCommand.Parameters.Item("fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                sdaFirm.SelectCommand.Parameters.Item("fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLFirm.SelectCommand.Parameters.Item("@fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                sdaSQLFirm.SelectCommand.Parameters.Item("@fldDatePost2").Value = CDate(d_x1.Value.ToShortDateString)

            End If
        Else
            If TypeOfVersion = "0" Then
                sdaFirm.SelectCommand.Parameters.Item("fldDatePost").Value = d_Def
                sdaFirm.SelectCommand.Parameters.Item("fldDatePost2").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLFirm.SelectCommand.Parameters.Item("@fldDatePost").Value = d_Def
                sdaSQLFirm.SelectCommand.Parameters.Item("@fldDatePost2").Value = d_Def
            End If
        End If


        If TypeOfVersion = "0" Then
            sdaFirm.SelectCommand.Parameters.Item("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaFirm.SelectCommand.Parameters.Item("fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString)
            sdaFirm.Fill(Ds_repo_SeleCosts1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLFirm.SelectCommand.Parameters.Item("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLFirm.SelectCommand.Parameters.Item("@fldDatePost3").Value = CDate(d_x2.Value.ToShortDateString.Trim)
            sdaSQLFirm.Fill(Ds_repo_SeleCosts1, "Table")
        End If


        cmb_firm.Items.Clear()
        ' As with payers, index 0 of cmb_firm and arrFirm holds s and firm codes follow at I + 1.
        ' Here the code is stored as read from the row, without Trim.
        If Ds_repo_SeleCosts1._Table.Count > 0 Then
            cmb_firm.Items.Add(s)

            arrFirm(0) = s

            For I = 0 To Ds_repo_SeleCosts1._Table.Count - 1
                cmb_firm.Items.Add(Trim(Ds_repo_SeleCosts1._Table.Item(I).fldNameFirm))
                arrFirm(I + 1) = Ds_repo_SeleCosts1._Table.Rows(I)("fldKodFirm")

            Next
            cmb_firm.Enabled = True
            cmb_firm.SelectedIndex = 0


        Else
            ' With no firms, the firm, shop, site and depot lists are cleared and disabled;
            ' cmb_Dop and the tree keep their contents here.
            cmb_firm.Enabled = False
            cmb_firm.Items.Clear()

            cmb_shop.Items.Clear()
            cmb_shop.Enabled = False
            cmb_site.Items.Clear()
            cmb_site.Enabled = False
            cmb_depot.Items.Clear()
            cmb_depot.Enabled = False


        End If


    End Sub

End Class
