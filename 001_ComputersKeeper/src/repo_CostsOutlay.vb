' Builds a read-only cost report of outlay movements as a details list view and lets the user
' export it to an Excel template or re-sort it by column. The constructor sets captions and
' prepares data adapters for either an OleDb or a SqlClient connection, chosen by TypeOfVersion.
' The same step turns the current group's firm and depot codes into exclusion clauses. init_rep
' then binds the date ranges, runs one six-way UNION ALL query into a DataSet and looks up each
' row's payer with a query of its own. Each result row becomes a list view item whose cells are
' ordered to match the columns added just before.
Imports System.Data.OleDb
Imports System.Management
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
''' <summary>
''' A form inheriting from parent. Lang, TypeOfVersion, S_Con, S_Con1, NameGr, Str_Name_Adm, KodGr,
''' the d_x* date strings, d_Def, s_where, lsv and Export_At_Excel are used here but not declared in
''' this class, so they must be set before the constructor runs.
''' </summary>
Public Class repo_CostsOutlay
    Inherits parent
    ''' <summary>
    ''' Column captions and message texts, in Russian by default; init_comp swaps them for English
    ''' when Lang is "2". They must hold their final values before init_rep adds the list view
    ''' columns, because the columns copy the text once.
    ''' </summary>
    Dim s3 As String = "Наименование"
    Dim s4 As String = "Дата оплаты"
    Dim s5 As String = "Плательщик"
    Dim s6 As String = "Сумма"
    Dim s7 As String = "Курс на дату оплаты"
    Dim s8 As String = "Сумма в валюте"
    Dim s9 As String = "Отдел"
    Dim s10 As String = "Сотрудник"
    Dim s11 As String = "Дополнение"
    Dim s12 As String = "Примечание"
    Dim s20 As String = "Excel не найден."
    ''' <summary>
    ''' Appended to the employee cell when a movement row comes from a device branch, so that a
    ''' place or person holding a device reads differently from one receiving the outlay directly.
    ''' </summary>
    Dim s21 As String = " - в устройстве"
    Dim s22 As String = "Дата выдачи"
    Dim s23 As String = "Должность"

    ''' <summary>
    ''' SqlClient objects, created only when TypeOfVersion is "1"; odc1 is shared by the group
    ''' lookups, the motion query and the per-row payer lookup.
    ''' </summary>
    Dim odc1 As SqlClient.SqlConnection
    Dim sdaSQLFirm, sdaSQLMotion As SqlClient.SqlDataAdapter
    Dim cb1, cb2 As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' OleDb counterparts of the SqlClient objects above, created only when TypeOfVersion is "0".
    ''' Exactly one of the two sets is built, and every later step branches on the same flag to pick
    ''' the matching one.
    ''' </summary>
    Dim odc As OleDbConnection
    Dim sdaFirm, sdaMotion As OleDbDataAdapter
    Dim c1, c2 As OleDbCommandBuilder

    ''' <summary>
    ''' Holds the report data. The motion query fills it first under the name "tblSprDop", so that
    ''' table is Tables(0); the payer lookup later adds "tblSprFirm", which becomes Tables(1). Code
    ''' below reads both tables by index, so the order of the two Fill calls matters.
    ''' </summary>
    Dim Ds_repo_SeleCostsOutlayR1 As DataSet = New DataSet
    ''' <summary>
    ''' Twelve cells (indices 0 to 11) for one list view row. Each index must match the position of
    ''' the column added in init_rep, for example s(9) lands under the s23 position caption.
    ''' </summary>
    Dim s(11) As String  ' количество столбцов (значения)
    Dim itm As ListViewItem

    ''' <summary>
    ''' Adapters that read the current group's rows from tblGrFirm and tblGrDepot; they are created
    ''' only when the user's group is not the admin group.
    ''' </summary>
    Dim sdaGrFirm, sdaGrDepot As OleDbDataAdapter
    Dim cmGrFirm, cmGrDepot As OleDbCommandBuilder

    ''' <summary>
    ''' Receives the group tables "tblGrFirm" and "tblGrDepot"; drGr is the loop variable shared by
    ''' both scans in init_comp.
    ''' </summary>
    Dim dsGr As DataSet = New DataSet
    Dim drGr As DataRow

    Dim sdaSQLGrFirm, sdaSQLGrDepot As SqlClient.SqlDataAdapter
    Dim cmSQLGrFirm, cmSQLGrDepot As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' Extra WHERE text that excludes every firm code listed for the group. It is empty for the
    ''' admin group, and when the group lists no firms, so the query then runs unfiltered.
    ''' </summary>
    Dim sAdd As String = ""
    ''' <summary>
    ''' Same as sAdd but for depot codes; it is appended to the two depot branches, which join
    ''' tblSprDepot instead of tblSprFirm.
    ''' </summary>
    Dim sAdd1 As String = ""

    ''' <summary>
    ''' InitializeComponent must run first, because init_comp ends in init_rep, which adds columns
    ''' and items to lsv and so needs the designer-created controls.
    ''' </summary>
    Sub New()

        InitializeComponent()
        init_comp()
    End Sub

#Region "Init"
    ''' <summary>
    ''' Doubles every single quote so a code can be placed inside a quoted SQL literal; for example
    ''' O'K becomes O''K. Calling ToString on a null value raises NullReferenceException here.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return value.ToString().Replace("'", "''")
    End Function

    ''' <summary>
    ''' Sets the captions, builds the group exclusion text and creates the adapters for the active
    ''' connection type, then calls init_rep to load the data. It is called once, from the
    ''' constructor, so sAdd and sAdd1 are built only once and are not reset here.
    ''' </summary>
    Private Sub init_comp()
        ' Only the value "2" switches to English; any other Lang value keeps the Russian defaults.
        If Lang = "2" Then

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
            s21 = " - in device"

            s22 = "Date of output"
            s23 = "Position"

        End If


        ' OleDb path. The connection is not opened here; the adapter's Fill opens and closes it
        ' itself.
        If TypeOfVersion = "0" Then
            odc = New OleDbConnection(S_Con)
            ' The admin group sees every firm and depot. Any other group has its tblGrFirm and
            ' tblGrDepot rows read for KodGr and turned into exclusion clauses.
            If NameGr <> Str_Name_Adm Then
                ' The OleDb placeholder is positional, so the name given to AddWithValue only
                ' labels the value; it still binds to the one "?" in the text.
                sdaGrFirm = New OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", odc)
                sdaGrFirm.SelectCommand.Parameters.AddWithValue("fldKodGr", KodGr)
                cmGrFirm = New OleDbCommandBuilder(sdaGrFirm)
                sdaGrFirm.Fill(dsGr, "tblGrFirm")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    ' Joins one "<>" test per group row with " and ". With codes 5 and 7 the first
                    ' pass gives " tblSprFirm.fldKodFirm<>'5' " and the second appends " and
                    ' tblSprFirm.fldKodFirm<>'7' ", so the query keeps only firms other than both.
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblSprFirm.fldKodFirm<>'" + SqlText(drGr("fldKodFirm")) + "' "
                Next
                ' The leading " and " lets the text be pasted straight after the other WHERE
                ' conditions; with no group rows sAdd stays empty and adds nothing.
                If sAdd <> "" Then sAdd = " and " & sAdd

                ' Depot codes of the group are read into the same dsGr under a second table name,
                ' so the firm rows remain available.
                sdaGrDepot = New OleDbDataAdapter("select * from tblGrDepot where fldKodGr=? ", odc)
                sdaGrDepot.SelectCommand.Parameters.AddWithValue("fldKodGr", KodGr)
                cmGrDepot = New OleDbCommandBuilder(sdaGrDepot)
                sdaGrDepot.Fill(dsGr, "tblGrDepot")
                For Each drGr In dsGr.Tables("tblGrDepot").Rows
                    ' Same joining rule as for firms, built from the fldKodDepot column and
                    ' referring to tblSprDepot.
                    sAdd1 = sAdd1 + IIf(sAdd1 <> "", " and ", "") + " tblSprDepot.fldKodDepot<>'" + SqlText(drGr("fldKodDepot")) + "' "
                Next
                If sAdd1 <> "" Then sAdd1 = " and " & sAdd1
            End If

            ' This aggregate text is replaced by a plain lookup on fldKodFirm before each fill in
            ' init_rep, so only the adapter and its connection carry over from here.
            sdaFirm = New OleDbDataAdapter("SELECT max(tblSprFirm.fldName) as fldName, max(tblSprFirm.fldKodFirm) as fldKodFirm FROM (tblSprFirm INNER JOIN tblArrivalOutlay ON tblSprFirm.fldKodFirm=tblArrivalOutlay.fldKodPayer) INNER JOIN tblMotionOutlay ON tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay  ", odc)
            c1 = New OleDbCommandBuilder(sdaFirm)

            ' Placeholder text with two markers; init_rep overwrites CommandText with the
            ' six-branch union before filling, while the parameter collection built below is kept.
            sdaMotion = New OleDbDataAdapter("SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '0' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) ", odc)
            c2 = New OleDbCommandBuilder(sdaMotion)
            ' OleDb binds "?" markers by position, not by name. Each union branch in init_rep has
            ' four markers in the order arrival date from, arrival date to, motion date from,
            ' motion date to. The parameters are therefore added in groups of four in exactly that
            ' order: fldDate, fldDate1, fldDateMotion, fldDateMotion1, then the same for indices 2
            ' and 3, and so on up to 10 and 11. Reordering any Add breaks the binding.
            sdaMotion.SelectCommand.Parameters.Add("fldDate", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDate1", OleDbType.DBDate)

            ' Motion date bounds of the first branch; they follow its two arrival date bounds to
            ' keep the positional order.
            sdaMotion.SelectCommand.Parameters.Add("fldDateMotion", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDateMotion1", OleDbType.DBDate)

            ' Second branch, and each block below is one more branch; 24 parameters in all serve
            ' the six SELECTs of the union.
            sdaMotion.SelectCommand.Parameters.Add("fldDate2", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDate3", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDateMotion2", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDateMotion3", OleDbType.DBDate)

            sdaMotion.SelectCommand.Parameters.Add("fldDate4", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDate5", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDateMotion4", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDateMotion5", OleDbType.DBDate)

            sdaMotion.SelectCommand.Parameters.Add("fldDate6", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDate7", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDateMotion6", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDateMotion7", OleDbType.DBDate)

            sdaMotion.SelectCommand.Parameters.Add("fldDate8", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDate9", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDateMotion8", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDateMotion9", OleDbType.DBDate)

            sdaMotion.SelectCommand.Parameters.Add("fldDate10", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDate11", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDateMotion10", OleDbType.DBDate)
            sdaMotion.SelectCommand.Parameters.Add("fldDateMotion11", OleDbType.DBDate)
        End If


        ' SqlClient path, built the same way as the OleDb path but with named parameters.
        If TypeOfVersion = "1" Then
            odc1 = New SqlClient.SqlConnection(S_Con1)
            If NameGr <> Str_Name_Adm Then
                ' Unlike OleDb, the "@fldKodGr" name in the text is what binds the value.
                sdaSQLGrFirm = New SqlClient.SqlDataAdapter("select * from tblGrFirm where fldKodGr=@fldKodGr ", odc1)
                sdaSQLGrFirm.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
                cmSQLGrFirm = New SqlClient.SqlCommandBuilder(sdaSQLGrFirm)
                sdaSQLGrFirm.Fill(dsGr, "tblGrFirm")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblSprFirm.fldKodFirm<>'" + SqlText(drGr("fldKodFirm")) + "' "
                Next
                If sAdd <> "" Then sAdd = " and " & sAdd

                sdaSQLGrDepot = New SqlClient.SqlDataAdapter("select * from tblGrDepot where fldKodGr=@fldKodGr ", odc1)
                sdaSQLGrDepot.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
                cmSQLGrDepot = New SqlClient.SqlCommandBuilder(sdaSQLGrDepot)
                sdaSQLGrDepot.Fill(dsGr, "tblGrDepot")
                For Each drGr In dsGr.Tables("tblGrDepot").Rows
                    sAdd1 = sAdd1 + IIf(sAdd1 <> "", " and ", "") + " tblSprDepot.fldKodDepot<>'" + SqlText(drGr("fldKodDepot")) + "' "
                Next
                If sAdd1 <> "" Then sAdd1 = " and " & sAdd1
            End If

            ' Like the OleDb firm adapter, its text is replaced by a single-firm lookup before
            ' each fill.
            sdaSQLFirm = New SqlClient.SqlDataAdapter("SELECT max(tblSprFirm.fldName) as fldName, max(tblSprFirm.fldKodFirm) as fldKodFirm FROM tblSprFirm INNER JOIN tblArrivalOutlay ON tblSprFirm.fldKodFirm=tblArrivalOutlay.fldKodPayer INNER JOIN tblMotionOutlay ON tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay  ", odc1)
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQLFirm)

            ' Temporary text; init_rep replaces it with the union that refers to all 24 named
            ' parameters.
            sdaSQLMotion = New SqlClient.SqlDataAdapter("SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '0' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) ", odc1)
            cb2 = New SqlClient.SqlCommandBuilder(sdaSQLMotion)
            ' Named parameters bind by name, so the order of these Add calls does not matter here,
            ' unlike the OleDb list. Each name must still appear in the union text set in
            ' init_rep.
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate1", SqlDbType.DateTime)

            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate2", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate3", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate4", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate5", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate6", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate7", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate8", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate9", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate10", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate11", SqlDbType.DateTime)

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

        init_rep()
    End Sub

    ''' <summary>
    ''' Binds the four date bounds into every branch's parameters, runs the union query into
    ''' Tables(0) and adds the list view columns. For each result row it then looks up the payer
    ''' name, computes the two sums, picks department, employee and position texts from the
    ''' branch-specific columns and adds one list view item.
    ''' </summary>
    Private Sub init_rep()

        Dim i As Int32
        Dim Pr_Add As String
        Try
            ' On the first call the DataSet has no tables yet, so indexing Tables(0) throws and
            ' the empty Catch ignores it; if a table exists, its old rows are removed before
            ' refilling.
            Ds_repo_SeleCostsOutlayR1.Tables(0).Rows.Clear()
        Catch e As Exception
        End Try

        ' An empty lower arrival date is replaced by d_Def instead of being left open. The
        ' even-numbered fldDate parameters are the lower bounds of all six branches, so they all
        ' receive the same value.
        If Trim(d_x1) <> "" Then
            If TypeOfVersion = "0" Then
                ' CDate parses with the current culture and throws InvalidCastException on text it
                ' cannot read; nothing here catches that.
                sdaMotion.SelectCommand.Parameters("fldDate").Value = CDate(d_x1.Trim)
                sdaMotion.SelectCommand.Parameters("fldDate2").Value = CDate(d_x1.Trim)
                sdaMotion.SelectCommand.Parameters("fldDate4").Value = CDate(d_x1.Trim)
                sdaMotion.SelectCommand.Parameters("fldDate6").Value = CDate(d_x1.Trim)
                sdaMotion.SelectCommand.Parameters("fldDate8").Value = CDate(d_x1.Trim)
                sdaMotion.SelectCommand.Parameters("fldDate10").Value = CDate(d_x1.Trim)

            End If
            If TypeOfVersion = "1" Then

                sdaSQLMotion.SelectCommand.Parameters("@fldDate").Value = CDate(d_x1.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDate2").Value = CDate(d_x1.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDate4").Value = CDate(d_x1.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDate6").Value = CDate(d_x1.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDate8").Value = CDate(d_x1.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDate10").Value = CDate(d_x1.Trim)

            End If
        Else
            ' d_Def is the fallback lower bound used when the user gave no start date.
            If TypeOfVersion = "0" Then
                sdaMotion.SelectCommand.Parameters("fldDate").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDate2").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDate4").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDate6").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDate8").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDate10").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLMotion.SelectCommand.Parameters("@fldDate").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDate2").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDate4").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDate6").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDate8").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDate10").Value = d_Def
            End If

        End If


        ' The upper arrival date has no fallback: d_x2 must always hold a parsable date, or CDate
        ' throws before any query runs. The odd-numbered parameters are the upper bounds of the
        ' six branches.
        If TypeOfVersion = "0" Then
            sdaMotion.SelectCommand.Parameters("fldDate1").Value = CDate(d_x2.Trim)
            sdaMotion.SelectCommand.Parameters("fldDate3").Value = CDate(d_x2.Trim)
            sdaMotion.SelectCommand.Parameters("fldDate5").Value = CDate(d_x2.Trim)
            sdaMotion.SelectCommand.Parameters("fldDate7").Value = CDate(d_x2.Trim)
            sdaMotion.SelectCommand.Parameters("fldDate9").Value = CDate(d_x2.Trim)
            sdaMotion.SelectCommand.Parameters("fldDate11").Value = CDate(d_x2.Trim)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLMotion.SelectCommand.Parameters("@fldDate1").Value = CDate(d_x2.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDate3").Value = CDate(d_x2.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDate5").Value = CDate(d_x2.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDate7").Value = CDate(d_x2.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDate9").Value = CDate(d_x2.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDate11").Value = CDate(d_x2.Trim)
        End If

        ' Motion dates follow the same rule as arrival dates: an empty lower bound falls back to
        ' d_Def, and the even-numbered fldDateMotion parameters carry it to every branch.
        If Trim(d_x1_r) <> "" Then
            If TypeOfVersion = "0" Then
                sdaMotion.SelectCommand.Parameters("fldDateMotion").Value = CDate(d_x1_r.Trim)
                sdaMotion.SelectCommand.Parameters("fldDateMotion2").Value = CDate(d_x1_r.Trim)
                sdaMotion.SelectCommand.Parameters("fldDateMotion4").Value = CDate(d_x1_r.Trim)
                sdaMotion.SelectCommand.Parameters("fldDateMotion6").Value = CDate(d_x1_r.Trim)
                sdaMotion.SelectCommand.Parameters("fldDateMotion8").Value = CDate(d_x1_r.Trim)
                sdaMotion.SelectCommand.Parameters("fldDateMotion10").Value = CDate(d_x1_r.Trim)

            End If
            If TypeOfVersion = "1" Then
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion").Value = CDate(d_x1_r.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion2").Value = CDate(d_x1_r.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion4").Value = CDate(d_x1_r.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion6").Value = CDate(d_x1_r.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion8").Value = CDate(d_x1_r.Trim)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion10").Value = CDate(d_x1_r.Trim)

            End If
        Else
            If TypeOfVersion = "0" Then
                sdaMotion.SelectCommand.Parameters("fldDateMotion").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDateMotion2").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDateMotion4").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDateMotion6").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDateMotion8").Value = d_Def
                sdaMotion.SelectCommand.Parameters("fldDateMotion10").Value = d_Def

            End If
            If TypeOfVersion = "1" Then
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion2").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion4").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion6").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion8").Value = d_Def
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion10").Value = d_Def

            End If
        End If


        ' Upper motion bound for all six branches, taken from d_x2_r, which like d_x2 must parse
        ' as a date.
        If TypeOfVersion = "0" Then
            sdaMotion.SelectCommand.Parameters("fldDateMotion1").Value = CDate(d_x2_r.Trim)
            sdaMotion.SelectCommand.Parameters("fldDateMotion3").Value = CDate(d_x2_r.Trim)
            sdaMotion.SelectCommand.Parameters("fldDateMotion5").Value = CDate(d_x2_r.Trim)
            sdaMotion.SelectCommand.Parameters("fldDateMotion7").Value = CDate(d_x2_r.Trim)
            sdaMotion.SelectCommand.Parameters("fldDateMotion9").Value = CDate(d_x2_r.Trim)
            sdaMotion.SelectCommand.Parameters("fldDateMotion11").Value = CDate(d_x2_r.Trim)

            ' Branch Kod '0': an outlay moved to a place. Place, shop, firm and site come through
            ' the place record. Columns a branch cannot supply are filled with the text 'xxx', so
            ' all six SELECTs return the same 32 columns in the same order, which UNION ALL
            ' requires. The row loop later tests for 'xxx' to tell the branches apart. s_where and
            ' sAdd are appended to each branch's WHERE, so any table named in s_where must be
            ' joined in every branch.
            sdaMotion.SelectCommand.CommandText = "SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '0' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM (((((((tblMotionOutlay INNER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) and (tblMotionOutlay.fldDateMotion>=?) and (tblMotionOutlay.fldDateMotion<=?) " & s_where & sAdd
            ' Branch Kod '1': an outlay moved to a person. The person's fldFio, fldNetName, fldDol
            ' and fldAdr are aliased as the place columns, so fldNamePlace holds a person name and
            ' fldHar a position in these rows.
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '1' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM (((((((tblMotionOutlay INNER JOIN tblSprPeople ON tblMotionOutlay.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?)  and (tblMotionOutlay.fldDateMotion>=?) and (tblMotionOutlay.fldDateMotion<=?) " & s_where & sAdd
            ' Branch Kod '2': an outlay moved to a depot. Only the depot name and address are
            ' real; firm, shop and site are 'xxx'. It appends sAdd1 rather than sAdd because
            ' tblSprFirm is not joined here and the depot exclusions refer to tblSprDepot.
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '2' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM ((((tblMotionOutlay INNER JOIN tblSprDepot ON tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay)  INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?)  and (tblMotionOutlay.fldDateMotion>=?) and (tblMotionOutlay.fldDateMotion<=?) " & s_where & sAdd1
            ' Branch Kod '3': an outlay moved into a device that stands at a place. Device type,
            ' model, serial and inventory number are filled, and a real fldNameModel is what later
            ' adds the " - in device" suffix. The OleDb text nests every join in parentheses while
            ' the SqlClient text lists them flat, so an edit to one form must be repeated in the
            ' other.
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '3' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM ((((((((((tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?)   and (tblMotionOutlay.fldDateMotion>=?) and (tblMotionOutlay.fldDateMotion<=?) " & s_where & sAdd
            ' Branch Kod '4': an outlay moved into a device assigned to a person, with location
            ' data taken through tblSprPeople.
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '4' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM ((((((((((tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?)  and (tblMotionOutlay.fldDateMotion>=?) and (tblMotionOutlay.fldDateMotion<=?) " & s_where & sAdd
            ' Branch Kod '5': an outlay moved into a device kept in a depot. Like Kod '2', it uses
            ' the depot exclusion text sAdd1.
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' as fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '5' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM (((((((tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?)  and (tblMotionOutlay.fldDateMotion>=?) and (tblMotionOutlay.fldDateMotion<=?) " & s_where & sAdd1
            ' One ORDER BY for the whole union: rows are grouped by outlay type and model, then by
            ' destination keys, then by motion date. The list view shows them in this order until
            ' a column is clicked.
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " ORDER BY fldNameTypeOutlay, fldNameModelOutlay, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldDateMotion "

            ' The first Fill creates the table named "tblSprDop", which therefore becomes
            ' Tables(0). Fill opens and closes the connection itself.
            sdaMotion.Fill(Ds_repo_SeleCostsOutlayR1, "tblSprDop")
        End If

        If TypeOfVersion = "1" Then
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion1").Value = CDate(d_x2_r.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion3").Value = CDate(d_x2_r.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion5").Value = CDate(d_x2_r.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion7").Value = CDate(d_x2_r.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion9").Value = CDate(d_x2_r.Trim)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion11").Value = CDate(d_x2_r.Trim)

            ' SqlClient form of the same six branches, in the same column order and with the same
            ' Kod values. Each branch uses its own pair of numbered date parameters,
            ' @fldDate/@fldDate1 through @fldDate10/@fldDate11, all holding the same values set
            ' above.
            sdaSQLMotion.SelectCommand.CommandText = "SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '0' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) and (tblMotionOutlay.fldDateMotion>=@fldDateMotion) and (tblMotionOutlay.fldDateMotion<=@fldDateMotion1) " & s_where & sAdd
            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '1' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblSprPeople ON tblMotionOutlay.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate2) AND (tblArrivalOutlay.fldDate <= @fldDate3)  and (tblMotionOutlay.fldDateMotion>=@fldDateMotion2) and (tblMotionOutlay.fldDateMotion<=@fldDateMotion3) " & s_where & sAdd
            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '2' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblSprDepot ON tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate4) AND (tblArrivalOutlay.fldDate <= @fldDate5)  and (tblMotionOutlay.fldDateMotion>=@fldDateMotion4) and (tblMotionOutlay.fldDateMotion<=@fldDateMotion5) " & s_where & sAdd1
            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '3' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate6) AND (tblArrivalOutlay.fldDate <= @fldDate7)   and (tblMotionOutlay.fldDateMotion>=@fldDateMotion6) and (tblMotionOutlay.fldDateMotion<=@fldDateMotion7) " & s_where & sAdd
            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '4' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate8) AND (tblArrivalOutlay.fldDate <= @fldDate9)  and (tblMotionOutlay.fldDateMotion>=@fldDateMotion8) and (tblMotionOutlay.fldDateMotion<=@fldDateMotion9) " & s_where & sAdd
            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' as fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '5' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate10) AND (tblArrivalOutlay.fldDate <= @fldDate11)  and (tblMotionOutlay.fldDateMotion>=@fldDateMotion10) and (tblMotionOutlay.fldDateMotion<=@fldDateMotion11) " & s_where & sAdd1
            sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " ORDER BY fldNameTypeOutlay, fldNameModelOutlay, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldDateMotion "

            ' Same target table name as the OleDb path, so the rest of init_rep reads Tables(0)
            ' for either connection type.
            sdaSQLMotion.Fill(Ds_repo_SeleCostsOutlayR1, "tblSprDop")
        End If

        ' Twelve columns in the order the s array is filled below: name, pay date, output date,
        ' payer, sum, course, currency sum, department, employee, position, addition and note.
        lsv.View = View.Details
        lsv.Columns.Add(s3, 300, HorizontalAlignment.Left)
        lsv.Columns.Add(s4, 90, HorizontalAlignment.Center)
        lsv.Columns.Add(s22, 90, HorizontalAlignment.Center)
        lsv.Columns.Add(s5, 250, HorizontalAlignment.Left)
        lsv.Columns.Add(s6, 90, HorizontalAlignment.Center)
        lsv.Columns.Add(s7, 90, HorizontalAlignment.Center)
        lsv.Columns.Add(s8, 90, HorizontalAlignment.Center)
        lsv.Columns.Add(s9, 350, HorizontalAlignment.Left)
        lsv.Columns.Add(s10, 200, HorizontalAlignment.Left)
        lsv.Columns.Add(s23, 200, HorizontalAlignment.Left)
        lsv.Columns.Add(s11, 150, HorizontalAlignment.Left)
        lsv.Columns.Add(s12, 200, HorizontalAlignment.Left)


        ' Pr12 collects the department text and Pr14 the employee text. Both are reset for every
        ' row, so a value from one row never carries into the next.
        Dim Pr12, Pr14 As String

        Pr12 = ""
        Pr14 = ""
        Pr_Add = ""

        ' With an empty result no items are added, but the column headers remain.
        If Ds_repo_SeleCostsOutlayR1.Tables(0).Rows.Count > 0 Then

            For i = 0 To Ds_repo_SeleCostsOutlayR1.Tables(0).Rows.Count - 1
                ' Any failure while building one row, such as a DBNull where Trim or a String
                ' conversion is expected, shows its message in a box; that row is not added and
                ' the loop goes on with the next row.
                Try
                    ' Name cell: outlay type followed by the model in brackets, for example a type
                    ' "Cable" and model "UTP" give "Cable ( UTP )".
                    s(0) = Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldNameTypeOutlay").Trim + " ( " + Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldNameModelOutlay").Trim + " )"

                    ' ToString keeps the time part of the pay date, while the output date below is
                    ' cut to the short date form.
                    s(1) = Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldPayDate").ToString

                    s(2) = Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldDateMotion").ToShortDateString

                    ' Tables(1) does not exist before the first payer lookup, so on the first row
                    ' the Clear throws and is ignored. Later rows clear it, so Rows(0) below
                    ' always belongs to the current payer.
                    Try
                        Ds_repo_SeleCostsOutlayR1.Tables(1).Rows.Clear()
                    Catch ee As Exception
                    End Try

                    ' A separate query per row fetches the payer firm by fldKodPayer. The command
                    ' text and parameters are rebuilt every time because OleDb binds by position
                    ' and the previous value must not linger.
                    If TypeOfVersion = "0" Then
                        sdaFirm.SelectCommand.CommandText = "SELECT tblSprFirm.fldName as fldNameFirm, tblSprFirm.fldKodFirm FROM tblSprFirm WHERE fldKodFirm=?"
                        sdaFirm.SelectCommand.Parameters.Clear()
                        sdaFirm.SelectCommand.Parameters.AddWithValue("fldKodFirm", Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldKodPayer"))
                        sdaFirm.Fill(Ds_repo_SeleCostsOutlayR1, "tblSprFirm")
                    End If
                    If TypeOfVersion = "1" Then
                        sdaSQLFirm.SelectCommand.CommandText = "SELECT tblSprFirm.fldName as fldNameFirm, tblSprFirm.fldKodFirm FROM tblSprFirm WHERE fldKodFirm=@fldKodFirm"
                        sdaSQLFirm.SelectCommand.Parameters.Clear()
                        sdaSQLFirm.SelectCommand.Parameters.AddWithValue("@fldKodFirm", Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldKodPayer"))
                        sdaSQLFirm.Fill(Ds_repo_SeleCostsOutlayR1, "tblSprFirm")
                    End If

                    ' An unknown payer code returns no rows and leaves the payer cell empty rather
                    ' than failing.
                    If Ds_repo_SeleCostsOutlayR1.Tables(1).Rows.Count > 0 Then
                        s(3) = Ds_repo_SeleCostsOutlayR1.Tables(1).Rows(0).Item("fldNameFirm")
                    Else
                        s(3) = ""
                    End If

                    ' Sum is price times moved quantity, rounded to two decimals; a price of 12.5
                    ' and a quantity of 4 give 50. The values are multiplied through late-bound
                    ' Objects.
                    s(4) = Math.Round(Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldPrice") * Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldQMotion"), 2)

                    ' Course is shown as stored. The currency sum uses fldPriceU with the same
                    ' quantity and rounding as the main sum.
                    s(5) = Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldCourseU")
                    s(6) = Math.Round(Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldPriceU") * Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldQMotion"), 2)

                    Pr14 = ""
                    Pr12 = ""
                    ' Depot rows (Kod '2' and '5') have a real fldNameDepot and show only the
                    ' depot name as the department. All other rows build "firm-shop-site"; a firm
                    ' "A", shop "B" and site "C" give "A-B-C".
                    If Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldNameDepot").Trim <> "xxx" Then
                        Pr12 = Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldNameDepot").Trim
                    Else
                        Pr12 = Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldNameFirm").Trim + "-" + Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldNameShop").Trim + "-" + Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldNameSite").Trim
                        ' Employee cell: the place name or the person's name, whichever the branch
                        ' put into fldNamePlace; depot rows carry 'xxx' there and leave the cell
                        ' empty.
                        If Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldNamePlace").Trim <> "xxx" Then
                            Pr14 = Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldNamePlace").Trim
                            ' Only the device branches fill fldNameModel, so only those rows get
                            ' the s21 suffix, for example "Room 5 - in device".
                            If Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldNameModel").Trim <> "xxx" Then
                                Pr14 = Pr14 + s21
                            End If
                        End If
                    End If
                    Pr_Add = ""
                    ' Position cell: fldHar holds the place's fldHar or the person's fldDol,
                    ' depending on the branch, and stays empty for depot rows.
                    If Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldHar").Trim <> "xxx" Then
                        Pr_Add = Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldHar").Trim
                    End If

                    s(7) = Pr12
                    s(8) = Pr14
                    s(9) = Pr_Add

                    ' Assigning these Objects to the String array raises an error for DBNull,
                    ' which the row's Catch reports.
                    s(10) = Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldNameDop")

                    s(11) = Ds_repo_SeleCostsOutlayR1.Tables(0).Rows(i).Item("fldNote")

                    ' The item copies the twelve cells in index order, so s(0) is the item text
                    ' and s(1) to s(11) become its subitems under the matching columns.
                    itm = New ListViewItem(s)
                    lsv.Items.Add(itm)

                Catch ex As Exception
                    ' The message is shown for each failing row, so a systematic error produces
                    ' one box per row.
                    MsgBox(ex.Message)
                End Try
            Next
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Exports the list view through Export_At_Excel with the CostsOutlay.xlt template and the
    ''' "List" sheet, showing a wait cursor while it runs.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim COUNT As Integer = 11
        ' A 12 by 5 array (upper bounds 11 and 4). Column 0 holds a field name and column 4 the
        ' list view column index as text; columns 1 to 3 are left Nothing here.
        Dim m_Excel(COUNT, 4) As String
        m_Excel(0, 0) = "fldNameTypeOutlayModel" : m_Excel(0, 4) = "0"
        m_Excel(1, 0) = "fldPayDate" : m_Excel(1, 4) = "1"
        m_Excel(2, 0) = "fldDateMotion" : m_Excel(2, 4) = "2"
        m_Excel(3, 0) = "fldNameFirm" : m_Excel(3, 4) = "3"
        m_Excel(4, 0) = "fldSum" : m_Excel(4, 4) = "4"
        m_Excel(5, 0) = "fldCourseU" : m_Excel(5, 4) = "5"
        m_Excel(6, 0) = "fldSumU" : m_Excel(6, 4) = "6"
        m_Excel(7, 0) = "s_Ot" : m_Excel(7, 4) = "7"
        m_Excel(8, 0) = "s_S" : m_Excel(8, 4) = "8"
        ' Rows 9 to 11 are not in list view order: fldNameDop reads column 10, fldNote column 11,
        ' and sDs column 9, the position column. Keep these indices in step with the column order
        ' set in init_rep.
        m_Excel(9, 0) = "fldNameDop" : m_Excel(9, 4) = "10"
        m_Excel(10, 0) = "fldNote" : m_Excel(10, 4) = "11"
        m_Excel(11, 0) = "sDs" : m_Excel(11, 4) = "9"

        Cursor = Cursors.WaitCursor

        ' COUNT is the upper bound of the first dimension, 11, not the row count of 12.
        Export_At_Excel(m_Excel, COUNT, "CostsOutlay.xlt", "List", lsv, 15, 15, True, False)

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Clicking a header sorts the list by that column and passes the column index and list view to
    ''' Mset_header.
    ''' </summary>
    Private Sub lsv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv.ColumnClick
        ' Assigning a new comparer to ListViewItemSorter makes the ListView sort at once by the
        ' clicked column; a new comparer is made on every click.
        lsv.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub
End Class
