' Builds a printable report of outlay movement records (tblMotionOutlay) dated within a period,
' and lets the user export the same rows through Export_At_Excel. The constructor runs init_comp
' once, which does the following in order: it picks captions by Lang; for non-admin groups it
' builds firm and depot exclusion filters; it assembles a six-branch UNION ALL query for either
' the OleDb adapter sdaMotion (TypeOfVersion "0") or the SqlClient adapter sdaSQLMotion
' (TypeOfVersion "1"); it fills the form's dataset and binds it to rp_OutlayRas in viewer rv1. The
' date range comes from shared d_x1_r and d_x2_r, with d_Def standing in for a blank start date.
' Shared s_where is appended to every branch and then cleared. app_par pushes captions and dates
' into report parameters, and MenuItem1_Click exports whatever init_comp loaded.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' All loading happens during construction, because init_comp is called only from New. The dataset,
''' filters and report therefore reflect the shared dates, language, group and s_where as they stood
''' when the form was created. Changing d_x1_r, d_x2_r or s_where later does not requery an open
''' instance. MenuItem1_Click, however, reads d_x1_r and d_x2_r again at click time for the export
''' header.
''' </summary>
Public Class repo_OutlayRas
    ''' <summary>
    ''' Caption texts, Russian by default. init_comp overwrites them with English when Lang is "2".
    ''' Of these, s11 through s23 are handed to the report in init_comp as parameters of the same
    ''' names, so renaming a variable means renaming the report parameter too.
    ''' </summary>
    Dim s1 As String = "Картотека поступлений товаров"
    Dim s2 As String = "за период с"
    Dim s3 As String = "по"
    ''' <summary>
    ''' Chr(13) puts a carriage return between the two words, so the header can wrap onto two lines.
    ''' The English replacement keeps the same break, and any translation should keep it as well.
    ''' </summary>
    Dim s4 As String = "Дата" & Chr(13) & "поступления"
    Dim s5 As String = "Наименование товара"
    Dim s6 As String = "Счет-фактура" & Chr(13) & "дата"
    Dim s7 As String = "Количество" & Chr(13) & "товара"
    Dim s8 As String = "Сумма"
    Dim s9 As String = "Ед.изм"
    Dim s10 As String = "Поставщик"
    Dim s11 As String = "Подпись"
    Dim s12 As String = "Дата"
    ''' <summary>
    ''' s13 and s14 read as the text around the two dates, which go to the report separately as
    ''' d_x1_r and d_x2_r.
    ''' </summary>
    Dim s13 As String = "Расход товаров за период с"
    Dim s14 As String = "по"
    Dim s15 As String = "Получатель, дата расхода, количество, сумма, примечание"
    Dim s16 As String = "Итого"
    ''' <summary>
    ''' s22 and s23 are fragments rather than whole captions: s22 starts with a closing parenthesis
    ''' and both carry surrounding spaces, so they are meant to sit between other values. Keep that
    ''' punctuation and spacing when translating.
    ''' </summary>
    Dim s17 As String = "Всего"
    Dim s18 As String = "Раб.место"
    Dim s19 As String = "Склад: "
    Dim s20 As String = "Лист"
    Dim s21 As String = "Устройство: "
    Dim s22 As String = ") инв.№ "
    Dim s23 As String = " сер.№ "

    ''' <summary>
    ''' Created only on the "1" path, from S_Con1. It backs both the group lookups and the motion
    ''' query there. It is never opened explicitly here, because Fill opens a closed connection
    ''' itself and closes it again afterwards.
    ''' </summary>
    Dim odc1 As SqlClient.SqlConnection
    ''' <summary>
    ''' SqlClient counterpart of the form's OleDb adapter sdaMotion. init_comp creates it together
    ''' with its twelve date parameters, then replaces its CommandText with the full union query
    ''' before calling Fill.
    ''' </summary>
    Dim sdaSQLMotion As SqlClient.SqlDataAdapter
    Dim cb1 As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' OleDb adapters reading the firm and depot codes tied to group KodGr. init_comp turns each
    ''' returned row into a '&lt;&gt;' condition, so every listed code is left out of the report
    ''' rather than being the only one shown.
    ''' </summary>
    Dim sdaGrFirm, sdaGrDepot As OleDb.OleDbDataAdapter
    Dim cmGrFirm, cmGrDepot As OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' Receives tblGrFirm and tblGrDepot from whichever provider path runs. Only one of the two
    ''' group-loading blocks can run, since TypeOfVersion is compared to "0" in one and to "1" in
    ''' the other.
    ''' </summary>
    Dim dsGr As New DataSet
    ''' <summary>
    ''' Loop variable shared by all four For Each loops in init_comp. After the loops finish, it
    ''' still points at the last row visited.
    ''' </summary>
    Dim drGr As DataRow
    Dim sdaSQLGrFirm, sdaSQLGrDepot As SqlClient.SqlDataAdapter
    Dim cmSQLGrFirm, cmSQLGrDepot As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' Extra WHERE text that excludes the group's firms. It is either empty or begins with " and ",
    ''' so it can be appended straight after the date range of each branch that joins tblSprFirm
    ''' (Kod 0, 1, 3 and 4).
    ''' </summary>
    Dim sAdd As String = ""
    ''' <summary>
    ''' Depot counterpart of sAdd, built from tblGrDepot. It is appended only to the branches that
    ''' join tblSprDepot (Kod 2 and 5), because those branches have no tblSprFirm for the firm
    ''' filter to refer to.
    ''' </summary>
    Dim sAdd1 As String = ""

    ''' <summary>
    ''' InitializeComponent has to run first, because init_comp uses the form's components odc,
    ''' sdaMotion, ds_repo_OutlayRas1 and rv1. Any exception inside init_comp propagates out of New,
    ''' so the form is never created: examples are a date string CDate cannot parse, a failing query
    ''' or a missing report parameter.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub

    ''' <summary>
    ''' The order of steps matters here. Exclusion filters are built before the query text that
    ''' embeds them, parameter values are set before Fill, Fill runs before the report gets its data
    ''' source, and s_where is consumed before it is cleared. Both provider paths yield the same
    ''' column list in the same order, so one report layout binds to either result.
    ''' </summary>
    Private Sub init_comp()
        ' Any Lang other than "2" keeps the Russian defaults. Me.Text is assigned only in the
        ' English case and otherwise keeps whatever it already had.
        If Lang = "2" Then
            Me.Text = "Expense wares for period"
            s1 = "Card of wares"
            s2 = "For period with"
            s3 = "on"
            s4 = "Date of" & Chr(13) & "reception"
            s5 = "Name of wares"
            s6 = "Bill" & Chr(13) & "date"
            s7 = "Quantity" & Chr(13) & "of wares"
            s8 = "Sum"
            s9 = "Unit of measur."
            s10 = "Vendor"
            s11 = "Signature"
            s12 = "Date"
            s13 = "Expense of wares for period with"
            s14 = "on"
            s15 = "The receiver, date of expense, quantity, sum, note"
            s16 = "Total"
            s17 = "All"
            s18 = "Work place: "
            s19 = "Warehouse: "
            s20 = "Page"
            s21 = "Device: "
            s22 = ") inv.N "
            s23 = " ser.N "
        End If

        ' ds_repo_OutlayRas1 here and Ds_repo_OutlayRas1 below are the same member, since Visual
        ' Basic names are case-insensitive. Clearing first ensures the rows shown come only from
        ' this run's Fill.
        ds_repo_OutlayRas1.Clear()
        ' Assigned before the version check. On the "0" path, the group adapters below are built
        ' on odc.
        odc.ConnectionString = S_Con


        ' The admin group (NameGr equal to Str_Name_Adm) skips this block. That leaves sAdd and
        ' sAdd1 empty, so no firm or depot is excluded.
        If TypeOfVersion = "0" AndAlso NameGr <> Str_Name_Adm Then

            ' The ? placeholder receives the single parameter added next. OleDb binds placeholders
            ' by position, so the name "fldKodGr" serves only as a label.
            sdaGrFirm = New OleDb.OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", odc)
            ' If(KodGr, "") passes an empty string when KodGr is Nothing, so the query still runs.
            ' It then returns only rows whose fldKodGr equals the empty string.
            sdaGrFirm.SelectCommand.Parameters.AddWithValue("fldKodGr", If(KodGr, ""))
            cmGrFirm = New OleDb.OleDbCommandBuilder(sdaGrFirm)
            ' Fill opens odc if it is closed and closes it again afterwards. dsGr starts empty and
            ' this block runs once per form, so the table holds only this group's rows.
            sdaGrFirm.Fill(dsGr, "tblGrFirm")

            sdaGrDepot = New OleDb.OleDbDataAdapter("select * from tblGrDepot where fldKodGr=? ", odc)
            sdaGrDepot.SelectCommand.Parameters.AddWithValue("fldKodGr", If(KodGr, ""))
            cmGrDepot = New OleDb.OleDbCommandBuilder(sdaGrDepot)
            sdaGrDepot.Fill(dsGr, "tblGrDepot")


            ' Example: rows with fldKodFirm 5 and 7 produce " tblSprFirm.fldKodFirm<>'5'  and
            ' tblSprFirm.fldKodFirm<>'7' ", and the check below prefixes " and ". With no rows,
            ' sAdd stays empty and nothing is appended to the query.
            For Each drGr In dsGr.Tables("tblGrFirm").Rows
                ' IIf evaluates both arms, which does no harm here because both arms are constant
                ' strings. SqlLiteral doubles any quote so the code stays inside its '...'
                ' literal. Codes are therefore compared as text.
                sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblSprFirm.fldKodFirm<>'" + SqlLiteral(drGr("fldKodFirm")) + "' "
            Next

            ' Builds the same kind of chain for depots. Example: one row with fldKodDepot 3 gives
            ' " tblSprDepot.fldKodDepot<>'3' ".
            For Each drGr In dsGr.Tables("tblGrDepot").Rows
                sAdd1 = sAdd1 + IIf(sAdd1 <> "", " and ", "") + " tblSprDepot.fldKodDepot<>'" + SqlLiteral(drGr("fldKodDepot")) + "' "
            Next

            ' Prefixing once after the loop, rather than per item, gives exactly one leading " and
            ' " to join the list to the date condition. An empty filter gets no prefix.
            If sAdd <> "" Then sAdd = " and " & sAdd
            If sAdd1 <> "" Then sAdd1 = " and " & sAdd1
        End If

        ' Path for the SqlClient provider. It builds the same filters, then a version of the union
        ' query that uses named parameters.
        If TypeOfVersion = "1" Then

            ' A new connection object is made per form instance. The group adapters and the motion
            ' adapter on this path all use it.
            odc1 = New SqlClient.SqlConnection(S_Con1)
            ' Same admin check and filter building as the OleDb block, but the group tables are
            ' read through odc1 with a named @fldKodGr parameter.
            If NameGr <> Str_Name_Adm Then

                ' With SqlClient the placeholder is matched by name, so the parameter added next
                ' must be called @fldKodGr exactly.
                sdaSQLGrFirm = New SqlClient.SqlDataAdapter("select * from tblGrFirm where fldKodGr=@fldKodGr ", odc1)
                sdaSQLGrFirm.SelectCommand.Parameters.AddWithValue("@fldKodGr", If(KodGr, ""))
                cmSQLGrFirm = New SqlClient.SqlCommandBuilder(sdaSQLGrFirm)
                sdaSQLGrFirm.Fill(dsGr, "tblGrFirm")

                sdaSQLGrDepot = New SqlClient.SqlDataAdapter("select * from tblGrDepot where fldKodGr=@fldKodGr ", odc1)
                sdaSQLGrDepot.SelectCommand.Parameters.AddWithValue("@fldKodGr", If(KodGr, ""))
                cmSQLGrDepot = New SqlClient.SqlCommandBuilder(sdaSQLGrDepot)
                sdaSQLGrDepot.Fill(dsGr, "tblGrDepot")


                ' Produces the same chain as the OleDb loop. Example: fldKodFirm values A and B
                ' give " and  tblSprFirm.fldKodFirm<>'A'  and  tblSprFirm.fldKodFirm<>'B' " after
                ' the prefix.
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblSprFirm.fldKodFirm<>'" + SqlLiteral(drGr("fldKodFirm")) + "' "
                Next

                For Each drGr In dsGr.Tables("tblGrDepot").Rows
                    sAdd1 = sAdd1 + IIf(sAdd1 <> "", " and ", "") + " tblSprDepot.fldKodDepot<>'" + SqlLiteral(drGr("fldKodDepot")) + "' "
                Next

                If sAdd <> "" Then sAdd = " and " & sAdd
                If sAdd1 <> "" Then sAdd1 = " and " & sAdd1
            End If

            ' This first text only creates a SelectCommand bound to odc1 so that parameters can be
            ' attached to it. The text is replaced by the union query further down, before Fill
            ' runs.
            sdaSQLMotion = New SqlClient.SqlDataAdapter("SELECT tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, " & _
                                                        "tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, " & _
                                                        "tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, " & _
                                                        "tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName, tblSprPlace.fldHar, tblSprPlace.fldAdr, " & _
                                                        "tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, " & _
                                                        "'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, " & _
                                                        "'0' AS Kod, tblMotionOutlay.fldKodArrivalOutlay, tblArrivalOutlay.fldPrice, " & _
                                                        "tblArrivalOutlay.fldKodArrivalOutlay AS Expr1, tblMotionOutlay.fldKodMotion, tblSite.fldKodSite, tblSprFirm.fldKodFirm, " & _
                                                        "tblSprPlace.fldKodPlace AS Expr2, tblSprShop.fldKodShop, " & _
                                                        "tblTypeOutlay.fldNameTypeOutlay AS fldNameTypeOutlay, " & _
                                                        "tblModelOutlay.fldNameModelOutlay AS fldNameModelOutlay " & _
                                                        "FROM tblMotionOutlay INNER JOIN " & _
                                                        "tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace, " & _
                                                        "tblSite, tblArrivalOutlay, tblSprShop, tblSprFirm, tblTypeOutlay, tblModelOutlay " & _
                                                        "WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion1) ", odc1)

            ' Command builder attached to sdaSQLMotion. init_comp itself only reads through this
            ' adapter, via Fill.
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQLMotion)

            ' Twelve DateTime parameters, two per UNION ALL branch in branch order Kod 0 to 5.
            ' Even numbers are lower bounds (>=) and odd numbers are upper bounds (<=), so
            ' @fldDateMotion4 and @fldDateMotion5 bound the depot branch. Every pair must hold a
            ' value before Fill.
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion1", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion2", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion3", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion4", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion5", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion6", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion7", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion8", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion9", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion10", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion11", SqlDbType.DateTime)

        End If

        ' A blank or whitespace-only start date falls back to d_Def. The end date has no such
        ' fallback and is used as given further down.
        If Trim(d_x1_r) <> "" Then
            If TypeOfVersion = "0" Then
                ' The names only locate the parameter objects. OleDb feeds the ? placeholders by
                ' their position in the collection, and each of the six branches has two: start,
                ' then end.
                sdaMotion.SelectCommand.Parameters("fldDateMotion").Value = d_x1_r
                sdaMotion.SelectCommand.Parameters("fldDateMotion2").Value = d_x1_r
                sdaMotion.SelectCommand.Parameters("fldDateMotion4").Value = d_x1_r
                sdaMotion.SelectCommand.Parameters("fldDateMotion6").Value = d_x1_r
                sdaMotion.SelectCommand.Parameters("fldDateMotion8").Value = d_x1_r
                sdaMotion.SelectCommand.Parameters("fldDateMotion10").Value = d_x1_r
            End If

            ' Sets the lower bound of each of the six branches to the same start date.
            If TypeOfVersion = "1" Then
                ' CDate parses the trimmed text using the current culture. It throws
                ' InvalidCastException when the text is not a date, and that aborts the
                ' constructor.
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion").Value = CDate(d_x1_r.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion2").Value = CDate(d_x1_r.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion4").Value = CDate(d_x1_r.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion6").Value = CDate(d_x1_r.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion8").Value = CDate(d_x1_r.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion10").Value = CDate(d_x1_r.Trim)
            End If

        Else
            ' With no start date, every branch's lower bound becomes d_Def on either path. The
            ' report still receives the blank d_x1_r as text.
            If TypeOfVersion = "0" Then
                sdaMotion.SelectCommand.Parameters("fldDateMotion").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDateMotion2").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDateMotion4").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDateMotion6").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDateMotion8").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDateMotion10").Value = d_Def
            End If

            If TypeOfVersion = "1" Then
                ' d_Def is assigned as it is, without the CDate conversion used for d_x1_r.
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion2").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion4").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion6").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion8").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion10").Value = d_Def
            End If
        End If

        ' OleDb path: sets the six upper bounds, assembles the union query text and fills the
        ' dataset.
        If TypeOfVersion = "0" Then
            ' Upper bound for all six branches. Unlike the start date, it is used even when blank.
            sdaMotion.SelectCommand.Parameters("fldDateMotion1").Value = d_x2_r
            sdaMotion.SelectCommand.Parameters("fldDateMotion3").Value = d_x2_r
            sdaMotion.SelectCommand.Parameters("fldDateMotion5").Value = d_x2_r
            sdaMotion.SelectCommand.Parameters("fldDateMotion7").Value = d_x2_r
            sdaMotion.SelectCommand.Parameters("fldDateMotion9").Value = d_x2_r
            sdaMotion.SelectCommand.Parameters("fldDateMotion11").Value = d_x2_r

            ' Branch Kod '0' covers motions tied to a place through tblMotionOutlay.fldKodPlace,
            ' with that place's firm, shop and site; device and depot columns are filled with
            ' 'xxx'. All six branches list the same columns in the same order, because UNION ALL
            ' matches columns by position, so a new column must be added to every branch at the
            ' same spot. Inner joins drop any motion whose place, firm, shop, site, arrival, type
            ' or model row is missing.
            sdaMotion.SelectCommand.CommandText = "SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, " & _
                                           "tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, " & _
                                           "tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, " & _
                                           "tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, " & _
                                           "tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, " & _
                                           "tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, " & _
                                           "'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, " & _
                                           "'xxx' AS fldInvNom, '0' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, " & _
                                           "tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay " & _
                                           "FROM ((((((tblMotionOutlay INNER JOIN tblSprPlace ON " & _
                                           "tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN " & _
                                           "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN " & _
                                           "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN " & _
                                           "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN " & _
                                           "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & s_where & sAdd

            ' Branch Kod '1' covers motions tied to a person through fldKodPeople. fldFio and
            ' fldDol are aliased to fldNamePlace and fldHar so they land in the place columns, and
            ' Kod records which branch a row came from. UNION ALL keeps duplicates, so a motion
            ' matching more than one branch's joins appears once per branch.
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & _
                                    " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, " & _
                                    "tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, " & _
                                    "tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, " & _
                                    "tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, " & _
                                    "tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName as fldNetName, " & _
                                    "tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, " & _
                                    "tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, " & _
                                    "'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, " & _
                                    "'xxx' AS fldInvNom, '1' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, " & _
                                    "tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay " & _
                                    "FROM ((((((tblMotionOutlay INNER JOIN tblSprPeople ON " & _
                                    "tblMotionOutlay.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN " & _
                                    "tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN " & _
                                    "tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN " & _
                                    "tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN " & _
                                    "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & s_where & sAdd

            ' Branch Kod '2' covers motions tied to a depot. Only fldAdr and fldNameDepot come
            ' from tblSprDepot, and every place, shop, firm and site column is 'xxx'. sAdd1 is
            ' used because this branch does not join tblSprFirm, which sAdd refers to.
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & _
                                    " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, " & _
                                    "tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, " & _
                                    "tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, " & _
                                    "tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, " & _
                                    "tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, " & _
                                    "'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameShop, " & _
                                    "'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, " & _
                                    "tblSprDepot.fldName AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, " & _
                                    "'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '2' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, " & _
                                    "tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay " & _
                                    "FROM (((tblMotionOutlay INNER JOIN tblSprDepot ON " & _
                                    "tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot) INNER JOIN " & _
                                    "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) " & _
                                    " INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & s_where & sAdd1

            ' Branch Kod '3' covers motions of a device. Here the place comes from the device's
            ' own fldKodPlace rather than the motion's, and the branch adds type, model, serial
            ' and inventory numbers from tblDevice, tblSprType and tblSprModel. A motion with both
            ' a matching place and a matching device appears in both branch 0 and this branch.
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & _
                                    " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, " & _
                                    "tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, " & _
                                    "tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, " & _
                                    "tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, " & _
                                    "tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, " & _
                                    "tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, " & _
                                    "tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, " & _
                                    "tblSite.fldNameSite AS fldNameSite, " & _
                                    "'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, " & _
                                    "tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, " & _
                                    "tblDevice.fldInvNom AS fldInvNom, '3' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, " & _
                                    "tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay " & _
                                    "FROM (((((((((tblMotionOutlay INNER JOIN " & _
                                    "tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN " & _
                                    "tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN " & _
                                    "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN " & _
                                    "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN " & _
                                    "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN " & _
                                    "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN " & _
                                    "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN " & _
                                    "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) " & _
                                    "INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & s_where & sAdd

            ' Branch Kod '4' covers motions of a device held by a person, reached through
            ' tblDevice.fldKodPeople. The person's fields fill the place columns exactly as in
            ' branch 1.
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & _
                                    " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, " & _
                                    "tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, " & _
                                    "tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, " & _
                                    "tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, " & _
                                    "tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, " & _
                                    "tblSprPeople.fldNetName AS fldNetName, " & _
                                    "tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, " & _
                                    "tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, " & _
                                    "'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, " & _
                                    "tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, " & _
                                    "tblDevice.fldInvNom AS fldInvNom, '4' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, " & _
                                    "tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay " & _
                                    "FROM (((((((((tblMotionOutlay INNER JOIN tblDevice ON " & _
                                    "tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN " & _
                                    "tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN " & _
                                    "tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN " & _
                                    "tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN " & _
                                    "tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN " & _
                                    "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN " & _
                                    "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN " & _
                                    "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) " & _
                                    "INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & s_where & sAdd

            ' Branch Kod '5' covers motions of a device kept in a depot, reached through
            ' tblDevice.fldKodDepot. It is filtered by sAdd1 like branch 2, since tblSprDepot is
            ' joined and tblSprFirm is not.
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & _
                                    " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, " & _
                                    "tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, " & _
                                    "tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, " & _
                                    "tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, " & _
                                    "tblMotionOutlay.fldNote, " & _
                                    "'xxx' AS fldNamePlace, " & _
                                    "'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, " & _
                                    "'xxx' as fldNameShop, " & _
                                    "'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, " & _
                                    "tblSprDepot.fldName AS fldNameDepot, tblSprType.fldNameType AS fldNameType, " & _
                                    "tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, " & _
                                    "tblDevice.fldInvNom AS fldInvNom, '5' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, " & _
                                    "tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay " & _
                                    "FROM ((((((tblMotionOutlay INNER JOIN tblDevice ON " & _
                                    "tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN " & _
                                    "tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot) INNER JOIN " & _
                                    "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN " & _
                                    "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN " & _
                                    "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) " & _
                                    "INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & s_where & sAdd1

            ' A trailing ORDER BY sorts the whole union result, not the last branch alone. Rows
            ' are ordered by outlay type name, then model name, then the place, person, depot and
            ' device codes, then date.
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & _
                                " ORDER BY fldNameTypeOutlay, fldNameModelOutlay, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, " & _
                                "tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldDateMotion "
            ' Filled without a table name, unlike the SqlClient path, which targets
            ' tblMotionOutlay. Where the rows land is therefore decided by the adapter's table
            ' mappings.
            sdaMotion.Fill(Ds_repo_OutlayRas1)
        End If

        ' SqlClient path: sets the upper bounds, builds the same six branches with named parameter
        ' pairs and fills tblMotionOutlay.
        If TypeOfVersion = "1" Then
            ' CDate of a blank or unparseable d_x2_r throws here. Unlike the start date, the end
            ' date has no fallback to d_Def.
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion1").Value = CDate(d_x2_r.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion3").Value = CDate(d_x2_r.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion5").Value = CDate(d_x2_r.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion7").Value = CDate(d_x2_r.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion9").Value = CDate(d_x2_r.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion11").Value = CDate(d_x2_r.Trim)

            ' Branch Kod '0', with the same columns and order as the OleDb text. The joins are
            ' written without nesting parentheses, and the bounds are @fldDateMotion and
            ' @fldDateMotion1. s_where follows the date range in every branch, so it must be empty
            ' or start with " and ". It may name only tables that all six branches join:
            ' tblMotionOutlay, tblArrivalOutlay, tblTypeOutlay and tblModelOutlay.
            sdaSQLMotion.SelectCommand.CommandText = "SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, " & _
                                                      "tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, " & _
                                                      "tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, " & _
                                                      "tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, " & _
                                                      "tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, " & _
                                                      "tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, " & _
                                                      "'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '0' AS Kod, " & _
                                                      "tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, " & _
                                                      "tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay " & _
                                                      "FROM tblMotionOutlay INNER JOIN tblSprPlace ON " & _
                                                      "tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN " & _
                                                      "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " & _
                                                      "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN " & _
                                                      "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN " & _
                                                      "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = " & _
                                                      "tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion1) " & s_where & sAdd

            ' Branch Kod '1' (person), bounded by @fldDateMotion2 and @fldDateMotion3 and filtered
            ' by sAdd.
            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, " & _
                                                    "tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, " & _
                                              "tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, " & _
                                              "tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, " & _
                                              "tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName as fldNetName, " & _
                                              "tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, " & _
                                              "tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, " & _
                                              "'xxx' AS fldNameDepot, " & _
                                              "'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '1' AS Kod, " & _
                                              "tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, " & _
                                              "tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay " & _
                                              "FROM tblMotionOutlay INNER JOIN tblSprPeople ON " & _
                                              "tblMotionOutlay.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN " & _
                                              "tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " & _
                                              "tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN " & _
                                              "tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN " & _
                                              "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = " & _
                                              "tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion2) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion3) " & s_where & sAdd

            ' Branch Kod '2' (depot), bounded by @fldDateMotion4 and @fldDateMotion5. It takes
            ' sAdd1, because sAdd names tblSprFirm, which this branch does not join.
            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, " & _
                                                    "tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, " & _
                                              "tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, " & _
                                              "tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, " & _
                                              "tblMotionOutlay.fldNote, " & _
                                              "'xxx' AS fldNamePlace, " & _
                                              "'xxx' AS fldNetName, 'xxx' AS fldHar, " & _
                                              "tblSprDepot.fldAdr AS fldAdr, " & _
                                              "'xxx' AS fldNameShop, " & _
                                              "'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, " & _
                                              "'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '2' AS Kod, " & _
                                              "tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, " & _
                                              "tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay " & _
                                              "FROM tblMotionOutlay INNER JOIN tblSprDepot ON " & _
                                              "tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot INNER JOIN " & _
                                              "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay " & _
                                              " INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion4) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion5) " & s_where & sAdd1

            ' Branch Kod '3' (device at a place), bounded by @fldDateMotion6 and @fldDateMotion7.
            ' The place comes through tblDevice.fldKodPlace.
            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, " & _
                                                    "tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, " & _
                                              "tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, " & _
                                              "tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, " & _
                                              "tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, " & _
                                              "tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, " & _
                                              "tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, " & _
                                              "tblSite.fldNameSite AS fldNameSite, " & _
                                              "'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, " & _
                                              "tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, " & _
                                              "tblDevice.fldInvNom AS fldInvNom, '3' AS Kod, " & _
                                              "tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, " & _
                                              "tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay " & _
                                              "FROM tblMotionOutlay INNER JOIN tblDevice ON " & _
                                              "tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN " & _
                                              "tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN " & _
                                              "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN " & _
                                              "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " & _
                                              "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN " & _
                                              "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN " & _
                                              "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN " & _
                                              "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay " & _
                                              "INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion6) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion7) " & s_where & sAdd

            ' Branch Kod '4' (device held by a person), bounded by @fldDateMotion8 and
            ' @fldDateMotion9.
            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, " & _
                                                    "tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, " & _
                                              "tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, " & _
                                              "tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, " & _
                                              "tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, " & _
                                              "tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, " & _
                                              "tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, " & _
                                              "tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, " & _
                                              "'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, " & _
                                              "tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, " & _
                                              "tblDevice.fldInvNom AS fldInvNom, '4' AS Kod, " & _
                                              "tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, " & _
                                              "tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay " & _
                                              "FROM tblMotionOutlay INNER JOIN tblDevice ON " & _
                                              "tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN " & _
                                              "tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN " & _
                                              "tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN " & _
                                              "tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " & _
                                              "tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN " & _
                                              "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN " & _
                                              "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN " & _
                                              "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay " & _
                                              "INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion8) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion9) " & s_where & sAdd

            ' Branch Kod '5' (device in a depot), bounded by @fldDateMotion10 and @fldDateMotion11
            ' and filtered by sAdd1.
            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, " & _
                                                    "tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, " & _
                                              "tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, " & _
                                              "tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, " & _
                                              "tblMotionOutlay.fldNote, " & _
                                              "'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, " & _
                                              "tblSprDepot.fldAdr AS fldAdr, " & _
                                              "'xxx' as fldNameShop, " & _
                                              "'xxx' AS fldNameFirm, " & _
                                              "'xxx' AS fldNameSite, " & _
                                              "tblSprDepot.fldName AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, " & _
                                              "tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '5' AS Kod, " & _
                                              "tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, " & _
                                              "tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay " & _
                                              "FROM tblMotionOutlay INNER JOIN tblDevice ON " & _
                                              "tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN " & _
                                              "tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot INNER JOIN " & _
                                              "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN " & _
                                              "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN " & _
                                              "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay " & _
                                              "INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion10) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion11) " & s_where & sAdd1

            ' Same overall ordering as the OleDb query, applied to the full union result.
            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " ORDER BY fldNameTypeOutlay, fldNameModelOutlay, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, " & _
                                                            "tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldDateMotion "
            ' Fills the table named tblMotionOutlay, which is the name MenuItem1_Click passes to
            ' the export.
            sdaSQLMotion.Fill(Ds_repo_OutlayRas1, "tblMotionOutlay")

        End If

        ' A fresh report instance for this form. It receives the dataset and every parameter
        ' before being handed to the viewer.
        Dim rp As New rp_OutlayRas

        ' s_where has already been appended to every branch and the query has run. Clearing it now
        ' keeps this filter from carrying over to the next code that reads it, while clearing it
        ' before Fill would have dropped the filter.
        s_where = ""
        ' Scratch variables that app_par reassigns on each call. They are declared here only
        ' because app_par takes them as arguments.
        Dim d As ParameterDiscreteValue = Nothing
        Dim pfd As ParameterFieldDefinition = Nothing
        Dim cv As ParameterValues = Nothing


        ' The whole dataset is passed as the source of the report's first table. This must happen
        ' after Fill for the report to see the rows.
        rp.Database.Tables.Item(0).SetDataSource(ds_repo_OutlayRas1)

        ' Each call sets one report parameter whose name matches the variable. The report must
        ' define a parameter field with each of these names.
        app_par(d, pfd, "s11", s11, cv, rp)
        app_par(d, pfd, "s12", s12, cv, rp)
        app_par(d, pfd, "s20", s20, cv, rp)
        ' The dates go to the report as the original strings rather than the parsed values. A
        ' blank start date therefore prints blank even though d_Def bounded the query.
        app_par(d, pfd, "d_x1_r", d_x1_r, cv, rp)
        app_par(d, pfd, "d_x2_r", d_x2_r, cv, rp)
        app_par(d, pfd, "s13", s13, cv, rp)
        app_par(d, pfd, "s14", s14, cv, rp)
        app_par(d, pfd, "s15", s15, cv, rp)
        app_par(d, pfd, "s16", s16, cv, rp)
        app_par(d, pfd, "s17", s17, cv, rp)
        app_par(d, pfd, "s18", s18, cv, rp)
        app_par(d, pfd, "s19", s19, cv, rp)
        app_par(d, pfd, "s21", s21, cv, rp)
        app_par(d, pfd, "s22", s22, cv, rp)
        app_par(d, pfd, "s23", s23, cv, rp)

        ' The report is bound only after all parameters are applied. rv1 then renders it with the
        ' current values.
        rv1.ReportSource = rp
        ' Hides the viewer's side panel.
        rv1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None

    End Sub

    ''' <summary>
    ''' Turns a value into text for a single-quoted SQL literal by doubling each quote, so a'b
    ''' becomes a''b. Convert.ToString yields an empty string for Nothing and for DBNull.
    ''' </summary>
    Private Shared Function SqlLiteral(ByVal v As Object) As String
        Return Convert.ToString(v).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Appends v as a discrete value to the named parameter's current values, then applies them.
    ''' Because it adds rather than replaces, calling it twice for one name on the same report
    ''' leaves two values. d and pfd are ByRef, so the caller ends up holding the last value and
    ''' definition; cv is ByVal, so the caller's cv is not changed.
    ''' </summary>
    Private Sub app_par(ByRef d As ParameterDiscreteValue, ByRef pfd As ParameterFieldDefinition, _
                        ByVal name As String, ByVal v As String, ByVal cv As ParameterValues, ByRef r As rp_OutlayRas)

        ' A new value object per call, so parameters set earlier keep their own values.
        d = New ParameterDiscreteValue
        pfd = r.DataDefinition.ParameterFields(name)
        d.Value = v
        ' Starts from the values the parameter already holds, rather than from an empty
        ' collection.
        cv = pfd.CurrentValues
        cv.Add(d)
        ' Writes the collection back to the definition; the value added above takes effect on the
        ' report through this call.
        pfd.ApplyCurrentValues(cv)

    End Sub

    ''' <summary>
    ''' Works like app_par, but looks the field up in the subreport named rname by using the
    ''' two-argument ParameterFields lookup.
    ''' </summary>
    Private Sub app_par_sub(ByRef d As ParameterDiscreteValue, ByRef pfd As ParameterFieldDefinition, _
                       ByVal name As String, ByVal v As String, ByVal cv As ParameterValues, ByRef r As rp_OutlayRas, ByVal rname As String)

        d = New ParameterDiscreteValue
        pfd = r.DataDefinition.ParameterFields(name, rname)
        d.Value = v
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)

    End Sub

    ''' <summary>
    ''' Exports the rows already held in Ds_repo_OutlayRas1 without running the query again, so the
    ''' data is what was loaded when the form was built. The two dates in mas, by contrast, are read
    ''' from d_x1_r and d_x2_r at click time.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim mas(,) As String
        Dim l_mas As Integer = 1
        ' ReDim mas(1, 2) makes a 2 by 3 array with indices 0..1 and 0..2. l_mas is the last row
        ' index, not a count. Column 0 holds a name and column 2 its value, while column 1 stays
        ' Nothing.
        ReDim mas(l_mas, 2)

        ' The names match the report parameter names used in init_comp for the same two dates.
        mas(0, 0) = "d_x1_r"
        mas(0, 2) = d_x1_r

        mas(1, 0) = "d_x2_r"
        mas(1, 2) = d_x2_r

        ' There is no Try/Finally, so the default cursor comes back only if the export returns
        ' normally.
        Me.Cursor = Cursors.WaitCursor
        ' Passes a template file name, the sheet name "List" and the dataset table by name. The
        ' table name must match the one the fill produced, which the SqlClient path sets
        ' explicitly as tblMotionOutlay.
        Export_At_Excel("OutlayRas.xlt", "List", Ds_repo_OutlayRas1, "tblMotionOutlay", 12, 12, True, 12, 12, mas, l_mas, False)
        Me.Cursor = Cursors.Default

    End Sub

End Class
