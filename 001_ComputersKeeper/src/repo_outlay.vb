Imports System.Data.OleDb
Imports System.Data.SqlClient
''' <summary>
''' Report form for goods arrivals and their later movements. When it is built, it queries both over
''' date ranges, loads the rows into Ds_repo_outlay1, binds that dataset to an rp_outlay report
''' shown in rv1 and fills the report's caption and date parameters. TypeOfVersion picks the data
''' path: "0" uses the OleDb adapters sdaKart and sdaMotion over odc, and "1" uses SqlClient
''' adapters built here over S_Con1. No other value loads any rows. Every input (dates, kShow,
''' filters, group) comes from shared variables, so they must be set before the form is created.
''' </summary>
Public Class repo_outlay

#Region "Vars"
    ''' <summary>
    ''' Caption texts passed to the report as parameters with the same names, so s1 goes to
    ''' parameter "s1" and so on. The initial values are the Russian captions. init_comp replaces
    ''' each of them with English text when Lang is "2" and leaves them as they are otherwise. s1 to
    ''' s12 and s20 feed the main report; the rest feed the subreport named "rasxod".
    ''' </summary>
    Dim s1 As String = "Картотека поступлений товаров"
    Dim s2 As String = "за период с"
    Dim s3 As String = "по"
    ''' <summary>
    ''' The vbCr splits this caption into two parts. The English replacements for s4, s6 and s7 keep
    ''' the same break, so the report gets a two-part caption in either language.
    ''' </summary>
    Dim s4 As String = "Дата" & vbCr & "поступления"
    Dim s5 As String = "Наименование товара"
    Dim s6 As String = "Счет-фактура" & vbCr & "дата"
    Dim s7 As String = "Количество" & vbCr & "товара"
    Dim s8 As String = "Сумма"
    Dim s9 As String = "Ед.изм"
    Dim s10 As String = "Поставщик"
    Dim s11 As String = "Подпись"
    Dim s12 As String = "Дата"
    Dim s13 As String = "Расход товаров за период с"
    Dim s14 As String = "по"
    Dim s15 As String = "Получатель, дата расхода, количество, сумма, примечание"
    Dim s16 As String = "Итого"
    Dim s17 As String = "Всего"
    Dim s18 As String = "Раб.место"
    Dim s19 As String = "Склад: "
    Dim s20 As String = "Лист"
    Dim s21 As String = "Устройство: "
    ''' <summary>
    ''' s22 and s23 start and end with spaces, but they go through app_par_sub, which trims its
    ''' value. The subreport therefore receives them without those spaces: " ser.N " arrives as
    ''' "ser.N".
    ''' </summary>
    Dim s22 As String = ") инв.№ "
    Dim s23 As String = " сер.№ "


    'SQL server
    Dim odc1 As SqlConnection
    ''' <summary>
    ''' SqlClient counterparts of sdaKart and sdaMotion. init_comp creates them when TypeOfVersion
    ''' is "1"; in OleDb mode they stay Nothing.
    ''' </summary>
    Dim sdaSQLMotion As SqlDataAdapter
    Dim sdaSQLKart As SqlDataAdapter
    ''' <summary>
    ''' Command builders attached to sdaSQLKart and sdaSQLMotion. Each one is created right after
    ''' its adapter, while the adapter still holds its initial select text.
    ''' </summary>
    Dim cb1 As SqlCommandBuilder
    Dim cb2 As SqlCommandBuilder
    '################################################################
    'Для отбора записей 
    Dim sdaGrFirm As OleDbDataAdapter
    ''' <summary>
    ''' In OleDb mode these adapters read the rows of tblGrFirm and tblGrDepot for the group KodGr;
    ''' their SqlClient twins are declared below. Both kinds fill the same dsGr, so the exclusion
    ''' loops read the same table names whichever mode ran.
    ''' </summary>
    Dim sdaGrDepot As OleDbDataAdapter
    Dim cmGrFirm As OleDbCommandBuilder
    Dim cmGrDepot As OleDbCommandBuilder
    ''' <summary>
    ''' Holds the tables "tblGrFirm" and "tblGrDepot" once the group adapters fill them. Both modes
    ''' use it, and it is read only to build sAdd and sAdd1.
    ''' </summary>
    Dim dsGr As New DataSet
    ''' <summary>
    ''' Loop variable used to walk the rows of both dsGr tables; after the loops it holds the last
    ''' row visited.
    ''' </summary>
    Dim drGr As DataRow
    '################################################################
    Dim sdaSQLGrFirm As SqlDataAdapter
    Dim sdaSQLGrDepot As SqlDataAdapter
    Dim cmSQLGrFirm As SqlCommandBuilder
    Dim cmSQLGrDepot As SqlCommandBuilder
    ''' <summary>
    ''' SQL fragment appended to the four movement branches that join tblSprFirm; it excludes every
    ''' firm code listed for the group. It stays empty when NameGr equals Str_Name_Adm or the group
    ''' lists no firms, and then those branches are not filtered by firm.
    ''' </summary>
    Dim sAdd As String = ""
    ''' <summary>
    ''' Works like sAdd but excludes depot codes with conditions on tblSprDepot. For that reason it
    ''' is appended to the two movement branches that join tblSprDepot instead of tblSprFirm.
    ''' </summary>
    Dim sAdd1 As String = ""
#End Region

    ''' <summary>
    ''' InitializeComponent sets up the form's components before init_comp configures their adapters
    ''' and the report viewer. The whole data load and report setup runs here, once per form
    ''' instance.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        init_comp()
    End Sub

    ''' <summary>
    ''' Builds the report in order: localise the captions, clear the dataset, build the group
    ''' exclusions and the arrival query for the active data path, fill the arrivals, build and fill
    ''' the movement query, then create rp_outlay and push every parameter. kShow chooses between a
    ''' plain arrival list (0) and a grouped mode (any other value). Grouped mode lists only
    ''' arrivals that have at least one movement and sets Senable to "1".
    ''' </summary>
    Private Sub init_comp()
        ' Any Lang other than "2" keeps the Russian initial values. The form title is set only in
        ' the English case.
        If Lang = "2" Then
            Me.Text = "Wares"
            s1 = "Card of wares"
            s2 = "For period with"
            s3 = "on"
            s4 = "Date of" & vbCr & "reception"
            s5 = "Name of wares"
            s6 = "Bill" & vbCr & "date"
            s7 = "Quantity" & vbCr & "of wares"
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

        ' Set in both modes, although only the OleDb path queries through odc.
        odc.ConnectionString = S_Con
        ' d, pfd and cv are reused for every report parameter. They are passed to app_par and
        ' app_par_sub, so d and pfd end up holding the objects of the last parameter set.
        Dim cv As CrystalDecisions.Shared.ParameterValues
        Dim d As CrystalDecisions.Shared.ParameterDiscreteValue
        Dim pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition
        Dim r As rp_outlay
        ' Keeps the arrival adapter's command text as it was before this method rewrites it, so
        ' the text can be put back after the fill.
        Dim s_table1 As String = ""

        ' Fill adds rows to whatever a table already holds, so both report tables are emptied
        ' first; the report then shows only the rows of this load.
        Ds_repo_outlay1.tblArrivalOutlay.Clear()
        Ds_repo_outlay1.tblMotionOutlay.Clear()


#Region "OleDbDataAdapter"
        ' OleDb path: the arrival query uses positional ? placeholders and joins nested in
        ' parentheses. The SqlClient block below builds the same query with named @ parameters and
        ' flat joins, so a column list changed here must be changed there too.
        If TypeOfVersion = "0" Then

            ' When NameGr equals Str_Name_Adm the exclusion lists are not built. sAdd and sAdd1
            ' then stay empty, and movements of every firm and depot are reported.
            If NameGr <> Str_Name_Adm Then
                sdaGrFirm = New OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", odc)
                ' Concatenating with "" turns a Nothing KodGr into an empty string, so the
                ' parameter gets a string value either way.
                sdaGrFirm.SelectCommand.Parameters.AddWithValue("fldKodGr", KodGr & "")
                cmGrFirm = New OleDbCommandBuilder(sdaGrFirm)
                ' Fill creates the table "tblGrFirm" in dsGr, and the loop below reads it by that
                ' name. The depot fill does the same for "tblGrDepot".
                sdaGrFirm.Fill(dsGr, "tblGrFirm")
                sdaGrDepot = New OleDbDataAdapter("select * from tblGrDepot where fldKodGr=? ", odc)
                sdaGrDepot.SelectCommand.Parameters.AddWithValue("fldKodGr", KodGr & "")
                cmGrDepot = New OleDbCommandBuilder(sdaGrDepot)
                sdaGrDepot.Fill(dsGr, "tblGrDepot")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    ' Joins one inequality per listed firm, separated by " and ". With firms A and
                    ' B the result is " tblSprFirm.fldKodFirm<>'A'  and
                    ' tblSprFirm.fldKodFirm<>'B' ", so a movement passes only if its firm is
                    ' neither A nor B.
                    sAdd += IIf(sAdd <> "", " and ", "") & " tblSprFirm.fldKodFirm<>'" & drGr("fldKodFirm") & "' "
                Next
                For Each drGr In dsGr.Tables("tblGrDepot").Rows
                    ' Same accumulation for depot codes, compared against tblSprDepot.fldKodDepot.
                    sAdd1 += IIf(sAdd1 <> "", " and ", "") & " tblSprDepot.fldKodDepot<>'" & drGr("fldKodDepot") & "' "
                Next
                ' Prefixes " and " only when a list exists, because each fragment is appended
                ' directly after the date conditions of a branch. An empty list adds nothing.
                If sAdd <> "" Then sAdd = " and " & sAdd
                If sAdd1 <> "" Then sAdd1 = " and " & sAdd1
            End If
            s_table1 = sdaKart.SelectCommand.CommandText
            ' Base arrival select: each arrival row with its type, model, supplier and unit names,
            ' joined through inner joins. An arrival whose type, model, supplier or unit code has
            ' no matching reference row is therefore left out. The WHERE and ORDER BY are appended
            ' next according to kShow.
            sdaKart.SelectCommand.CommandText = "SELECT tblArrivalOutlay.fldDate, tblTypeOutlay.fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay, tblArrivalOutlay.fldBillNom, tblArrivalOutlay.fldBillDate, tblArrivalOutlay.fldPayNom, tblArrivalOutlay.fldWayBillNom,tblArrivalOutlay.fldPayDate, tblArrivalOutlay.fldWayBillDate, tblArrivalOutlay.fldPrice, tblArrivalOutlay.fldQuantity, tblArrivalOutlay.fldSum, tblArrivalOutlay.fldDate as fldPayDate, tblArrivalOutlay.fldOperator, tblArrivalOutlay.fldNote, tblArrivalOutlay.fldRest, tblEdizm.fldName AS fldNameEdizm, tblSprSupplier.fldName AS fldNameSupplier, tblArrivalOutlay.fldKodArrivalOutlay, tblEdizm.fldKodEdizm, tblModelOutlay.fldKodModelOutlay, tblSprSupplier.fldKodSupplier, tblTypeOutlay.fldKodTypeOutlay FROM (((tblArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprSupplier ON tblArrivalOutlay.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblEdizm ON tblArrivalOutlay.fldKodEdizm = tblEdizm.fldKodEdizm "
            ' kShow = 0 is the plain mode: every arrival in the date range, optionally narrowed by
            ' bill number, bill date and strWhere.
            If kShow = 0 Then


                ' The two date placeholders come first. The bill conditions are added only for
                ' non-blank inputs, so the query has two to four placeholders. Example: billNom
                ' "17" with a blank billDate gives fldDate >= ?, fldDate <= ?, fldBillNom = ?.
                sdaKart.SelectCommand.CommandText = sdaKart.SelectCommand.CommandText & " WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) " & IIf(Trim(billNom) <> "", " AND tblArrivalOutlay.fldBillNom=?", "") & IIf(Trim(billDate) <> "", " AND tblArrivalOutlay.fldBillDate=?", "")
                ' OleDb binds ? placeholders by position, not by name. The bill parameters are
                ' therefore appended in the same order as their conditions, after the date
                ' parameters the command already holds.
                If Trim(billNom) <> "" Then sdaKart.SelectCommand.Parameters.AddWithValue("fldBillNom", Trim(billNom))
                If Trim(billDate) <> "" Then sdaKart.SelectCommand.Parameters.AddWithValue("fldBillDate", Trim(billDate))
                ' strWhere is joined with its own " AND ", so it must be a bare condition; when it
                ' is blank only the ORDER BY is appended. Rows are sorted by arrival date, then
                ' type code, then model code.
                If Trim(strWhere) <> "" Then
                    sdaKart.SelectCommand.CommandText = sdaKart.SelectCommand.CommandText & " AND " & strWhere & " ORDER BY tblArrivalOutlay.fldDate, tblArrivalOutlay.fldKodTypeOutlay, tblArrivalOutlay.fldKodModelOutlay"
                Else
                    sdaKart.SelectCommand.CommandText = sdaKart.SelectCommand.CommandText & " ORDER BY tblArrivalOutlay.fldDate, tblArrivalOutlay.fldKodTypeOutlay, tblArrivalOutlay.fldKodModelOutlay"
                End If
            Else
                ' Tells both the report and the Excel export that movement data belongs in the
                ' output. This method never sets Senable back.
                Senable = "1"
                ' Grouped mode. The inner join to tblMotionOutlay keeps only arrivals with at
                ' least one movement, and GROUP BY on the arrival key collapses the repeated join
                ' rows. Example: arrival 17 with three movement rows joins into three identical
                ' arrival rows; grouping yields one row, and max() of three equal values returns
                ' that value. The bill filters and strWhere are not applied in this mode.
                sdaKart.SelectCommand.CommandText = "SELECT max(tblTypeOutlay.fldNameTypeOutlay) as fldNameTypeOutlay, max(tblModelOutlay.fldNameModelOutlay) as fldNameModelOutlay, max(tblArrivalOutlay.fldBillNom) as fldBillNom, max(tblArrivalOutlay.fldPayDate) as fldPayDate, max(tblArrivalOutlay.fldBillDate) as fldBillDate, max(tblArrivalOutlay.fldPayNom) as fldPayNom, max(tblArrivalOutlay.fldWayBillNom) as fldWayBillNom, tblArrivalOutlay.fldKodTypeOutlay, max(tblArrivalOutlay.fldWayBillDate) as fldWayBillDate, max(tblArrivalOutlay.fldPrice) as fldPrice, max(tblArrivalOutlay.fldQuantity) as fldQuantity, max(tblArrivalOutlay.fldSum) as fldSum, tblArrivalOutlay.fldDate, max(tblArrivalOutlay.fldOperator) as fldOperator, max(tblArrivalOutlay.fldNote) as fldNote, max(tblArrivalOutlay.fldRest) as fldRest, max(tblEdizm.fldName) AS fldNameEdizm, max(tblSprSupplier.fldName) AS fldNameSupplier, tblArrivalOutlay.fldKodArrivalOutlay, max(tblEdizm.fldKodEdizm) as fldKodEdizm, max(tblModelOutlay.fldKodModelOutlay) as fldKodModelOutlay, max(tblSprSupplier.fldKodSupplier) as fldKodSupplier FROM ((((tblArrivalOutlay INNER JOIN tblMotionOutlay ON tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay) INNER JOIN tblSprSupplier ON tblArrivalOutlay.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblEdizm ON tblArrivalOutlay.fldKodEdizm = tblEdizm.fldKodEdizm WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) "

                ' s_where is appended straight after the date conditions, so it must be empty or
                ' start with its own AND. The same text is also appended to every movement branch
                ' in this mode, so it may name only columns of tblMotionOutlay, tblArrivalOutlay
                ' or tblTypeOutlay, the tables joined in both queries.
                sdaKart.SelectCommand.CommandText = sdaKart.SelectCommand.CommandText & s_where & " GROUP BY tblArrivalOutlay.fldKodArrivalOutlay, tblArrivalOutlay.fldDate, tblArrivalOutlay.fldKodTypeOutlay, tblArrivalOutlay.fldKodModelOutlay ORDER BY tblArrivalOutlay.fldDate, tblArrivalOutlay.fldKodTypeOutlay, tblArrivalOutlay.fldKodModelOutlay"
            End If

        End If
#End Region

#Region "SQLClient"
        ' SqlClient path. It follows the same logic as the OleDb block, but creates its adapters
        ' here over a new connection to S_Con1 and uses named parameters.
        If TypeOfVersion = "1" Then
            ' Each Fill opens this connection when it is closed and closes it again afterwards, so
            ' no explicit Open is needed.
            odc1 = New SqlConnection(S_Con1)

            If NameGr <> Str_Name_Adm Then
                ' The group lists are read as in the OleDb branch and loaded into the same dsGr
                ' tables, so the loops that follow build identical fragments.
                sdaSQLGrFirm = New SqlDataAdapter("select * from tblGrFirm where fldKodGr=@fldKodGr ", odc1)
                sdaSQLGrFirm.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr & "")
                cmSQLGrFirm = New SqlCommandBuilder(sdaSQLGrFirm)
                sdaSQLGrFirm.Fill(dsGr, "tblGrFirm")
                sdaSQLGrDepot = New SqlDataAdapter("select * from tblGrDepot where fldKodGr=@fldKodGr ", odc1)
                sdaSQLGrDepot.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr & "")
                cmSQLGrDepot = New SqlCommandBuilder(sdaSQLGrDepot)
                sdaSQLGrDepot.Fill(dsGr, "tblGrDepot")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    sAdd += IIf(sAdd <> "", " and ", "") & " tblSprFirm.fldKodFirm<>'" & drGr("fldKodFirm") & "' "
                Next
                For Each drGr In dsGr.Tables("tblGrDepot").Rows
                    sAdd1 += IIf(sAdd1 <> "", " and ", "") & " tblSprDepot.fldKodDepot<>'" & drGr("fldKodDepot") & "' "
                Next
                If sAdd <> "" Then sAdd = " and " & sAdd
                If sAdd1 <> "" Then sAdd1 = " and " & sAdd1
            End If
            ' Initial text with a cross join and both date parameters, set to Today as
            ' placeholders. Only the parameters carry over into the real query: the command text
            ' is replaced next, and this initial text is put back after the fill.
            sdaSQLKart = New SqlDataAdapter("SELECT tblTypeOutlay.fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay, tblArrivalOutlay.fldBillNom, tblArrivalOutlay.fldBillDate, tblArrivalOutlay.fldPayNom, tblArrivalOutlay.fldWayBillNom, tblArrivalOutlay.fldPayDate, tblArrivalOutlay.fldWayBillDate, tblArrivalOutlay.fldPrice, tblArrivalOutlay.fldQuantity, tblArrivalOutlay.fldSum, tblArrivalOutlay.fldDate AS fldPayDate, tblArrivalOutlay.fldOperator, tblArrivalOutlay.fldNote, tblArrivalOutlay.fldRest, tblEdizm.fldName AS fldNameEdizm, tblSprSupplier.fldName AS fldNameSupplier, tblArrivalOutlay.fldKodArrivalOutlay, tblEdizm.fldKodEdizm, tblModelOutlay.fldKodModelOutlay, tblSprSupplier.fldKodSupplier, tblTypeOutlay.fldKodTypeOutlay FROM tblArrivalOutlay, tblTypeOutlay, tblModelOutlay, tblSprSupplier, tblEdizm WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1)", odc1)
            sdaSQLKart.SelectCommand.Parameters.AddWithValue("@fldDate", Today)
            sdaSQLKart.SelectCommand.Parameters.AddWithValue("@fldDate1", Today)
            ' The builder is attached while the adapter still holds the initial text.
            cb1 = New SqlCommandBuilder(sdaSQLKart)
            s_table1 = sdaSQLKart.SelectCommand.CommandText
            ' Same base arrival select as in the OleDb branch, with the joins written flat. The
            ' WHERE and ORDER BY follow according to kShow.
            sdaSQLKart.SelectCommand.CommandText = "SELECT tblArrivalOutlay.fldDate, tblTypeOutlay.fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay, tblArrivalOutlay.fldBillNom, tblArrivalOutlay.fldBillDate, tblArrivalOutlay.fldPayNom, tblArrivalOutlay.fldWayBillNom,tblArrivalOutlay.fldPayDate, tblArrivalOutlay.fldWayBillDate, tblArrivalOutlay.fldPrice, tblArrivalOutlay.fldQuantity, tblArrivalOutlay.fldSum, tblArrivalOutlay.fldDate as fldPayDate, tblArrivalOutlay.fldOperator, tblArrivalOutlay.fldNote, tblArrivalOutlay.fldRest, tblEdizm.fldName AS fldNameEdizm, tblSprSupplier.fldName AS fldNameSupplier, tblArrivalOutlay.fldKodArrivalOutlay, tblEdizm.fldKodEdizm, tblModelOutlay.fldKodModelOutlay, tblSprSupplier.fldKodSupplier, tblTypeOutlay.fldKodTypeOutlay FROM tblArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprSupplier ON tblArrivalOutlay.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblEdizm ON tblArrivalOutlay.fldKodEdizm = tblEdizm.fldKodEdizm "
            If kShow = 0 Then


                ' SqlClient binds by name, so the bill parameters only need names matching
                ' @fldBillNom and @fldBillDate. Their order in the collection does not matter
                ' here.
                sdaSQLKart.SelectCommand.CommandText = sdaSQLKart.SelectCommand.CommandText & " WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) " & IIf(Trim(billNom) <> "", " AND tblArrivalOutlay.fldBillNom=@fldBillNom", "") & IIf(Trim(billDate) <> "", " AND tblArrivalOutlay.fldBillDate=@fldBillDate", "")
                If Trim(billNom) <> "" Then sdaSQLKart.SelectCommand.Parameters.AddWithValue("@fldBillNom", Trim(billNom))
                If Trim(billDate) <> "" Then sdaSQLKart.SelectCommand.Parameters.AddWithValue("@fldBillDate", Trim(billDate))
                If Trim(strWhere) <> "" Then
                    sdaSQLKart.SelectCommand.CommandText = sdaSQLKart.SelectCommand.CommandText & " AND " & strWhere & " ORDER BY tblArrivalOutlay.fldDate, tblArrivalOutlay.fldKodTypeOutlay, tblArrivalOutlay.fldKodModelOutlay"
                Else
                    sdaSQLKart.SelectCommand.CommandText = sdaSQLKart.SelectCommand.CommandText & " ORDER BY tblArrivalOutlay.fldDate, tblArrivalOutlay.fldKodTypeOutlay, tblArrivalOutlay.fldKodModelOutlay"
                End If
            Else
                Senable = "1"
                ' Grouped arrival query as in the OleDb branch: one row per arrival that has at
                ' least one movement, with max() reducing the duplicated join rows.
                sdaSQLKart.SelectCommand.CommandText = "SELECT max(tblTypeOutlay.fldNameTypeOutlay) as fldNameTypeOutlay, max(tblModelOutlay.fldNameModelOutlay) as fldNameModelOutlay, max(tblArrivalOutlay.fldBillNom) as fldBillNom, max(tblArrivalOutlay.fldPayDate) as fldPayDate, max(tblArrivalOutlay.fldBillDate) as fldBillDate, max(tblArrivalOutlay.fldPayNom) as fldPayNom, max(tblArrivalOutlay.fldWayBillNom) as fldWayBillNom, tblArrivalOutlay.fldKodTypeOutlay, max(tblArrivalOutlay.fldWayBillDate) as fldWayBillDate, max(tblArrivalOutlay.fldPrice) as fldPrice, max(tblArrivalOutlay.fldQuantity) as fldQuantity, max(tblArrivalOutlay.fldSum) as fldSum, tblArrivalOutlay.fldDate, max(tblArrivalOutlay.fldOperator) as fldOperator, max(tblArrivalOutlay.fldNote) as fldNote, max(tblArrivalOutlay.fldRest) as fldRest, max(tblEdizm.fldName) AS fldNameEdizm, max(tblSprSupplier.fldName) AS fldNameSupplier, tblArrivalOutlay.fldKodArrivalOutlay, max(tblEdizm.fldKodEdizm) as fldKodEdizm, max(tblModelOutlay.fldKodModelOutlay) as fldKodModelOutlay, max(tblSprSupplier.fldKodSupplier) as fldKodSupplier FROM tblArrivalOutlay INNER JOIN tblMotionOutlay ON tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprSupplier ON tblArrivalOutlay.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblEdizm ON tblArrivalOutlay.fldKodEdizm = tblEdizm.fldKodEdizm WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) "

                sdaSQLKart.SelectCommand.CommandText = sdaSQLKart.SelectCommand.CommandText & s_where & " GROUP BY tblArrivalOutlay.fldKodArrivalOutlay, tblArrivalOutlay.fldDate, tblArrivalOutlay.fldKodTypeOutlay, tblArrivalOutlay.fldKodModelOutlay ORDER BY tblArrivalOutlay.fldDate, tblArrivalOutlay.fldKodTypeOutlay, tblArrivalOutlay.fldKodModelOutlay"
            End If
        End If
#End Region

        ' Start of the arrival range; a blank d_x1 falls back to d_Def. The OleDb path passes the
        ' trimmed text and leaves the conversion to the provider. The SqlClient path converts with
        ' CDate, which raises an error for text that is not a date.
        If Trim(d_x1) <> "" Then
            If TypeOfVersion = "0" Then sdaKart.SelectCommand.Parameters("fldDate").Value = Trim(d_x1)
            If TypeOfVersion = "1" Then sdaSQLKart.SelectCommand.Parameters("@fldDate").Value = CDate(d_x1)

        Else
            If TypeOfVersion = "0" Then sdaKart.SelectCommand.Parameters("fldDate").Value = d_Def
            If TypeOfVersion = "1" Then sdaSQLKart.SelectCommand.Parameters("@fldDate").Value = d_Def
        End If
        ' The end date has no fallback: d_x2 is used as given. In SqlClient mode an empty or
        ' non-date d_x2 makes CDate raise an error.
        If TypeOfVersion = "0" Then sdaKart.SelectCommand.Parameters("fldDate1").Value = d_x2
        If TypeOfVersion = "1" Then sdaSQLKart.SelectCommand.Parameters("@fldDate1").Value = CDate(d_x2)

        If TypeOfVersion = "0" Then
            ' Called without a table name, so the target DataTable is chosen through the adapter's
            ' table mappings. The SqlClient path names tblArrivalOutlay explicitly.
            sdaKart.Fill(Ds_repo_outlay1)
            ' Only the command text is restored; parameters added during this call stay in the
            ' collection.
            sdaKart.SelectCommand.CommandText = s_table1
        End If
        If TypeOfVersion = "1" Then
            ' The arrival rows go into the named table tblArrivalOutlay, and the saved initial
            ' text is restored right after.
            sdaSQLKart.Fill(Ds_repo_outlay1, "tblArrivalOutlay")
            sdaSQLKart.SelectCommand.CommandText = s_table1

            ' The movement adapter is created with an initial text and twelve date parameters.
            ' Both kShow branches below replace that text, so only the parameter names carry over.
            sdaSQLMotion = New SqlDataAdapter("SELECT tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName, tblSprPlace.fldHar, tblSprPlace.fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '0' AS Kod, tblMotionOutlay.fldKodArrivalOutlay, tblArrivalOutlay.fldPrice, tblArrivalOutlay.fldKodArrivalOutlay AS Expr1, tblMotionOutlay.fldKodMotion, tblSite.fldKodSite, tblSprFirm.fldKodFirm, tblSprPlace.fldKodPlace AS Expr2, tblSprShop.fldKodShop FROM tblMotionOutlay INNER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace, tblSite, tblArrivalOutlay, tblSprShop, tblSprFirm WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion1) AND (tblMotionOutlay.fldDateMotion >= @fldDateMotion2) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion3) AND (tblMotionOutlay.fldDateMotion >= @fldDateMotion4) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion5) AND (tblMotionOutlay.fldDateMotion >= @fldDateMotion6) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion7) AND (tblMotionOutlay.fldDateMotion >= @fldDateMotion8) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion9) AND (tblMotionOutlay.fldDateMotion >= @fldDateMotion10) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion11)", odc1)
            ' The twelve parameters form six lower/upper pairs, one pair per UNION ALL branch.
            ' Even numbers (0, 2, … 10) are lower bounds and odd numbers are upper bounds. Today
            ' is a placeholder that is replaced before the fill.
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion", Today)
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion1", Today)
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion2", Today)
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion3", Today)
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion4", Today)
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion5", Today)
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion6", Today)
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion7", Today)
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion8", Today)
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion9", Today)
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion10", Today)
            sdaSQLMotion.SelectCommand.Parameters.AddWithValue("@fldDateMotion11", Today)
            cb2 = New SqlCommandBuilder(sdaSQLMotion)
        End If

        ' The movement query has six UNION ALL branches, one for each way a movement row can be
        ' joined. Kod "0" joins through its place, "1" through its tblSprPeople row, "2" through
        ' its depot, "3" through a device at a place, "4" through a device linked to tblSprPeople,
        ' and "5" through a device in a depot. A movement that satisfies several branches, say
        ' both fldKodPlace and fldKodDevice resolve, appears once per branch it satisfies.
        If kShow = 0 Then
#Region "OleDbDataAdapter"
            If TypeOfVersion = "0" Then
                ' Branch "0". Columns this branch cannot fill are set to the literal 'xxx', so all
                ' six branches return the same columns in the same order, as UNION ALL requires.
                ' sAdd is appended because this branch joins tblSprFirm.
                sdaMotion.SelectCommand.CommandText = "SELECT tblArrivalOutlay.fldDate, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '0' AS Kod FROM ((((tblMotionOutlay INNER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & sAdd
                ' Branch "1": tblSprPeople's fldFio, fldNetName, fldDol and fldAdr go into the
                ' place columns, so place rows and tblSprPeople rows share one layout.
                sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldDate, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '1' AS Kod FROM ((((tblMotionOutlay INNER JOIN tblSprPeople ON tblMotionOutlay.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & sAdd
                ' Branch "2" joins tblSprDepot and no firm table, so it takes sAdd1, the depot
                ' exclusions. sAdd names tblSprFirm, which is absent from this branch, so using it
                ' here would make the query fail.
                sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldDate, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '2' AS Kod FROM (tblMotionOutlay INNER JOIN tblSprDepot ON tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & sAdd1
                ' Branch "3" reaches the place through the device's own fldKodPlace rather than
                ' the movement's. It fills the type, model, serial and inventory columns from the
                ' device.
                sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldDate, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '3' AS Kod FROM (((((((tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & sAdd
                ' Branch "4" works like "3" but goes through the device's fldKodPeople to
                ' tblSprPeople.
                sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldDate, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '4' AS Kod FROM (((((((tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & sAdd
                ' Branch "5" covers a device in a depot and is filtered by sAdd1 for the same
                ' reason as branch "2".
                sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldDate, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '5' AS Kod FROM ((((tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & sAdd1
                ' The ORDER BY applies to the whole union. Rows are sorted by arrival date and
                ' arrival key, then by place, tblSprPeople, depot and device codes, then by
                ' movement date.
                sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " ORDER BY tblArrivalOutlay.fldDate, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldDateMotion"
            End If
#End Region
#Region "SQLClient"
            If TypeOfVersion = "1" Then
                ' SqlClient version of the same six branches. Each branch uses its own parameter
                ' pair, from @fldDateMotion/@fldDateMotion1 for "0" up to
                ' @fldDateMotion10/@fldDateMotion11 for "5". All pairs receive the same bounds
                ' below.
                sdaSQLMotion.SelectCommand.CommandText = "SELECT tblArrivalOutlay.fldDate,tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '0' AS Kod FROM tblMotionOutlay INNER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion1) " & sAdd
                sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldDate,tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '1' AS Kod FROM tblMotionOutlay INNER JOIN tblSprPeople ON tblMotionOutlay.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion2) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion3) " & sAdd
                ' Depot branch, filtered by sAdd1 as in the OleDb text.
                sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldDate,tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '2' AS Kod FROM tblMotionOutlay INNER JOIN tblSprDepot ON tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion4) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion5) " & sAdd1
                sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldDate,tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '3' AS Kod FROM tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion6) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion7) " & sAdd
                sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldDate,tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '4' AS Kod FROM tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion8) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion9) " & sAdd
                sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldDate,tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '5' AS Kod FROM tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion10) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion11) " & sAdd1
                sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " ORDER BY tblArrivalOutlay.fldDate,tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldDateMotion"
            End If
#End Region
        Else
#Region "OleDbDataAdapter"
            If TypeOfVersion = "0" Then
                ' Grouped mode. The fldDate column is dropped, and each branch also joins
                ' tblTypeOutlay so that its columns are available to s_where. s_where is appended
                ' in every branch after the date range and before the exclusion fragment.
                sdaMotion.SelectCommand.CommandText = "SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '0' AS Kod FROM (((((tblMotionOutlay INNER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & s_where & sAdd
                sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '1' AS Kod FROM (((((tblMotionOutlay INNER JOIN tblSprPeople ON tblMotionOutlay.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & s_where & sAdd
                sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '2' AS Kod FROM ((tblMotionOutlay INNER JOIN tblSprDepot ON tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay)  INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & s_where & sAdd1
                sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '3' AS Kod FROM ((((((((tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & s_where & sAdd
                sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '4' AS Kod FROM ((((((((tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & s_where & sAdd
                sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' as fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '5' AS Kod FROM (((((tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice) INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) " & s_where & sAdd1
                ' fldDate is not in the select here, so the sort starts with the arrival key.
                sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & " ORDER BY tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldDateMotion "

            End If
#End Region
#Region "SQLClient"
            If TypeOfVersion = "1" Then
                ' SqlClient grouped branches, with the same shape and parameter pairs as the plain
                ' SqlClient text.
                sdaSQLMotion.SelectCommand.CommandText = "SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '0' AS Kod FROM tblMotionOutlay INNER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion1) " & s_where & sAdd
                sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName as fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '1' AS Kod FROM tblMotionOutlay INNER JOIN tblSprPeople ON tblMotionOutlay.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion2) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion3) " & s_where & sAdd
                sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '2' AS Kod FROM tblMotionOutlay INNER JOIN tblSprDepot ON tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay  INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion4) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion5) " & s_where & sAdd1
                sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '3' AS Kod FROM tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion6) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion7) " & s_where & sAdd
                sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '4' AS Kod FROM tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion8) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion9) " & s_where & sAdd
                sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " UNION ALL SELECT tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' as fldNameShop, 'xxx' AS fldNameFirm, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, tblSprType.fldNameType AS fldNameType, tblSprModel.fldNameModel AS fldNameModel, tblDevice.fldSerNom AS fldSerNom, tblDevice.fldInvNom AS fldInvNom, '5' AS Kod FROM tblMotionOutlay INNER JOIN tblDevice ON tblMotionOutlay.fldKodDevice = tblDevice.fldKodDevice INNER JOIN tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion10) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion11) " & s_where & sAdd1
                sdaSQLMotion.SelectCommand.CommandText = sdaSQLMotion.SelectCommand.CommandText & " ORDER BY tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldDateMotion "
            End If
#End Region
            ' Grouped mode lasts for this load only. kShow is set back to 0, so a form built later
            ' without changing it shows the plain list.
            kShow = 0
        End If

        ' Lower bounds of the movement range for all six branches. A blank d_x1_r falls back to
        ' d_Def, as the arrival start does.
        If Trim(d_x1_r) <> "" Then
            If TypeOfVersion = "0" Then
                ' These are looked up by name in sdaMotion's existing parameter collection but
                ' bound by position. That collection must therefore list the twelve parameters in
                ' placeholder order.
                sdaMotion.SelectCommand.Parameters("fldDateMotion").Value = Trim(d_x1_r)
                sdaMotion.SelectCommand.Parameters("fldDateMotion2").Value = Trim(d_x1_r)
                sdaMotion.SelectCommand.Parameters("fldDateMotion4").Value = Trim(d_x1_r)
                sdaMotion.SelectCommand.Parameters("fldDateMotion6").Value = Trim(d_x1_r)
                sdaMotion.SelectCommand.Parameters("fldDateMotion8").Value = Trim(d_x1_r)
                sdaMotion.SelectCommand.Parameters("fldDateMotion10").Value = Trim(d_x1_r)

            End If
            If TypeOfVersion = "1" Then
                ' CDate raises an error when d_x1_r is not a date.
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion").Value = CDate(d_x1_r)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion2").Value = CDate(d_x1_r)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion4").Value = CDate(d_x1_r)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion6").Value = CDate(d_x1_r)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion8").Value = CDate(d_x1_r)
                sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion10").Value = CDate(d_x1_r)
            End If
        Else
            If TypeOfVersion = "0" Then
                ' With no start entered, every lower bound gets d_Def.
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
        ' The upper bounds go to the odd-numbered parameters, and d_x2_r has no fallback.
        If TypeOfVersion = "0" Then
            sdaMotion.SelectCommand.Parameters("fldDateMotion1").Value = d_x2_r
            sdaMotion.SelectCommand.Parameters("fldDateMotion3").Value = d_x2_r
            sdaMotion.SelectCommand.Parameters("fldDateMotion5").Value = d_x2_r
            sdaMotion.SelectCommand.Parameters("fldDateMotion7").Value = d_x2_r
            sdaMotion.SelectCommand.Parameters("fldDateMotion9").Value = d_x2_r
            sdaMotion.SelectCommand.Parameters("fldDateMotion11").Value = d_x2_r
            ' Filled without a table name, so the rows land through the adapter's table mappings,
            ' as the arrival fill does.
            sdaMotion.Fill(Ds_repo_outlay1)
        End If
        If TypeOfVersion = "1" Then
            ' An empty or non-date d_x2_r makes CDate raise an error before the fill.
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion1").Value = CDate(d_x2_r)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion3").Value = CDate(d_x2_r)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion5").Value = CDate(d_x2_r)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion7").Value = CDate(d_x2_r)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion9").Value = CDate(d_x2_r)
            sdaSQLMotion.SelectCommand.Parameters("@fldDateMotion11").Value = CDate(d_x2_r)
            ' The rows go into the named table tblMotionOutlay of the same dataset that holds the
            ' arrival rows.
            sdaSQLMotion.Fill(Ds_repo_outlay1, "tblMotionOutlay")
        End If

        ' A new report instance is created for each load, so each parameter below receives exactly
        ' one value.
        r = New rp_outlay
        ' strWhere is cleared after use, so a later load does not repeat this filter unless it is
        ' set again. s_where, billNom and billDate are left unchanged.
        strWhere = ""
        d = Nothing
        pfd = Nothing
        cv = Nothing
        ' Tables(0) of the report receives the whole dataset, with the arrival and movement tables
        ' together.
        r.Database.Tables(0).SetDataSource(Ds_repo_outlay1)

        ' The report gets d_x1 exactly as typed, even when blank, although the queries replaced a
        ' blank start with d_Def. The same holds for d_x1_r in the subreport.
        app_par(d, pfd, "d_x1", d_x1, cv, r)
        app_par(d, pfd, "d_x2", d_x2, cv, r)
        ' Senable is set to "1" by grouped mode and is not cleared here, so the value passed also
        ' reflects any earlier grouped load.
        app_par(d, pfd, "Senable", Senable, cv, r)
        app_par(d, pfd, "s1", s1, cv, r)
        app_par(d, pfd, "s2", s2, cv, r)
        app_par(d, pfd, "s3", s3, cv, r)
        app_par(d, pfd, "s4", s4, cv, r)
        app_par(d, pfd, "s5", s5, cv, r)
        app_par(d, pfd, "s6", s6, cv, r)
        app_par(d, pfd, "s7", s7, cv, r)
        app_par(d, pfd, "s8", s8, cv, r)
        app_par(d, pfd, "s9", s9, cv, r)
        app_par(d, pfd, "s10", s10, cv, r)
        app_par(d, pfd, "s11", s11, cv, r)
        app_par(d, pfd, "s12", s12, cv, r)
        ' s20 is the only caption numbered above s12 that goes to the main report.
        app_par(d, pfd, "s20", s20, cv, r)

        ' Parameters of the subreport "rasxod": the movement date range and the captions s13 to
        ' s19 and s21 to s23.
        app_par_sub(d, pfd, "d_x1_r", d_x1_r, cv, r, "rasxod")
        app_par_sub(d, pfd, "d_x2_r", d_x2_r, cv, r, "rasxod")
        app_par_sub(d, pfd, "s13", s13, cv, r, "rasxod")
        app_par_sub(d, pfd, "s14", s14, cv, r, "rasxod")
        app_par_sub(d, pfd, "s15", s15, cv, r, "rasxod")
        app_par_sub(d, pfd, "s16", s16, cv, r, "rasxod")
        app_par_sub(d, pfd, "s17", s17, cv, r, "rasxod")
        app_par_sub(d, pfd, "s18", s18, cv, r, "rasxod")
        app_par_sub(d, pfd, "s19", s19, cv, r, "rasxod")
        app_par_sub(d, pfd, "s21", s21, cv, r, "rasxod")
        app_par_sub(d, pfd, "s22", s22, cv, r, "rasxod")
        app_par_sub(d, pfd, "s23", s23, cv, r, "rasxod")

        ' The report is handed to the viewer last, after its data source and every parameter are
        ' in place.
        rv1.ReportSource = r
        ' Hides the viewer's side tool panel.
        rv1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
    End Sub

    ''' <summary>
    ''' Sets one discrete value on the main-report parameter called name. It creates the value,
    ''' takes the field's current values, adds the value and applies the collection back. cv is
    ''' ByVal, so the caller's cv stays as passed; d and pfd are ByRef and end up holding this
    ''' call's objects.
    ''' </summary>
    Private Sub app_par(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As CrystalDecisions.Shared.ParameterValues, ByRef r As rp_outlay)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue()
        ' Item(name) looks the parameter up by name, so the report must define a parameter with
        ' exactly this name.
        pfd = r.DataDefinition.ParameterFields.Item(name)
        d.Value = v
        cv = pfd.CurrentValues
        ' The value is added, not substituted, so a second call for the same field on the same
        ' report would give it two values. init_comp calls each field once on a fresh report.
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)
    End Sub
    ''' <summary>
    ''' Same as app_par, but for a parameter inside the subreport rname, and the value is trimmed
    ''' first.
    ''' </summary>
    Private Sub app_par_sub(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As CrystalDecisions.Shared.ParameterValues, ByRef r As rp_outlay, ByVal rname As String)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue()
        ' The second argument of Item names the subreport that owns the parameter, so "s13" is
        ' looked up in "rasxod" and not in the main report.
        pfd = r.DataDefinition.ParameterFields.Item(name, rname)
        ' Trim removes leading and trailing spaces: ") inv.N " becomes ") inv.N", and a blank
        ' d_x1_r becomes an empty string.
        d.Value = Trim(v)
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)
    End Sub

    ''' <summary>
    ''' Menu export to Excel. It writes the arrival table through the template OutlayArr.xlt, and
    ''' after a grouped load (Senable = "1") it also writes the movement table through
    ''' OutlayArrR.xlt.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim New_Zap As Integer = 1
        ' VB array bounds are upper limits, so ar(1, 2) has rows 0 and 1 and columns 0 to 2. Each
        ' row holds a name in column 0 and its value in column 2; column 1 is left Nothing.
        Dim ar(New_Zap, 2) As String
        ar(0, 0) = "d_x1"
        ar(0, 2) = d_x1
        ar(1, 0) = "d_x2"
        ar(1, 2) = d_x2
        Me.Cursor = Cursors.WaitCursor
        ' The wait cursor is shown only around the export call.
        Export_At_Excel("OutlayArr.xlt", "OutlayArr", Ds_repo_outlay1, "tblArrivalOutlay", 12, 12, True, 12, 12, ar, New_Zap, False)
        Me.Cursor = Cursors.Default

        ' Movement rows are exported only once a grouped load has set Senable.
        If Senable = "1" Then
            Dim New_Zap1 As Integer = 1
            Dim ar1(New_Zap1, 2) As String
            ar1(0, 0) = "d_x1_r"
            ar1(0, 2) = d_x1_r
            ar1(1, 0) = "d_x2_r"
            ar1(1, 2) = d_x2_r
            Me.Cursor = Cursors.WaitCursor
            ' Uses the same argument layout as the arrival export, but with the movement table,
            ' the movement date range and the worksheet "List1".
            Export_At_Excel("OutlayArrR.xlt", "List1", Ds_repo_outlay1, "tblMotionOutlay", 12, 12, True, 12, 12, ar1, New_Zap1, False)
            Me.Cursor = Cursors.Default
        End If
    End Sub

End Class
